' Sets up the apartment add/edit form when it opens and fills it from the shared XML data held on
' MainForm. On Load, every input control is cleared and wired so that any edit enables Button3.
' Missing grids are created, and the lookup combo boxes and address lists are filled. Then either
' LoadData copies an existing apartment or a source record into the controls, or NewData prepares
' a blank one. Because the change handlers are wired before the data is loaded, Button3 is reset
' once loading finishes. When copying, it is switched back on so the copy can be saved without
' edits.
Imports System.Xml
Imports Models.Tasks.Sql
Imports Models.Tasks.Ftp
Imports Utility
Imports EstateCard.SharedUtils

Partial Public Class ApartmentAddEditForm
    Inherits System.Windows.Forms.Form

    'Устанавливаем событие для всех
    Private Sub RecursiveSetEvent(ByVal AOwner As Windows.Forms.Control)
        For I = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(I) Is ComboBox Then
                CType(AOwner.Controls(I), Windows.Forms.ComboBox).Text = ""
                CType(AOwner.Controls(I), Windows.Forms.ComboBox).SelectedIndex = -1
                AddHandler CType(AOwner.Controls(I), Windows.Forms.ComboBox).SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(I) Is MaskedTextBox Then
                CType(AOwner.Controls(I), Windows.Forms.MaskedTextBox).Text = ""
                AddHandler CType(AOwner.Controls(I), Windows.Forms.MaskedTextBox).TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(I) Is TextBox Then
                CType(AOwner.Controls(I), Windows.Forms.TextBox).Text = ""
                AddHandler CType(AOwner.Controls(I), Windows.Forms.TextBox).TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(I) Is RichTextBox Then
                CType(AOwner.Controls(I), Windows.Forms.RichTextBox).Text = ""
                AddHandler CType(AOwner.Controls(I), Windows.Forms.RichTextBox).TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If AOwner.Controls(I).Controls.Count > 0 Then RecursiveSetEvent(AOwner.Controls(I))
        Next
    End Sub

    ''' <summary>
    ''' Shared change handler for every input wired by RecursiveSetEvent; any edit or selection
    ''' change enables Button3.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Locks the address and floor controls when the record's AddrExists element parses as True. A
    ''' missing element or unparseable text leaves AddrExists False, so every control stays
    ''' editable. Boolean.TryParse ignores case, so "true" and "True" both lock.
    ''' </summary>
    Private Sub CheckDisabledAddressFields(ByVal XMLEstate As XmlNode)
        Dim AddrExistsNote As XmlNode = XMLEstate("AddrExists")
        Dim AddrExists As Boolean = False
        If AddrExistsNote IsNot Nothing Then
            Boolean.TryParse(AddrExistsNote.InnerText, AddrExists)
        End If

        ' Everything is enabled first so that a lock left from an earlier record does not carry
        ' over when AddrExists is False.
        cbFloorPos.Enabled = True
        mtbNumberFloor.Enabled = True
        mtbIndex.Enabled = True
        cbCountry.Enabled = True
        cbProvince.Enabled = True
        cbRegion.Enabled = True
        cbLocality.Enabled = True
        cbStreet.Enabled = True
        tbHouse.Enabled = True
        tbBuilding.Enabled = True
        tbCorpus.Enabled = True
        tbFlat.Enabled = True
        tbAddrDescription.Enabled = True
        If AddrExists Then
            cbFloorPos.Enabled = False
            mtbNumberFloor.Enabled = False
            mtbIndex.Enabled = False
            cbCountry.Enabled = False
            cbProvince.Enabled = False
            cbRegion.Enabled = False
            cbLocality.Enabled = False
            cbStreet.Enabled = False
            tbHouse.Enabled = False
            tbBuilding.Enabled = False
            tbCorpus.Enabled = False
            tbFlat.Enabled = False
            tbAddrDescription.Enabled = False
        End If
    End Sub

    Private Sub BuildAddEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbFloorPos.Items.Clear()

        ' Runs before any data is loaded, so the texts set later by LoadData fire the handler;
        ' Button3 is reset at the end of Load for that reason.
        RecursiveSetEvent(Me)

        ' Each grid is built and placed on its tab only when no grid is already assigned to the
        ' field, so an existing grid is never replaced or added twice.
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

        ComboBox10.Items.Clear()
        If MainForm.XMLStats.SelectNodes("meta/BuildingDest/BuildingDestRoot/BuildingDest") IsNot Nothing Then
            Dim ParentNode = MainForm.XMLStats.SelectNodes("meta/BuildingDest/BuildingDestRoot/BuildingDest")
            For I = 0 To ParentNode.Count - 1
                ' Each entry keeps the destination name as Key (shown) and its OID as Value, which
                ' LoadData matches against ApartmentDestID.
                ComboBox10.Items.Add(New DictionaryEntry(ParentNode.Item(I).SelectSingleNode("Name").InnerText, ParentNode.Item(I).SelectSingleNode("OID").InnerText))
                ' Lets the UI process pending messages while a long list is filled.
                Application.DoEvents()
            Next
            ComboBox10.DisplayMember = "Key"
            ComboBox10.ValueMember = "Value"
        End If

        MainForm.LoadDictionary("FloorPos", cbFloorPos)
        MainForm.LoadDictionary("ConstrHousingStockKind", cbHousingStockKind)
        MainForm.LoadDictionary("ConstrSubHousingStockKind", cbSubHousingStockKind)
        MainForm.LoadDictionary("ConstrDestination", cbDestination)
        MainForm.LoadDictionary("ConstrFactProgram", cbFactProgram)
        MainForm.LoadDictionary("ConstrPlanProgram", cbPlanProgram)
        GeneralUtils.FillComboBoxMove(CB_Move)

        ' Загружаем Окоф
        CB_OKOF.Items.Clear()
        ' Items come from MainForm.RangeStatsOkofList as key/value entries, and LoadData matches
        ' their Value against the record's OKOF text.
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"

        ' Runs before LoadData, whose address loops can only select entries already present in the
        ' address combo boxes.
        LoadAddress()

        ' aOID takes precedence: if both aOID and copyOID are set, the existing record is edited,
        ' not copied.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If
        ' Discards the enabling caused by programmatic loading, so only user edits light Button3;
        ' a copy starts enabled so it can be saved as is.
        Button3.Enabled = False
        If copyOID <> "" Then Button3.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub

    ''' <summary>
    ''' Finds the apartment by its OID text and copies its child elements into the controls. If no
    ''' apartment matches, nothing is filled and the controls stay cleared. Every child element read
    ''' with SelectSingleNode(...).InnerText must exist. OnBalanceDate and AddrExists are the only
    ''' ones checked for absence.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim CurApartment As XmlNode
        If IsCopy Then
            ' The XPath selects the OID element itself, so ParentNode is taken below to reach the
            ' Apartment element.
            CurApartment = MainForm.XMLOrg.SelectSingleNode("meta/Apartments/Apartment/OID[. ='" & copyOID & "']")
        Else
            CurApartment = MainForm.XMLOrg.SelectSingleNode("meta/Apartments/Apartment/OID[. ='" & aOID & "']")
        End If

        If CurApartment IsNot Nothing Then
            CurApartment = CurApartment.ParentNode
            TextBoxApartmentName.Text = CurApartment.SelectSingleNode("ApartmentName").InnerText

            'Здание назначения
            For I = 0 To ComboBox10.Items.Count - 1
                ' There is no Exit For here, so if several items share the same Value, the last
                ' match stays selected. The comparison is late-bound because Value is typed
                ' Object.
                If DirectCast(ComboBox10.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("ApartmentDestID").InnerText Then
                    ComboBox10.SelectedIndex = I
                End If
            Next

            ' Вид перемещения 
            For I = 0 To CB_Move.Items.Count - 1
                If DirectCast(CB_Move.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("Move").InnerText Then
                    CB_Move.SelectedIndex = I
                End If
            Next

            ' ОКОФ
            For I = 0 To CB_OKOF.Items.Count - 1
                If DirectCast(CB_OKOF.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("OKOF").InnerText Then
                    CB_OKOF.SelectedIndex = I
                End If
            Next

            ' Расположение на этаже
            For I = 0 To cbFloorPos.Items.Count - 1
                ' Unlike the other lookups, this one matches on Key, not Value, and stops at the
                ' first hit. For example, a FloorPosID of "3" selects the first item whose Key is
                ' "3".
                If DirectCast(cbFloorPos.Items(I), DictionaryEntry).Key = CurApartment.SelectSingleNode("FloorPosID").InnerText Then
                    cbFloorPos.SelectedIndex = I
                    Exit For
                End If
            Next

            ' Setting Text in code still works on disabled controls, so locking before the address
            ' is filled does not block loading it.
            CheckDisabledAddressFields(CurApartment)

            ' На балансе с 
            Dim XNode = CurApartment("OnBalanceDate")
            ' An empty date is shown as a blank picker by using a custom format of a single space.
            ' Value is left unchanged in that case, so the picker still holds whatever date it
            ' had.
            If XNode IsNot Nothing Then
                Dim OnBalanceDateStr As String = XNode.InnerText
                If OnBalanceDateStr <> "" Then
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Short
                    ' The string is converted to Date implicitly, so it must parse under the
                    ' current culture.
                    dtpOnBalanceDate.Value = OnBalanceDateStr
                Else
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If

            If CurApartment.SelectSingleNode("PetitionDate").InnerText <> "" Then
                DTP_PetitionDate.Format = DateTimePickerFormat.Short
                DTP_PetitionDate.Value = CurApartment.SelectSingleNode("PetitionDate").InnerText
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If
            TextBox_RegistryGround_PetitionNo.Text = CurApartment.SelectSingleNode("PetitionNo").InnerText
            RTB_Reason.Text = CurApartment.SelectSingleNode("Reason").InnerText

            TextBoxSubNumber.Text = CurApartment.SelectSingleNode("SubNumber").InnerText ' Номер в адресе

            ' A copy leaves the register number and inventory number blank, so these stay empty
            ' from RecursiveSetEvent.
            If Not IsCopy Then
                MaskedTextBox3.Text = CurApartment.SelectSingleNode("RegisterNo").InnerText 'Номер кв
                TextBoxInventaryNo.Text = CurApartment.SelectSingleNode("InventaryNo").InnerText
            End If

            TextBoxCadNo.Text = CurApartment.SelectSingleNode("CadNo").InnerText 'Кадастровый номер
            MaskedTextBox6.Text = CurApartment.SelectSingleNode("ObjectNo").InnerText 'Номер по ЕГРН
            mtbNumberFloor.Text = CurApartment.SelectSingleNode("NumberFloor").InnerText ' Номер этажа
            ComboBox11.Text = CurApartment.SelectSingleNode("CapitalGroupID").InnerText
            MaskedTextBox17.Text = CurApartment.SelectSingleNode("DeclareSpace").InnerText
            MaskedTextBox16.Text = CurApartment.SelectSingleNode("LivingSpace").InnerText
            MaskedTextBox15.Text = CurApartment.SelectSingleNode("Exh").InnerText
            MaskedTextBox19.Text = CurApartment.SelectSingleNode("Volume").InnerText 'Объем
            MaskedTextBox22.Text = CurApartment.SelectSingleNode("AmortNorma").InnerText
            ' The change reason is likewise not carried into a copy.
            If Not IsCopy Then rtbChangeReason.Text = CurApartment.SelectSingleNode("ChangeReason").InnerText
            'Адресс
            mtbIndex.Text = CurApartment.SelectSingleNode("PostIndex").InnerText
            For I = 0 To cbCountry.Items.Count - 1
                If DirectCast(cbCountry.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("CountryID").InnerText Then
                    cbCountry.SelectedIndex = I
                    ' The handler is called directly, right after the selection and before the
                    ' province loop below reads cbProvince's items. Each following address level
                    ' repeats this pattern.
                    ComboBox1_SelectedIndexChanged(cbCountry, Nothing)
                End If
            Next
            For I = 0 To cbProvince.Items.Count - 1
                If DirectCast(cbProvince.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("ProvinceID").InnerText Then
                    cbProvince.SelectedIndex = I
                    ComboBox2_SelectedIndexChanged(cbProvince, Nothing)
                End If
            Next
            For I = 0 To cbRegion.Items.Count - 1
                If DirectCast(cbRegion.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("RegionID").InnerText Then
                    cbRegion.SelectedIndex = I
                    ComboBox3_SelectedIndexChanged(cbRegion, Nothing)
                End If
            Next
            For I = 0 To cbLocality.Items.Count - 1
                If DirectCast(cbLocality.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("LocalityID").InnerText Then
                    cbLocality.SelectedIndex = I
                    ComboBox4_SelectedIndexChanged(cbLocality, Nothing)
                End If
            Next
            For I = 0 To cbStreet.Items.Count - 1
                If DirectCast(cbStreet.Items(I), DictionaryEntry).Value = CurApartment.SelectSingleNode("StreetID").InnerText Then
                    ' Street is the last level, so no handler is called after it.
                    cbStreet.SelectedIndex = I
                End If
            Next

            tbHouse.Text = CurApartment.SelectSingleNode("House").InnerText
            tbBuilding.Text = CurApartment.SelectSingleNode("Building").InnerText
            tbCorpus.Text = CurApartment.SelectSingleNode("Corpus").InnerText
            tbFlat.Text = CurApartment.SelectSingleNode("Flat").InnerText
            tbAddrDescription.Text = CurApartment.SelectSingleNode("Description").InnerText

            LoadHousingStockInfo(CurApartment)

            GeneralUtils.LoadConstrElems(dgvConstrElems, CurApartment)
            GeneralUtils.LoadCosts(dgvCosts, CurApartment, False)
            GeneralUtils.LoadLaws(dgvLaws, CurApartment)
            GeneralUtils.LoadTechPassports(dgvTechPassports, CurApartment)
            GeneralUtils.LoadCadPassports(dgvCadPassports, CurApartment)
            ' Заполнение вкладки Вложения
            Dim optionLoadAttachments = New LoadAttachmentsOptions()
            optionLoadAttachments.IsCopy = IsCopy
            ' Uses the loaded record's own OID, which for a copy is the source apartment's OID;
            ' IsCopy in the options tells the loader which case applies.
            GeneralUtils.LoadAttachments(dgvAttachments, CurApartment.SelectSingleNode("OID").InnerText, "000000001856", optionLoadAttachments)
        End If
    End Sub
End Class
