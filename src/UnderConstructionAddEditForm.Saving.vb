' Partial form code that loads the address directory into cascading country, province, region,
' locality and street lists, validates the form's fields, and writes an under-construction object
' back into the shared organisation XML held by MainForm. Ok and Apply both run ValidateData first
' and AcceptData only if it passes. AcceptData creates or finds the object's XML node, copies
' every control value into it, rebuilds the child cost lists from the grids, refreshes the
' matching row in MainForm's grid and records old and new XML in the history. The field aOID ties
' the steps together: an empty value means a new object, and AcceptData assigns it on the first
' save. The law, technical-passport and cadastral-passport buttons pass the grid and the Apply
' button to shared helpers in Utils.
Imports System.Xml
Imports System.IO

Partial Public Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the address XML from disk only when MainForm.XMLAddress has no children yet, so a
    ''' directory already loaded by another form is reused rather than read again. The country list
    ''' is then rebuilt from it.
    ''' </summary>
    Private Sub LoadAddress()
        Dim aXMLAddressFile As New FileInfo(MainForm.aPath & "\Data\Address.xml")
        ' The working copy under Data is preferred; the copy under Data\default is tried only when
        ' that branch is not taken.
        If aXMLAddressFile.Exists = True And (MainForm.XMLAddress.DocumentElement).HasChildNodes = False Then
            Using aMyStream As FileStream = aXMLAddressFile.OpenRead()
                MainForm.XMLAddress.Load(aMyStream)
            End Using
        Else
            Dim defaultXMLAddressFile As New FileInfo(MainForm.aPath & "\Data\default\Address.xml")
            ' The same empty-document test is repeated here, so if the document already holds
            ' data, nothing is reloaded from either file.
            If defaultXMLAddressFile.Exists = True And (MainForm.XMLAddress.DocumentElement).HasChildNodes = False Then
                Using aMyStream As FileStream = defaultXMLAddressFile.OpenRead()
                    MainForm.XMLAddress.Load(aMyStream)
                End Using
            End If
        End If

        ' Both files missing or empty leaves the document without children; the user is told and
        ' the country list stays unfilled, so the cascading lists below have nothing to start
        ' from.
        If (MainForm.XMLAddress.DocumentElement).HasChildNodes = False Then
            MsgBox("Ошибка открытия справочника адресов!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim aCountryNodes As XmlNodeList

        cbCountry.Items.Clear()
        aCountryNodes = MainForm.XMLAddress.SelectNodes("meta/AddrCountryRoot/AddrCountry")

        Dim i As Integer
        For i = 0 To aCountryNodes.Count - 1 Step 1
            ' Each item pairs the visible name (Key) with the directory OID (Value); AcceptData
            ' later reads Value from SelectedItem to store the ID rather than the name.
            cbCountry.Items.Add(New DictionaryEntry(aCountryNodes.Item(i).SelectSingleNode("Name").InnerText, aCountryNodes.Item(i).SelectSingleNode("OID").InnerText))
            ' Lets the UI process pending messages while a long list is being filled.
            Application.DoEvents()
        Next
        cbCountry.DisplayMember = "Key"
        cbCountry.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Saves the form into MainForm.XMLOrg and MainForm's grid. New objects get an OID, a template
    ''' node and a grid row first; existing ones only locate their row. All shared steps below then
    ''' run against the node found by OID.
    ''' </summary>
    Private Sub AcceptData()
        Dim aProjectCostOnDateNode, aXMLNode As XmlNode
        Dim aOperationAttributes(9) As String
        Dim aXMLStr, aAction As String
        Dim i, aRowIndex As Integer

        ' An empty aOID marks a new object; once set here, later Apply clicks on the same form
        ' take the modify branch.
        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction"))
            aXMLNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "UnderConstruction", "")
            ' The template XML from AddNodeUnderConstruction supplies every child element that the
            ' SelectSingleNode calls below expect to exist.
            aXMLNode.InnerXml = MainForm.AddNodeUnderConstruction()
            aXMLNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/UnderConstructions").AppendChild(aXMLNode)

            ' Ten cells match the grid's columns 0 to 9. Cells 2, 7 and 8 start blank and are
            ' filled after saving, from GetAddress, GetCost and GetDate, once the XML holds the
            ' new address and costs.
            aOperationAttributes(0) = aOID
            aOperationAttributes(1) = tbName.Text
            aOperationAttributes(2) = ""
            aOperationAttributes(3) = mtbRegisterNo.Text
            aOperationAttributes(4) = tbInventaryNo.Text
            If dtpStartConstructionDate.Format = DateTimePickerFormat.Long Then
                aOperationAttributes(5) = dtpStartConstructionDate.Value.ToShortDateString
            Else
                aOperationAttributes(5) = ""
            End If
            aOperationAttributes(6) = mtbPower.Text
            aOperationAttributes(7) = ""
            aOperationAttributes(8) = ""
            aOperationAttributes(9) = rtbReason.Text

            aRowIndex = MainForm.DGV_UnderConstruction.Rows.Add(aOperationAttributes)
            aAction = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            ' Searches the grid by OID in column 0. If no row matches, aRowIndex keeps its default
            ' of 0.
            For i = 0 To MainForm.DGV_UnderConstruction.Rows.Count - 1 Step 1
                If MainForm.DGV_UnderConstruction.Rows(i).Cells(0).Value.ToString = aOID Then
                    aRowIndex = MainForm.DGV_UnderConstruction.Rows(i).Index
                    Exit For
                End If
            Next
            aAction = "modify"
            MainForm.SetOrgIsEdited(False)
        End If

        ' Looks up the OID element by value and steps to its parent, so the same path serves both
        ' the node just appended and an existing one.
        aXMLNode = MainForm.XMLOrg.SelectSingleNode("meta/UnderConstructions/UnderConstruction/OID[. ='" & aOID & "']")
        If Not IsNothing(aXMLNode) Then
            aXMLNode = aXMLNode.ParentNode
            ' The inner XML is captured before any field is overwritten, so AddToHistory receives
            ' the before and after states.
            aXMLStr = aXMLNode.InnerXml

            aXMLNode.SelectSingleNode("Name").InnerText = tbName.Text
            aXMLNode.SelectSingleNode("Length").InnerText = mtbLength.Text
            aXMLNode.SelectSingleNode("RegisterNo").InnerText = mtbRegisterNo.Text
            aXMLNode.SelectSingleNode("BuildYear").InnerText = mtbBuildYear.Text
            aXMLNode.SelectSingleNode("CadNo").InnerText = tbCadNo.Text
            aXMLNode.SelectSingleNode("InventaryNo").InnerText = tbInventaryNo.Text
            aXMLNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
            ' A date picker in Long format holds a chosen date; any other format means the date
            ' was cleared, and an empty string is stored instead.
            If dtpStartConstructionDate.Format = DateTimePickerFormat.Long Then
                aXMLNode.SelectSingleNode("StartConstructionDate").InnerText = dtpStartConstructionDate.Value.Date
            Else
                aXMLNode.SelectSingleNode("StartConstructionDate").InnerText = ""
            End If
            aXMLNode.SelectSingleNode("Power").InnerText = mtbPower.Text
            aXMLNode.SelectSingleNode("IsDelete").InnerText = "0"
            aXMLNode.SelectSingleNode("DeclareSpace").InnerText = mtbDeclareSpace.Text
            aXMLNode.SelectSingleNode("LivingSpace").InnerText = mtbUsefulSpace.Text
            aXMLNode.SelectSingleNode("Exh").InnerText = mtbExh.Text
            aXMLNode.SelectSingleNode("Volume").InnerText = mtbVolume.Text
            aXMLNode.SelectSingleNode("AmortNorma").InnerText = mtbAmortNorma.Text
            ' SelectedIndex -1 means nothing is chosen, so an empty ID is written rather than
            ' reading Value from a missing item.
            If cbMove.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("Move").InnerText = CType(cbMove.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("Move").InnerText = ""
            End If
            aXMLNode.SelectSingleNode("Reason").InnerText = rtbReason.Text
            If cbOKOF.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("OKOF").InnerText = CType(cbOKOF.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("OKOF").InnerText = ""
            End If
            If cbObjectKind.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("ObjectKind").InnerText = CType(cbObjectKind.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("ObjectKind").InnerText = ""
            End If

            If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
                ' Uses the Item indexer, which takes the first direct child element with that
                ' name, where the other fields use an XPath lookup; either way the element comes
                ' from the template.
                aXMLNode.Item("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                aXMLNode.Item("OnBalanceDate").InnerText = ""
            End If
            ' B_Petition_Click switches this picker to Custom with a blank format to clear it, and
            ' that is what sends the save to the empty branch.
            If dtbPetitionDate.Format = DateTimePickerFormat.Long Then
                aXMLNode.SelectSingleNode("PetitionDate").InnerText = dtbPetitionDate.Value.Date
            Else
                aXMLNode.SelectSingleNode("PetitionDate").InnerText = ""
            End If
            aXMLNode.SelectSingleNode("PetitionNo").InnerText = tbPetitionNo.Text

            aXMLNode.SelectSingleNode("PostIndex").InnerText = mtbIndex.Text
            aXMLNode.SelectSingleNode("House").InnerText = tbHouse.Text
            aXMLNode.SelectSingleNode("Building").InnerText = tbBuilding.Text
            aXMLNode.SelectSingleNode("Corpus").InnerText = tbCorpus.Text
            aXMLNode.SelectSingleNode("Flat").InnerText = tbFlat.Text
            aXMLNode.SelectSingleNode("Description").InnerText = tbDescription.Text
            ' Each address level stores the OID held in its list item's Value, not the displayed
            ' name.
            If cbCountry.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("CountryID").InnerText = CType(cbCountry.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("CountryID").InnerText = ""
            End If
            If cbProvince.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("ProvinceID").InnerText = CType(cbProvince.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("ProvinceID").InnerText = ""
            End If
            If cbRegion.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("RegionID").InnerText = CType(cbRegion.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("RegionID").InnerText = ""
            End If
            If cbLocality.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("LocalityID").InnerText = CType(cbLocality.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("LocalityID").InnerText = ""
            End If
            If cbStreet.SelectedIndex <> -1 Then
                aXMLNode.SelectSingleNode("StreetID").InnerText = CType(cbStreet.SelectedItem, DictionaryEntry).Value
            Else
                aXMLNode.SelectSingleNode("StreetID").InnerText = ""
            End If

            ' The six shared helpers each persist one grid into the object's node, all tagged with
            ' the same OID and the same object-kind code.
            GeneralUtils.SaveCosts(dgvCosts, aXMLNode, aOID, "000000001864")
            GeneralUtils.SaveLaws(dgvLaws, aXMLNode, aOID, "000000001864")
            GeneralUtils.SaveTechPassports(dgvTechPassports, aXMLNode, aOID, "000000001864")
            GeneralUtils.SaveCadPassports(dgvCadPassports, aXMLNode, aOID, "000000001864")
            GeneralUtils.SaveConstrElems(dgvConstrElems, aXMLNode, aOID, "000000001864")
            GeneralUtils.SaveAttachments(dgvAttachments, aXMLNode, aOID, "000000001864")

            ' The project-cost list is cleared and rebuilt from the grid on every save, so deleted
            ' grid rows disappear from the XML as well.
            Dim aProjectCostOnDatesNode As XmlNode = aXMLNode.SelectSingleNode("ProjectCostOnDates")
            If Not IsNothing(aProjectCostOnDatesNode) Then
                aProjectCostOnDatesNode.RemoveAll()
            End If
            For i = 0 To dgvProjectCostOnDate.RowCount - 1 Step 1
                aProjectCostOnDateNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "ProjectCostOnDate", "")
                ' The new element is attached before its inner XML is set. The loop relies on the
                ' ProjectCostOnDates element being present, as it is in the template.
                aProjectCostOnDatesNode.AppendChild(aProjectCostOnDateNode)

                aProjectCostOnDateNode.InnerXml = MainForm.AddNodeProjectCost()
                aProjectCostOnDateNode.SelectSingleNode("ObjectID").InnerText = aOID
                aProjectCostOnDateNode.SelectSingleNode("ObjectKindID").InnerText = "000000001864"

                ' Grid column 0 holds the cost value and column 1 the date; both are written as
                ' text.
                aProjectCostOnDateNode.SelectSingleNode("CostValue").InnerText = dgvProjectCostOnDate.Rows(i).Cells(0).Value
                aProjectCostOnDateNode.SelectSingleNode("CostDate").InnerText = dgvProjectCostOnDate.Rows(i).Cells(1).Value
            Next i

            ' Same clear-and-rebuild pattern, but each row carries a comment plus two nested lists
            ' of budget and real costs.
            Dim aBudgetOrRealCostOnDatesNode As XmlNode = aXMLNode.SelectSingleNode("BudgetOrRealCostOnDates")
            If Not IsNothing(aBudgetOrRealCostOnDatesNode) Then
                aBudgetOrRealCostOnDatesNode.RemoveAll()
            End If
            For i = 0 To dgvBudgetOrRealCost.RowCount - 1 Step 1
                aProjectCostOnDateNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "BudgetOrRealCostOnDate", "")
                aBudgetOrRealCostOnDatesNode.AppendChild(aProjectCostOnDateNode)

                aProjectCostOnDateNode.InnerXml = MainForm.AddNodeBudgetOrRealCostOnDate()
                aProjectCostOnDateNode.SelectSingleNode("ObjectID").InnerText = aOID
                aProjectCostOnDateNode.SelectSingleNode("ObjectKindID").InnerText = "000000001864"
                aProjectCostOnDateNode.SelectSingleNode("Comment").InnerText = dgvBudgetOrRealCost.Rows(i).Cells(0).Value

                Dim aBudgetCostOnDateNode As XmlNode
                Dim aRealCostOnDateNode As XmlNode

                ' Cells 1 and 2 hold List(Of CostInfo) objects rather than text, so the nested
                ' costs are taken from those lists instead of grid cells.
                Dim newBudgetCost As List(Of CostInfo) = CType(dgvBudgetOrRealCost.Rows(i).Cells(1).Value, List(Of CostInfo))
                Dim newRealCost As List(Of CostInfo) = CType(dgvBudgetOrRealCost.Rows(i).Cells(2).Value, List(Of CostInfo))

                Dim k As Integer
                For k = 0 To newBudgetCost.Count - 1 Step 1
                    aBudgetCostOnDateNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "BudgetCostOnDate", "")
                    ' The BudgetCostOnDates container comes from the AddNodeBudgetOrRealCostOnDate
                    ' template set just above, and each budget entry is appended to it.
                    aProjectCostOnDateNode.SelectSingleNode("BudgetCostOnDates").AppendChild(aBudgetCostOnDateNode)

                    ' Nested entries reuse the project-cost template, but only kind, value and
                    ' date are filled; ObjectID is left as the template has it.
                    aBudgetCostOnDateNode.InnerXml = MainForm.AddNodeProjectCost()

                    aBudgetCostOnDateNode.SelectSingleNode("ObjectKindID").InnerText = "000000000111"
                    aBudgetCostOnDateNode.SelectSingleNode("CostValue").InnerText = newBudgetCost(k).CostValue
                    aBudgetCostOnDateNode.SelectSingleNode("CostDate").InnerText = newBudgetCost(k).CostDate
                Next k

                For k = 0 To newRealCost.Count - 1 Step 1
                    aRealCostOnDateNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "RealCostOnDate", "")
                    ' Real costs go into the sibling RealCostOnDates container with the same
                    ' layout as budget costs.
                    aProjectCostOnDateNode.SelectSingleNode("RealCostOnDates").AppendChild(aRealCostOnDateNode)

                    aRealCostOnDateNode.InnerXml = MainForm.AddNodeProjectCost()

                    aRealCostOnDateNode.SelectSingleNode("ObjectKindID").InnerText = "000000000111"
                    aRealCostOnDateNode.SelectSingleNode("CostValue").InnerText = newRealCost(k).CostValue
                    aRealCostOnDateNode.SelectSingleNode("CostDate").InnerText = newRealCost(k).CostDate
                Next k
            Next i

            ' Refreshes the main grid row in place. Address, total cost and date come from
            ' MainForm helpers that read the XML just written.
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(1).Value = tbName.Text
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(2).Value = MainForm.GetAddress("UnderConstruction", aOID)
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(3).Value = mtbRegisterNo.Text
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(4).Value = tbInventaryNo.Text
            If dtpStartConstructionDate.Format = DateTimePickerFormat.Long Then
                MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(5).Value = dtpStartConstructionDate.Value.ToShortDateString
            Else
                MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(5).Value = ""
            End If
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(6).Value = mtbPower.Text
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(7).Value = MainForm.GetCost("UnderConstruction", aOID)
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(8).Value = MainForm.GetDate("UnderConstruction", aOID)
            MainForm.DGV_UnderConstruction.Rows(aRowIndex).Cells(9).Value = rtbReason.Text

            ' Statistics are refreshed only when IsRefreshStats is set. The three counters are
            ' passed in and then zeroed, so the next save starts counting from 0.
            If IsRefreshStats = True Then
                MainForm.RefreshStatLabelDop("meta/UnderConstructions/UnderConstruction", aOID, BCostUpdate, DCostUpdate, ParamCount, "UnderConstruction", MainForm.L_UnderConstruction_Stat)
            End If
            BCostUpdate = 0
            DCostUpdate = 0
            ParamCount = 0
            ' Logs the action ("append" or "modify") with the XML captured before editing and the
            ' XML after it. For a new object the before state is the template with only the OID
            ' filled.
            MainForm.AddToHistory(aAction, "UnderConstruction", aXMLStr, aXMLNode.InnerXml)
        End If
    End Sub

    ''' <summary>
    ''' The name is the only required text field checked here. An empty name returns False.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim aRet As Boolean = True

        If tbName.Text = "" Then
            aRet = False
        End If
        Return aRet
    End Function

    ''' <summary>
    ''' Returns False when another object already uses the entered inventory number. An empty number
    ''' always passes.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim aUnderConstructionNodes As XmlNodeList
        Dim aRet As Boolean
        Dim i As Integer
        aUnderConstructionNodes = MainForm.XMLOrg.SelectNodes("meta/UnderConstructions/UnderConstruction")
        aRet = True

        If Not String.IsNullOrEmpty(tbInventaryNo.Text) Then

            If Not IsNothing(aUnderConstructionNodes) Then
                For i = 0 To aUnderConstructionNodes.Count - 1 Step 1
                    ' The object being edited is skipped so that saving it unchanged does not
                    ' clash with itself. For a new object aOID is empty, so no node is skipped by
                    ' this test.
                    If aUnderConstructionNodes.Item(i).SelectSingleNode("OID").InnerText = aOID Then
                        Continue For
                    End If
                    If aUnderConstructionNodes.Item(i).SelectSingleNode("InventaryNo").InnerText = tbInventaryNo.Text Then
                        aRet = False
                        Exit For
                    End If
                Next
            End If

        End If

        Return aRet
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure with its own message: required name,
    ''' unique inventory number, then a change reason when editing.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim aRet As Boolean
        aRet = True

        If CheckText() = False Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            aRet = False
            Return aRet
        End If

        If CheckInventoryNo() = False Then
            MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            aRet = False
            Return aRet
        End If

        ' The string "12" is converted for comparison with Length, so this applies only to an
        ' existing 12-character OID. A new object (empty aOID) needs no change reason.
        If Not String.IsNullOrEmpty(aOID) AndAlso aOID.Length = "12" Then
            If rtbChangeReason.Text = "" Then
                MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                aRet = False
                Return aRet
            End If
        End If

        Return aRet
    End Function

    ''' <summary>
    ''' Clears the petition date by switching to Custom format with a single space, which shows an
    ''' empty box. AcceptData treats that state as no date. Apply is enabled to mark the change.
    ''' </summary>
    Private Sub B_Petition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Petition.Click
        If Not dtbPetitionDate.Format = DateTimePickerFormat.Custom Then
            dtbPetitionDate.Text = ""
            dtbPetitionDate.Format = DateTimePickerFormat.Custom
            dtbPetitionDate.CustomFormat = " "
            btnApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Picking or changing a date restores Long format, which undoes the cleared state set by
    ''' B_Petition_Click, and marks the form as changed.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtbPetitionDate.ValueChanged, dtbPetitionDate.CloseUp
        If Not dtbPetitionDate.Format = DateTimePickerFormat.Long Then
            dtbPetitionDate.Format = DateTimePickerFormat.Long
        End If
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Wraps the laws grid and the Apply button in a settings object so the shared Utils helper can
    ''' work on this form's controls. The edit and remove handlers below follow the same pattern.
    ''' </summary>
    Private Sub btnAddLaw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddLaw.Click
        Dim LawSettings As New LawSettings
        LawSettings.BtnApply = btnApply
        LawSettings.DGV = dgvLaws

        Utils.AddLaw(LawSettings)
    End Sub

    Private Sub btnEditLaw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditLaw.Click
        Dim LawSettings As New LawSettings
        LawSettings.BtnApply = btnApply
        LawSettings.DGV = dgvLaws

        Utils.UpdateLaw(LawSettings)
    End Sub

    Private Sub btnRemoveLaw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteLaw.Click
        Dim LawSettings As New LawSettings
        LawSettings.BtnApply = btnApply
        LawSettings.DGV = dgvLaws

        Utils.RemoveLaw(LawSettings)
    End Sub

    ''' <summary>
    ''' Same pattern as the law buttons, for the technical-passports grid.
    ''' </summary>
    Private Sub btnAddTechPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddTechPassport.Click
        Dim TechPassportSettings As New TechPassportSettings
        TechPassportSettings.BtnApply = btnApply
        TechPassportSettings.DGV = dgvTechPassports

        Utils.AddTechPassport(TechPassportSettings)
    End Sub

    Private Sub btnEditTechPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditTechPassport.Click
        Dim TechPassportSettings As New TechPassportSettings
        TechPassportSettings.BtnApply = btnApply
        TechPassportSettings.DGV = dgvTechPassports

        Utils.UpdateTechPassport(TechPassportSettings)
    End Sub

    Private Sub btnDeleteTechPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteTechPassport.Click
        Dim TechPassportSettings As New TechPassportSettings
        TechPassportSettings.BtnApply = btnApply
        TechPassportSettings.DGV = dgvTechPassports

        Utils.RemoveTechPassport(TechPassportSettings)
    End Sub

    ''' <summary>
    ''' Same pattern again, for the cadastral-passports grid.
    ''' </summary>
    Private Sub btnAddCadPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddCadPassport.Click
        Dim CadPassportSettings As New CadPassportSettings
        CadPassportSettings.BtnApply = btnApply
        CadPassportSettings.DGV = dgvCadPassports

        Utils.AddCadPassport(CadPassportSettings)
    End Sub

    Private Sub btnEditCadPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditCadPassport.Click
        Dim CadPassportSettings As New CadPassportSettings
        CadPassportSettings.BtnApply = btnApply
        CadPassportSettings.DGV = dgvCadPassports

        Utils.UpdateCadPassport(CadPassportSettings)
    End Sub

    Private Sub btnDeleteCadPassport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteCadPassport.Click
        Dim CadPassportSettings As New CadPassportSettings
        CadPassportSettings.BtnApply = btnApply
        CadPassportSettings.DGV = dgvCadPassports

        Utils.RemoveCadPassport(CadPassportSettings)
    End Sub

    ''' <summary>
    ''' Saves only when Apply is enabled, that is, when there are unapplied changes. Failed
    ''' validation keeps the form open; otherwise the form closes even if nothing needed saving.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        If btnApply.Enabled = True Then
            If ValidateData() = False Then
                Exit Sub
            Else
                AcceptData()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply is disabled only after a successful save, so a failed validation leaves it enabled and
    ''' Ok will validate again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click
        If ValidateData() = False Then
            Exit Sub
        Else
            AcceptData()
        End If
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Changing country invalidates every lower level, so all dependent lists and house-level text
    ''' fields are cleared before provinces are reloaded.
    ''' </summary>
    Private Sub cbCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCountry.SelectedIndexChanged
        cbProvince.Items.Clear()
        cbProvince.Text = ""
        cbRegion.Items.Clear()
        cbRegion.Text = ""
        cbLocality.Items.Clear()
        cbLocality.Text = ""
        cbStreet.Items.Clear()
        cbStreet.Text = ""
        tbHouse.Text = ""
        tbBuilding.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbDescription.Text = ""
        If Not cbCountry.SelectedIndex = -1 Then
            If Not cbCountry Is Nothing Then
                Dim aProvinceNodes As XmlNodeList
                ' Provinces are matched by CountryID equal to the selected country's OID; the OID
                ' is placed directly in the XPath string.
                aProvinceNodes = MainForm.XMLAddress.SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" + CType(cbCountry.SelectedItem, DictionaryEntry).Value + "']")

                Dim i As Integer
                For i = 0 To aProvinceNodes.Count - 1 Step 1
                    cbProvince.Items.Add(New DictionaryEntry(aProvinceNodes.Item(i).SelectSingleNode("Name").InnerText, aProvinceNodes.Item(i).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbProvince.DisplayMember = "Key"
                cbProvince.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same cascade one level down: region and everything below it is cleared, then regions with a
    ''' matching ProvinceID are loaded.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbProvince.SelectedIndexChanged
        cbRegion.Items.Clear()
        cbRegion.Text = ""
        cbLocality.Items.Clear()
        cbLocality.Text = ""
        cbStreet.Items.Clear()
        cbStreet.Text = ""
        tbHouse.Text = ""
        tbBuilding.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbDescription.Text = ""
        If Not cbProvince.SelectedIndex = -1 Then
            If Not cbProvince.SelectedItem Is Nothing Then
                Dim aRegionNodes As XmlNodeList
                aRegionNodes = MainForm.XMLAddress.SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" + CType(cbProvince.SelectedItem, DictionaryEntry).Value + "']")

                Dim i As Integer
                For i = 0 To aRegionNodes.Count - 1 Step 1
                    cbRegion.Items.Add(New DictionaryEntry(aRegionNodes.Item(i).SelectSingleNode("Name").InnerText, aRegionNodes.Item(i).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbRegion.DisplayMember = "Key"
                cbRegion.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears locality and street, then fills both from the selected region. Localities match on
    ''' SubRgnID and streets on MainAddrElementID, each compared with the region's OID.
    ''' </summary>
    Private Sub cbRegion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbRegion.SelectedIndexChanged
        cbLocality.Items.Clear()
        cbLocality.Text = ""
        cbStreet.Items.Clear()
        cbStreet.Text = ""
        tbHouse.Text = ""
        tbBuilding.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbDescription.Text = ""
        If Not cbRegion.SelectedIndex = -1 Then
            If Not cbRegion.SelectedItem Is Nothing Then
                Dim aLocalityNodes As XmlNodeList
                aLocalityNodes = MainForm.XMLAddress.SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")

                Dim i As Integer
                For i = 0 To aLocalityNodes.Count - 1 Step 1
                    cbLocality.Items.Add(New DictionaryEntry(aLocalityNodes.Item(i).SelectSingleNode("Name").InnerText, aLocalityNodes.Item(i).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbLocality.DisplayMember = "Key"
                cbLocality.ValueMember = "Value"
            End If
            If Not cbRegion.SelectedItem Is Nothing Then
                Dim aStreetNodes As XmlNodeList
                aStreetNodes = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")

                Dim i As Integer
                For i = 0 To aStreetNodes.Count - 1 Step 1
                    cbStreet.Items.Add(New DictionaryEntry(aStreetNodes.Item(i).SelectSingleNode("Name").InnerText, aStreetNodes.Item(i).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbStreet.DisplayMember = "Key"
                cbStreet.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Anything other than exactly four characters is discarded when focus leaves, so "198" becomes
    ''' empty while "1985" is kept.
    ''' </summary>
    Private Sub mtbBuildYear_Leave(ByVal sender As System.Object, ByVal e As EventArgs) Handles mtbBuildYear.Leave
        Dim mtb As MaskedTextBox = DirectCast(sender, MaskedTextBox)

        If mtb.Text.Length <> 4 Then
            mtb.Text = ""
        End If
    End Sub

End Class
