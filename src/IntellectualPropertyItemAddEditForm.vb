' Edits one intellectual property item kept in MainForm.XMLOrg under
' meta/IntellectualPropertyItems. The item is an existing record when aOID is set, a copy of
' another record when only copyOID is set, and otherwise new. On load, RecursiveSetEvent blanks
' the inputs and wires them to enable Button3; LoadData then fills the controls from the item's
' XML node. Button1 and Button3 run ValidateData and then AcceptData, which writes the controls
' back to the XML, mirrors them into MainForm.dgvIntellectualPropertyItem and records history.
' Each date picker marks an empty date by using Custom format with a single-space mask and a set
' date by using Long format.
Imports System.Xml

Public Class IntellectualPropertyItemAddEditForm

    ''' <summary>
    ''' OID of the record being edited. When empty, AcceptData generates an OID on the first save,
    ''' so later saves from the same form modify that record instead of appending again.
    ''' </summary>
    Public aOID As String
    ''' <summary>
    ''' OID of the record whose values seed a new one; only consulted when aOID is empty.
    ''' </summary>
    Public copyOID As String
    ''' <summary>
    ''' Cost deltas handed to the Utils cost routines and later to RefreshStatLabelDop; AcceptData
    ''' resets them to zero after each save so the same delta is not applied twice.
    ''' </summary>
    Public BCostUpdate As Decimal = 0
    Public DCostUpdate As Decimal = 0
    ''' <summary>
    ''' Passed to RefreshStatLabelDop and reset after each save like the cost deltas.
    ''' </summary>
    Public ParamCount As Integer = 0
    ''' <summary>
    ''' When true, AcceptData refreshes the statistics label; the flag is also passed to each cost
    ''' routine.
    ''' </summary>
    Public IsRefreshStats As Boolean
    ''' <summary>
    ''' Cost grid; if the caller leaves it Nothing, Load creates one and places it on TabPage2.
    ''' </summary>
    Public dgvCosts As DataGridView

    ''' <summary>
    ''' Walks the control tree depth first, blanking combo boxes, masked text boxes, text boxes and
    ''' rich text boxes and attaching the handler that enables Button3. It is called once from Load,
    ''' before the lists and data are filled, so the values loaded afterwards also fire the handler.
    ''' </summary>
    Private Sub RecursiveSetEvent(AOwner As Control)
        Dim i As Integer
        For i = 0 To AOwner.Controls.Count - 1
            If TypeOf (AOwner.Controls(i)) Is Windows.Forms.ComboBox Then
                With CType(AOwner.Controls(i), Windows.Forms.ComboBox)
                    ' Only the combo named CB_OKOF keeps its items; cbMove and cbOKOF are both
                    ' refilled in Load after this walk.
                    If (.Name <> "CB_OKOF") Then
                        .Items.Clear()
                    End If
                    .Text = ""
                    .SelectedIndex = -1
                    AddHandler .SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf (AOwner.Controls(i)) Is Windows.Forms.MaskedTextBox Then
                With CType(AOwner.Controls(i), Windows.Forms.MaskedTextBox)
                    .Text = ""
                    AddHandler .TextChanged, AddressOf MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf (AOwner.Controls(i)) Is Windows.Forms.TextBox Then
                With CType(AOwner.Controls(i), Windows.Forms.TextBox)
                    .Text = ""
                    AddHandler .TextChanged, AddressOf MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf (AOwner.Controls(i)) Is Windows.Forms.RichTextBox Then
                With CType(AOwner.Controls(i), Windows.Forms.RichTextBox)
                    .Text = ""
                    AddHandler .TextChanged, AddressOf MaskedTextBox_TextChanged
                End With
            End If
            ' Recurse into containers such as tab pages and panels so that nested inputs are
            ' reached too.
            If AOwner.Controls(i).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shared change handler: any edit enables Button3, which Button1 also reads as the "unsaved
    ''' changes" flag.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Order matters: wire and blank the controls, make sure the cost grid exists, fill the lists,
    ''' then load or initialise the data.
    ''' </summary>
    Private Sub BuildAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If

        GeneralUtils.FillComboBoxMove(cbMove)

        cbOKOF.Items.Clear()
        cbOKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray)
        cbOKOF.DisplayMember = "Key"
        cbOKOF.ValueMember = "Value"

        ' aOID takes precedence over copyOID, and a copy is loaded through the same path with
        ' IsCopy set.
        If aOID <> "" Then
            LoadData(False, False)
        ElseIf copyOID <> "" Then
            LoadData(True, False)
        Else
            NewData()
        End If
        ' Loading fires the change handlers, so Button3 is disabled afterwards. It is re-enabled
        ' for a copy because the copy is an unsaved new record.
        Button3.Enabled = False
        If copyOID <> "" Then
            Button3.Enabled = True
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A new record only needs cbMove set up by GeneralUtils; every other input was already blanked
    ''' by RecursiveSetEvent.
    ''' </summary>
    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(cbMove)
    End Sub

    ''' <summary>
    ''' Finds the OID element whose text equals the requested OID and moves to its parent item node.
    ''' If no item matches, the method returns and leaves the controls blank. Every field except
    ''' OnBalanceDate is read without a null check, so the item node is expected to contain each of
    ''' those elements.
    ''' </summary>
    Private Sub LoadData(IsCopy As Boolean, Optional isPartWriteOff As Boolean = False)
        Dim node As XmlNode
        If IsCopy Then
            node = MainForm.XMLOrg.SelectSingleNode("meta/IntellectualPropertyItems/IntellectualPropertyItem/OID[. ='" & copyOID & "']")
        Else
            node = MainForm.XMLOrg.SelectSingleNode("meta/IntellectualPropertyItems/IntellectualPropertyItem/OID[. ='" & aOID & "']")
        End If
        If node Is Nothing Then Return
        node = node.ParentNode

        tbName.Text = node.SelectSingleNode("Name").InnerText
        tbNIOKRType.Text = node.SelectSingleNode("NIOKRType").InnerText
        tbNIOKRCode.Text = node.SelectSingleNode("NIOKRCode").InnerText

        tbDevelopDocNo.Text = node.SelectSingleNode("DevelopDocNo").InnerText
        tbDevelopDocName.Text = node.SelectSingleNode("DevelopDocName").InnerText

        ' The element indexer returns Nothing when OnBalanceDate is absent, so older items without
        ' it load with the picker left as it was.
        Dim OnBalanceDateNode = node("OnBalanceDate")
        If OnBalanceDateNode IsNot Nothing Then
            Dim OnBalanceDateStr = OnBalanceDateNode.InnerText
            If OnBalanceDateStr <> "" Then
                ' Long format marks a real date. Assigning the text to Value relies on VB
                ' converting the stored string to a Date in the current culture.
                dtpOnBalanceDate.Format = DateTimePickerFormat.Long
                dtpOnBalanceDate.Value = OnBalanceDateStr
            Else
                dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                dtpOnBalanceDate.CustomFormat = " "
            End If
        End If

        If node.SelectSingleNode("DevelopDocDate").InnerText <> "" Then
            dtpDevelopDocDate.Format = DateTimePickerFormat.Long
            dtpDevelopDocDate.Value = node.SelectSingleNode("DevelopDocDate").InnerText
        Else
            dtpDevelopDocDate.Format = DateTimePickerFormat.Custom
            dtpDevelopDocDate.CustomFormat = " "
        End If

        tbCustomer.Text = node.SelectSingleNode("Customer").InnerText
        tbDeveloper.Text = node.SelectSingleNode("Developer").InnerText

        If node.SelectSingleNode("DevelopmentFinishDate").InnerText <> "" Then
            dtpDevelopmentFinishDate.Format = DateTimePickerFormat.Long
            dtpDevelopmentFinishDate.Value = node.SelectSingleNode("DevelopmentFinishDate").InnerText
        Else
            dtpDevelopmentFinishDate.Format = DateTimePickerFormat.Custom
            dtpDevelopmentFinishDate.CustomFormat = " "
        End If
        If node.SelectSingleNode("DevelopmentStartDate").InnerText <> "" Then
            dtpDevelopmentStartDate.Format = DateTimePickerFormat.Long
            dtpDevelopmentStartDate.Value = node.SelectSingleNode("DevelopmentStartDate").InnerText
        Else
            dtpDevelopmentStartDate.Format = DateTimePickerFormat.Custom
            dtpDevelopmentStartDate.CustomFormat = " "
        End If

        tbDevelopmentAuthors.Text = node.SelectSingleNode("DevelopmentAuthors").InnerText

        tbSecurityDocName.Text = node.SelectSingleNode("SecurityDocName").InnerText
        tbSecurityDocNo.Text = node.SelectSingleNode("SecurityDocNo").InnerText
        ' ChangeReason, InventaryNo and RegisterNo are not copied, so a copy starts without them;
        ' this also keeps the copy from failing the inventory number uniqueness check.
        If Not IsCopy Then
            rtbChangeReason.Text = node.SelectSingleNode("ChangeReason").InnerText
        End If
        If node.SelectSingleNode("SecurityDocDate").InnerText <> "" Then
            dtpSecurityDocDate.Format = DateTimePickerFormat.Long
            dtpSecurityDocDate.Value = node.SelectSingleNode("SecurityDocDate").InnerText
        Else
            dtpSecurityDocDate.Format = DateTimePickerFormat.Custom
            dtpSecurityDocDate.CustomFormat = " "
        End If
        tbTechnicalDocName.Text = node.SelectSingleNode("TechnicalDocName").InnerText
        tbTechnicalDocNo.Text = node.SelectSingleNode("TechnicalDocNo").InnerText
        If node.SelectSingleNode("TechnicalDocDate").InnerText <> "" Then
            dtpTechnicalDocDate.Format = DateTimePickerFormat.Long
            dtpTechnicalDocDate.Value = node.SelectSingleNode("TechnicalDocDate").InnerText
        Else
            dtpTechnicalDocDate.Format = DateTimePickerFormat.Custom
            dtpTechnicalDocDate.CustomFormat = " "
        End If
        tbFinancingSource.Text = node.SelectSingleNode("FinancingSource").InnerText
        tbEvaluationMethod.Text = node.SelectSingleNode("EvaluationMethod").InnerText
        tbDepreciationPeriod.Text = node.SelectSingleNode("DepreciationPeriod").InnerText
        If Not IsCopy Then
            tbInventaryNo.Text = node.SelectSingleNode("InventaryNo").InnerText
        End If
        If Not IsCopy Then
            mtbRegisterNo.Text = node.SelectSingleNode("RegisterNo").InnerText
        End If
        mtbBuildYear.Text = node.SelectSingleNode("BuildYear").InnerText

        rtbReason.Text = node.SelectSingleNode("Reason").InnerText

        ' Combo items are DictionaryEntry pairs whose Value is the stored code. If no item
        ' matches, SelectedIndex stays -1; if several match, the last one wins.
        For i = 0 To cbMove.Items.Count - 1
            If (DirectCast(cbMove.Items(i), DictionaryEntry).Value = node.SelectSingleNode("Move").InnerText) Then
                cbMove.SelectedIndex = i
            End If
        Next

        For i = 0 To cbOKOF.Items.Count - 1
            If (DirectCast(cbOKOF.Items(i), DictionaryEntry).Value = node.SelectSingleNode("OKOF").InnerText) Then
                cbOKOF.SelectedIndex = i
            End If
        Next

        If node.SelectSingleNode("PetitionDate").InnerText <> "" Then
            dtbPetitionDate.Format = DateTimePickerFormat.Long
            dtbPetitionDate.Value = node.SelectSingleNode("PetitionDate").InnerText
        Else
            dtbPetitionDate.Format = DateTimePickerFormat.Custom
            dtbPetitionDate.CustomFormat = " "
        End If
        tbRegistryGround_PetitionNo.Text = node.SelectSingleNode("PetitionNo").InnerText

        ' Cost rows are read from the item node into the grid by GeneralUtils.LoadCosts.
        GeneralUtils.LoadCosts(dgvCosts, node, False)
    End Sub

    ''' <summary>
    ''' Saves the controls into XML and the main grid. For a new record, including a copy, it
    ''' generates an OID, appends an element built from the MainForm.AddNodeIntellectualPropertyItem
    ''' template and adds a grid row. For an existing record it locates the grid row by OID. Both
    ''' paths then write every field, save the costs, update the row, refresh the statistics and log
    ''' history.
    ''' </summary>
    Private Sub AcceptData()
        Dim EditXML As XmlNode
        Dim OldXML As String
        ' Eleven slots, indices 0 to 10, matching grid columns: OID, name, register no, inventory
        ' no, build year, cost, date, move key, petition no, petition date and reason.
        Dim HistoryParam(10) As String
        Dim HistoryAction As String
        Dim RowIndex As Integer

        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem"))
            EditXML = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "IntellectualPropertyItem", "")
            EditXML.InnerXml = MainForm.AddNodeIntellectualPropertyItem
            EditXML.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/IntellectualPropertyItems").AppendChild(EditXML)
            '---Добавим объект на карточку
            HistoryParam(0) = aOID
            HistoryParam(1) = tbName.Text
            HistoryParam(2) = mtbRegisterNo.Text
            HistoryParam(3) = tbInventaryNo.Text
            HistoryParam(4) = mtbBuildYear.Text
            ' Cost and date are left empty here and filled below from MainForm.GetCost and GetDate
            ' after the costs are saved.
            HistoryParam(5) = "" 'пустая стоимость
            HistoryParam(6) = "" 'пустая дата
            If cbMove.SelectedItem IsNot Nothing Then
                HistoryParam(7) = DirectCast(cbMove.SelectedItem, DictionaryEntry).Key
            Else
                HistoryParam(7) = ""
            End If
            HistoryParam(8) = tbRegistryGround_PetitionNo.Text
            If dtbPetitionDate.Format = DateTimePickerFormat.Long Then
                HistoryParam(9) = dtbPetitionDate.Value.ToShortDateString
            Else
                HistoryParam(9) = ""
            End If

            HistoryParam(10) = rtbReason.Text

            RowIndex = MainForm.dgvIntellectualPropertyItem.Rows.Add(HistoryParam)
            HistoryAction = "append"
            MainForm.SetOrgIsEdited(True)
        Else 'ничего не делаем с ОС в карточке
            'найдём индекс строки, которая редактируется
            For i = 0 To MainForm.dgvIntellectualPropertyItem.Rows.Count - 1 Step 1
                ' Column 0 holds the OID. If no row matches, RowIndex stays 0 and the first row is
                ' the one updated below.
                If MainForm.dgvIntellectualPropertyItem.Rows(i).Cells(0).Value.ToString = aOID Then
                    RowIndex = MainForm.dgvIntellectualPropertyItem.Rows(i).Index
                    Exit For
                End If
            Next
            HistoryAction = "modify"
            MainForm.SetOrgIsEdited(False)
        End If
        ' The node is looked up again by OID for both paths. OldXML is captured before any writes,
        ' so for an append it holds the template content with only the new OID filled in.
        EditXML = MainForm.XMLOrg.SelectSingleNode("meta/IntellectualPropertyItems/IntellectualPropertyItem/OID[. ='" & aOID & "']")
        If EditXML Is Nothing Then Return
        EditXML = EditXML.ParentNode
        OldXML = EditXML.InnerXml
        EditXML.SelectSingleNode("Name").InnerText = tbName.Text
        EditXML.SelectSingleNode("RegisterNo").InnerText = mtbRegisterNo.Text
        EditXML.SelectSingleNode("InventaryNo").InnerText = tbInventaryNo.Text
        EditXML.SelectSingleNode("BuildYear").InnerText = mtbBuildYear.Text
        EditXML.SelectSingleNode("NIOKRType").InnerText = tbNIOKRType.Text
        EditXML.SelectSingleNode("NIOKRCode").InnerText = tbNIOKRCode.Text
        EditXML.SelectSingleNode("DevelopDocName").InnerText = tbDevelopDocName.Text
        EditXML.SelectSingleNode("DevelopDocNo").InnerText = tbDevelopDocNo.Text
        EditXML.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
        ' Dates are stored as Value.Date converted implicitly to a string, or as an empty string
        ' when the picker is in its blank Custom format.
        If dtpDevelopDocDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("DevelopDocDate").InnerText = dtpDevelopDocDate.Value.Date
        Else
            EditXML.SelectSingleNode("DevelopDocDate").InnerText = ""
        End If
        EditXML.SelectSingleNode("Customer").InnerText = tbCustomer.Text
        EditXML.SelectSingleNode("Developer").InnerText = tbDeveloper.Text
        If dtpDevelopmentStartDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("DevelopmentStartDate").InnerText = dtpDevelopmentStartDate.Value.Date
        Else
            EditXML.SelectSingleNode("DevelopmentStartDate").InnerText = ""
        End If
        If dtpDevelopmentFinishDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("DevelopmentFinishDate").InnerText = dtpDevelopmentFinishDate.Value.Date
        Else
            EditXML.SelectSingleNode("DevelopmentFinishDate").InnerText = ""
        End If
        EditXML.SelectSingleNode("DevelopmentAuthors").InnerText = tbDevelopmentAuthors.Text
        EditXML.SelectSingleNode("SecurityDocName").InnerText = tbSecurityDocName.Text
        EditXML.SelectSingleNode("SecurityDocNo").InnerText = tbSecurityDocNo.Text
        If dtpSecurityDocDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("SecurityDocDate").InnerText = dtpSecurityDocDate.Value.Date
        Else
            EditXML.SelectSingleNode("SecurityDocDate").InnerText = ""
        End If
        EditXML.SelectSingleNode("TechnicalDocName").InnerText = tbTechnicalDocName.Text
        EditXML.SelectSingleNode("TechnicalDocNo").InnerText = tbTechnicalDocNo.Text
        If dtpTechnicalDocDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("TechnicalDocDate").InnerText = dtpTechnicalDocDate.Value.Date
        Else
            EditXML.SelectSingleNode("TechnicalDocDate").InnerText = ""
        End If
        EditXML.SelectSingleNode("FinancingSource").InnerText = tbFinancingSource.Text
        EditXML.SelectSingleNode("EvaluationMethod").InnerText = tbEvaluationMethod.Text
        EditXML.SelectSingleNode("DepreciationPeriod").InnerText = tbDepreciationPeriod.Text
        ' XML stores the entry's Value code, while grid column 7 shows its Key.
        If cbMove.SelectedIndex <> -1 Then
            EditXML.SelectSingleNode("Move").InnerText = DirectCast(cbMove.SelectedItem, DictionaryEntry).Value
        Else
            EditXML.SelectSingleNode("Move").InnerText = ""
        End If
        EditXML.SelectSingleNode("Reason").InnerText = rtbReason.Text
        If cbOKOF.SelectedIndex <> -1 Then
            EditXML.SelectSingleNode("OKOF").InnerText = DirectCast(cbOKOF.SelectedItem, DictionaryEntry).Value
        Else
            EditXML.SelectSingleNode("OKOF").InnerText = ""
        End If

        If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
            EditXML("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
        Else
            EditXML("OnBalanceDate").InnerText = ""
        End If

        If dtbPetitionDate.Format = DateTimePickerFormat.Long Then
            EditXML.SelectSingleNode("PetitionDate").InnerText = dtbPetitionDate.Value.Date
        Else
            EditXML.SelectSingleNode("PetitionDate").InnerText = ""
        End If
        EditXML.SelectSingleNode("PetitionNo").InnerText = tbRegistryGround_PetitionNo.Text

        ' Writes the grid's cost rows into the item node. This must precede the GetCost and
        ' GetDate calls below, which read those costs back.
        GeneralUtils.SaveCosts(dgvCosts, EditXML, aOID, "000000000IPI")

        '---------применяем изменения на форме
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(1).Value = tbName.Text
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(2).Value = mtbRegisterNo.Text
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(3).Value = tbInventaryNo.Text
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(4).Value = mtbBuildYear.Text
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(5).Value = MainForm.GetCost("IntellectualPropertyItem", aOID)
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(6).Value = MainForm.GetDate("IntellectualPropertyItem", aOID)
        ' With no move selected, the grid cell keeps its previous text, whereas the XML Move
        ' element above is set to empty.
        If cbMove.SelectedItem IsNot Nothing Then
            MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(7).Value = DirectCast(cbMove.SelectedItem, DictionaryEntry).Key
        End If
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(8).Value = tbRegistryGround_PetitionNo.Text
        If dtbPetitionDate.Format = DateTimePickerFormat.Long Then
            MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(9).Value = dtbPetitionDate.Value.ToShortDateString
        Else
            MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(9).Value = ""
        End If
        MainForm.dgvIntellectualPropertyItem.Rows(RowIndex).Cells(10).Value = rtbReason.Text

        ' The accumulated deltas are passed once and then zeroed, so a later apply without cost
        ' edits adds nothing.
        If IsRefreshStats Then
            MainForm.RefreshStatLabelDop("meta/IntellectualPropertyItems/IntellectualPropertyItem", aOID, BCostUpdate, DCostUpdate, ParamCount, "IntellectualPropertyItem", MainForm.L_IntellectualPropertyItem_Stat)
        End If
        BCostUpdate = 0
        DCostUpdate = 0
        ParamCount = 0
        ' History receives the action plus the before and after InnerXml of the item node, after
        ' all writes are done.
        MainForm.AddToHistory(HistoryAction, "IntellectualPropertyItem", OldXML, EditXML.InnerXml)
    End Sub

    ''' <summary>
    ''' The name is the only field checked as required here.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim res As Boolean = True
        If tbName.Text = "" Then
            res = False
        Else

        End If
        Return res
    End Function


    ''' <summary>
    ''' Returns True when the inventory number is empty or when no other item uses it. The record's
    ''' own node is skipped by OID. For a new record aOID is empty, so every existing item is
    ''' compared.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim IPINodes As XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/IntellectualPropertyItems/IntellectualPropertyItem")
        Dim ShouldBreak As Boolean = True

        If Not String.IsNullOrEmpty(tbInventaryNo.Text) Then
            If (IPINodes IsNot Nothing) Then
                For indexofipinodes = 0 To (IPINodes.Count - 1)
                    If (IPINodes.Item(indexofipinodes).SelectSingleNode("OID").InnerText = aOID) Then
                        Continue For
                    End If
                    If (IPINodes.Item(indexofipinodes).SelectSingleNode("InventaryNo").InnerText = tbInventaryNo.Text) Then
                        ShouldBreak = False
                        Exit For
                    End If
                Next
            End If
        End If
        Return ShouldBreak
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and only the first failing check shows a message.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim MesRes As Integer
        Dim Result As Boolean = True
        If Not CheckText() Then
            MesRes = MsgBox("Поля, выделенные жирным, должны быть заполнены!", vbInformation)
            Result = False
        Else
            If Not CheckInventoryNo() Then
                MesRes = MsgBox("Данный инвентарный номер уже используется.", vbInformation)
                Result = False
            Else
                ' The change reason is demanded only for a 12-character aOID. New records and
                ' copies, whose aOID is still empty, are exempt.
                If (Not String.IsNullOrEmpty(aOID)) AndAlso (aOID.Length = "12") Then
                    If (rtbChangeReason.Text = "") Then
                        MesRes = MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", vbInformation)
                        Result = False
                    Else
                    End If
                Else
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' OK saves only when Button3 shows unsaved changes. A failed validation keeps the form open;
    ''' otherwise the form closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            If Not ValidateData() Then
                Return
            End If
            AcceptData()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; XML changes made by earlier applies are kept.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply keeps the form open and disables itself until the next edit.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not ValidateData() Then
            Return
        End If
        AcceptData()
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' The cost buttons differ only in the Utils routine they call: remove, add or update. Each
    ''' passes the grid, Button3 and the current OID through CostSettings. For a new record the OID
    ''' is still empty at that point.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim newCost As New CostSettings
        newCost.BtnApply = Button3
        newCost.DGV = dgvCosts
        newCost.ObjectOID = aOID
        newCost.ObjectName = "IntellectualPropertyItem"
        Utils.RemoveCost(newCost, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim newCost As New CostSettings
        newCost.BtnApply = Button3
        newCost.DGV = dgvCosts
        newCost.ObjectOID = aOID
        newCost.ObjectName = "IntellectualPropertyItem"
        Utils.AddCost(newCost, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim newCost As New CostSettings
        newCost.BtnApply = Button3
        newCost.DGV = dgvCosts
        newCost.ObjectOID = aOID
        newCost.ObjectName = "IntellectualPropertyItem"
        Utils.UpdateCost(newCost, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' Clears the petition date to the blank Custom format. Format is set after Text is cleared, so
    ''' any ValueChanged fired by the reset cannot leave the picker in Long format.
    ''' </summary>
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles btnClearPetition.Click
        If dtbPetitionDate.Format <> DateTimePickerFormat.Custom Then
            dtbPetitionDate.Text = ""
            dtbPetitionDate.Format = DateTimePickerFormat.Custom
            dtbPetitionDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Picking a date, including reselecting the same day via CloseUp, switches to Long format so
    ''' AcceptData treats the date as set.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles dtbPetitionDate.ValueChanged, dtbPetitionDate.CloseUp
        If dtbPetitionDate.Format <> DateTimePickerFormat.Long Then
            dtbPetitionDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' The year must be exactly 4 characters when focus leaves the field. Anything else is cleared,
    ''' which fires TextChanged and enables Button3.
    ''' </summary>
    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles mtbBuildYear.Leave
        Dim tb As MaskedTextBox = sender
        If tb.Text.Length <> 4 Then
            tb.Text = ""
            Return
        End If
    End Sub

    ''' <summary>
    ''' Same blank-date reset as the petition date, applied to the technical document date.
    ''' </summary>
    Private Sub btnClearTechnicalDocDate_Click(sender As Object, e As EventArgs) Handles btnClearTechnicalDocDate.Click
        If dtpTechnicalDocDate.Format <> DateTimePickerFormat.Custom Then
            dtpTechnicalDocDate.Text = ""
            dtpTechnicalDocDate.Format = DateTimePickerFormat.Custom
            dtpTechnicalDocDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Blank-date reset for the security document date.
    ''' </summary>
    Private Sub btnClearSecurityDocDate_Click(sender As Object, e As EventArgs) Handles btnClearSecurityDocDate.Click
        If dtpSecurityDocDate.Format <> DateTimePickerFormat.Custom Then
            dtpSecurityDocDate.Text = ""
            dtpSecurityDocDate.Format = DateTimePickerFormat.Custom
            dtpSecurityDocDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Blank-date reset for the development finish date.
    ''' </summary>
    Private Sub btnClearDevelopmentFinishDate_Click(sender As Object, e As EventArgs) Handles btnClearDevelopmentFinishDate.Click
        If dtpDevelopmentFinishDate.Format <> DateTimePickerFormat.Custom Then
            dtpDevelopmentFinishDate.Text = ""
            dtpDevelopmentFinishDate.Format = DateTimePickerFormat.Custom
            dtpDevelopmentFinishDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Blank-date reset for the development start date.
    ''' </summary>
    Private Sub btnClearDevelopmentStartDate_Click(sender As Object, e As EventArgs) Handles btnClearDevelopmentStartDate.Click
        If dtpDevelopmentStartDate.Format <> DateTimePickerFormat.Custom Then
            dtpDevelopmentStartDate.Text = ""
            dtpDevelopmentStartDate.Format = DateTimePickerFormat.Custom
            dtpDevelopmentStartDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Blank-date reset for the development document date.
    ''' </summary>
    Private Sub btnClearDevelopDocDate_Click(sender As Object, e As EventArgs) Handles btnClearDevelopDocDate.Click
        If dtpDevelopDocDate.Format <> DateTimePickerFormat.Custom Then
            dtpDevelopDocDate.Text = ""
            dtpDevelopDocDate.Format = DateTimePickerFormat.Custom
            dtpDevelopDocDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Choosing a technical document date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpTechnicalDocDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTechnicalDocDate.ValueChanged, dtpTechnicalDocDate.CloseUp
        If dtpTechnicalDocDate.Format <> DateTimePickerFormat.Long Then
            dtpTechnicalDocDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Choosing a security document date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpSecurityDocDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpSecurityDocDate.ValueChanged, dtpSecurityDocDate.CloseUp
        If dtpSecurityDocDate.Format <> DateTimePickerFormat.Long Then
            dtpSecurityDocDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Choosing a development finish date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpDevelopmentFinishDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDevelopmentFinishDate.ValueChanged, dtpDevelopmentFinishDate.CloseUp
        If dtpDevelopmentFinishDate.Format <> DateTimePickerFormat.Long Then
            dtpDevelopmentFinishDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Choosing a development start date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpDevelopmentStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDevelopmentStartDate.ValueChanged, dtpDevelopmentStartDate.CloseUp
        If dtpDevelopmentStartDate.Format <> DateTimePickerFormat.Long Then
            dtpDevelopmentStartDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Choosing a development document date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpDevelopDocDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDevelopDocDate.ValueChanged, dtpDevelopDocDate.CloseUp
        If dtpDevelopDocDate.Format <> DateTimePickerFormat.Long Then
            dtpDevelopDocDate.Format = DateTimePickerFormat.Long
        End If

        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Blank-date reset for the on-balance date. AcceptData writes it through the element indexer,
    ''' so the item node must contain OnBalanceDate when saving.
    ''' </summary>
    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Choosing an on-balance date marks it as set and enables Button3.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

End Class
