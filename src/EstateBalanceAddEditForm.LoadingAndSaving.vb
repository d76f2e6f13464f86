' Edits one EstateBalance record of the organisation XML held by MainForm.XMLOrg through a form of
' masked text boxes, and keeps the EstateBalance grid on MainForm in step. On load, LoadData
' copies the child elements of the chosen record, or of a record being copied, into the boxes.
' AcceptData writes the boxes back, first creating and appending a new record and grid row when
' aOID is empty. aOID and copyOID are the form state that ties these together: after the first
' append, aOID holds the new OID, so later saves modify that same record. Each save passes the
' record's inner XML before and after the change to MainForm.AddToHistory, while key and leave
' handlers on the numeric boxes normalise the decimal separator and clear text that is not a
' number.
Imports System.Xml

Partial Public Class EstateBalanceAddEditForm
    Inherits Form

    ''' <summary>
    ''' Shared KeyPress handler for the numeric boxes listed in Handles. A box not listed gets none
    ''' of this filtering, so a new numeric box must be added both to this list and to the Leave
    ''' list.
    ''' </summary>
    Private Sub MTB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MTB_ProfitToBudjet2.KeyPress, MTB_ProfitBeforeRate.KeyPress, MTB_ProfitMoneyProc.KeyPress, MTB_Debts2.KeyPress, MTB_ProfitNetto.KeyPress, MTB_Debts1.KeyPress, MTB_ProfitCost.KeyPress, MTB_DirectorPay.KeyPress, MTB_ZaimKredit.KeyPress, MTB_WorkerPay.KeyPress, MTB_ReserveCapital.KeyPress, MTB_NonMoney.KeyPress, MTB_AddCapital.KeyPress, MTB_Profit5.KeyPress, MTB_Capital2.KeyPress, MTB_Profit4.KeyPress, MTB_Profit3.KeyPress, MTB_MobCostValue.KeyPress, MTB_Profit2.KeyPress, MTB_EstateNZPCostValue.KeyPress, MTB_Profit1.KeyPress, MTB_IznValue.KeyPress, MTB_ProfitToBudjet1.KeyPress, MTB_DolValue.KeyPress, MTB_ProfitToBudjet.KeyPress, MTB_BaseCostValue.KeyPress, MTB_Profit.KeyPress, MTB_RealizationVolume.KeyPress, mtbBalItog.KeyPress, mtbNDS.KeyPress, mtbLiabilityShort.KeyPress, mtbLiabilityLong.KeyPress, mtbMoney.KeyPress, mtbAsset4.KeyPress, mtbAsset3.KeyPress, mtbAsset2.KeyPress, mtbAsset1.KeyPress
        ' A typed comma becomes a dot, so values in these boxes are entered with "." as the
        ' separator whichever of the two keys the user pressed.
        If e.KeyChar = "," Then e.KeyChar = "."
        ' A space is replaced with the default (null) character instead of being inserted as a
        ' space.
        If e.KeyChar = " " Then e.KeyChar = Nothing
    End Sub

    ''' <summary>
    ''' Runs when focus leaves any of the same boxes and empties a box whose text is not numeric, so
    ''' only numbers or empty strings reach AcceptData from these boxes.
    ''' </summary>
    Sub MTB_Leave(sender As Object, e As EventArgs) Handles MTB_ProfitToBudjet2.Leave, MTB_ProfitBeforeRate.Leave, MTB_ProfitMoneyProc.Leave, MTB_Debts2.Leave, MTB_ProfitNetto.Leave, MTB_Debts1.Leave, MTB_ProfitCost.Leave, MTB_DirectorPay.Leave, MTB_ZaimKredit.Leave, MTB_WorkerPay.Leave, MTB_ReserveCapital.Leave, MTB_NonMoney.Leave, MTB_AddCapital.Leave, MTB_Profit5.Leave, MTB_Capital2.Leave, MTB_Profit4.Leave, MTB_Profit3.Leave, MTB_MobCostValue.Leave, MTB_Profit2.Leave, MTB_EstateNZPCostValue.Leave, MTB_Profit1.Leave, MTB_IznValue.Leave, MTB_ProfitToBudjet1.Leave, MTB_DolValue.Leave, MTB_ProfitToBudjet.Leave, MTB_BaseCostValue.Leave, MTB_Profit.Leave, MTB_RealizationVolume.Leave, mtbBalItog.Leave, mtbNDS.Leave, mtbLiabilityShort.Leave, mtbLiabilityLong.Leave, mtbMoney.Leave, mtbAsset4.Leave, mtbAsset3.Leave, mtbAsset2.Leave, mtbAsset1.Leave
        Dim MTB_P As MaskedTextBox
        ' sender is assigned to a MaskedTextBox variable by implicit conversion, which holds
        ' because only masked text boxes are wired to this handler.
        MTB_P = sender
        ' Dots are turned back into commas only for the test, because IsNumeric parses with the
        ' current culture; the box itself keeps its dot. For example, "12.5" is tested as "12,5"
        ' and kept as "12.5", while "12a" fails and the box is cleared. Empty text is not numeric,
        ' so it stays empty.
        If IsNumeric(MTB_P.Text.Replace(".", ",")) = False Then
            MTB_P.Text = ""
        Else
        End If
    End Sub

    ''' <summary>
    ''' Apply writes the form into the XML and the grid, then disables itself. Button1_Click reads a
    ''' disabled Apply as "nothing left to save".
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        AcceptData()
        ' Once disabled here, Apply stays off until something else in the form enables it again.
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the whole form into the EstateBalance element whose OID is aOID, creating that
    ''' element first when aOID is empty, then refreshes the matching grid row and records the
    ''' change in history. Each element read with Item must exist under the record or its
    ''' subsection, because Item returns Nothing for a missing child and setting InnerText on
    ''' Nothing throws.
    ''' </summary>
    Private Sub AcceptData()
        Dim nn, n As XmlNode
        ' Two cells for a new grid row: the OID and the date text.
        Dim val(1) As String
        Dim OldXML As String
        Dim operation As String
        Dim index As Integer
        ' An empty aOID means a new record. After this branch aOID holds the new OID, so a second
        ' Apply takes the Else branch and updates the same record instead of adding another.
        If aOID = "" Then
            'режим добавления
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/EstateBalances/EstateBalance"))
            ' The new element starts from the template markup returned by AddNodeEstateBalance,
            ' which must supply every child element that the writes below rely on.
            nn = MainForm.XMLOrg.CreateNode(Xml.XmlNodeType.Element, "EstateBalance", "")
            nn.InnerXml = MainForm.AddNodeEstateBalance()
            ' The OID is set before the append so that the OID search below finds this element.
            nn.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/EstateBalances").AppendChild(nn)
            val(0) = aOID
            ' The new row shows the picker's displayed text in whatever format it has; a later
            ' save in Long format replaces it with the Date value.
            val(1) = DateTimePicker1.Text
            ' Rows.Add returns the new row's index, which is used afterwards to update its date
            ' cell.
            index = MainForm.DGV_EstateBalance.Rows.Add(val)
            operation = "append"
            ' The flag passed differs by mode: True after appending a record, False when modifying
            ' one.
            MainForm.SetOrgIsEdited(True)
        Else
            ' The row is found by the OID in cell 0, so an Apply after an append updates the new row.
            index = MainForm.DGV_EstateBalance.Rows.Cast(Of DataGridViewRow).First(Function(row) CStr(row.Cells(0).Value) = aOID).Index
            operation = "modify"
            MainForm.SetOrgIsEdited(False)
        End If
        ' Both modes reach the record the same way, by finding the OID child whose text equals
        ' aOID and then taking its parent. If nothing matches, no field is written and no history
        ' entry is made.
        nn = MainForm.XMLOrg.SelectSingleNode("meta/EstateBalances/EstateBalance/OID[. ='" & aOID & "']")
        If nn Is Nothing = False Then
            nn = nn.ParentNode
            ' The markup before any change is kept for the history entry; in append mode it is the
            ' template with the new OID.
            OldXML = nn.InnerXml
            ' The date is written only when the picker shows the Long format. In any other format,
            ' the stored Date element and the grid's date cell keep their values.
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                ' Value.Date drops the time part and is turned into text by implicit conversion.
                ' LoadData converts this text back into the picker's Value in the same implicit
                ' way.
                nn.Item("Date").InnerText = DateTimePicker1.Value.Date
            End If
            ' Each top-level field takes the box text as it stands, including an empty string when
            ' the box was cleared on Leave.
            nn.Item("MadeVolume").InnerText = MTB_MadeVolume.Text
            nn.Item("RealizationVolume").InnerText = MTB_RealizationVolume.Text
            nn.Item("BaseCostValue").InnerText = MTB_BaseCostValue.Text
            nn.Item("DolValue").InnerText = MTB_DolValue.Text
            nn.Item("IznValue").InnerText = MTB_IznValue.Text
            nn.Item("EstateNZPCostValue").InnerText = MTB_EstateNZPCostValue.Text
            nn.Item("MobCostValue").InnerText = MTB_MobCostValue.Text
            nn.Item("ZapasCostValue").InnerText = MTB_ZapasCostValue.Text
            ' The element is Capital while the box is MTB_Capital2. Element names and control
            ' names do not always match, so any rename must be checked pair by pair.
            nn.Item("Capital").InnerText = MTB_Capital2.Text
            nn.Item("AddCapital").InnerText = MTB_AddCapital.Text
            nn.Item("ReserveCapital").InnerText = MTB_ReserveCapital.Text
            nn.Item("ZaimKredit").InnerText = MTB_ZaimKredit.Text
            nn.Item("ProfitCost").InnerText = MTB_ProfitCost.Text
            nn.Item("ProfitNetto").InnerText = MTB_ProfitNetto.Text
            nn.Item("ProfitMoneyProc").InnerText = MTB_ProfitMoneyProc.Text
            nn.Item("ProfitBeforeRate").InnerText = MTB_ProfitBeforeRate.Text
            nn.Item("Profit").InnerText = MTB_Profit.Text
            nn.Item("ProfitToBudjet").InnerText = MTB_ProfitToBudjet.Text
            nn.Item("ProfitToBudjet1").InnerText = MTB_ProfitToBudjet1.Text
            nn.Item("ProfitToBudjet2").InnerText = MTB_ProfitToBudjet2.Text
            nn.Item("Profit1").InnerText = MTB_Profit1.Text
            nn.Item("Profit2").InnerText = MTB_Profit2.Text
            nn.Item("Profit3").InnerText = MTB_Profit3.Text
            nn.Item("Profit4").InnerText = MTB_Profit4.Text
            nn.Item("Profit5").InnerText = MTB_Profit5.Text
            nn.Item("NonMoney").InnerText = MTB_NonMoney.Text
            nn.Item("WorkerPay").InnerText = MTB_WorkerPay.Text
            nn.Item("DirectorPay").InnerText = MTB_DirectorPay.Text
            nn.Item("Debts1").InnerText = MTB_Debts1.Text
            nn.Item("Debts2").InnerText = MTB_Debts2.Text
            nn.Item("Comment").InnerText = MTB_Comment.Text
            nn.Item("Asset1").InnerText = mtbAsset1.Text
            nn.Item("Asset2").InnerText = mtbAsset2.Text
            nn.Item("Asset3").InnerText = mtbAsset3.Text
            nn.Item("Asset4").InnerText = mtbAsset4.Text
            nn.Item("Money").InnerText = mtbMoney.Text
            nn.Item("LiabilityLong").InnerText = mtbLiabilityLong.Text
            nn.Item("LiabilityShort").InnerText = mtbLiabilityShort.Text
            nn.Item("NDS").InnerText = mtbNDS.Text
            nn.Item("BalItog").InnerText = mtbBalItog.Text
            ' The checkbox is stored as "1" or "0". LoadData checks only for "1", so any other
            ' stored text loads as unchecked.
            If CB_IsDebts.Checked = True Then 'SetCheckBoxValue
                nn.Item("IsDebts").InnerText = "1"
            Else
                nn.Item("IsDebts").InnerText = "0"
            End If

            ' The four subsections are optional. Each is written only when its element exists
            ' under the record, and a missing one is skipped without error; inside a present
            ' subsection, every named child must exist.
            n = nn.SelectSingleNode("EstateBillPayable")
            If Not n Is Nothing Then
                n.Item("BillsPayable").InnerText = MTB_BillsPayable.Text
                n.Item("BillsPayable1").InnerText = MTB_BillsPayable1.Text
                n.Item("BillsPayable2").InnerText = MTB_BillsPayable2.Text
                n.Item("BillsPayable3").InnerText = MTB_BillsPayable3.Text
                n.Item("BillsPayable4").InnerText = MTB_BillsPayable4.Text
                n.Item("BillsPayable5").InnerText = MTB_BillsPayable5.Text
                n.Item("BillsPayable6").InnerText = MTB_BillsPayable6.Text
                n.Item("BillsPayable6M").InnerText = MTB_BillsPayable6M.Text
                n.Item("BillsPayable7").InnerText = MTB_BillsPayable7.Text
                n.Item("BillsPayable8").InnerText = MTB_BillsPayable8.Text
                n.Item("BillsPayable9").InnerText = MTB_BillsPayable9.Text
                n.Item("BillsPayable10").InnerText = MTB_BillsPayable10.Text
                n.Item("BillsPayable11").InnerText = MTB_BillsPayable11.Text
                n.Item("BillsPayable12").InnerText = MTB_BillsPayable12.Text
                n.Item("BillsPayable13").InnerText = MTB_BillsPayable13.Text
                n.Item("BillsPayable14").InnerText = MTB_BillsPayable14.Text
                n.Item("BillsPayable15").InnerText = MTB_BillsPayable15.Text
                n.Item("BillsPayable16").InnerText = MTB_BillsPayable16.Text
                n.Item("BillsPayable17").InnerText = MTB_BillsPayable17.Text
                n.Item("BillsPayable18").InnerText = MTB_BillsPayable18.Text
                n.Item("BillsPayable19").InnerText = MTB_BillsPayable19.Text
                n.Item("BillsPayable20").InnerText = MTB_BillsPayable20.Text
                n.Item("BillsPayable21").InnerText = MTB_BillsPayable21.Text
                n.Item("BillsPayable22").InnerText = MTB_BillsPayable22.Text
                n.Item("BillsPayable23").InnerText = MTB_BillsPayable23.Text
                n.Item("BillsPayable24").InnerText = MTB_BillsPayable24.Text
                n.Item("BillsPayable25").InnerText = MTB_BillsPayable25.Text
                n.Item("BillsPayable26").InnerText = MTB_BillsPayable26.Text
                n.Item("BillsPayable27").InnerText = MTB_BillsPayable27.Text
                n.Item("BillsPayable28").InnerText = MTB_BillsPayable28.Text
            End If

            ' Receivables use the MTB__ boxes (double underscore). These are separate from
            ' MTB_Debts1 and MTB_Debts2 above, which go to the record's own Debts1 and Debts2
            ' elements.
            n = nn.SelectSingleNode("EstateBillReceivable")
            If Not n Is Nothing Then
                n.Item("Debts").InnerText = MTB__Debts.Text
                n.Item("Debts1").InnerText = MTB__Debts1.Text
                n.Item("Debts2").InnerText = MTB__Debts2.Text
                n.Item("Debts3").InnerText = MTB__Debts3.Text
                n.Item("Debts4").InnerText = MTB__Debts4.Text
                n.Item("Debts5").InnerText = MTB__Debts5.Text
                n.Item("Debts6").InnerText = MTB__Debts6.Text
                n.Item("Debts7").InnerText = MTB__Debts7.Text
                n.Item("Debts8").InnerText = MTB__Debts8.Text
                n.Item("Debts9").InnerText = MTB__Debts9.Text
                n.Item("Debts10").InnerText = MTB__Debts10.Text
                n.Item("Debts11").InnerText = MTB__Debts11.Text
                n.Item("Debts12").InnerText = MTB__Debts12.Text
                n.Item("Debts13").InnerText = MTB__Debts13.Text
                n.Item("Debts14").InnerText = MTB__Debts14.Text
            End If

            ' Element names here, such as Activiy1, must match the stored XML exactly, spelling
            ' included, because Item looks up children by name.
            n = nn.SelectSingleNode("EstateActivities")
            If Not n Is Nothing Then
                n.Item("Profitability1").InnerText = MTB_Profitability1.Text
                n.Item("Profitability2").InnerText = MTB_Profitability2.Text
                n.Item("Profitability3").InnerText = MTB_Profitability3.Text
                n.Item("Profitability4").InnerText = MTB_Profitability4.Text
                n.Item("Profitability5").InnerText = MTB_Profitability5.Text
                n.Item("Liquidity1").InnerText = MTB_Liquidity1.Text
                n.Item("Liquidity2").InnerText = MTB_Liquidity2.Text
                n.Item("Liquidity3").InnerText = MTB_Liquidity3.Text
                n.Item("Liquidity4").InnerText = MTB_Liquidity4.Text
                n.Item("Stability1").InnerText = MTB_Stability1.Text
                n.Item("Stability2").InnerText = MTB_Stability2.Text
                n.Item("Stability3").InnerText = MTB_Stability3.Text
                n.Item("Stability4").InnerText = MTB_Stability4.Text
                n.Item("Stability5").InnerText = MTB_Stability5.Text
                n.Item("Activiy1").InnerText = MTB_Activiy1.Text
                n.Item("Activiy2").InnerText = MTB_Activiy2.Text
            End If

            ' Enclosure elements carry two-digit numbers from 01 to 36, the same as the box names.
            n = nn.SelectSingleNode("EstateFinancialEnclosure")
            If Not n Is Nothing Then
                n.Item("Enclosure01").InnerText = MTB_Enclosure01.Text
                n.Item("Enclosure02").InnerText = MTB_Enclosure02.Text
                n.Item("Enclosure03").InnerText = MTB_Enclosure03.Text
                n.Item("Enclosure04").InnerText = MTB_Enclosure04.Text
                n.Item("Enclosure05").InnerText = MTB_Enclosure05.Text
                n.Item("Enclosure06").InnerText = MTB_Enclosure06.Text
                n.Item("Enclosure07").InnerText = MTB_Enclosure07.Text
                n.Item("Enclosure08").InnerText = MTB_Enclosure08.Text
                n.Item("Enclosure09").InnerText = MTB_Enclosure09.Text
                n.Item("Enclosure10").InnerText = MTB_Enclosure10.Text
                n.Item("Enclosure11").InnerText = MTB_Enclosure11.Text
                n.Item("Enclosure12").InnerText = MTB_Enclosure12.Text
                n.Item("Enclosure13").InnerText = MTB_Enclosure13.Text
                n.Item("Enclosure14").InnerText = MTB_Enclosure14.Text
                n.Item("Enclosure15").InnerText = MTB_Enclosure15.Text
                n.Item("Enclosure16").InnerText = MTB_Enclosure16.Text
                n.Item("Enclosure17").InnerText = MTB_Enclosure17.Text
                n.Item("Enclosure18").InnerText = MTB_Enclosure18.Text
                n.Item("Enclosure19").InnerText = MTB_Enclosure19.Text
                n.Item("Enclosure20").InnerText = MTB_Enclosure20.Text
                n.Item("Enclosure21").InnerText = MTB_Enclosure21.Text
                n.Item("Enclosure22").InnerText = MTB_Enclosure22.Text
                n.Item("Enclosure23").InnerText = MTB_Enclosure23.Text
                n.Item("Enclosure24").InnerText = MTB_Enclosure24.Text
                n.Item("Enclosure25").InnerText = MTB_Enclosure25.Text
                n.Item("Enclosure26").InnerText = MTB_Enclosure26.Text
                n.Item("Enclosure27").InnerText = MTB_Enclosure27.Text
                n.Item("Enclosure28").InnerText = MTB_Enclosure28.Text
                n.Item("Enclosure29").InnerText = MTB_Enclosure29.Text
                n.Item("Enclosure30").InnerText = MTB_Enclosure30.Text
                n.Item("Enclosure31").InnerText = MTB_Enclosure31.Text
                n.Item("Enclosure32").InnerText = MTB_Enclosure32.Text
                n.Item("Enclosure33").InnerText = MTB_Enclosure33.Text
                n.Item("Enclosure34").InnerText = MTB_Enclosure34.Text
                n.Item("Enclosure35").InnerText = MTB_Enclosure35.Text
                n.Item("Enclosure36").InnerText = MTB_Enclosure36.Text
            End If
            ' The grid shows the date in cell 1, and it is refreshed under the same Long-format
            ' condition as the Date element. So in add mode with another format, the row keeps the
            ' picker text given to Rows.Add.
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                MainForm.DGV_EstateBalance.Rows(index).Cells(1).Value = DateTimePicker1.Value.Date
            End If
            ' History receives the operation ("append" or "modify"), the record type, and the
            ' inner XML before and after. This is reached only when the record was found.
            MainForm.AddToHistory(operation, "EstateBalance", OldXML, nn.InnerXml)
        End If
    End Sub

    ''' <summary>
    ''' Saves first only while Apply is still enabled, so a form whose changes were already applied
    ''' closes without writing them again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button3.Enabled = True Then
            AcceptData()
        End If

        Me.Close()
    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint

    End Sub

    ''' <summary>
    ''' Chooses what to show: an existing record when aOID is set, otherwise a copy source when
    ''' copyOID is set, otherwise nothing, so the boxes keep their designer values.
    ''' </summary>
    Private Sub EstateBalanceAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        If aOID <> "" Then
            LoadData(False)
        Else
            If copyOID <> "" Then
                ' In copy mode aOID stays empty, so the first save takes the append branch of
                ' AcceptData and stores the copied values as a new record with a new OID.
                LoadData(True)
            End If
        End If
        ' Apply starts disabled after loading, except in copy mode. There it is enabled, so
        ' closing through Button1 saves the copy even if the user changes nothing.
        Button3.Enabled = False
        If copyOID <> "" Then
            Button3.Enabled = True
        End If
        ' DoEvents lets pending window messages run before Load returns.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Fills the boxes from one EstateBalance record: the copy source when IsCopy is True,
    ''' otherwise the record named by aOID. It only reads the XML; nothing is written or recorded in
    ''' history.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim n, nn As XmlNode
        If IsCopy = True Then
            ' The copy source is looked up by copyOID. Its values are loaded, but the copy gets
            ' its own OID only when AcceptData appends it.
            n = MainForm.XMLOrg.SelectSingleNode("meta/EstateBalances/EstateBalance/OID[. ='" & copyOID & "']")
        Else
            n = MainForm.XMLOrg.SelectSingleNode("meta/EstateBalances/EstateBalance/OID[. ='" & aOID & "']")
        End If

        If n Is Nothing = False Then
            ' n moves from the matched OID element to its record element, which the subsection
            ' lookups below also search.
            n = n.ParentNode
            ' The Date text is converted to the picker's Value by implicit conversion, so it must
            ' be in a form that conversion accepts, as written by AcceptData.
            DateTimePicker1.Value = n.Item("Date").InnerText
            MTB_MadeVolume.Text = n.Item("MadeVolume").InnerText
            MTB_RealizationVolume.Text = n.Item("RealizationVolume").InnerText
            MTB_BaseCostValue.Text = n.Item("BaseCostValue").InnerText
            MTB_DolValue.Text = n.Item("DolValue").InnerText
            MTB_IznValue.Text = n.Item("IznValue").InnerText
            MTB_EstateNZPCostValue.Text = n.Item("EstateNZPCostValue").InnerText
            MTB_MobCostValue.Text = n.Item("MobCostValue").InnerText
            MTB_ZapasCostValue.Text = n.Item("ZapasCostValue").InnerText
            MTB_Capital2.Text = n.Item("Capital").InnerText
            MTB_AddCapital.Text = n.Item("AddCapital").InnerText
            MTB_ReserveCapital.Text = n.Item("ReserveCapital").InnerText
            MTB_ZaimKredit.Text = n.Item("ZaimKredit").InnerText
            MTB_ProfitCost.Text = n.Item("ProfitCost").InnerText
            MTB_ProfitNetto.Text = n.Item("ProfitNetto").InnerText
            MTB_ProfitMoneyProc.Text = n.Item("ProfitMoneyProc").InnerText
            MTB_ProfitBeforeRate.Text = n.Item("ProfitBeforeRate").InnerText
            MTB_Profit.Text = n.Item("Profit").InnerText
            MTB_ProfitToBudjet.Text = n.Item("ProfitToBudjet").InnerText
            MTB_ProfitToBudjet1.Text = n.Item("ProfitToBudjet1").InnerText
            MTB_ProfitToBudjet2.Text = n.Item("ProfitToBudjet2").InnerText
            MTB_Profit1.Text = n.Item("Profit1").InnerText
            MTB_Profit2.Text = n.Item("Profit2").InnerText
            MTB_Profit3.Text = n.Item("Profit3").InnerText
            MTB_Profit4.Text = n.Item("Profit4").InnerText
            MTB_Profit5.Text = n.Item("Profit5").InnerText
            MTB_NonMoney.Text = n.Item("NonMoney").InnerText
            MTB_WorkerPay.Text = n.Item("WorkerPay").InnerText
            MTB_DirectorPay.Text = n.Item("DirectorPay").InnerText
            MTB_Debts1.Text = n.Item("Debts1").InnerText
            MTB_Debts2.Text = n.Item("Debts2").InnerText
            MTB_Comment.Text = n.Item("Comment").InnerText
            mtbAsset1.Text = n.Item("Asset1").InnerText
            mtbAsset2.Text = n.Item("Asset2").InnerText
            mtbAsset3.Text = n.Item("Asset3").InnerText
            mtbAsset4.Text = n.Item("Asset4").InnerText
            mtbMoney.Text = n.Item("Money").InnerText
            mtbLiabilityLong.Text = n.Item("LiabilityLong").InnerText
            mtbLiabilityShort.Text = n.Item("LiabilityShort").InnerText
            mtbNDS.Text = n.Item("NDS").InnerText
            mtbBalItog.Text = n.Item("BalItog").InnerText
            ' This mirrors the IsDebts write in AcceptData, so a record saved with the box checked
            ' reloads checked.
            If n.Item("IsDebts").InnerText = "1" Then 'SetCheckBoxValue
                CB_IsDebts.Checked = True
            Else
                CB_IsDebts.Checked = False
            End If

        End If
        'EstateBilPayable
        nn = n.SelectSingleNode("EstateBillPayable")
        ' As in AcceptData, each subsection is optional; when one is absent, its boxes keep
        ' whatever text they already had.
        If Not nn Is Nothing Then
            MTB_BillsPayable.Text = nn.Item("BillsPayable").InnerText
            MTB_BillsPayable1.Text = nn.Item("BillsPayable1").InnerText
            MTB_BillsPayable2.Text = nn.Item("BillsPayable2").InnerText
            MTB_BillsPayable3.Text = nn.Item("BillsPayable3").InnerText
            MTB_BillsPayable4.Text = nn.Item("BillsPayable4").InnerText
            MTB_BillsPayable5.Text = nn.Item("BillsPayable5").InnerText
            MTB_BillsPayable6.Text = nn.Item("BillsPayable6").InnerText
            MTB_BillsPayable6M.Text = nn.Item("BillsPayable6M").InnerText
            MTB_BillsPayable7.Text = nn.Item("BillsPayable7").InnerText
            MTB_BillsPayable8.Text = nn.Item("BillsPayable8").InnerText
            MTB_BillsPayable9.Text = nn.Item("BillsPayable9").InnerText
            MTB_BillsPayable10.Text = nn.Item("BillsPayable10").InnerText
            MTB_BillsPayable11.Text = nn.Item("BillsPayable11").InnerText
            MTB_BillsPayable12.Text = nn.Item("BillsPayable12").InnerText
            MTB_BillsPayable13.Text = nn.Item("BillsPayable13").InnerText
            MTB_BillsPayable14.Text = nn.Item("BillsPayable14").InnerText
            MTB_BillsPayable15.Text = nn.Item("BillsPayable15").InnerText
            MTB_BillsPayable16.Text = nn.Item("BillsPayable16").InnerText
            MTB_BillsPayable17.Text = nn.Item("BillsPayable17").InnerText
            MTB_BillsPayable18.Text = nn.Item("BillsPayable18").InnerText
            MTB_BillsPayable19.Text = nn.Item("BillsPayable19").InnerText
            MTB_BillsPayable20.Text = nn.Item("BillsPayable20").InnerText
            MTB_BillsPayable21.Text = nn.Item("BillsPayable21").InnerText
            MTB_BillsPayable22.Text = nn.Item("BillsPayable22").InnerText
            MTB_BillsPayable23.Text = nn.Item("BillsPayable23").InnerText
            MTB_BillsPayable24.Text = nn.Item("BillsPayable24").InnerText
            MTB_BillsPayable25.Text = nn.Item("BillsPayable25").InnerText
            MTB_BillsPayable26.Text = nn.Item("BillsPayable26").InnerText
            MTB_BillsPayable27.Text = nn.Item("BillsPayable27").InnerText
            MTB_BillsPayable28.Text = nn.Item("BillsPayable28").InnerText
        End If

        ' Receivable values go to the MTB__ boxes, the same ones AcceptData reads for this
        ' subsection.
        nn = n.SelectSingleNode("EstateBillReceivable")
        If Not nn Is Nothing Then
            MTB__Debts.Text = nn.Item("Debts").InnerText
            MTB__Debts1.Text = nn.Item("Debts1").InnerText
            MTB__Debts2.Text = nn.Item("Debts2").InnerText
            MTB__Debts3.Text = nn.Item("Debts3").InnerText
            MTB__Debts4.Text = nn.Item("Debts4").InnerText
            MTB__Debts5.Text = nn.Item("Debts5").InnerText
            MTB__Debts6.Text = nn.Item("Debts6").InnerText
            MTB__Debts7.Text = nn.Item("Debts7").InnerText
            MTB__Debts8.Text = nn.Item("Debts8").InnerText
            MTB__Debts9.Text = nn.Item("Debts9").InnerText
            MTB__Debts10.Text = nn.Item("Debts10").InnerText
            MTB__Debts11.Text = nn.Item("Debts11").InnerText
            MTB__Debts12.Text = nn.Item("Debts12").InnerText
            MTB__Debts13.Text = nn.Item("Debts13").InnerText
            MTB__Debts14.Text = nn.Item("Debts14").InnerText
        End If

        ' Ratio fields fill the boxes under the same element names, spelling included, that
        ' AcceptData writes back.
        nn = n.SelectSingleNode("EstateActivities")
        If Not nn Is Nothing Then
            MTB_Profitability1.Text = nn.Item("Profitability1").InnerText
            MTB_Profitability2.Text = nn.Item("Profitability2").InnerText
            MTB_Profitability3.Text = nn.Item("Profitability3").InnerText
            MTB_Profitability4.Text = nn.Item("Profitability4").InnerText
            MTB_Profitability5.Text = nn.Item("Profitability5").InnerText
            MTB_Liquidity1.Text = nn.Item("Liquidity1").InnerText
            MTB_Liquidity2.Text = nn.Item("Liquidity2").InnerText
            MTB_Liquidity3.Text = nn.Item("Liquidity3").InnerText
            MTB_Liquidity4.Text = nn.Item("Liquidity4").InnerText
            MTB_Stability1.Text = nn.Item("Stability1").InnerText
            MTB_Stability2.Text = nn.Item("Stability2").InnerText
            MTB_Stability3.Text = nn.Item("Stability3").InnerText
            MTB_Stability4.Text = nn.Item("Stability4").InnerText
            MTB_Stability5.Text = nn.Item("Stability5").InnerText
            MTB_Activiy1.Text = nn.Item("Activiy1").InnerText
            MTB_Activiy2.Text = nn.Item("Activiy2").InnerText
        End If

        ' Enclosure values fill the boxes with the same names that AcceptData writes back, so a
        ' field added on one side must be added on the other for it to survive a load and save.
        nn = n.SelectSingleNode("EstateFinancialEnclosure")
        If Not nn Is Nothing Then
            MTB_Enclosure01.Text = nn.Item("Enclosure01").InnerText
            MTB_Enclosure02.Text = nn.Item("Enclosure02").InnerText
            MTB_Enclosure03.Text = nn.Item("Enclosure03").InnerText
            MTB_Enclosure04.Text = nn.Item("Enclosure04").InnerText
            MTB_Enclosure05.Text = nn.Item("Enclosure05").InnerText
            MTB_Enclosure06.Text = nn.Item("Enclosure06").InnerText
            MTB_Enclosure07.Text = nn.Item("Enclosure07").InnerText
            MTB_Enclosure08.Text = nn.Item("Enclosure08").InnerText
            MTB_Enclosure09.Text = nn.Item("Enclosure09").InnerText
            MTB_Enclosure10.Text = nn.Item("Enclosure10").InnerText
            MTB_Enclosure11.Text = nn.Item("Enclosure11").InnerText
            MTB_Enclosure12.Text = nn.Item("Enclosure12").InnerText
            MTB_Enclosure13.Text = nn.Item("Enclosure13").InnerText
            MTB_Enclosure14.Text = nn.Item("Enclosure14").InnerText
            MTB_Enclosure15.Text = nn.Item("Enclosure15").InnerText
            MTB_Enclosure16.Text = nn.Item("Enclosure16").InnerText
            MTB_Enclosure17.Text = nn.Item("Enclosure17").InnerText
            MTB_Enclosure18.Text = nn.Item("Enclosure18").InnerText
            MTB_Enclosure19.Text = nn.Item("Enclosure19").InnerText
            MTB_Enclosure20.Text = nn.Item("Enclosure20").InnerText
            MTB_Enclosure21.Text = nn.Item("Enclosure21").InnerText
            MTB_Enclosure22.Text = nn.Item("Enclosure22").InnerText
            MTB_Enclosure23.Text = nn.Item("Enclosure23").InnerText
            MTB_Enclosure24.Text = nn.Item("Enclosure24").InnerText
            MTB_Enclosure25.Text = nn.Item("Enclosure25").InnerText
            MTB_Enclosure26.Text = nn.Item("Enclosure26").InnerText
            MTB_Enclosure27.Text = nn.Item("Enclosure27").InnerText
            MTB_Enclosure28.Text = nn.Item("Enclosure28").InnerText
            MTB_Enclosure29.Text = nn.Item("Enclosure29").InnerText
            MTB_Enclosure30.Text = nn.Item("Enclosure30").InnerText
            MTB_Enclosure31.Text = nn.Item("Enclosure31").InnerText
            MTB_Enclosure32.Text = nn.Item("Enclosure32").InnerText
            MTB_Enclosure33.Text = nn.Item("Enclosure33").InnerText
            MTB_Enclosure34.Text = nn.Item("Enclosure34").InnerText
            MTB_Enclosure35.Text = nn.Item("Enclosure35").InnerText
            MTB_Enclosure36.Text = nn.Item("Enclosure36").InnerText
        End If
    End Sub

End Class
