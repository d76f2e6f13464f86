' Writes the add/edit form's values into the organisation XML document held by MainForm and
' mirrors the record in MainForm's list grid. Each save is logged through MainForm.AddToHistory as
' the record's inner XML before and after the save. The production-volume grid is edited through a
' shared dialog form and copied into the record's EstateProductionVolumes child only on save.
' Button3's Enabled state acts as the changed flag: the edit handlers set it, Load resets it, and
' the OK handler saves only when it is set, then closes either way. On load the form fills from an
' existing or copied record through LoadData; for a blank record it takes two starting values from
' the latest-dated record.
Imports System.Xml

Partial Public Class EstateControlledBusinessAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves in two phases. First it makes sure a record and a list-grid row exist, creating both
    ''' for a new record or locating the row for an existing one. Then it finds the record again by
    ''' OID and overwrites its children from the controls. For a new record aOID is assigned here,
    ''' so a later call on the same form instance takes the modify path and updates that same
    ''' record.
    ''' </summary>
    Private Sub AcceptData()

        Dim XMLEstateControlledBusiness As XmlNode
        Dim XMLEstateControlledBusinessEstateProductionVolumes As XmlNode
        Dim XMLEstateControlledBusinessEstateProductionVolume As XmlNode

        ' Holds exactly two cell values for a new row in MainForm's grid: the OID for cell 0,
        ' which the modify path searches, and the date for cell 1, which is refreshed at the end.
        Dim val(1) As Object
        Dim OwnerOldData As String
        Dim History_Type As String
        ' Index of this record's row in MainForm's grid. Both branches set it, and the date-cell
        ' update near the end relies on it.
        Dim n As Integer
        Dim i As Integer

        If aOID = "" Then

            ' The new OID is generated from the records that already exist. The element is then
            ' filled from MainForm's template before its OID child is set, so the lookup by OID
            ' below finds this element like any other record.
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/EstateControlledBusinesss/EstateControlledBusiness"))

            XMLEstateControlledBusiness = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "EstateControlledBusiness", "")
            XMLEstateControlledBusiness.InnerXml = MainForm.AddNodeEstateControlledBusiness()
            XMLEstateControlledBusiness.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss").AppendChild(XMLEstateControlledBusiness)

            val(0) = aOID
            val(1) = DateTimePicker1.Value.Date
            ' Rows.Add returns the index of the appended row. That index is kept in n for the date
            ' refresh at the end.
            n = MainForm.DGV_EstateControlledBusiness.Rows.Add(val)

            History_Type = "append"

            MainForm.SetOrgIsEdited(True)
        Else

            ' The row is found by the OID in cell 0, so an Apply after an append updates the new row.
            n = MainForm.DGV_EstateControlledBusiness.Rows.Cast(Of DataGridViewRow).First(Function(row) CStr(row.Cells(0).Value) = aOID).Index
            History_Type = "modify"

            MainForm.SetOrgIsEdited(False)
        End If

        ' The XPath compares each OID element's text with aOID, spliced in between single quotes.
        ' The match is the OID child itself, hence the step up to ParentNode. If no record
        ' matches, nothing below runs and no history entry is written.
        XMLEstateControlledBusiness = MainForm.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss/EstateControlledBusiness/OID[. ='" & aOID & "']")
        If Not XMLEstateControlledBusiness Is Nothing Then
            XMLEstateControlledBusiness = XMLEstateControlledBusiness.ParentNode

            ' Captured before any child is overwritten, so the history entry holds the record as
            ' it was. For a new record this is the template with only the OID filled in.
            OwnerOldData = XMLEstateControlledBusiness.InnerXml

            ' Date is written only when the picker is in Long format; otherwise the stored Date
            ' keeps its previous text. The same test guards the grid-cell update at the end.
            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                XMLEstateControlledBusiness("Date").InnerText = DateTimePicker1.Value.Date
            End If

            ' From here on, each control's text is copied verbatim into the child element of the
            ' same name, without parsing. The XmlNode indexer returns Nothing for an absent child,
            ' so every element named here must exist in the record, or the assignment throws.
            XMLEstateControlledBusiness("Year").InnerText = mtbYear.Text
            XMLEstateControlledBusiness("FirstYear").InnerText = mtbFirstYear.Text

            XMLEstateControlledBusiness("FirstProfit").InnerText = mtbFirstProfit.Text
            XMLEstateControlledBusiness("FirstFinancialEnclosureCosts4").InnerText = mtbFirstFinancialEnclosureCosts4.Text
            XMLEstateControlledBusiness("FirstAsset3").InnerText = mtbFirstAsset3.Text
            XMLEstateControlledBusiness("FirstIssue04").InnerText = mtbFirstIssue04.Text

            XMLEstateControlledBusiness("SecondYear").InnerText = mtbSecondYear.Text

            XMLEstateControlledBusiness("SecondProfit").InnerText = mtbSecondProfit.Text
            XMLEstateControlledBusiness("SecondFinancialEnclosureCosts4").InnerText = mtbSecondFinancialEnclosureCosts4.Text
            XMLEstateControlledBusiness("SecondAsset3").InnerText = mtbSecondAsset3.Text
            XMLEstateControlledBusiness("SecondIssue04").InnerText = mtbSecondIssue04.Text


            XMLEstateControlledBusiness("AvgEmployeeCountF").InnerText = mtbAvgEmployeeCountF.Text
            XMLEstateControlledBusiness("AvgEmployeeCountP").InnerText = mtbAvgEmployeeCountP.Text

            XMLEstateControlledBusiness("FinancialEnclosureCosts1F").InnerText = mtbFinancialEnclosureCosts1F.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts2F").InnerText = mtbFinancialEnclosureCosts2F.Text

            XMLEstateControlledBusiness("FinancialEnclosureCosts1P").InnerText = mtbFinancialEnclosureCosts1P.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts2P").InnerText = mtbFinancialEnclosureCosts2P.Text

            ' The P block writes Issue 01 to 31 and Debit 01 to 48, then the P totals. The F block
            ' below mirrors it element for element, so a field added on one side has to be written
            ' on the other side separately.
            XMLEstateControlledBusiness("Issue01P").InnerText = MTB_Issue01P.Text
            XMLEstateControlledBusiness("Issue02P").InnerText = MTB_Issue02P.Text
            XMLEstateControlledBusiness("Issue03P").InnerText = MTB_Issue03P.Text
            XMLEstateControlledBusiness("Issue04P").InnerText = MTB_Issue04P.Text
            XMLEstateControlledBusiness("Issue05P").InnerText = MTB_Issue05P.Text
            XMLEstateControlledBusiness("Issue06P").InnerText = MTB_Issue06P.Text
            XMLEstateControlledBusiness("Issue07P").InnerText = MTB_Issue07P.Text
            XMLEstateControlledBusiness("Issue08P").InnerText = MTB_Issue08P.Text
            XMLEstateControlledBusiness("Issue09P").InnerText = MTB_Issue09P.Text
            XMLEstateControlledBusiness("Issue10P").InnerText = MTB_Issue10P.Text
            XMLEstateControlledBusiness("Issue11P").InnerText = MTB_Issue11P.Text
            XMLEstateControlledBusiness("Issue12P").InnerText = MTB_Issue12P.Text
            XMLEstateControlledBusiness("Issue13P").InnerText = MTB_Issue13P.Text
            XMLEstateControlledBusiness("Issue14P").InnerText = MTB_Issue14P.Text
            XMLEstateControlledBusiness("Issue15P").InnerText = MTB_Issue15P.Text
            XMLEstateControlledBusiness("Issue16P").InnerText = MTB_Issue16P.Text
            XMLEstateControlledBusiness("Issue17P").InnerText = MTB_Issue17P.Text
            XMLEstateControlledBusiness("Issue18P").InnerText = MTB_Issue18P.Text
            XMLEstateControlledBusiness("Issue19P").InnerText = MTB_Issue19P.Text
            XMLEstateControlledBusiness("Issue20P").InnerText = MTB_Issue20P.Text
            XMLEstateControlledBusiness("Issue21P").InnerText = MTB_Issue21P.Text
            XMLEstateControlledBusiness("Issue22P").InnerText = MTB_Issue22P.Text
            XMLEstateControlledBusiness("Issue23P").InnerText = MTB_Issue23P.Text
            XMLEstateControlledBusiness("Issue24P").InnerText = MTB_Issue24P.Text
            XMLEstateControlledBusiness("Issue25P").InnerText = MTB_Issue25P.Text
            XMLEstateControlledBusiness("Issue26P").InnerText = MTB_Issue26P.Text
            XMLEstateControlledBusiness("Issue27P").InnerText = MTB_Issue27P.Text
            XMLEstateControlledBusiness("Issue28P").InnerText = MTB_Issue28P.Text
            XMLEstateControlledBusiness("Issue29P").InnerText = MTB_Issue29P.Text
            XMLEstateControlledBusiness("Issue30P").InnerText = MTB_Issue30P.Text
            XMLEstateControlledBusiness("Issue31P").InnerText = MTB_Issue31P.Text

            XMLEstateControlledBusiness("Debit01P").InnerText = MTB_Debit01P.Text
            XMLEstateControlledBusiness("Debit02P").InnerText = MTB_Debit02P.Text
            XMLEstateControlledBusiness("Debit03P").InnerText = MTB_Debit03P.Text
            XMLEstateControlledBusiness("Debit04P").InnerText = MTB_Debit04P.Text
            XMLEstateControlledBusiness("Debit05P").InnerText = MTB_Debit05P.Text
            XMLEstateControlledBusiness("Debit06P").InnerText = MTB_Debit06P.Text
            XMLEstateControlledBusiness("Debit07P").InnerText = MTB_Debit07P.Text
            XMLEstateControlledBusiness("Debit08P").InnerText = MTB_Debit08P.Text
            XMLEstateControlledBusiness("Debit09P").InnerText = MTB_Debit09P.Text
            XMLEstateControlledBusiness("Debit10P").InnerText = MTB_Debit10P.Text
            XMLEstateControlledBusiness("Debit11P").InnerText = MTB_Debit11P.Text
            XMLEstateControlledBusiness("Debit12P").InnerText = MTB_Debit12P.Text
            XMLEstateControlledBusiness("Debit13P").InnerText = MTB_Debit13P.Text
            XMLEstateControlledBusiness("Debit14P").InnerText = MTB_Debit14P.Text
            XMLEstateControlledBusiness("Debit15P").InnerText = MTB_Debit15P.Text
            XMLEstateControlledBusiness("Debit16P").InnerText = MTB_Debit16P.Text
            XMLEstateControlledBusiness("Debit17P").InnerText = MTB_Debit17P.Text
            XMLEstateControlledBusiness("Debit18P").InnerText = MTB_Debit18P.Text
            XMLEstateControlledBusiness("Debit19P").InnerText = MTB_Debit19P.Text
            XMLEstateControlledBusiness("Debit20P").InnerText = MTB_Debit20P.Text
            XMLEstateControlledBusiness("Debit21P").InnerText = MTB_Debit21P.Text
            XMLEstateControlledBusiness("Debit22P").InnerText = MTB_Debit22P.Text
            XMLEstateControlledBusiness("Debit23P").InnerText = MTB_Debit23P.Text
            XMLEstateControlledBusiness("Debit24P").InnerText = MTB_Debit24P.Text
            XMLEstateControlledBusiness("Debit25P").InnerText = MTB_Debit25P.Text
            XMLEstateControlledBusiness("Debit26P").InnerText = MTB_Debit26P.Text
            XMLEstateControlledBusiness("Debit27P").InnerText = MTB_Debit27P.Text
            XMLEstateControlledBusiness("Debit28P").InnerText = MTB_Debit28P.Text
            XMLEstateControlledBusiness("Debit29P").InnerText = MTB_Debit29P.Text
            XMLEstateControlledBusiness("Debit30P").InnerText = MTB_Debit30P.Text
            XMLEstateControlledBusiness("Debit31P").InnerText = MTB_Debit31P.Text
            XMLEstateControlledBusiness("Debit32P").InnerText = MTB_Debit32P.Text
            XMLEstateControlledBusiness("Debit33P").InnerText = MTB_Debit33P.Text
            XMLEstateControlledBusiness("Debit34P").InnerText = MTB_Debit34P.Text
            XMLEstateControlledBusiness("Debit35P").InnerText = MTB_Debit35P.Text
            XMLEstateControlledBusiness("Debit36P").InnerText = MTB_Debit36P.Text
            XMLEstateControlledBusiness("Debit37P").InnerText = MTB_Debit37P.Text
            XMLEstateControlledBusiness("Debit38P").InnerText = MTB_Debit38P.Text
            XMLEstateControlledBusiness("Debit39P").InnerText = MTB_Debit39P.Text
            XMLEstateControlledBusiness("Debit40P").InnerText = MTB_Debit40P.Text
            XMLEstateControlledBusiness("Debit41P").InnerText = MTB_Debit41P.Text
            XMLEstateControlledBusiness("Debit42P").InnerText = MTB_Debit42P.Text
            XMLEstateControlledBusiness("Debit43P").InnerText = MTB_Debit43P.Text
            XMLEstateControlledBusiness("Debit44P").InnerText = MTB_Debit44P.Text
            XMLEstateControlledBusiness("Debit45P").InnerText = MTB_Debit45P.Text
            XMLEstateControlledBusiness("Debit46P").InnerText = MTB_Debit46P.Text
            XMLEstateControlledBusiness("Debit47P").InnerText = MTB_Debit47P.Text
            XMLEstateControlledBusiness("Debit48P").InnerText = MTB_Debit48P.Text

            XMLEstateControlledBusiness("ProfitNettoP").InnerText = mtbProfitNettoP.Text
            XMLEstateControlledBusiness("ProfitP").InnerText = mtbProfitP.Text
            XMLEstateControlledBusiness("Asset3P").InnerText = mtbAsset3P.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts4P").InnerText = mtbFinancialEnclosureCosts4P.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts3P").InnerText = mtbFinancialEnclosureCosts3P.Text


            ' F counterparts of the P block above. The element names differ only in the trailing
            ' letter, and each takes its text from the F control with the same number.
            XMLEstateControlledBusiness("Issue01F").InnerText = MTB_Issue01F.Text
            XMLEstateControlledBusiness("Issue02F").InnerText = MTB_Issue02F.Text
            XMLEstateControlledBusiness("Issue03F").InnerText = MTB_Issue03F.Text
            XMLEstateControlledBusiness("Issue04F").InnerText = MTB_Issue04F.Text
            XMLEstateControlledBusiness("Issue05F").InnerText = MTB_Issue05F.Text
            XMLEstateControlledBusiness("Issue06F").InnerText = MTB_Issue06F.Text
            XMLEstateControlledBusiness("Issue07F").InnerText = MTB_Issue07F.Text
            XMLEstateControlledBusiness("Issue08F").InnerText = MTB_Issue08F.Text
            XMLEstateControlledBusiness("Issue09F").InnerText = MTB_Issue09F.Text
            XMLEstateControlledBusiness("Issue10F").InnerText = MTB_Issue10F.Text
            XMLEstateControlledBusiness("Issue11F").InnerText = MTB_Issue11F.Text
            XMLEstateControlledBusiness("Issue12F").InnerText = MTB_Issue12F.Text
            XMLEstateControlledBusiness("Issue13F").InnerText = MTB_Issue13F.Text
            XMLEstateControlledBusiness("Issue14F").InnerText = MTB_Issue14F.Text
            XMLEstateControlledBusiness("Issue15F").InnerText = MTB_Issue15F.Text
            XMLEstateControlledBusiness("Issue16F").InnerText = MTB_Issue16F.Text
            XMLEstateControlledBusiness("Issue17F").InnerText = MTB_Issue17F.Text
            XMLEstateControlledBusiness("Issue18F").InnerText = MTB_Issue18F.Text
            XMLEstateControlledBusiness("Issue19F").InnerText = MTB_Issue19F.Text
            XMLEstateControlledBusiness("Issue20F").InnerText = MTB_Issue20F.Text
            XMLEstateControlledBusiness("Issue21F").InnerText = MTB_Issue21F.Text
            XMLEstateControlledBusiness("Issue22F").InnerText = MTB_Issue22F.Text
            XMLEstateControlledBusiness("Issue23F").InnerText = MTB_Issue23F.Text
            XMLEstateControlledBusiness("Issue24F").InnerText = MTB_Issue24F.Text
            XMLEstateControlledBusiness("Issue25F").InnerText = MTB_Issue25F.Text
            XMLEstateControlledBusiness("Issue26F").InnerText = MTB_Issue26F.Text
            XMLEstateControlledBusiness("Issue27F").InnerText = MTB_Issue27F.Text
            XMLEstateControlledBusiness("Issue28F").InnerText = MTB_Issue28F.Text
            XMLEstateControlledBusiness("Issue29F").InnerText = MTB_Issue29F.Text
            XMLEstateControlledBusiness("Issue30F").InnerText = MTB_Issue30F.Text
            XMLEstateControlledBusiness("Issue31F").InnerText = MTB_Issue31F.Text

            XMLEstateControlledBusiness("Debit01F").InnerText = MTB_Debit01F.Text
            XMLEstateControlledBusiness("Debit02F").InnerText = MTB_Debit02F.Text
            XMLEstateControlledBusiness("Debit03F").InnerText = MTB_Debit03F.Text
            XMLEstateControlledBusiness("Debit04F").InnerText = MTB_Debit04F.Text
            XMLEstateControlledBusiness("Debit05F").InnerText = MTB_Debit05F.Text
            XMLEstateControlledBusiness("Debit06F").InnerText = MTB_Debit06F.Text
            XMLEstateControlledBusiness("Debit07F").InnerText = MTB_Debit07F.Text
            XMLEstateControlledBusiness("Debit08F").InnerText = MTB_Debit08F.Text
            XMLEstateControlledBusiness("Debit09F").InnerText = MTB_Debit09F.Text
            XMLEstateControlledBusiness("Debit10F").InnerText = MTB_Debit10F.Text
            XMLEstateControlledBusiness("Debit11F").InnerText = MTB_Debit11F.Text
            XMLEstateControlledBusiness("Debit12F").InnerText = MTB_Debit12F.Text
            XMLEstateControlledBusiness("Debit13F").InnerText = MTB_Debit13F.Text
            XMLEstateControlledBusiness("Debit14F").InnerText = MTB_Debit14F.Text
            XMLEstateControlledBusiness("Debit15F").InnerText = MTB_Debit15F.Text
            XMLEstateControlledBusiness("Debit16F").InnerText = MTB_Debit16F.Text
            XMLEstateControlledBusiness("Debit17F").InnerText = MTB_Debit17F.Text
            XMLEstateControlledBusiness("Debit18F").InnerText = MTB_Debit18F.Text
            XMLEstateControlledBusiness("Debit19F").InnerText = MTB_Debit19F.Text
            XMLEstateControlledBusiness("Debit20F").InnerText = MTB_Debit20F.Text
            XMLEstateControlledBusiness("Debit21F").InnerText = MTB_Debit21F.Text
            XMLEstateControlledBusiness("Debit22F").InnerText = MTB_Debit22F.Text
            XMLEstateControlledBusiness("Debit23F").InnerText = MTB_Debit23F.Text
            XMLEstateControlledBusiness("Debit24F").InnerText = MTB_Debit24F.Text
            XMLEstateControlledBusiness("Debit25F").InnerText = MTB_Debit25F.Text
            XMLEstateControlledBusiness("Debit26F").InnerText = MTB_Debit26F.Text
            XMLEstateControlledBusiness("Debit27F").InnerText = MTB_Debit27F.Text
            XMLEstateControlledBusiness("Debit28F").InnerText = MTB_Debit28F.Text
            XMLEstateControlledBusiness("Debit29F").InnerText = MTB_Debit29F.Text
            XMLEstateControlledBusiness("Debit30F").InnerText = MTB_Debit30F.Text
            XMLEstateControlledBusiness("Debit31F").InnerText = MTB_Debit31F.Text
            XMLEstateControlledBusiness("Debit32F").InnerText = MTB_Debit32F.Text
            XMLEstateControlledBusiness("Debit33F").InnerText = MTB_Debit33F.Text
            XMLEstateControlledBusiness("Debit34F").InnerText = MTB_Debit34F.Text
            XMLEstateControlledBusiness("Debit35F").InnerText = MTB_Debit35F.Text
            XMLEstateControlledBusiness("Debit36F").InnerText = MTB_Debit36F.Text
            XMLEstateControlledBusiness("Debit37F").InnerText = MTB_Debit37F.Text
            XMLEstateControlledBusiness("Debit38F").InnerText = MTB_Debit38F.Text
            XMLEstateControlledBusiness("Debit39F").InnerText = MTB_Debit39F.Text
            XMLEstateControlledBusiness("Debit40F").InnerText = MTB_Debit40F.Text

            XMLEstateControlledBusiness("Debit41F").InnerText = MTB_Debit41F.Text
            XMLEstateControlledBusiness("Debit42F").InnerText = MTB_Debit42F.Text
            XMLEstateControlledBusiness("Debit43F").InnerText = MTB_Debit43F.Text
            XMLEstateControlledBusiness("Debit44F").InnerText = MTB_Debit44F.Text
            XMLEstateControlledBusiness("Debit45F").InnerText = MTB_Debit45F.Text
            XMLEstateControlledBusiness("Debit46F").InnerText = MTB_Debit46F.Text
            XMLEstateControlledBusiness("Debit47F").InnerText = MTB_Debit47F.Text
            XMLEstateControlledBusiness("Debit48F").InnerText = MTB_Debit48F.Text

            XMLEstateControlledBusiness("ProfitNettoF").InnerText = mtbProfitNettoF.Text
            XMLEstateControlledBusiness("ProfitF").InnerText = mtbProfitF.Text
            XMLEstateControlledBusiness("Asset3F").InnerText = mtbAsset3F.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts4F").InnerText = mtbFinancialEnclosureCosts4F.Text
            XMLEstateControlledBusiness("FinancialEnclosureCosts3F").InnerText = mtbFinancialEnclosureCosts3F.Text


            ' The container is emptied with RemoveAll, which drops both children and attributes,
            ' and then rebuilt from the grid. Deleted rows therefore vanish from the XML, and the
            ' order of the XML follows the grid order. If the record has no
            ' EstateProductionVolumes child, SelectSingleNode returns Nothing and RemoveAll
            ' throws.
            XMLEstateControlledBusinessEstateProductionVolumes = XMLEstateControlledBusiness.SelectSingleNode("EstateProductionVolumes")
            XMLEstateControlledBusinessEstateProductionVolumes.RemoveAll()
            For i = 0 To DGV_EstateProductionVolume.RowCount - 1

                ' The element is created by MainForm.XMLOrg, the document that owns the record, so
                ' it can be appended into it. It gets its inner structure from MainForm's template
                ' right after being attached.
                XMLEstateControlledBusinessEstateProductionVolume = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "EstateProductionVolume", "")
                XMLEstateControlledBusinessEstateProductionVolumes.AppendChild(XMLEstateControlledBusinessEstateProductionVolume)
                XMLEstateControlledBusinessEstateProductionVolume.InnerXml = MainForm.AddNodeEstateProductionVolume()
                ' Grid columns 0, 1 and 2 map to Name, ProductionVolumeValueP and
                ' ProductionVolumeValueF. The add and edit handlers fill the cells in the same
                ' order.
                XMLEstateControlledBusinessEstateProductionVolume.SelectSingleNode("Name").InnerText = CStr(DGV_EstateProductionVolume.Rows(i).Cells(0).Value)
                XMLEstateControlledBusinessEstateProductionVolume.SelectSingleNode("ProductionVolumeValueP").InnerText = CStr(DGV_EstateProductionVolume.Rows(i).Cells(1).Value)
                XMLEstateControlledBusinessEstateProductionVolume.SelectSingleNode("ProductionVolumeValueF").InnerText = CStr(DGV_EstateProductionVolume.Rows(i).Cells(2).Value)
            Next

            If DateTimePicker1.Format = DateTimePickerFormat.Long Then
                ' For a new record the cell already received the date when the row was added. For
                ' an existing record this refreshes row n, found by OID above.
                MainForm.DGV_EstateControlledBusiness.Rows(n).Cells(1).Value = DateTimePicker1.Value.Date
            End If

            ' Logged with the "append" or "modify" type set earlier, and with the inner XML
            ' captured before the edits paired with the result after them.
            MainForm.AddToHistory(History_Type, "EstateControlledBusiness", OwnerOldData, XMLEstateControlledBusiness.InnerXml)
        End If
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Removes the selected row from the form's grid only; the XML changes when AcceptData rebuilds
    ''' the container. Enabling Button3 marks the form as changed, so OK will save.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If DGV_EstateProductionVolume.CurrentRow Is Nothing Then Exit Sub

        DGV_EstateProductionVolume.Rows.Remove(DGV_EstateProductionVolume.CurrentRow)
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the shared dialog prefilled from the current row. ResOK is cleared before ShowDialog,
    ''' so the row changes only if the dialog sets ResOK to True; any other way of closing returns
    ''' here with the grid untouched.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If DGV_EstateProductionVolume.CurrentRow Is Nothing Then Exit Sub

        FormEstateProductionVolume.MaskedTextBox5.Text = DGV_EstateProductionVolume.CurrentRow.Cells(0).Value
        FormEstateProductionVolume.MaskedTextBox6.Text = DGV_EstateProductionVolume.CurrentRow.Cells(1).Value
        FormEstateProductionVolume.MaskedTextBox1.Text = DGV_EstateProductionVolume.CurrentRow.Cells(2).Value
        FormEstateProductionVolume.ResOK = False
        FormEstateProductionVolume.Text = "Редактирование"
        FormEstateProductionVolume.ShowDialog()

        If Not FormEstateProductionVolume.ResOK Then Exit Sub

        ' Writes back in the same column order the prefill used: name, then P, then F. AcceptData
        ' saves in that order too.
        DGV_EstateProductionVolume.CurrentRow.Cells(0).Value = FormEstateProductionVolume.MaskedTextBox5.Text
        DGV_EstateProductionVolume.CurrentRow.Cells(1).Value = FormEstateProductionVolume.MaskedTextBox6.Text
        DGV_EstateProductionVolume.CurrentRow.Cells(2).Value = FormEstateProductionVolume.MaskedTextBox1.Text
        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' The same dialog flow as editing, but with blank fields and the title set for adding. A new
    ''' row is created only when ResOK comes back True.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim gg(2) As String

        FormEstateProductionVolume.MaskedTextBox5.Text = ""
        FormEstateProductionVolume.MaskedTextBox6.Text = ""
        FormEstateProductionVolume.MaskedTextBox1.Text = ""
        FormEstateProductionVolume.ResOK = False
        FormEstateProductionVolume.Text = "Добавление"
        FormEstateProductionVolume.ShowDialog()

        If Not FormEstateProductionVolume.ResOK Then Exit Sub


        ' The three strings fill gg in grid column order (name, P, F), which is the order
        ' AcceptData reads them back when saving.
        gg(0) = FormEstateProductionVolume.MaskedTextBox5.Text
        gg(1) = FormEstateProductionVolume.MaskedTextBox6.Text
        gg(2) = FormEstateProductionVolume.MaskedTextBox1.Text

        DGV_EstateProductionVolume.Rows.Add(gg)
        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' Whatever ValidateData does, the save decision rests only on Button3.Enabled. If no change
    ''' was flagged, the form closes without touching the XML and without a history entry.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ValidateData()
        If Button3.Enabled Then
            AcceptData()
        End If
        Me.Close()
    End Sub

    Private Sub EstateControlledBusinessAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)

        ' The grid is cleared before loading so that the rows of the previous or edited record are
        ' not kept in a new record or appended to the rows loaded below.
        DGV_EstateProductionVolume.Rows.Clear()

        ' Three cases. If aOID and copyOID are both empty, the record is new and blank. If copyOID
        ' is set, a new record is filled from a copy through LoadData(True). If aOID is set, an
        ' existing record is edited through LoadData(False).
        If aOID = "" Then
            If copyOID = "" Then

                Dim OwnersNode As XmlNode
                ' For a blank record, the two Issue02 fields start from Debit47 of the
                ' latest-dated record. If no record has a parsable date, both fields keep their
                ' designer values.
                OwnersNode = GetLastControlledBusinessByDate()

                If Not OwnersNode Is Nothing Then
                    MTB_Issue02F.Text = OwnersNode("Debit47F").InnerText
                    MTB_Issue02P.Text = OwnersNode("Debit47P").InnerText
                End If


            Else

                LoadData(True)
            End If
        Else
            LoadData(False)
        End If

        ' Reset after loading, so text set by LoadData does not count as a user change and OK on
        ' an untouched edit saves nothing. A copy turns the flag back on, so OK saves the copied
        ' record even if nothing is edited.
        Button3.Enabled = False
        If copyOID <> "" Then
            Button3.Enabled = True
        End If

        ' Processes pending window messages before Load returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Scans every record and returns the one whose Date child parses to the latest date. Only
    ''' MainForm.XMLOrg is read and nothing is changed.
    ''' </summary>
    Public Function GetLastControlledBusinessByDate() As XmlNode
        ' The result starts as Nothing and stays so when no record has a parsable Date, including
        ' when there are no records.
        GetLastControlledBusinessByDate = Nothing

        Dim Node As XmlNode
        Dim CurDate As String
        ' Nullable, so the first record with a valid date is taken without a comparison, whatever
        ' its value.
        Dim DDate As Nullable(Of Date)

        DDate = Nothing

        Dim xnList As XmlNodeList
        xnList = MainForm.XMLOrg.SelectNodes("meta/EstateControlledBusinesss/EstateControlledBusiness")
        If Not xnList Is Nothing Then

            For Each Node In xnList
                Dim dt As String
                ' Each record must have a Date child; the indexer returns Nothing otherwise, and
                ' reading InnerText then throws.
                dt = Node("Date").InnerText
                ' Records whose Date text is not a date, including empty text, are skipped. IsDate
                ' and CDate parse under the current culture.
                If IsDate(dt) Then
                    ' CurDate is a String, so the parsed date is turned back into text here and
                    ' parsed again with CDate at each use below.
                    CurDate = CDate(dt)
                    If Not DDate.HasValue Then
                        GetLastControlledBusinessByDate = Node
                        DDate = CDate(CurDate)
                    Else
                        ' The comparison is strict, so a tie keeps the node found first in
                        ' document order. For example, with A on an earlier date and B and C
                        ' sharing a later one, B is returned.
                        If DDate < CDate(CurDate) Then
                            GetLastControlledBusinessByDate = Node
                            DDate = CDate(CurDate)
                        End If
                    End If
                End If
            Next Node

        End If

    End Function


End Class
