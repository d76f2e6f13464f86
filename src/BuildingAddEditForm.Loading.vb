' Prepares the building add/edit form when it opens and fills it from the XML store. The Load
' handler first clears every editable control and hooks it to one handler that enables Apply. It
' then creates any detail grids that are missing and fills the lookup combo boxes. Finally it
' either loads an existing Building, loads one as a copy, or sets up a new record. LoadData finds
' the Building element by the text of its OID child and copies its children into controls, selects
' the address chain in order, and passes the grids to GeneralUtils loaders.
Imports System.Xml


Partial Public Class BuildingAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the control tree depth-first from AOwner. Each combo box or text-type control is
    ''' emptied and then wired to MaskedTextBox_TextChanged. The text is cleared before AddHandler,
    ''' so the reset itself does not enable Apply. Calling this twice on the same controls would
    ''' attach the handler twice.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim i As Integer
        For i = 0 To (AOwner.Controls.Count - 1)
            If (TypeOf (AOwner.Controls(i)) Is ComboBox) Then
                Dim cbBox As ComboBox = CType(AOwner.Controls(i), ComboBox)
                cbBox.Text = ""
                ' Clearing Text alone can leave an item selected; SelectedIndex -1 makes sure
                ' LoadData's matching loops start from no selection.
                cbBox.SelectedIndex = -1
                AddHandler cbBox.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            ' MaskedTextBox, TextBox and RichTextBox all derive from TextBoxBase, not from each
            ' other, so a control matches at most one of these branches.
            If (TypeOf (AOwner.Controls(i)) Is MaskedTextBox) Then
                Dim MBox As MaskedTextBox = CType(AOwner.Controls(i), MaskedTextBox)
                MBox.Text = ""
                AddHandler MBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If (TypeOf (AOwner.Controls(i)) Is TextBox) Then
                Dim MBox As TextBox = CType(AOwner.Controls(i), TextBox)
                MBox.Text = ""
                AddHandler MBox.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If (TypeOf (AOwner.Controls(i)) Is RichTextBox) Then
                Dim MBox As RichTextBox = CType(AOwner.Controls(i), RichTextBox)
                MBox.Text = ""
                AddHandler MBox.TextChanged, AddressOf MaskedTextBox_TextChanged

            End If
            ' Recursion reaches controls nested in tab pages, group boxes and panels at any depth.
            If (AOwner.Controls(i).Controls.Count > 0) Then
                RecursiveSetEvent(AOwner.Controls(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shared by every wired control. Any user or programmatic change marks the form as having
    ''' unsaved edits.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(sender As Object, e As EventArgs)
        btnApply.Enabled = True
    End Sub

    Private Sub BuildAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs first so the controls are empty and wired before lookups and data fill them. Every
        ' fill that follows therefore enables btnApply, which is why it is reset near the end.
        RecursiveSetEvent(Me)

        ' Each grid is created and placed on its tab only when the field is still Nothing, so a
        ' grid that already exists is reused rather than duplicated.
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If
        If dgvLaws Is Nothing Then
            dgvLaws = GeneralUtils.CreateLawGridView()
            tpLaw.Controls.Add(dgvLaws)
        End If

        If dgvTechPassports Is Nothing Then
            dgvTechPassports = GeneralUtils.CreateTechPassportGridView()
            tpTechPassport.Controls.Add(dgvTechPassports)
        End If

        If dgvCadPassports Is Nothing Then
            dgvCadPassports = GeneralUtils.CreateCadPassportGridView()
            tpCadPassport.Controls.Add(dgvCadPassports)
        End If

        If dgvConstrElems Is Nothing Then
            dgvConstrElems = GeneralUtils.CreateConstrElemGridView()
            TabPage1.Controls.Add(dgvConstrElems)
        End If
        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If
        cbBuildingDest.Items.Clear()
        ' Each BuildingDest node needs Name and OID children. If either is missing, Item returns
        ' Nothing and reading InnerText throws.
        Dim XNList As XmlNodeList = MainForm.XMLStats.SelectNodes("meta/BuildingDest/BuildingDestRoot/BuildingDest")
        If (Not XNList Is Nothing) Then
            Dim i As Integer
            For i = 0 To XNList.Count - 1
                ' Each entry holds Key = display name and Value = OID. LoadData matches the stored
                ' BuildingDestID against Value.
                cbBuildingDest.Items.Add(New System.Collections.DictionaryEntry(XNList.Item(i)("Name").InnerText, XNList.Item(i)("OID").InnerText))
                Application.DoEvents()
            Next
            cbBuildingDest.DisplayMember = "Key"
            cbBuildingDest.ValueMember = "Value"
        End If
        MainForm.LoadDictionary("ConstrHousingStockKind", cbHousingStockKind)
        MainForm.LoadDictionary("ConstrSubHousingStockKind", cbSubHousingStockKind)
        MainForm.LoadDictionary("ConstrDestination", cbDestination)
        MainForm.LoadDictionary("ConstrFactProgram", cbFactProgram)
        MainForm.LoadDictionary("ConstrPlanProgram", cbPlanProgram)
        GeneralUtils.FillComboBoxMove(CB_Move)

        CB_OKOF.Items.Clear()
        ' LoadData casts these items to DictionaryEntry, so the list must hold DictionaryEntry
        ' values for that cast to succeed.
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"
        'здесь грузим адрес в комбики

        LoadAddress()

        ' Editing (aOID) takes precedence over copying (copyOID). When both are empty, a new
        ' record is set up.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If
        ' Loading has just fired change events that enabled Apply. It is turned off so an
        ' unchanged existing record reads as clean. A copy is left enabled because it has not been
        ' saved yet.
        btnApply.Enabled = False
        If copyOID <> "" Then
            btnApply.Enabled = True
        End If
        Application.DoEvents()
    End Sub

    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub

    ''' <summary>
    ''' IsCopy chooses copyOID over aOID as the source. It also skips fields that identify the
    ''' original record.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim NData As XmlNode
        If IsCopy Then
            ' Selects the OID element whose text equals the id; ParentNode then gives the
            ' Building. If nothing matches, the form keeps the values cleared by
            ' RecursiveSetEvent.
            NData = MainForm.XMLOrg.SelectSingleNode("meta/Buildings/Building/OID[. ='" + copyOID + "']")
        Else
            NData = MainForm.XMLOrg.SelectSingleNode("meta/Buildings/Building/OID[. ='" + aOID + "']")
        End If
        If Not NData Is Nothing Then
            NData = NData.ParentNode

            TextBoxName.Text = NData.Item("Name").InnerText

            Dim NodeOnBalanceDate As XmlNode
            Dim BSODSTR As String
            Dim Loader As LoadAttachmentsOptions

            Dim i As Integer
            ' The scan does not stop at a match, so when several items share the value the last
            ' one wins. With no match the index stays at -1.
            For i = 0 To cbBuildingDest.Items.Count - 1
                If (CType(cbBuildingDest.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("BuildingDestID").InnerText) Then
                    cbBuildingDest.SelectedIndex = i
                End If
            Next
            For i = 0 To CB_Move.Items.Count - 1
                If (CType(CB_Move.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("Move").InnerText) Then
                    CB_Move.SelectedIndex = i
                End If
            Next
            For i = 0 To CB_OKOF.Items.Count - 1
                If (CType(CB_OKOF.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("OKOF").InnerText) Then
                    CB_OKOF.SelectedIndex = i
                End If
            Next
            NodeOnBalanceDate = NData.Item("OnBalanceDate")
            ' OnBalanceDate is optional here; a missing element leaves the picker as it was.
            If (Not NodeOnBalanceDate Is Nothing) Then
                BSODSTR = NodeOnBalanceDate.InnerText
                If BSODSTR <> "" Then
                    dtpOnBalanceDate.Format = DateTimePickerFormat.[Long]
                    dtpOnBalanceDate.Value = CDate(BSODSTR)
                Else
                    ' A DateTimePicker cannot show an empty value, so a custom format of one space
                    ' makes it look blank.
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If
            ' Unlike OnBalanceDate, PetitionDate is read without a null check, so the element must
            ' exist. CDate parses with the current culture.
            BSODSTR = NData.Item("PetitionDate").InnerText
            If BSODSTR <> "" Then
                DTP_PetitionDate.Format = DateTimePickerFormat.[Long]
                DTP_PetitionDate.Value = CDate(BSODSTR)
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If
            TextBox_RegistryGround_PetitionNo.Text = NData.Item("PetitionNo").InnerText
            RTB_Reason.Text = NData.Item("Reason").InnerText

            ' RegisterNo, InventaryNo and ChangeReason are not carried into a copy, so those
            ' controls stay empty.
            If Not IsCopy Then
                MaskedTextBox3.Text = NData.Item("RegisterNo").InnerText
                TextBoxInventaryNo.Text = NData.Item("InventaryNo").InnerText
            End If

            MaskedTextBox7.Text = NData.Item("PlaceCount").InnerText
            MaskedTextBox6.Text = NData.Item("BuildYear").InnerText
            MaskedTextBox18.Text = NData.Item("FloorCount").InnerText
            TextBoxLitera.Text = NData.Item("Litera").InnerText

            MaskedTextBox8.Text = NData.Item("MunicipalPlaceCount").InnerText
            TextBoxCadNo.Text = NData.Item("CadNo").InnerText
            ' Set through Text, not by matching an item, so the stored value appears even if it is
            ' not in the list.
            ComboBox11.Text = NData.Item("CapitalGroupID").InnerText
            MaskedTextBox17.Text = NData.Item("DeclareSpace").InnerText
            MaskedTextBox16.Text = NData.Item("LivingSpace").InnerText
            MaskedTextBox15.Text = NData.Item("Exh").InnerText
            MaskedTextBox19.Text = NData.Item("Volume").InnerText
            MaskedTextBox22.Text = NData.Item("AmortNorma").InnerText
            If Not IsCopy Then
                rtbChangeReason.Text = NData.Item("ChangeReason").InnerText
            End If

            mtbIndex.Text = NData.SelectSingleNode("PostIndex").InnerText


            ' Each address level is selected and its change handler is called directly before the
            ' next combo is scanned. Keep the order country, province, region, locality, street.
            For i = 0 To cbCountry.Items.Count - 1
                If (CType(cbCountry.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("CountryID").InnerText) Then
                    cbCountry.SelectedIndex = i
                    cbCountry_SelectedIndexChanged(cbCountry, Nothing)
                End If
            Next
            For i = 0 To cbProvince.Items.Count - 1
                If (CType(cbProvince.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("ProvinceID").InnerText) Then
                    cbProvince.SelectedIndex = i
                    cbProvince_SelectedIndexChanged(cbProvince, Nothing)
                End If
            Next
            For i = 0 To cbRegion.Items.Count - 1
                If (CType(cbRegion.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("RegionID").InnerText) Then
                    cbRegion.SelectedIndex = i
                    cbRegion_SelectedIndexChanged(cbRegion, Nothing)
                End If
            Next
            For i = 0 To cbLocality.Items.Count - 1
                If (CType(cbLocality.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("LocalityID").InnerText) Then
                    cbLocality.SelectedIndex = i
                    cbLocality_SelectedIndexChanged(cbLocality, Nothing)
                End If
            Next
            For i = 0 To cbStreet.Items.Count - 1
                If (CType(cbStreet.Items(i), System.Collections.DictionaryEntry).Value = NData.Item("StreetID").InnerText) Then
                    cbStreet.SelectedIndex = i
                End If
            Next

            TextBox_PostAddr_House.Text = NData.Item("House").InnerText
            TextBox_PostAddr_Building.Text = NData.Item("Building").InnerText
            TextBox_PostAddr_Corpus.Text = NData.Item("Corpus").InnerText
            TextBox_PostAddr_Flat.Text = NData.Item("Flat").InnerText
            TextBox_PostAddr_Description.Text = NData.Item("Description").InnerText

            LoadHousingStockInfo(NData)

            GeneralUtils.LoadConstrElems(dgvConstrElems, NData)
            GeneralUtils.LoadCosts(dgvCosts, NData, False)
            GeneralUtils.LoadLaws(dgvLaws, NData)
            GeneralUtils.LoadTechPassports(dgvTechPassports, NData)
            GeneralUtils.LoadCadPassports(dgvCadPassports, NData)


            Loader = New LoadAttachmentsOptions()
            Loader.IsCopy = IsCopy

            ' Attachments are looked up by the OID text of the loaded Building. For a copy that is
            ' the source record, and Loader passes IsCopy on to the loader.
            GeneralUtils.LoadAttachments(dgvAttachments, NData.SelectSingleNode("OID").InnerText, "000000001854", Loader)

        End If
    End Sub

End Class
