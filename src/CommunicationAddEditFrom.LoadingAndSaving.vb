' Adds, edits or copies one Communication record held in MainForm.XMLOrg. Load clears every input
' and wires change handlers, builds the tab grids and fills the lookup combos. It then fills the
' fields from the node whose OID is aOID (edit) or copyOID (copy), or sets defaults for a new
' record. Any later edit enables Button3. Button1 and Button3 run ValidateData and then
' AcceptData, which writes the fields back into the node, creating it with a fresh OID when aOID
' is empty. AcceptData also updates the matching row of MainForm.DGV_Communication and records old
' and new XML in the history.
Imports System.Xml

Partial Class CommunicationAddEditFrom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the control tree depth first from AOwner. It blanks every combo box, masked box, text
    ''' box and rich text box and attaches MaskedTextBox_TextChanged, so any later edit marks the
    ''' form as changed. Each call adds the handlers again.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim i As Integer
        For i = 0 To AOwner.Controls.Count - 1
            If TypeOf (AOwner.Controls(i)) Is ComboBox Then
                Dim c As ComboBox = AOwner.Controls(i)
                ' CB_OKOF keeps its items; every other combo box loses its list here, so the lists
                ' must be filled after this runs.
                If c.Name <> "CB_OKOF" Then c.Items.Clear()
                c.Text = ""
                ' Clearing Text alone does not drop a selection, so the index is also reset to -1
                ' (nothing selected).
                c.SelectedIndex = -1
                AddHandler c.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf (AOwner.Controls(i)) Is MaskedTextBox Then
                Dim c As MaskedTextBox = AOwner.Controls(i)
                c.Text = ""
                AddHandler c.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            ' MaskedTextBox, TextBox and RichTextBox each derive from TextBoxBase and not from one
            ' another, so a control matches at most one of these type tests.
            If TypeOf (AOwner.Controls(i)) Is TextBox Then
                Dim c As TextBox = AOwner.Controls(i)
                c.Text = ""
                AddHandler c.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            If TypeOf (AOwner.Controls(i)) Is RichTextBox Then
                Dim c As RichTextBox = AOwner.Controls(i)
                c.Text = ""
                AddHandler c.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If

            ' Recurses into containers such as tab pages and panels, so controls nested at any
            ' depth are reset.
            If AOwner.Controls(i).Controls.Count > 0 Then RecursiveSetEvent(AOwner.Controls(i))
        Next
    End Sub

    ''' <summary>
    ''' Shared handler for every input, so any change in any field enables Button3, the apply
    ''' button; Button1 saves only when Button3 is enabled.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Button3.Enabled = True
    End Sub

    Private Sub BuildAddEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs first because it wipes lists and text. Everything filled afterwards raises the
        ' change events, which is why Button3 is disabled again once loading ends.
        RecursiveSetEvent(Me)
        ' A grid is created and added to its tab page only when the field is still Nothing, so an
        ' already built grid is reused and not added twice.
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

        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If
        ' Each kind is a DictionaryEntry with the display name as Key and a 12-character kind id
        ' as Value. LoadData matches the stored KindID against Value, and AcceptData saves Value.
        ComboBox10.Items.Add(New DictionaryEntry("Водопроводные сети", "000300521F08"))
        ComboBox10.Items.Add(New DictionaryEntry("Газовые сети", "000300521F09"))
        ComboBox10.Items.Add(New DictionaryEntry("Дорожные сети", "000300524B2B"))
        ComboBox10.Items.Add(New DictionaryEntry("Канализационные сети", "000300524E11"))
        ComboBox10.Items.Add(New DictionaryEntry("Ливневая канализация", "000300524834"))
        ComboBox10.Items.Add(New DictionaryEntry("Тепловые сети", "000300521F0A"))
        ComboBox10.Items.Add(New DictionaryEntry("Тротуар", "000300524B36"))
        ComboBox10.Items.Add(New DictionaryEntry("Электрические сети", "000300521F07"))
        ' With DisplayMember "Key" the combo shows the name, while SelectedItem still yields the
        ' whole DictionaryEntry that the save code casts.
        ComboBox10.DisplayMember = "Key"
        ComboBox10.ValueMember = "Value"

        'Комбобокс Движение недвижимости
        GeneralUtils.FillComboBoxMove(CB_Move)

        'Комбобокс Коды стоимости
        CB_OKOF.Items.Clear()
        ' LoadData and AcceptData cast these items to DictionaryEntry, so RangeStatsOkofList must
        ' hold DictionaryEntry items with the code as Value.
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"

        ' The country list must be filled before LoadData, which searches ComboBox1 for the stored
        ' CountryID.
        LoadAddress()
        DGV_TechParam.Rows.Clear()

        ' An edit id takes precedence over a copy id; with neither set the form opens as a new
        ' record.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If
        ' Filling the fields fired the change handlers, so the apply button is reset to show that
        ' nothing has been edited yet.
        Button3.Enabled = False

        ' In the copy case aOID is empty, so a save goes through the new-object branch of
        ' AcceptData and gets a freshly generated OID rather than overwriting the source record.
        If copyOID <> "" Then
            'изменённые данные при копировании можно сохранять сразу, без нажатия на кнопку "Применить"
            Button3.Enabled = True
        End If
        ' Processes pending window messages so the freshly filled controls repaint before Load
        ' returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Only the Move combo gets a default; all other fields stay as RecursiveSetEvent left them.
    ''' </summary>
    Private Sub NewData()
        'Movement
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub

    ''' <summary>
    ''' Finds the Communication whose OID child equals the id, then reads its children into the
    ''' controls. Every SelectSingleNode(...).InnerText call expects that child to exist and would
    ''' throw NullReferenceException on a node without it. For a copy, RegisterNo, InventoryNo and
    ''' ChangeReason are not carried over.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim aNode As XmlNode
        If IsCopy Then
            ' The XPath matches the OID element's text and the code then steps to its parent. Both
            ' & and + concatenate strings here.
            aNode = MainForm.XMLOrg.SelectSingleNode("meta/Communications/Communication/OID[. ='" & copyOID + "']")
        Else
            aNode = MainForm.XMLOrg.SelectSingleNode("meta/Communications/Communication/OID[. ='" & aOID + "']")
        End If

        ' If no node matches, the form keeps its cleared fields and nothing is loaded.
        If aNode IsNot Nothing Then
            aNode = aNode.ParentNode

            'Вкладка Основные сведения
            TextBoxName.Text = aNode.SelectSingleNode("Name").InnerText
            Dim i As Integer
            ' A linear scan with no early exit: when several items share a Value the last one
            ' wins, and no match leaves SelectedIndex at -1.
            For i = 0 To ComboBox10.Items.Count - 1
                If CType(ComboBox10.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("KindID").InnerText Then
                    ComboBox10.SelectedIndex = i
                End If
            Next
            For i = 0 To CB_Move.Items.Count - 1
                If CType(CB_Move.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("Move").InnerText Then
                    CB_Move.SelectedIndex = i
                End If
            Next
            For i = 0 To CB_OKOF.Items.Count - 1
                If CType(CB_OKOF.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("OKOF").InnerText Then
                    CB_OKOF.SelectedIndex = i
                End If
            Next
            ' OnBalanceDate is read with Item, so a node without that element leaves the picker
            ' untouched instead of throwing.
            Dim aNodeData As XmlNode = aNode.Item("OnBalanceDate")
            If aNodeData IsNot Nothing Then
                Dim aDateS As String = aNodeData.InnerText
                If aDateS <> "" Then
                    ' The Long format is the marker AcceptData tests to decide that a date is set;
                    ' the blank custom format means no date.
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Long
                    ' CDate parses using the current culture, matching how AcceptData writes the
                    ' date back as text.
                    dtpOnBalanceDate.Value = CDate(aDateS)
                Else
                    ' A single-space custom format shows an empty picker. The control still holds
                    ' some date, but AcceptData ignores it while the format is Custom.
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If

            'Дата постановки на учёт
            If aNode.SelectSingleNode("PetitionDate").InnerText <> "" Then
                ' Unlike OnBalanceDate, PetitionDate is read with SelectSingleNode and must be
                ' present in the node.
                DTP_PetitionDate.Format = DateTimePickerFormat.Long
                DTP_PetitionDate.Value = CDate(aNode.SelectSingleNode("PetitionDate").InnerText)
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If
            TextBox_RegistryGround_PetitionNo.Text = aNode.SelectSingleNode("PetitionNo").InnerText
            RTB_Reason.Text = aNode.SelectSingleNode("Reason").InnerText

            TextBoxShortName.Text = aNode.SelectSingleNode("ShortName").InnerText
            TextBoxCode.Text = aNode.SelectSingleNode("Code").InnerText
            ' Left blank on copy, so the copy does not start with the source's inventory number,
            ' which CheckInventoryNo would reject as a duplicate.
            If Not IsCopy Then
                MaskedTextBox3.Text = aNode.SelectSingleNode("RegisterNo").InnerText
                TextBoxInventoryNo.Text = aNode.SelectSingleNode("InventoryNo").InnerText
            End If
            TextBoxCadastreNo.Text = aNode.SelectSingleNode("CadastreNo").InnerText
            ' The raw stored string is assigned to masked boxes, so only characters the mask
            ' accepts are shown.
            MaskedTextBox6.Text = aNode.SelectSingleNode("StartMaintananceDate").InnerText
            TextBoxConditionalNo.Text = aNode.SelectSingleNode("ConditionalNo").InnerText
            MaskedTextBox8.Text = aNode.SelectSingleNode("CommonLength").InnerText
            ' The change reason belongs to the record it was written for, so a copy starts without
            ' one and ValidateData decides whether it is needed.
            If Not IsCopy Then rtbChangeReason.Text = aNode.SelectSingleNode("ChangeReason").InnerText

            'адрес
            MaskedTextBox14.Text = aNode.SelectSingleNode("PostIndex").InnerText
            ' Address levels are resolved in order: country, province, region, locality, street.
            ' Each matching level's SelectedIndexChanged handler is called directly before the
            ' next combo is searched, so this order must be kept.
            For i = 0 To ComboBox1.Items.Count - 1
                If CType(ComboBox1.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("CountryID").InnerText Then
                    ComboBox1.SelectedIndex = i
                    ComboBox1_SelectedIndexChanged(ComboBox1, Nothing)
                End If
            Next
            For i = 0 To ComboBox2.Items.Count - 1
                If CType(ComboBox2.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("ProvinceID").InnerText Then
                    ComboBox2.SelectedIndex = i
                    ComboBox2_SelectedIndexChanged(ComboBox2, Nothing)
                End If
            Next
            For i = 0 To ComboBox3.Items.Count - 1
                If CType(ComboBox3.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("RegionID").InnerText Then
                    ComboBox3.SelectedIndex = i
                    ComboBox3_SelectedIndexChanged(ComboBox3, Nothing)
                End If
            Next
            For i = 0 To ComboBox4.Items.Count - 1
                If CType(ComboBox4.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("LocalityID").InnerText Then
                    ComboBox4.SelectedIndex = i
                    ComboBox4_SelectedIndexChanged(ComboBox4, Nothing)
                End If
            Next
            For i = 0 To ComboBox5.Items.Count - 1
                If CType(ComboBox5.Items(i), DictionaryEntry).Value = aNode.SelectSingleNode("StreetID").InnerText Then
                    ' Street is the last level, so no handler is called after it is selected.
                    ComboBox5.SelectedIndex = i
                End If
            Next
            TextBox_PostAddr_House.Text = aNode.SelectSingleNode("House").InnerText
            TextBox_PostAddr_Building.Text = aNode.SelectSingleNode("Building").InnerText
            TextBox_PostAddr_Corpus.Text = aNode.SelectSingleNode("Corpus").InnerText
            TextBox_PostAddr_Flat.Text = aNode.SelectSingleNode("Flat").InnerText
            TextBox_PostAddr_Description.Text = aNode.SelectSingleNode("Description").InnerText

            ' One three-element array is reused for every row, since Rows.Add copies its elements
            ' into the new row's cells.
            Dim aStr_TechParam(2) As String
            DGV_TechParam.Rows.Clear()
            ' An empty match gives a list with zero items, so a node without parameters simply
            ' leaves the grid empty.
            If aNode.SelectNodes("TechParameters/TechParameter") IsNot Nothing Then
                Dim aNodeList = aNode.SelectNodes("TechParameters/TechParameter")
                For i = 0 To aNodeList.Count - 1
                    aStr_TechParam(0) = aNodeList.Item(i).SelectSingleNode("KindID").InnerText
                    aStr_TechParam(1) = aNodeList.Item(i).SelectSingleNode("Value").InnerText
                    ' Column order kind, value, unit matches the cells 0, 1 and 2 that AcceptData
                    ' reads back.
                    aStr_TechParam(2) = aNodeList.Item(i).SelectSingleNode("UnitKind").InnerText
                    DGV_TechParam.Rows.Add(aStr_TechParam)
                    Application.DoEvents()
                Next
            End If

            'Вкладка Кадастровые стоимости
            GeneralUtils.LoadCosts(dgvCosts, aNode, False)

            'Вкладка Сведения о правах
            GeneralUtils.LoadLaws(dgvLaws, aNode)

            'Вкладка Техпаспорт
            GeneralUtils.LoadTechPassports(dgvTechPassports, aNode)

            'Вкладка Кадастровый паспорт
            GeneralUtils.LoadCadPassports(dgvCadPassports, aNode)

            'Вкладка Прикреплённые файлы
            Dim loadOptions As New LoadAttachmentsOptions()
            ' Passes the copy flag through to the attachment loader; the attachments are looked up
            ' by the OID of the node loaded above, which in the copy case is the source record.
            loadOptions.IsCopy = IsCopy
            GeneralUtils.LoadAttachments(dgvAttachments, aNode.SelectSingleNode("OID").InnerText, "Constr/Commn", loadOptions)
        End If
    End Sub

    ''' <summary>
    ''' Loads the address directory into MainForm.XMLAddress only while its root has no children, so
    ''' it is read from disk at most once. Data\Address.xml is preferred; Data\default\Address.xml
    ''' is tried when the first file is missing. The root element of XMLAddress must already exist.
    ''' </summary>
    Private Sub LoadAddress()

        Dim aFile = New System.IO.FileInfo(MainForm.aPath & "\Data\Address.xml")
        Dim aFileCopy As System.IO.FileInfo
        If aFile.Exists And (Not MainForm.XMLAddress.DocumentElement.HasChildNodes) Then
            Using stream = aFile.OpenRead()
                MainForm.XMLAddress.Load(stream)
            End Using
        Else
            aFileCopy = New System.IO.FileInfo(MainForm.aPath & "\Data\default\" & "Address.xml")
            If aFileCopy.Exists And (Not MainForm.XMLAddress.DocumentElement.HasChildNodes) Then
                Using stream = aFileCopy.OpenRead()
                    MainForm.XMLAddress.Load(stream)
                End Using
            End If
        End If

        ' If neither file filled the directory, the user is warned and the country combo stays
        ' empty, so no address can be picked.
        If Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
            MsgBox("Ошибка открытия справочника адресов!", MsgBoxStyle.Critical)
        Else
            Dim i As Integer
            ComboBox1.Items.Clear()
            Dim aNodeColl = MainForm.XMLAddress.SelectNodes("meta/AddrCountryRoot/AddrCountry")
            For i = 0 To aNodeColl.Count - 1
                ' Key holds the country name and Value its OID, the value LoadData compares with
                ' CountryID and AcceptData stores.
                ComboBox1.Items.Add(New DictionaryEntry(aNodeColl.Item(i).SelectSingleNode("Name").InnerText, aNodeColl.Item(i).SelectSingleNode("OID").InnerText))
                Application.DoEvents()
            Next
            ComboBox1.DisplayMember = "Key"
            ComboBox1.ValueMember = "Value"
        End If

    End Sub

    ''' <summary>
    ''' For a new record (aOID empty) it generates an OID, appends a template node and adds a grid
    ''' row. For an existing record it finds the grid row whose first cell equals aOID. In both
    ''' cases it then overwrites the node's children from the controls and refreshes that grid row.
    ''' </summary>
    Private Sub AcceptData()

        Dim aNode As XmlNode
        Dim aNode2 As XmlNode
        Dim aNode3 As XmlNode
        ' Ten cells, one per column of DGV_Communication, indexes 0 to 9.
        Dim aStr(9) As String
        Dim i As Integer
        Dim Index As Integer
        Dim LogMode As String

        If aOID = "" Then
            'Новый объект
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Communications/Communication"))
            aNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Communication", "")
            ' The template from AddNodeComm must contain every child element written below, since
            ' each is reached with SelectSingleNode.
            aNode.InnerXml = MainForm.AddNodeComm()
            aNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/Communications").AppendChild(aNode)
            'Формируем строчку для грида
            aStr(0) = aOID
            aStr(1) = TextBoxName.Text
            ' Address, cost and date cells start empty and are filled after the node is written,
            ' because they are computed from the saved node.
            aStr(2) = ""
            aStr(3) = MaskedTextBox3.Text
            aStr(4) = TextBoxInventoryNo.Text
            aStr(5) = MaskedTextBox6.Text
            aStr(6) = MaskedTextBox8.Text
            aStr(7) = ""
            aStr(8) = ""
            aStr(9) = RTB_Reason.Text
            Index = MainForm.DGV_Communication.Rows.Add(aStr)
            LogMode = "append"
            MainForm.SetOrgIsEdited(True)

        Else


            ' The search stops at the first row whose column 0 equals aOID.
            For i = 0 To MainForm.DGV_Communication.Rows.Count - 1
                If MainForm.DGV_Communication.Rows(i).Cells(0).Value.ToString = aOID Then
                    Index = MainForm.DGV_Communication.Rows(i).Index
                    Exit For
                End If
            Next
            LogMode = "modify"
            MainForm.SetOrgIsEdited(False)
        End If

        ' The same lookup serves both branches; for a new record it finds the node appended just
        ' above.
        aNode = MainForm.XMLOrg.SelectSingleNode("meta/Communications/Communication/OID[. ='" & aOID + "']")
        If aNode IsNot Nothing Then
            aNode = aNode.ParentNode
            ' A snapshot taken before any write, passed to AddToHistory as the old state; for a
            ' new record it is the empty template.
            Dim oldNode As String = aNode.InnerXml
            'Вкладка Основные сведения
            aNode.SelectSingleNode("Name").InnerText = TextBoxName.Text
            ' Cast without an index check because ValidateData, through CheckText, guarantees a
            ' kind is selected before AcceptData runs.
            aNode.SelectSingleNode("KindID").InnerText = CType(ComboBox10.SelectedItem, DictionaryEntry).Value
            aNode.SelectSingleNode("ShortName").InnerText = TextBoxShortName.Text
            aNode.SelectSingleNode("Code").InnerText = TextBoxCode.Text
            aNode.SelectSingleNode("RegisterNo").InnerText = MaskedTextBox3.Text
            aNode.SelectSingleNode("CadastreNo").InnerText = TextBoxCadastreNo.Text
            aNode.SelectSingleNode("InventoryNo").InnerText = TextBoxInventoryNo.Text
            aNode.SelectSingleNode("StartMaintananceDate").InnerText = MaskedTextBox6.Text
            aNode.SelectSingleNode("ConditionalNo").InnerText = TextBoxConditionalNo.Text
            aNode.SelectSingleNode("CommonLength").InnerText = MaskedTextBox8.Text
            aNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
            ' With no selection the element is stored empty; LoadData then finds no match and
            ' leaves the combo unselected.
            If CB_Move.SelectedIndex <> -1 Then aNode.SelectSingleNode("Move").InnerText = CType(CB_Move.SelectedItem, DictionaryEntry).Value Else aNode.SelectSingleNode("Move").InnerText = ""
            aNode.SelectSingleNode("Reason").InnerText = RTB_Reason.Text
            If CB_OKOF.SelectedIndex <> -1 Then aNode.SelectSingleNode("OKOF").InnerText = CType(CB_OKOF.SelectedItem, DictionaryEntry).Value Else aNode.SelectSingleNode("OKOF").InnerText = ""
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
                ' The Date is converted to a string using the current culture, which LoadData
                ' parses back with CDate.
                aNode("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                aNode("OnBalanceDate").InnerText = ""
            End If
            'Дата постановки на учёт
            If DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
                aNode.SelectSingleNode("PetitionDate").InnerText = DTP_PetitionDate.Value.Date
            Else
                aNode.SelectSingleNode("PetitionDate").InnerText = ""
            End If
            aNode.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

            'адрес
            aNode.SelectSingleNode("PostIndex").InnerText = MaskedTextBox14.Text
            aNode.SelectSingleNode("House").InnerText = TextBox_PostAddr_House.Text
            aNode.SelectSingleNode("Building").InnerText = TextBox_PostAddr_Building.Text
            aNode.SelectSingleNode("Corpus").InnerText = TextBox_PostAddr_Corpus.Text
            aNode.SelectSingleNode("Flat").InnerText = TextBox_PostAddr_Flat.Text
            aNode.SelectSingleNode("Description").InnerText = TextBox_PostAddr_Description.Text
            If ComboBox1.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("CountryID").InnerText = CType(ComboBox1.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("CountryID").InnerText = ""
            End If

            If ComboBox2.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("ProvinceID").InnerText = CType(ComboBox2.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("ProvinceID").InnerText = ""
            End If

            If ComboBox3.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("RegionID").InnerText = CType(ComboBox3.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("RegionID").InnerText = ""
            End If

            If ComboBox4.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("LocalityID").InnerText = CType(ComboBox4.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("LocalityID").InnerText = ""
            End If

            If ComboBox5.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("StreetID").InnerText = CType(ComboBox5.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("StreetID").InnerText = ""
            End If

            'Вкладка Кадастровые стоимости
            GeneralUtils.SaveCosts(dgvCosts, aNode, aOID, "0000CstrComm")

            'Вкладка Сведения о правах
            GeneralUtils.SaveLaws(dgvLaws, aNode, aOID, "Constr/Commn")

            'Вкладка Техпаспорт
            GeneralUtils.SaveTechPassports(dgvTechPassports, aNode, aOID, "Constr/Commn")

            'Вкладка Кадастровый паспорт
            GeneralUtils.SaveCadPassports(dgvCadPassports, aNode, aOID, "Constr/Commn")

            'Вкладка Прикреплённые файлы
            GeneralUtils.SaveAttachments(dgvAttachments, aNode, aOID, "Constr/Commn")

            'Характеристики объекта
            aNode2 = aNode.SelectSingleNode("TechParameters")
            ' Clears all existing parameter children, so the grid fully replaces the stored list
            ' instead of being merged with it.
            aNode2.RemoveAll()

            For i = 0 To DGV_TechParam.RowCount - 1
                ' One TechParameter per grid row, filled from the AddNodeTechParam template and
                ' tagged with this object's OID and kind.
                aNode3 = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "TechParameter", "")
                aNode2.AppendChild(aNode3)
                aNode3.InnerXml = MainForm.AddNodeTechParam()
                aNode3.SelectSingleNode("ObjectID").InnerText = aOID
                aNode3.SelectSingleNode("ObjectKindID").InnerText = "Constr/Commn"
                aNode3.SelectSingleNode("KindID").InnerText = DGV_TechParam.Rows(i).Cells(0).Value
                aNode3.SelectSingleNode("Value").InnerText = DGV_TechParam.Rows(i).Cells(1).Value
                aNode3.SelectSingleNode("UnitKind").InnerText = DGV_TechParam.Rows(i).Cells(2).Value
            Next

            'Сохраняем изменения в таблицу
            MainForm.DGV_Communication.Rows(Index).Cells(1).Value = TextBoxName.Text
            ' GetAddress, GetCost and GetDate read from the XML, so they must run after the node
            ' has been written above.
            MainForm.DGV_Communication.Rows(Index).Cells(2).Value = MainForm.GetAddress("Communication", aOID)
            MainForm.DGV_Communication.Rows(Index).Cells(3).Value = MaskedTextBox3.Text
            MainForm.DGV_Communication.Rows(Index).Cells(4).Value = TextBoxInventoryNo.Text
            MainForm.DGV_Communication.Rows(Index).Cells(5).Value = MaskedTextBox6.Text
            MainForm.DGV_Communication.Rows(Index).Cells(6).Value = MaskedTextBox8.Text
            MainForm.DGV_Communication.Rows(Index).Cells(7).Value = MainForm.GetCost("Communication", aOID)
            MainForm.DGV_Communication.Rows(Index).Cells(8).Value = MainForm.GetDate("Communication", aOID)
            MainForm.DGV_Communication.Rows(Index).Cells(9).Value = RTB_Reason.Text
            ' The accumulated cost and parameter deltas are handed to the stats refresh and then
            ' zeroed, so the next apply starts counting from zero.
            If IsRefreshStats Then MainForm.RefreshStatLabelDop("meta/Communications/Communication", aOID, BCostUpdate, DCostUpdate, ParamCount, "Communication", MainForm.L_Communication_Stat)
            BCostUpdate = 0D
            DCostUpdate = 0D
            ParamCount = 0
            ' Records append or modify with the XML before and after this save.
            MainForm.AddToHistory(LogMode, "Communication", oldNode, aNode.InnerXml)
        End If

    End Sub

    ''' <summary>
    ''' Only the name and the kind are required; either one missing returns False.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True
        If TextBoxName.Text = "" Then 'Поле обязательно для заполнения
            CheckText = False
            Exit Function
        End If

        If ComboBox10.SelectedIndex = -1 Then 'Поле обязательно для заполнения
            CheckText = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Returns False when another Communication already has the same inventory number, compared as
    ''' exact strings. The record's own node is skipped by OID, and a blank inventory number always
    ''' passes. Example: editing OID X with inventory "12" while node Y also holds "12" gives False.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        CheckInventoryNo = True
        Dim nodes As XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/Communications/Communication")
        Dim i As Integer

        If Not String.IsNullOrEmpty(TextBoxInventoryNo.Text) Then
            ' Exits with the initial True, so no duplicate is reported.
            If nodes Is Nothing Then Exit Function

            For i = 0 To nodes.Count - 1
                If nodes.Item(i).SelectSingleNode("OID").InnerText = aOID Then
                    Continue For
                End If
                If nodes.Item(i).SelectSingleNode("InventoryNo").InnerText = TextBoxInventoryNo.Text Then
                    Return False
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Runs three checks in order: required fields, inventory number uniqueness, then the change
    ''' reason. The first failure shows a message and returns False, so AcceptData is not called.
    ''' </summary>
    Private Function ValidateData() As Boolean

        ValidateData = True
        If Not CheckText() Then   'Не сохраняем если есть незаполненные обязательные поля
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", vbInformation)
            ValidateData = False
            Exit Function
        End If
        If Not CheckInventoryNo() Then
            MsgBox("Данный инвентарный номер уже используется.", vbInformation)
            ValidateData = False
            Exit Function
        End If
        ' A 12-character aOID is treated as an existing record that needs a change reason. New
        ' records and copies have an empty aOID and skip this check. Once AcceptData assigns an
        ' OID, a later apply is checked here too when that OID has 12 characters.
        If Not String.IsNullOrEmpty(aOID) And aOID.Length = "12" Then
            If rtbChangeReason.Text = "" Then
                MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
                ValidateData = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' OK saves only when there are unapplied edits. A validation failure keeps the form open;
    ''' otherwise it closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            If ValidateData() Then
                AcceptData()
            Else
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; changes already applied through Button3 remain in XMLOrg.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply saves without closing, then disables itself until the next edit re-enables it through
    ''' MaskedTextBox_TextChanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ValidateData() Then
            AcceptData()
        Else
            Exit Sub
        End If
        Button3.Enabled = False
    End Sub

End Class
