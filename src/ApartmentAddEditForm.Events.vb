' Event handlers for the apartment add/edit form: a cascading address picker, checks on numeric
' and date inputs, rules tying the destination panel and its program fields to the housing stock
' kind, and add, edit and remove buttons for costs, construction elements, legal documents,
' passports and attachments. Address and sub-kind lists are read on demand from the XML documents
' held by MainForm (XMLAddress and XMLDictionaries). Each new choice refills only the combos below
' it and wipes every field that depended on the old choice. Every settings object built here
' passes Button3 as BtnApply together with the grid it works on, and the date handlers enable
' Button3 directly.
Imports System.Xml

Partial Public Class ApartmentAddEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Top of the address cascade, country then province, region, locality and street. A new
    ''' country makes every lower combo and every free-text address field stale, so all are cleared
    ''' before the province list is rebuilt.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCountry.SelectedIndexChanged

        cbProvince.Items.Clear()
        cbProvince.Text = ""

        cbRegion.Items.Clear()
        cbRegion.Text = ""

        cbLocality.Items.Clear()
        cbLocality.Text = ""

        cbStreet.Items.Clear()
        cbStreet.Text = ""

        tbHouse.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbAddrDescription.Text = ""
        tbBuilding.Text = ""

        ' The index is -1 after a reset, so nothing is loaded and the lower levels stay empty.
        If cbCountry.SelectedIndex <> -1 Then
            If cbCountry.SelectedItem IsNot Nothing Then

                Dim XMLnodes As XmlNodeList
                ' Each address combo holds DictionaryEntry items with the node's Name as Key and
                ' its OID as Value. The selected country's OID is therefore the Value, and it is
                ' matched against each province's CountryID child.
                XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" + CType(cbCountry.SelectedItem, DictionaryEntry).Value + "']")

                For i As Integer = 0 To XMLnodes.Count - 1
                    cbProvince.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                Next


                ' DisplayMember "Key" shows the name, and ValueMember "Value" exposes the OID that
                ' the next level's filter reads.
                Application.DoEvents()
                cbProvince.DisplayMember = "Key"
                cbProvince.ValueMember = "Value"
            End If
        End If


    End Sub

    ''' <summary>
    ''' Second level of the cascade. It clears region, locality, street and the text fields, but
    ''' leaves the province list intact, then loads the regions whose ProvinceID equals the selected
    ''' province's OID.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbProvince.SelectedIndexChanged


        cbRegion.Items.Clear()
        cbRegion.Text = ""

        cbLocality.Items.Clear()
        cbLocality.Text = ""

        cbStreet.Items.Clear()
        cbStreet.Text = ""

        tbHouse.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbAddrDescription.Text = ""
        tbBuilding.Text = ""

        If cbProvince.SelectedIndex <> -1 Then
            If cbProvince.SelectedItem IsNot Nothing Then

                Dim XMLnodes As XmlNodeList

                XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrRegionRoot/AddrRegion[ProvinceID='" + CType(cbProvince.SelectedItem, DictionaryEntry).Value + "']")

                For i As Integer = 0 To XMLnodes.Count - 1
                    cbRegion.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                Next

                Application.DoEvents()
                cbRegion.DisplayMember = "Key"
                cbRegion.ValueMember = "Value"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Third level. A region feeds two lists at once: its localities, matched on SubRgnID, and the
    ''' streets attached directly to the region, matched on MainAddrElementID. A street can hang
    ''' either off a region or off a locality.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbRegion.SelectedIndexChanged

        Dim XMLnodes As XmlNodeList = Nothing

        cbLocality.Items.Clear()
        cbLocality.Text = ""

        cbStreet.Items.Clear()
        cbStreet.Text = ""

        tbHouse.Text = ""
        tbCorpus.Text = ""
        tbFlat.Text = ""
        tbAddrDescription.Text = ""
        tbBuilding.Text = ""

        Dim i As Integer

        If Me.cbRegion.SelectedIndex <> -1 Then

            If cbRegion.SelectedItem IsNot Nothing Then

                ' выбираем насел. пункты
                XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrLocalityRoot/AddrLocality[SubRgnID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")

                ' DoEvents runs when i is 0, 50, 100 and so on, plus once after the loop. For
                ' example, 120 localities give pumps at i = 0, 50 and 100, then a fourth one,
                ' which keeps the form responsive while a long list fills.
                For i = 0 To XMLnodes.Count - 1
                    cbLocality.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                    If i Mod 50 = 0 Then Application.DoEvents()
                Next

                Application.DoEvents()
                cbLocality.DisplayMember = "Key"
                cbLocality.ValueMember = "Value"

            End If

            ' Streets use the same parent ID field whatever the parent is, so the region's OID
            ' here selects streets that lie directly in the region.
            If cbRegion.SelectedItem IsNot Nothing Then

                ' выбираем улицы
                XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")

                For i = 0 To XMLnodes.Count - 1
                    cbStreet.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                    If i Mod 50 = 0 Then Application.DoEvents()
                Next

                Application.DoEvents()
                cbStreet.DisplayMember = "Key"
                cbStreet.ValueMember = "Value"

            End If
        End If

    End Sub

    ''' <summary>
    ''' The street list always depends on the current locality, so it is emptied first. The street
    ''' text and the house fields are wiped only when a locality text is present. With no locality
    ''' selected, the region's own streets are loaded again, which restores the list that the region
    ''' handler built.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLocality.SelectedIndexChanged

        Dim XMLnodes As XmlNodeList = Nothing

        cbStreet.Items.Clear()
        If cbLocality.Text <> "" Then
            ' Очищаем зависимые поля
            cbStreet.Text = ""

            tbHouse.Text = ""
            tbBuilding.Text = ""
            tbCorpus.Text = ""
            tbFlat.Text = ""
            tbAddrDescription.Text = ""
        End If

        Dim i As Integer

        ' Если нас интересует улица населённых пунктов
        If cbLocality.SelectedIndex <> -1 Then
            ' A locality is selected, so only streets whose MainAddrElementID equals the
            ' locality's OID are listed.
            If cbLocality.SelectedItem IsNot Nothing Then

                ' выбираем улицы
                XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbLocality.SelectedItem, DictionaryEntry).Value + "']")


                For i = 0 To XMLnodes.Count - 1
                    cbStreet.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                    If i Mod 50 = 0 Then Application.DoEvents()
                Next

                Application.DoEvents()
                cbStreet.DisplayMember = "Key"
                cbStreet.ValueMember = "Value"

            End If
        Else
            ' иначе, если нас интересуют улицы района (улицы, расположенные непосредственно в районе), то:
            If cbRegion.SelectedIndex <> -1 Then
                ' Fallback branch. It needs a selected region, otherwise the street list stays
                ' empty.
                If cbRegion.SelectedItem IsNot Nothing Then

                    ' выбираем улицы
                    XMLnodes = CType(MainForm.XMLAddress, XmlNode).SelectNodes("meta/AddrStreetRoot/AddrStreet[MainAddrElementID='" + CType(cbRegion.SelectedItem, DictionaryEntry).Value + "']")

                    For i = 0 To XMLnodes.Count - 1
                        cbStreet.Items.Add(New System.Collections.DictionaryEntry(XMLnodes.Item(i).SelectSingleNode("Name").InnerText, XMLnodes.Item(i).SelectSingleNode("OID").InnerText))
                        If i Mod 50 = 0 Then Application.DoEvents()
                    Next

                    Application.DoEvents()
                    cbStreet.DisplayMember = "Key"
                    cbStreet.ValueMember = "Value"

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' When the user blanks the locality by typing, the index is reset and the change handler is
    ''' called explicitly. The handler then takes its no-locality branch and reloads the region's
    ''' streets.
    ''' </summary>
    Private Sub ComboBox4_Leave(sender As Object, e As EventArgs) Handles cbLocality.Leave
        If cbLocality.Text = "" Then
            cbLocality.SelectedIndex = -1
            ComboBox4_SelectedIndexChanged(cbLocality, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The cost handlers share one CostSettings shape, keyed to this apartment's OID with the
    ''' object name "Apartment". They pass the form's BCostUpdate, DCostUpdate and IsRefreshStats to
    ''' the matching Utils routine.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim settings As New CostSettings With {.BtnApply = Button3, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "Apartment"}
        Utils.RemoveCost(settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim settings As New ConstrElemSettings With {.BtnApply = Button3, .DGV = dgvConstrElems}
        Utils.RemoveConstrElem(settings)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim settings As New ConstrElemSettings With {.BtnApply = Button3, .DGV = dgvConstrElems}
        Utils.AddConstrElem(settings)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim settings As New ConstrElemSettings With {.BtnApply = Button3, .DGV = dgvConstrElems}
        Utils.UpdateConstrElem(settings)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim settings As New CostSettings With {.BtnApply = Button3, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "Apartment"}
        Utils.AddCost(settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim settings As New CostSettings With {.BtnApply = Button3, .DGV = dgvCosts, .ObjectOID = aOID, .ObjectName = "Apartment"}
        Utils.UpdateCost(settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' Dots are turned into commas before the IsNumeric test, so a value such as "12.5" is tested
    ''' as "12,5". Text that still fails, including an empty box, is blanked when focus leaves. The
    ''' four handlers below repeat this check for their own boxes.
    ''' </summary>
    Private Sub MaskedTextBox17_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox17.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub MaskedTextBox16_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox16.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub MaskedTextBox15_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox15.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub MaskedTextBox22_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox22.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    Private Sub MaskedTextBox19_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox19.Leave
        If Not IsNumeric(CType(sender, MaskedTextBox).Text.Replace(".", ",")) Then
            CType(sender, MaskedTextBox).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' In this form a Custom format with a single-space pattern makes the picker show nothing,
    ''' which stands for "no date". The button acts only if the picker is not already blank, so a
    ''' repeated click does not enable Button3 again.
    ''' </summary>
    Private Sub B_Petition_Click(sender As Object, e As EventArgs) Handles B_Petition.Click
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Custom Then
            DTP_PetitionDate.Text = ""
            DTP_PetitionDate.Format = DateTimePickerFormat.Custom
            DTP_PetitionDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Choosing a date or closing the drop-down switches the format back to Long so the value shows
    ''' again, and every change enables Button3.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp

        If DTP_PetitionDate.Format <> DateTimePickerFormat.Long Then
            DTP_PetitionDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True

    End Sub

#Region "Legal document"

    ''' <summary>
    ''' The law helpers receive the selected sub-kind, if there is one. In the sub-kind combo, Key
    ''' holds the ID and Value holds the name, the reverse of the address combos. With no sub-kind
    ''' selected, both settings fields are left unset.
    ''' </summary>
    Private Sub btnAddLaw_Click(sender As Object, e As EventArgs) Handles btnAddLaw.Click
        Dim settings As New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws}

        If cbSubHousingStockKind.SelectedIndex <> -1 Then
            settings.SubHousingStockKindID = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
            settings.SubHousingStockKind = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Value
        End If

        AddLaw(settings)
    End Sub

    Private Sub btnEditLaw_Click(sender As Object, e As EventArgs) Handles btnEditLaw.Click
        Dim settings As New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws}

        If cbSubHousingStockKind.SelectedIndex <> -1 Then
            settings.SubHousingStockKindID = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Key
            settings.SubHousingStockKind = CType(cbSubHousingStockKind.SelectedItem, DictionaryEntry).Value
        End If

        UpdateLaw(settings)
    End Sub

    Private Sub btnRemoveLaw_Click(sender As Object, e As EventArgs) Handles btnRemoveLaw.Click
        Dim settings As New LawSettings With {.BtnApply = Button3, .DGV = dgvLaws}
        RemoveLaw(settings)
    End Sub

#End Region

#Region "Passports"

#Region "TechPassports"

    ''' <summary>
    ''' The passport and attachment handlers follow one pattern: build a settings object around
    ''' Button3 and the matching grid, then hand it to the add, update or remove helper.
    ''' </summary>
    Private Sub btnAddTechPassport_Click(sender As Object, e As EventArgs) Handles btnAddTechPassport.Click
        Dim settings As New TechPassportSettings With {.BtnApply = Button3,
                                                       .DGV = dgvTechPassports}
        AddTechPassport(settings)
    End Sub

    Private Sub btnEditTechPassport_Click(sender As Object, e As EventArgs) Handles btnEditTechPassport.Click
        Dim settings As New TechPassportSettings With {.BtnApply = Button3,
                                                       .DGV = dgvTechPassports}
        UpdateTechPassport(settings)
    End Sub

    Private Sub btnDeleteTechPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteTechPassport.Click
        Dim settings As New TechPassportSettings With {.BtnApply = Button3,
                                                       .DGV = dgvTechPassports}
        RemoveTechPassport(settings)
    End Sub

#End Region


#Region "CadPassports"

    Private Sub btnAddCadPassport_Click(sender As Object, e As EventArgs) Handles btnAddCadPassport.Click
        Dim settings As New CadPassportSettings With {.BtnApply = Button3,
                                                      .DGV = dgvCadPassports}
        AddCadPassport(settings)
    End Sub

    Private Sub btnEditCadPassport_Click(sender As Object, e As EventArgs) Handles btnEditCadPassport.Click
        Dim settings As New CadPassportSettings With {.BtnApply = Button3,
                                                      .DGV = dgvCadPassports}
        UpdateCadPassport(settings)
    End Sub

    Private Sub btnDeleteCadPassport_Click(sender As Object, e As EventArgs) Handles btnDeleteCadPassport.Click
        Dim settings As New CadPassportSettings With {.BtnApply = Button3,
                                                      .DGV = dgvCadPassports}
        RemoveCadPassport(settings)
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Same blank-date scheme as the petition date: leaving the Custom format makes the chosen date
    ''' visible and marks the form as changed.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Long Then
            dtpOnBalanceDate.Format = DateTimePickerFormat.Long
        End If
        Button3.Enabled = True
    End Sub

    Private Sub btnOnBalanceDate_Click(sender As Object, e As EventArgs) Handles btnOnBalanceDate.Click
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Custom Then
            dtpOnBalanceDate.Text = ""
            dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
            dtpOnBalanceDate.CustomFormat = " "
            Button3.Enabled = True
        End If
    End Sub


#Region "Destination Logic"
    ''' <summary>
    ''' The destination group box is shown only for one exact pair of texts: the housing stock kind
    ''' and its sub-kind must both equal the literals below. Hiding it first means any other pair,
    ''' or an empty one, ends hidden.
    ''' </summary>
    Private Sub ChangeVisibleDestinationPanel(change As Boolean)
        ' With change = True, the destination, both programs and the plan year are also reset, so
        ' values chosen under an earlier kind do not survive a kind change.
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

        If cbHousingStockKind.Text = "Специализированный" Then
            If cbSubHousingStockKind.Text = "Служебные жилые помещения" Then
                gbDestination.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any sub-kind change re-runs the visibility check and discards destination data.
    ''' </summary>
    Private Sub cbSubHousingStockKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.SelectedIndexChanged
        ChangeVisibleDestinationPanel(True)
    End Sub

    ''' <summary>
    ''' Changing the kind resets the sub-kind and the destination panel, then rebuilds the sub-kind
    ''' list from the link dictionary. The sub-kind text is cleared before the panel check, so the
    ''' panel ends hidden until a matching sub-kind is picked.
    ''' </summary>
    Private Sub cbHousingStockKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.SelectedIndexChanged

        cbSubHousingStockKind.SelectedIndex = -1
        cbSubHousingStockKind.Text = ""

        ChangeVisibleDestinationPanel(True)

        cbSubHousingStockKind.Items.Clear()

        If cbHousingStockKind.SelectedIndex <> -1 Then
            ' Link rows are filtered on a fixed ObjectKind literal and on the selected kind's Key,
            ' because this combo stores the ID in Key.
            Dim nodes As XmlNodeList = CType(MainForm.XMLDictionaries, XmlNode).SelectNodes("meta/Dictionaries/ConstrHousingStockLinkRoot/ConstrHousingStockLink" &
                                                                                                "[ObjectKind='000000000001' and ObjectID='" + CType(cbHousingStockKind.SelectedItem, DictionaryEntry).Key + "']")

            If nodes IsNot Nothing Then
                For i As Integer = 0 To nodes.Count - 1
                    ' Entries are stored as (SubHousingStockKindID, SubHousingStockKindName), and
                    ' DisplayMember "Value" then shows the name.
                    cbSubHousingStockKind.Items.Add(New System.Collections.DictionaryEntry(nodes.Item(i).SelectSingleNode("SubHousingStockKindID").InnerText, nodes.Item(i).SelectSingleNode("SubHousingStockKindName").InnerText))
                    If i Mod 50 = 0 Then Application.DoEvents()
                Next
                Application.DoEvents()
            End If
            cbSubHousingStockKind.DisplayMember = "Value"
            cbSubHousingStockKind.ValueMember = "Key"
        End If
    End Sub

    ''' <summary>
    ''' On first show, the visibility is evaluated with change = False, so destination and program
    ''' values already on the form are kept.
    ''' </summary>
    Private Sub ApartmentAddEditForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Делаем невидимым панель с предназначением
        ChangeVisibleDestinationPanel(False)
    End Sub

    ''' <summary>
    ''' A new destination invalidates both program choices. They are cleared so they are checked
    ''' again against the new destination when picked.
    ''' </summary>
    Private Sub cbDestination_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDestination.SelectedIndexChanged
        cbFactProgram.SelectedIndex = -1
        cbFactProgram.Text = ""

        cbPlanProgram.SelectedIndex = -1
        cbPlanProgram.Text = ""
    End Sub

    ''' <summary>
    ''' Validates the actual-program choice against the destination. Clearing the combo inside this
    ''' handler raises it again, and the Nothing check ends that second pass.
    ''' </summary>
    Private Sub cbFactProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFactProgram.SelectedIndexChanged

        If cbFactProgram.SelectedItem Is Nothing Then Exit Sub

        If cbFactProgram.SelectedIndex <> -1 Then
            ' When no destination is selected, the cast gives an empty entry whose Key does not
            ' match, so the check passes without a destination.
            If CType(cbDestination.SelectedItem, DictionaryEntry).Key = "0000000other" Then
                MsgBox("Для значения ""Иное"" поля ""Предназначение"" поле ""Фактическое участие в программе"" не заполняется.")
                cbFactProgram.SelectedIndex = -1
                cbFactProgram.Text = ""
                Exit Sub
            End If
        End If

        Dim prog As String = ""
        Dim dest As String = ""

        ' A program key may only pair with its own destination key. For example, with the
        ' "000000Doctor" program and the "000Education" destination, prog and dest are set, the
        ' message is shown and the choice is undone. A missing destination is rejected the same
        ' way.
        If CType(cbFactProgram.SelectedItem, DictionaryEntry).Key = "000000Doctor" Then
            If cbDestination.SelectedItem Is Nothing Then
                prog = "Земский доктор"
                dest = "Здравоохранение"
            Else
                If CType(cbDestination.SelectedItem, DictionaryEntry).Key <> "000000Health" Then
                    prog = "Земский доктор"
                    dest = "Здравоохранение"
                End If
            End If

        End If

        If CType(cbFactProgram.SelectedItem, DictionaryEntry).Key = "00000Teacher" Then
            If cbDestination.SelectedItem Is Nothing Then
                prog = "Земский учитель"
                dest = "Образование"
            Else
                If CType(cbDestination.SelectedItem, DictionaryEntry).Key <> "000Education" Then
                    prog = "Земский учитель"
                    dest = "Образование"
                End If
            End If
        End If

        ' Both strings are non-empty only when one of the two pairing rules failed. Any other
        ' program key leaves them empty and is accepted.
        If prog <> "" And dest <> "" Then
            MsgBox("Для значения """ & dest & """ поля ""Предназначение"" может быть выбрано только значение """ & prog & """.")
            cbFactProgram.SelectedIndex = -1
            cbFactProgram.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The plan program has only the "0000000other" destination rule, with no pairing check, and
    ''' clearing it re-raises this handler with index -1, which does nothing.
    ''' </summary>
    Private Sub cbPlanProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPlanProgram.SelectedIndexChanged
        If cbPlanProgram.SelectedIndex <> -1 Then
            If CType(cbDestination.SelectedItem, DictionaryEntry).Key = "0000000other" Then
                MsgBox("Для значения ""Иное"" поля ""Предназначение"" поле ""Плановое участие в программе"" не заполняется не заполняется.")
                cbPlanProgram.SelectedIndex = -1
                cbPlanProgram.Text = ""
                Exit Sub
            End If

        End If
    End Sub


    Private Sub cbHousingStockKind_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.SelectedValueChanged
    End Sub

    Private Sub cbSubHousingStockKind_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Typing in the kind combo does not go through the selection handler, so the sub-kind and the
    ''' destination panel are reset here as well.
    ''' </summary>
    Private Sub cbHousingStockKind_TextChanged(sender As Object, e As EventArgs) Handles cbHousingStockKind.TextChanged
        cbSubHousingStockKind.SelectedIndex = -1
        cbSubHousingStockKind.Text = ""
        ChangeVisibleDestinationPanel(True)
    End Sub

    Private Sub cbSubHousingStockKind_TextChanged(sender As Object, e As EventArgs) Handles cbSubHousingStockKind.TextChanged
        ChangeVisibleDestinationPanel(True)
    End Sub

    ''' <summary>
    ''' If the kind text was cleared, the selection handler runs explicitly so that the sub-kind
    ''' list is emptied and the panel is hidden.
    ''' </summary>
    Private Sub cbHousingStockKind_Leave(sender As Object, e As EventArgs) Handles cbHousingStockKind.Leave
        If cbHousingStockKind.Text = "" Then
            cbHousingStockKind.SelectedIndex = -1
            cbHousingStockKind_SelectedIndexChanged(cbHousingStockKind, EventArgs.Empty)
        End If

    End Sub

#End Region

#Region "Attachments"

    ''' <summary>
    ''' Attachments are tied to this apartment through aOID and a fixed objectKindID literal. The
    ''' edit and remove handlers below build the same settings object.
    ''' </summary>
    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Dim settings As New AttachmentSettings With {.objectID = aOID,
                                                        .objectKindID = "000000001856",
                                                        .BtnApply = Button3,
                                                        .DGV = dgvAttachments}
        AddAttachment(settings)
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click

        Dim settings As New AttachmentSettings With {.objectID = aOID,
                                                        .objectKindID = "000000001856",
                                                        .BtnApply = Button3,
                                                        .DGV = dgvAttachments}

        UpdateAttachment(settings)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click

        Dim settings As New AttachmentSettings With {.objectID = aOID,
                                                        .objectKindID = "000000001856",
                                                        .BtnApply = Button3,
                                                        .DGV = dgvAttachments}

        RemoveAttachment(settings)
    End Sub

#End Region

End Class
