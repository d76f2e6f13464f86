' Event handlers for the building add/edit form. The address combos cascade from province to
' region to locality and street by querying the shared address XML held on MainForm, and every
' change clears the levels below it and the house-detail fields. The housing-stock kind combo
' refills the sub-kind combo from the dictionaries XML, and together they decide whether the
' destination group is shown; that group's destination in turn limits which program choices are
' accepted. The cost, construction element, law, passport and attachment buttons each put the
' matching grid, btnApply and, where needed, the object OID into a settings object and hand it to
' a Utils routine.
Option Explicit On
Imports System.Xml

Partial Public Class BuildingAddEditForm
    Inherits System.Windows.Forms.Form

#Region "AddressCBHandlers"
    ''' <summary>
    ''' Clears the region, locality and street combos and the house-detail fields, then lists the
    ''' regions whose ProvinceID equals the selected province's OID. Each item is a
    ''' DictionaryEntry(Name, OID) shown by Key, so the handlers below read .Value to get the parent
    ''' OID.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbProvince.SelectedIndexChanged
        'Очищаем cb0
        cbRegion.Items.Clear()
        cbRegion.Text = ""
        'Очищаем cb1
        cbLocality.Items.Clear()
        cbLocality.Text = ""
        'Очищаем cb2
        cbStreet.Items.Clear()
        cbStreet.Text = ""
        'Очищаем текстбоксы
            TextBox_PostAddr_House.Text = ""
            TextBox_PostAddr_Corpus.Text = ""
            TextBox_PostAddr_Flat.Text = ""
            TextBox_PostAddr_Description.Text = ""
            TextBox_PostAddr_Building.Text = ""


        ' Both checks must pass before the selected item is cast; with no selection the region
        ' list simply stays empty.
        If Not cbProvince.SelectedIndex = -1 Then
            If Not cbProvince.SelectedItem Is Nothing Then
                'Заполняем cb0
                Dim RGNodes As XmlNodeList
                ' The OID is spliced into the XPath as a quoted literal, so a province value of P1
                ' gives meta/AddrRegionRoot/AddrRegion[ProvinceID='P1'].
                RGNodes = MainForm.XMLAddress.SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" + CType(cbProvince.SelectedItem, DictionaryEntry).Value + "']")
                For Cnt As Integer = 0 To RGNodes.Count - 1
                    cbRegion.Items.Add(New DictionaryEntry(RGNodes(Cnt).SelectSingleNode("Name").InnerText, RGNodes(Cnt).SelectSingleNode("OID").InnerText))
                    ' Lets the form handle pending messages while a long list fills.
                    Application.DoEvents()
                Next
                cbRegion.DisplayMember = "Key"
                cbRegion.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the locality and street levels and the house fields, then fills localities linked to
    ''' the region by SubRgnID and streets linked directly to the region by MainAddrElementID.
    ''' </summary>
    Private Sub cbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbRegion.SelectedIndexChanged
        'Очищаем cb1
        cbLocality.Items.Clear()
        cbLocality.Text = ""
        'Очищаем cb2
        cbStreet.Items.Clear()
        cbStreet.Text = ""
        'Очищаем текстбоксы
            TextBox_PostAddr_House.Text = ""
            TextBox_PostAddr_Corpus.Text = ""
            TextBox_PostAddr_Flat.Text = ""
            TextBox_PostAddr_Description.Text = ""
            TextBox_PostAddr_Building.Text = ""


        If Not cbRegion.SelectedIndex = -1 Then
            Dim RGNodes As XmlNodeList
            'Заполняем cb1
            If Not cbRegion.SelectedItem Is Nothing Then
                RGNodes = MainForm.XMLAddress.SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")
                For Cnt As Integer = 0 To RGNodes.Count - 1
                    cbLocality.Items.Add(New DictionaryEntry(RGNodes(Cnt).SelectSingleNode("Name").InnerText, RGNodes(Cnt).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbLocality.DisplayMember = "Key"
                cbLocality.ValueMember = "Value"
            End If
            'Заполняем cb2 из района
            If Not cbRegion.SelectedItem Is Nothing Then

                ' Region streets are listed at once, so a street can be picked with no locality;
                ' the locality handler replaces this list when a locality is chosen.
                RGNodes = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")
                For Cnt As Integer = 0 To RGNodes.Count - 1
                    cbStreet.Items.Add(New DictionaryEntry(RGNodes(Cnt).SelectSingleNode("Name").InnerText, RGNodes(Cnt).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbStreet.DisplayMember = "Key"
                cbStreet.ValueMember = "Value"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the street list for the current locality, or for the region when no locality is
    ''' selected. The street items are always cleared, but the street text and house fields are
    ''' wiped only when the locality has text.
    ''' </summary>
    Private Sub cbLocality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLocality.SelectedIndexChanged
        cbStreet.Items.Clear()
        If cbLocality.Text <> "" Then
            cbStreet.Text = ""

            TextBox_PostAddr_House.Text = ""

            TextBox_PostAddr_Building.Text = ""
            TextBox_PostAddr_Corpus.Text = ""
            TextBox_PostAddr_Flat.Text = ""
            TextBox_PostAddr_Description.Text = ""
        End If

        ' With no locality selected, this runs the same region query as the region handler, so the
        ' region's streets come back.
        If cbLocality.SelectedIndex = -1 Then
            'Режим фильтрации улиц по району
            If Not cbRegion.SelectedIndex = -1 Then
                If Not cbRegion.SelectedItem Is Nothing Then
                    Dim RGNodes As XmlNodeList
                    RGNodes = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")
                    For Cnt As Integer = 0 To RGNodes.Count - 1
                        cbStreet.Items.Add(New DictionaryEntry(RGNodes(Cnt).SelectSingleNode("Name").InnerText, RGNodes(Cnt).SelectSingleNode("OID").InnerText))
                        Application.DoEvents()
                    Next
                    cbStreet.DisplayMember = "Key"
                    cbStreet.ValueMember = "Value"
                End If
            End If
        Else
            'Режим фильтрации улиц по населенному пункту
            If Not cbLocality Is Nothing Then
                Dim RGNodes As XmlNodeList
                ' With a locality selected, streets are matched on MainAddrElementID equal to the
                ' locality's OID instead of the region's.
                RGNodes = MainForm.XMLAddress.SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbLocality.SelectedItem, DictionaryEntry).Value + "']")
                For Cnt As Integer = 0 To RGNodes.Count - 1
                    cbStreet.Items.Add(New DictionaryEntry(RGNodes(Cnt).SelectSingleNode("Name").InnerText, RGNodes(Cnt).SelectSingleNode("OID").InnerText))
                    Application.DoEvents()
                Next
                cbStreet.DisplayMember = "Key"
                cbStreet.ValueMember = "Value"
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the user empties the typed locality text, the selection is dropped and the street list
    ''' goes back to the region's streets.
    ''' </summary>
    Private Sub cbLocality_Leave(sender As Object, e As EventArgs) Handles cbLocality.Leave
        If cbLocality.Text = "" Then
            cbLocality.SelectedIndex = -1
            ' Called directly because setting SelectedIndex to -1 when it is already -1 raises no
            ' event, and the street list would not be rebuilt.
            cbLocality_SelectedIndexChanged(cbLocality, System.EventArgs.Empty)
        End If
    End Sub
#End Region

#Region "CostEventHandlers"
    ''' <summary>
    ''' Each cost button (Button4 add, Button5 update, Button6 remove) builds the same CostSettings:
    ''' the cost grid, btnApply, this object's OID and the object name "Building". BCostUpdate,
    ''' DCostUpdate and IsRefreshStats are passed on to the Utils call.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Building"
        Utils.RemoveCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub
    ''' <summary>
    ''' Each construction element button (Button9 add, Button8 update, Button7 remove) needs only
    ''' the element grid and btnApply.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvConstrElems
        Utils.RemoveConstrElem(Settings)
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvConstrElems
        Utils.AddConstrElem(Settings)
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Settings As New ConstrElemSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvConstrElems
        Utils.UpdateConstrElem(Settings)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Building"
        Utils.AddCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Settings As New CostSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Building"
        Utils.UpdateCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' A dot is turned into a comma before IsNumeric, so 12.5 is checked as 12,5. Text that is
    ''' still not numeric, such as abc, is cleared when focus leaves.
    ''' </summary>
    Private Sub MaskedTextBox17_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox17.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub

    Private Sub MaskedTextBox15_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox15.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub
    Private Sub MaskedTextBox22_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox22.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub
    Private Sub MaskedTextBox19_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox19.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub
#End Region

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Shows no petition date: a Custom format with a single-space pattern blanks the picker, and
    ''' Format = Custom is what marks the date as empty.
    ''' </summary>
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        If Not DTP_PetitionDate.Format = DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Text = ""
            ' The format is set after the text is cleared. Any ValueChanged raised by clearing the
            ' text would switch the format back to Long, so setting it last keeps the picker
            ' blank.
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            btnApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any chosen date switches the picker back to Long format. CloseUp is handled too, because
    ''' picking the date already held raises no ValueChanged and the picker would otherwise stay
    ''' blank.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        If Not DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Long
        End If
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Sub-kind entries hold (ID, name), so Key is passed as the ID and Value as the name. With no
    ''' sub-kind selected, both settings stay unset.
    ''' </summary>
    Private Sub btnAddLaw_Click(sender As Object, e As EventArgs) Handles btnAddLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvLaws
        If Not cbSubHousingStockKind.SelectedIndex = -1 Then
            Settings.SubHousingStockKindID = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
            Settings.SubHousingStockKind = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Value
        End If
        Utils.AddLaw(Settings)
    End Sub

    Private Sub btnEditLaw_Click(sender As Object, e As EventArgs) Handles btnEditLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvLaws
        If Not cbSubHousingStockKind.SelectedIndex = -1 Then
            Settings.SubHousingStockKindID = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
            Settings.SubHousingStockKind = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Value
        End If
        Utils.UpdateLaw(Settings)
    End Sub
    ''' <summary>
    ''' Removing a law needs only the grid and btnApply; the sub-kind is not passed.
    ''' </summary>
    Private Sub btnRemoveLaw_Click(sender As Object, e As EventArgs) Handles btnRemoveLaw.Click
        Dim Settings As New LawSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvLaws
        Utils.RemoveLaw(Settings)
    End Sub
    ''' <summary>
    ''' Keeps the entry only when its Text is exactly four characters long: 1975 stays, 197 is
    ''' cleared.
    ''' </summary>
    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        Dim TB As MaskedTextBox = sender
        If Not TB.Text.Length = 4 Then
            TB.Text = ""
        Else

        End If
    End Sub

    ''' <summary>
    ''' Uses the same dot-to-comma numeric check as the cost fields.
    ''' </summary>
    Private Sub MaskedTextBox16_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox16.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then CType(sender, MaskedTextBox).Text = ""
    End Sub

    ''' <summary>
    ''' The technical passport buttons (add, edit, delete) pass only the passport grid and btnApply
    ''' to Utils.
    ''' </summary>
    Private Sub btnAddTechPassport_Click(sender As Object, e As EventArgs) Handles btnAddTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvTechPassports
        Utils.AddTechPassport(Settings)
    End Sub

    Private Sub btnEditTechPassport_Click(sender As Object, e As EventArgs) Handles btnEditTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvTechPassports
        Utils.UpdateTechPassport(Settings)
    End Sub

    Private Sub btnDeleteTechPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteTechPassport.Click
        Dim Settings As New TechPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvTechPassports
        Utils.RemoveTechPassport(Settings)
    End Sub

    ''' <summary>
    ''' The cadastral passport buttons pass only their grid and btnApply, in the same way as the
    ''' technical passport buttons.
    ''' </summary>
    Private Sub btnAddCadPassport_Click(sender As Object, e As EventArgs) Handles btnAddCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCadPassports
        Utils.AddCadPassport(Settings)
    End Sub
    Private Sub btnEditCadPassport_Click(sender As Object, e As EventArgs) Handles btnEditCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCadPassports
        Utils.UpdateCadPassport(Settings)
    End Sub

    Private Sub btnDeleteCadPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteCadPassport.Click
        Dim Settings As New CadPassportSettings
        Settings.BtnApply = btnApply
        Settings.DGV = dgvCadPassports
        Utils.RemoveCadPassport(Settings)
    End Sub

    ''' <summary>
    ''' Blanks the on-balance date the same way as the petition date; Format = Custom marks it as
    ''' not set.
    ''' </summary>
    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If Not dtpOnBalanceDate.Format = DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            btnApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any chosen date, including a re-pick of the same date on CloseUp, shows the date again and
    ''' enables btnApply.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If Not dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Always hides the destination group first and shows it again only for one specific kind and
    ''' sub-kind pair. When change is True, the destination, both program choices and the plan year
    ''' are also reset, so values made for an earlier kind don't stay behind.
    ''' </summary>
    Private Sub ChangeVisibleDestinationPanel(change As Boolean)
        gbDestination.Visible = False

        If change Then
            cbDestination.SelectedIndex = -1
            cbDestination.Text = ""
            cbFactProgram.SelectedIndex = -1
            cbFactProgram.Text = ""
            cbPlanProgram.SelectedIndex = -1
            cbPlanProgram.Text = ""
            mtbPlanProgramYear.Text = ""
        End If

        ' The check compares the displayed combo texts with literal strings, not IDs, so it
        ' depends on the exact dictionary names.
        If cbHousingStockKind.Text = "Специализированный" Then
            If cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
                gbDestination.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new housing-stock kind drops the current sub-kind and resets the destination fields. It
    ''' then refills the sub-kind combo from the link nodes for the selected kind.
    ''' </summary>
    Private Sub cbHousingStockKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.SelectedIndexChanged
        cbSubHousingStockKind.SelectedIndex = -1
        cbSubHousingStockKind.Text = ""
        ChangeVisibleDestinationPanel(True)

        cbSubHousingStockKind.Items.Clear()
        If Not cbHousingStockKind.SelectedIndex = -1 Then
            Dim TSNodes As XmlNodeList
            ' ObjectKind is fixed to a literal, and ObjectID is the selected kind's Key, which is
            ' its ID.
            TSNodes = MainForm.XMLDictionaries.SelectNodes("meta/Dictionaries/ConstrHousingStockLinkRoot/ConstrHousingStockLink[ObjectKind='000000000001' and ObjectID='" + CType(cbHousingStockKind.SelectedItem, DictionaryEntry).Key + "']")
            If Not TSNodes Is Nothing Then
                For cnt As Integer = 0 To TSNodes.Count - 1
                    cbSubHousingStockKind.Items.Add(New DictionaryEntry(TSNodes.Item(cnt).SelectSingleNode("SubHousingStockKindID").InnerText, TSNodes.Item(cnt).SelectSingleNode("SubHousingStockKindName").InnerText))
                    ' Messages are handled only every 50 items (cnt 0, 50, 100, ...) and once more
                    ' after the loop. With 120 links they run at 0, 50, 100 and then at the end.
                    If cnt Mod 50 = 0 Then Application.DoEvents()
                Next
                Application.DoEvents()
            End If
            ' The layout is the reverse of the address combos: Key is the ID and Value is the
            ' shown name, which the law handlers depend on.
            cbSubHousingStockKind.DisplayMember = "Value"
            cbSubHousingStockKind.ValueMember = "Key"
        End If
    End Sub

    Private Sub cbSubHousingStockKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.SelectedIndexChanged
        ChangeVisibleDestinationPanel(True)
    End Sub

    ''' <summary>
    ''' Passes False so values loaded into the destination fields are kept; only the group's
    ''' visibility is set.
    ''' </summary>
    Private Sub BuildingAddEditForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ChangeVisibleDestinationPanel(False)
    End Sub

    ''' <summary>
    ''' A new destination clears both program choices, so they are checked again against it.
    ''' </summary>
    Private Sub cbDestination_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDestination.SelectedIndexChanged
        cbFactProgram.SelectedIndex = -1
        cbFactProgram.Text = ""
        cbPlanProgram.SelectedIndex = -1
        cbPlanProgram.Text = ""
    End Sub

    ''' <summary>
    ''' Rejects a fact program that does not fit the destination, shows a message and clears the
    ''' choice.
    ''' </summary>
    Private Sub cbFactProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFactProgram.SelectedIndexChanged
        ' Clearing the choice below raises this event again with no item, and this exit ends that
        ' second pass.
        If cbFactProgram.SelectedItem Is Nothing Then Exit Sub
        If Not cbFactProgram.SelectedIndex = -1 Then
            ' With the other destination selected, no fact program is allowed.
            If CType(cbDestination.SelectedItem, DictionaryEntry).Key = "0000000other" Then
                MsgBox("Для значения ""Иное"" поля ""Предназначение"" поле ""Фактическое участие в программе"" не заполняется не заполняется.")
                cbFactProgram.SelectedIndex = -1
                cbFactProgram.Text = ""
            Else
                Dim RedefinedCBPlanProgramText As String = ""
                Dim RedefinedDescr As String = ""
                ' The Doctor program is allowed only with the Health destination, and the Teacher
                ' program only with Education. With no destination chosen, both are rejected. For
                ' example, Doctor with Education fills both texts below and is refused.
                If CType(cbFactProgram.SelectedItem, DictionaryEntry).Key = "000000Doctor" Then
                    If cbDestination.SelectedItem Is Nothing Then
                        RedefinedCBPlanProgramText = "Земский доктор"
                        RedefinedDescr = "Здравоохранение"
                    Else
                        If CType(cbDestination.SelectedItem, DictionaryEntry).Key <> "000000Health" Then
                            RedefinedCBPlanProgramText = "Земский доктор"
                            RedefinedDescr = "Здравоохранение"
                        End If
                    End If
                End If
                If CType(cbFactProgram.SelectedItem, DictionaryEntry).Key = "00000Teacher" Then
                    If cbDestination.SelectedItem Is Nothing Then
                        RedefinedCBPlanProgramText = "Земский учитель"
                        RedefinedDescr = "Образование"
                    Else
                        If CType(cbDestination.SelectedItem, DictionaryEntry).Key <> "000Education" Then
                            RedefinedCBPlanProgramText = "Земский учитель"
                            RedefinedDescr = "Образование"
                        End If
                    End If
                End If
                ' Both texts are set together, so a non-empty pair means the choice failed one of
                ' the two rules above.
                If Not RedefinedCBPlanProgramText = "" And Not RedefinedDescr = "" Then
                    MsgBox("Для значения """ & RedefinedDescr & """ поля ""Предназначение"" может быть выбрано только значение """ & RedefinedCBPlanProgramText & """.")
                    cbFactProgram.SelectedIndex = -1
                    cbFactProgram.Text = ""
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The plan program is checked only against the other destination; the Doctor and Teacher rules
    ''' apply only to the fact program.
    ''' </summary>
    Private Sub cbPlanProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPlanProgram.SelectedIndexChanged
        If Not cbPlanProgram.SelectedIndex = -1 Then
            If CType(cbDestination.SelectedItem, DictionaryEntry).Key = "0000000other" Then
                MsgBox("Для значения ""Иное"" поля ""Предназначение"" поле ""Плановое участие в программе"" не заполняется не заполняется.")
                cbPlanProgram.SelectedIndex = -1
                cbPlanProgram.Text = ""
            Else
            End If
        Else
        End If


    End Sub


    Private Sub cbHousingStockKind_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.SelectedValueChanged

    End Sub
    Private Sub cbSubHousingStockKind_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.SelectedValueChanged

    End Sub

    ''' <summary>
    ''' Typing in the kind text resets the sub-kind and destination fields the same way a selection
    ''' change does, since the panel check reads the text.
    ''' </summary>
    Private Sub cbHousingStockKind_TextChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.TextChanged
        cbSubHousingStockKind.SelectedIndex = -1
        cbSubHousingStockKind.Text = ""
        ChangeVisibleDestinationPanel(True)
    End Sub
    ''' <summary>
    ''' Editing the sub-kind text re-runs the panel check and resets the destination fields.
    ''' </summary>
    Private Sub cbSubHousingStockKind_TextChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.TextChanged
        ChangeVisibleDestinationPanel(True)
    End Sub

    ''' <summary>
    ''' An emptied kind text drops the selection. The handler is called directly because no event
    ''' fires when the index is already -1.
    ''' </summary>
    Private Sub cbHousingStockKind_Leave(sender As Object, e As EventArgs) Handles cbHousingStockKind.Leave
        If cbHousingStockKind.Text = "" Then
            cbHousingStockKind.SelectedIndex = -1
            cbHousingStockKind_SelectedIndexChanged(cbHousingStockKind, System.EventArgs.Empty)
        End If
    End Sub

#Region "AttachmentsEventHandlers"
    ''' <summary>
    ''' Each attachment button passes this object's OID with a fixed object-kind literal, the
    ''' attachment grid and btnApply.
    ''' </summary>
    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001854"
        Settings.BtnApply = btnApply
        Settings.DGV = dgvAttachments
        Utils.AddAttachment(Settings)

    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001854"
        Settings.BtnApply = btnApply
        Settings.DGV = dgvAttachments
        Utils.UpdateAttachment(Settings)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Dim Settings As New AttachmentSettings
        Settings.objectID = aOID
        Settings.objectKindID = "000000001854"
        Settings.BtnApply = btnApply
        Settings.DGV = dgvAttachments
        Utils.RemoveAttachment(Settings)
    End Sub

#End Region
End Class
