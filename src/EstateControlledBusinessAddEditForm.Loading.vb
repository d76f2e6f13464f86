' Fills the add/edit form for one EstateControlledBusiness record from the XML document held in
' MainForm.XMLOrg, and empties the three year boxes when they are left holding anything but four
' characters. LoadData finds the record's OID element by matching its text against copyOID or
' aOID, climbs to the record element, and copies the text of each named child into the matching
' masked text box or the date picker. It then rebuilds the production-volume grid from the
' record's nested EstateProductionVolume elements. The year check runs only on Leave, so values
' set by LoadData are not checked until focus passes through those boxes.
Imports System.Xml

Partial Class EstateControlledBusinessAddEditForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' IsCopy only chooses which identifier is searched for, copyOID when True and aOID otherwise;
    ''' both paths load the found record into the controls in exactly the same way, so the caller
    ''' must set the chosen identifier before calling.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim XNode As XmlNode
        If IsCopy Then
            ' The identifier is placed between single quotes inside the XPath predicate, so it
            ' must not contain a single quote itself; SelectSingleNode returns only the first OID
            ' element whose text equals it.
            XNode = MainForm.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss/EstateControlledBusiness/OID[. ='" & copyOID & "']")
        Else
            XNode = MainForm.XMLOrg.SelectSingleNode("meta/EstateControlledBusinesss/EstateControlledBusiness/OID[. ='" & aOID & "']")
        End If
        ' When no record matches, nothing is loaded or cleared and no error is raised, so the
        ' controls keep whatever values they already held.
        If XNode IsNot Nothing Then
            ' The query selected the OID element itself, so its parent is the record element whose
            ' child elements hold every field read below.
            XNode = XNode.ParentNode
            ' Item(name) returns the first child element with that name, or Nothing, in which case
            ' InnerText throws and the rest of the load is skipped with earlier controls already
            ' filled; CDate reads the text with the current culture and throws on empty or
            ' unreadable text.
            DateTimePicker1.Value = CDate(XNode.Item("Date").InnerText)
            ' Assigning Text to a masked text box runs the value through the control's mask, so
            ' stored characters the mask rejects do not appear in the box.
            mtbYear.Text = XNode.Item("Year").InnerText
            mtbFirstYear.Text = XNode.Item("FirstYear").InnerText
            mtbFirstProfit.Text = XNode.Item("FirstProfit").InnerText
            mtbFirstFinancialEnclosureCosts4.Text = XNode.Item("FirstFinancialEnclosureCosts4").InnerText
            mtbFirstIssue04.Text = XNode.Item("FirstIssue04").InnerText
            mtbFirstAsset3.Text = XNode.Item("FirstAsset3").InnerText

            ' The second-year group repeats the first-year group element for element, so a field
            ' added to one group needs a matching element and control in the other.
            mtbSecondYear.Text = XNode.Item("SecondYear").InnerText
            mtbSecondProfit.Text = XNode.Item("SecondProfit").InnerText
            mtbSecondFinancialEnclosureCosts4.Text = XNode.Item("SecondFinancialEnclosureCosts4").InnerText
            mtbSecondIssue04.Text = XNode.Item("SecondIssue04").InnerText
            mtbSecondAsset3.Text = XNode.Item("SecondAsset3").InnerText

            ' From here on, values come in pairs with P and F suffixes; each control name is the
            ' element name with an mtb or MTB_ prefix added, and that naming is the only link
            ' between the XML and the form.
            mtbAvgEmployeeCountP.Text = XNode.Item("AvgEmployeeCountP").InnerText
            mtbAvgEmployeeCountF.Text = XNode.Item("AvgEmployeeCountF").InnerText
            mtbFinancialEnclosureCosts1F.Text = XNode.Item("FinancialEnclosureCosts1F").InnerText
            mtbFinancialEnclosureCosts2F.Text = XNode.Item("FinancialEnclosureCosts2F").InnerText
            mtbFinancialEnclosureCosts1P.Text = XNode.Item("FinancialEnclosureCosts1P").InnerText
            mtbFinancialEnclosureCosts2P.Text = XNode.Item("FinancialEnclosureCosts2P").InnerText
            ' Issue01P to Issue31P are 31 separate elements read one by one; each must exist in
            ' the record, or the load stops at the first missing one.
            MTB_Issue01P.Text = XNode.Item("Issue01P").InnerText
            MTB_Issue02P.Text = XNode.Item("Issue02P").InnerText
            MTB_Issue03P.Text = XNode.Item("Issue03P").InnerText
            MTB_Issue04P.Text = XNode.Item("Issue04P").InnerText
            MTB_Issue05P.Text = XNode.Item("Issue05P").InnerText
            MTB_Issue06P.Text = XNode.Item("Issue06P").InnerText
            MTB_Issue07P.Text = XNode.Item("Issue07P").InnerText
            MTB_Issue08P.Text = XNode.Item("Issue08P").InnerText
            MTB_Issue09P.Text = XNode.Item("Issue09P").InnerText
            MTB_Issue10P.Text = XNode.Item("Issue10P").InnerText
            MTB_Issue11P.Text = XNode.Item("Issue11P").InnerText
            MTB_Issue12P.Text = XNode.Item("Issue12P").InnerText
            MTB_Issue13P.Text = XNode.Item("Issue13P").InnerText
            MTB_Issue14P.Text = XNode.Item("Issue14P").InnerText
            MTB_Issue15P.Text = XNode.Item("Issue15P").InnerText
            MTB_Issue16P.Text = XNode.Item("Issue16P").InnerText
            MTB_Issue17P.Text = XNode.Item("Issue17P").InnerText
            MTB_Issue18P.Text = XNode.Item("Issue18P").InnerText
            MTB_Issue19P.Text = XNode.Item("Issue19P").InnerText
            MTB_Issue20P.Text = XNode.Item("Issue20P").InnerText
            MTB_Issue21P.Text = XNode.Item("Issue21P").InnerText
            MTB_Issue22P.Text = XNode.Item("Issue22P").InnerText
            MTB_Issue23P.Text = XNode.Item("Issue23P").InnerText
            MTB_Issue24P.Text = XNode.Item("Issue24P").InnerText
            MTB_Issue25P.Text = XNode.Item("Issue25P").InnerText
            MTB_Issue26P.Text = XNode.Item("Issue26P").InnerText
            MTB_Issue27P.Text = XNode.Item("Issue27P").InnerText
            MTB_Issue28P.Text = XNode.Item("Issue28P").InnerText
            MTB_Issue29P.Text = XNode.Item("Issue29P").InnerText
            MTB_Issue30P.Text = XNode.Item("Issue30P").InnerText
            MTB_Issue31P.Text = XNode.Item("Issue31P").InnerText

            ' Debit01P to Debit48P follow the same pattern with 48 elements, and the F blocks
            ' below have the same counts (31 issues, 48 debits) as these P blocks.
            MTB_Debit01P.Text = XNode.Item("Debit01P").InnerText
            MTB_Debit02P.Text = XNode.Item("Debit02P").InnerText
            MTB_Debit03P.Text = XNode.Item("Debit03P").InnerText
            MTB_Debit04P.Text = XNode.Item("Debit04P").InnerText
            MTB_Debit05P.Text = XNode.Item("Debit05P").InnerText
            MTB_Debit06P.Text = XNode.Item("Debit06P").InnerText
            MTB_Debit07P.Text = XNode.Item("Debit07P").InnerText
            MTB_Debit08P.Text = XNode.Item("Debit08P").InnerText
            MTB_Debit09P.Text = XNode.Item("Debit09P").InnerText
            MTB_Debit10P.Text = XNode.Item("Debit10P").InnerText
            MTB_Debit11P.Text = XNode.Item("Debit11P").InnerText
            MTB_Debit12P.Text = XNode.Item("Debit12P").InnerText
            MTB_Debit13P.Text = XNode.Item("Debit13P").InnerText
            MTB_Debit14P.Text = XNode.Item("Debit14P").InnerText
            MTB_Debit15P.Text = XNode.Item("Debit15P").InnerText
            MTB_Debit16P.Text = XNode.Item("Debit16P").InnerText
            MTB_Debit17P.Text = XNode.Item("Debit17P").InnerText
            MTB_Debit18P.Text = XNode.Item("Debit18P").InnerText
            MTB_Debit19P.Text = XNode.Item("Debit19P").InnerText
            MTB_Debit20P.Text = XNode.Item("Debit20P").InnerText
            MTB_Debit21P.Text = XNode.Item("Debit21P").InnerText
            MTB_Debit22P.Text = XNode.Item("Debit22P").InnerText
            MTB_Debit23P.Text = XNode.Item("Debit23P").InnerText
            MTB_Debit24P.Text = XNode.Item("Debit24P").InnerText
            MTB_Debit25P.Text = XNode.Item("Debit25P").InnerText
            MTB_Debit26P.Text = XNode.Item("Debit26P").InnerText
            MTB_Debit27P.Text = XNode.Item("Debit27P").InnerText
            MTB_Debit28P.Text = XNode.Item("Debit28P").InnerText
            MTB_Debit29P.Text = XNode.Item("Debit29P").InnerText
            MTB_Debit30P.Text = XNode.Item("Debit30P").InnerText
            MTB_Debit31P.Text = XNode.Item("Debit31P").InnerText
            MTB_Debit32P.Text = XNode.Item("Debit32P").InnerText
            MTB_Debit33P.Text = XNode.Item("Debit33P").InnerText
            MTB_Debit34P.Text = XNode.Item("Debit34P").InnerText
            MTB_Debit35P.Text = XNode.Item("Debit35P").InnerText
            MTB_Debit36P.Text = XNode.Item("Debit36P").InnerText
            MTB_Debit37P.Text = XNode.Item("Debit37P").InnerText
            MTB_Debit38P.Text = XNode.Item("Debit38P").InnerText
            MTB_Debit39P.Text = XNode.Item("Debit39P").InnerText
            MTB_Debit40P.Text = XNode.Item("Debit40P").InnerText
            MTB_Debit41P.Text = XNode.Item("Debit41P").InnerText
            MTB_Debit42P.Text = XNode.Item("Debit42P").InnerText
            MTB_Debit43P.Text = XNode.Item("Debit43P").InnerText
            MTB_Debit44P.Text = XNode.Item("Debit44P").InnerText
            MTB_Debit45P.Text = XNode.Item("Debit45P").InnerText
            MTB_Debit46P.Text = XNode.Item("Debit46P").InnerText
            MTB_Debit47P.Text = XNode.Item("Debit47P").InnerText
            MTB_Debit48P.Text = XNode.Item("Debit48P").InnerText
            ' The F issue values mirror the P issue values, element for element, under the F
            ' suffix.
            MTB_Issue01F.Text = XNode.Item("Issue01F").InnerText
            MTB_Issue02F.Text = XNode.Item("Issue02F").InnerText
            MTB_Issue03F.Text = XNode.Item("Issue03F").InnerText
            MTB_Issue04F.Text = XNode.Item("Issue04F").InnerText
            MTB_Issue05F.Text = XNode.Item("Issue05F").InnerText
            MTB_Issue06F.Text = XNode.Item("Issue06F").InnerText
            MTB_Issue07F.Text = XNode.Item("Issue07F").InnerText
            MTB_Issue08F.Text = XNode.Item("Issue08F").InnerText
            MTB_Issue09F.Text = XNode.Item("Issue09F").InnerText
            MTB_Issue10F.Text = XNode.Item("Issue10F").InnerText
            MTB_Issue11F.Text = XNode.Item("Issue11F").InnerText
            MTB_Issue12F.Text = XNode.Item("Issue12F").InnerText
            MTB_Issue13F.Text = XNode.Item("Issue13F").InnerText
            MTB_Issue14F.Text = XNode.Item("Issue14F").InnerText
            MTB_Issue15F.Text = XNode.Item("Issue15F").InnerText
            MTB_Issue16F.Text = XNode.Item("Issue16F").InnerText
            MTB_Issue17F.Text = XNode.Item("Issue17F").InnerText
            MTB_Issue18F.Text = XNode.Item("Issue18F").InnerText
            MTB_Issue19F.Text = XNode.Item("Issue19F").InnerText
            MTB_Issue20F.Text = XNode.Item("Issue20F").InnerText
            MTB_Issue21F.Text = XNode.Item("Issue21F").InnerText
            MTB_Issue22F.Text = XNode.Item("Issue22F").InnerText
            MTB_Issue23F.Text = XNode.Item("Issue23F").InnerText
            MTB_Issue24F.Text = XNode.Item("Issue24F").InnerText
            MTB_Issue25F.Text = XNode.Item("Issue25F").InnerText
            MTB_Issue26F.Text = XNode.Item("Issue26F").InnerText
            MTB_Issue27F.Text = XNode.Item("Issue27F").InnerText
            MTB_Issue28F.Text = XNode.Item("Issue28F").InnerText
            MTB_Issue29F.Text = XNode.Item("Issue29F").InnerText
            MTB_Issue30F.Text = XNode.Item("Issue30F").InnerText
            MTB_Issue31F.Text = XNode.Item("Issue31F").InnerText

            MTB_Debit01F.Text = XNode.Item("Debit01F").InnerText
            MTB_Debit02F.Text = XNode.Item("Debit02F").InnerText
            MTB_Debit03F.Text = XNode.Item("Debit03F").InnerText
            MTB_Debit04F.Text = XNode.Item("Debit04F").InnerText
            MTB_Debit05F.Text = XNode.Item("Debit05F").InnerText
            MTB_Debit06F.Text = XNode.Item("Debit06F").InnerText
            MTB_Debit07F.Text = XNode.Item("Debit07F").InnerText
            MTB_Debit08F.Text = XNode.Item("Debit08F").InnerText
            MTB_Debit09F.Text = XNode.Item("Debit09F").InnerText
            MTB_Debit10F.Text = XNode.Item("Debit10F").InnerText
            MTB_Debit11F.Text = XNode.Item("Debit11F").InnerText
            MTB_Debit12F.Text = XNode.Item("Debit12F").InnerText
            MTB_Debit13F.Text = XNode.Item("Debit13F").InnerText
            MTB_Debit14F.Text = XNode.Item("Debit14F").InnerText
            MTB_Debit15F.Text = XNode.Item("Debit15F").InnerText
            MTB_Debit16F.Text = XNode.Item("Debit16F").InnerText
            MTB_Debit17F.Text = XNode.Item("Debit17F").InnerText
            MTB_Debit18F.Text = XNode.Item("Debit18F").InnerText
            MTB_Debit19F.Text = XNode.Item("Debit19F").InnerText
            MTB_Debit20F.Text = XNode.Item("Debit20F").InnerText
            MTB_Debit21F.Text = XNode.Item("Debit21F").InnerText
            MTB_Debit22F.Text = XNode.Item("Debit22F").InnerText
            MTB_Debit23F.Text = XNode.Item("Debit23F").InnerText
            MTB_Debit24F.Text = XNode.Item("Debit24F").InnerText
            MTB_Debit25F.Text = XNode.Item("Debit25F").InnerText
            MTB_Debit26F.Text = XNode.Item("Debit26F").InnerText
            MTB_Debit27F.Text = XNode.Item("Debit27F").InnerText
            MTB_Debit28F.Text = XNode.Item("Debit28F").InnerText
            MTB_Debit29F.Text = XNode.Item("Debit29F").InnerText
            MTB_Debit30F.Text = XNode.Item("Debit30F").InnerText
            MTB_Debit31F.Text = XNode.Item("Debit31F").InnerText
            MTB_Debit32F.Text = XNode.Item("Debit32F").InnerText
            MTB_Debit33F.Text = XNode.Item("Debit33F").InnerText
            MTB_Debit34F.Text = XNode.Item("Debit34F").InnerText
            MTB_Debit35F.Text = XNode.Item("Debit35F").InnerText
            MTB_Debit36F.Text = XNode.Item("Debit36F").InnerText
            MTB_Debit37F.Text = XNode.Item("Debit37F").InnerText
            MTB_Debit38F.Text = XNode.Item("Debit38F").InnerText
            MTB_Debit39F.Text = XNode.Item("Debit39F").InnerText
            MTB_Debit40F.Text = XNode.Item("Debit40F").InnerText
            MTB_Debit41F.Text = XNode.Item("Debit41F").InnerText
            MTB_Debit42F.Text = XNode.Item("Debit42F").InnerText
            MTB_Debit43F.Text = XNode.Item("Debit43F").InnerText
            MTB_Debit44F.Text = XNode.Item("Debit44F").InnerText
            MTB_Debit45F.Text = XNode.Item("Debit45F").InnerText
            MTB_Debit46F.Text = XNode.Item("Debit46F").InnerText
            MTB_Debit47F.Text = XNode.Item("Debit47F").InnerText
            MTB_Debit48F.Text = XNode.Item("Debit48F").InnerText

            ' These totals are loaded as stored text and are not recalculated from the issue and
            ' debit values loaded above.
            mtbProfitNettoP.Text = XNode.Item("ProfitNettoP").InnerText
            mtbProfitP.Text = XNode.Item("ProfitP").InnerText
            mtbAsset3P.Text = XNode.Item("Asset3P").InnerText
            mtbFinancialEnclosureCosts4P.Text = XNode.Item("FinancialEnclosureCosts4P").InnerText
            mtbFinancialEnclosureCosts3P.Text = XNode.Item("FinancialEnclosureCosts3P").InnerText
            mtbProfitNettoF.Text = XNode.Item("ProfitNettoF").InnerText
            mtbProfitF.Text = XNode.Item("ProfitF").InnerText
            mtbAsset3F.Text = XNode.Item("Asset3F").InnerText
            mtbFinancialEnclosureCosts4F.Text = XNode.Item("FinancialEnclosureCosts4F").InnerText
            mtbFinancialEnclosureCosts3F.Text = XNode.Item("FinancialEnclosureCosts3F").InnerText

            Dim XNodeList As XmlNodeList
            Dim I As Integer
            ' In Visual Basic arr(2) gives indexes 0 to 2, one per grid column: name, P value, F
            ' value; the grid must have at least these three columns in that order.
            Dim arr(2) As String
            ' Clearing first means loading again replaces the rows from an earlier load instead of
            ' adding to them.
            DGV_EstateProductionVolume.Rows.Clear()
            ' When the record has no production-volume elements the returned list is empty, so the
            ' loop runs zero times and the grid stays empty.
            If XNode.SelectNodes("EstateProductionVolumes/EstateProductionVolume") IsNot Nothing Then
                XNodeList = XNode.SelectNodes("EstateProductionVolumes/EstateProductionVolume")
                For I = 0 To XNodeList.Count - 1
                    ' Each volume element must contain Name, ProductionVolumeValueP and
                    ' ProductionVolumeValueF children; SelectSingleNode returns Nothing for a
                    ' missing one and InnerText then throws, leaving only the rows added so far.
                    arr(0) = XNodeList.Item(I).SelectSingleNode("Name").InnerText
                    arr(1) = XNodeList.Item(I).SelectSingleNode("ProductionVolumeValueP").InnerText
                    arr(2) = XNodeList.Item(I).SelectSingleNode("ProductionVolumeValueF").InnerText
                    ' Each call adds a new row whose cells take the strings currently in arr, so
                    ' refilling arr for the next element does not alter rows already added.
                    DGV_EstateProductionVolume.Rows.Add(arr)
                    ' DoEvents processes pending window messages after every row so the form can
                    ' repaint during a long list, which also means other event handlers, including
                    ' ones touching this grid, can run before the loop ends.
                    Application.DoEvents()
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Any text whose length is not exactly 4 is removed when the box loses focus; a partly typed
    ''' year such as 202 (length 3) is emptied, while 2023 is kept. No range check is made, so any
    ''' four characters the mask accepts pass.
    ''' </summary>
    Private Sub mtbYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbYear.Leave
        Dim xx As MaskedTextBox = CType(sender, MaskedTextBox)
        If xx.Text.Length <> 4 Then
            xx.Text = ""
        Else
        End If
    End Sub

    ''' <summary>
    ''' Applies the same four-character rule to the first-year box, so a change to the rule has to
    ''' be made in all three handlers to keep them in step.
    ''' </summary>
    Private Sub mtbFirstYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbFirstYear.Leave
        Dim xx As MaskedTextBox = CType(sender, MaskedTextBox)
        If xx.Text.Length <> 4 Then
            xx.Text = ""
        Else
        End If
    End Sub

    ''' <summary>
    ''' Applies the same four-character rule to the second-year box; setting Text in LoadData does
    ''' not raise Leave, so a stored value of another length stays until the user leaves this box.
    ''' </summary>
    Private Sub mtbSecondYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtbSecondYear.Leave
        Dim xx As MaskedTextBox = CType(sender, MaskedTextBox)
        If xx.Text.Length <> 4 Then
            xx.Text = ""
        Else
        End If
    End Sub
End Class
