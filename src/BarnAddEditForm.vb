' Edits one Barn record held in MainForm.XMLOrg through text boxes, combo boxes, date pickers and
' detail grids. On load, RecursiveSetEvent blanks the inputs and wires their change events to
' enable Button3, which then acts as the unsaved-changes flag. The grids and address list are then
' built, LoadData (edit or copy mode) or NewData fills the controls, and Button3 is disabled
' again. AcceptData writes the controls back into the Barn node, creating it from
' MainForm.AddNodeBarn when aOID is empty, and then updates the matching DGV_Barn row, the
' statistics and the history, while ComboBox1 to ComboBox5 hold a country-to-street chain filled
' from MainForm.XMLAddress.
Imports System.Xml
Partial Public Class BarnAddEditForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnEditAttachment As System.Windows.Forms.Button

    ''' <summary>
    ''' Walks the control tree depth-first, blanking every ComboBox, MaskedTextBox, TextBox and
    ''' RichTextBox and attaching MaskedTextBox_TextChanged to its change event. Combo lists are
    ''' emptied too, except CB_OKOF, whose items Load replaces separately. MaskedTextBox, TextBox
    ''' and RichTextBox each derive from TextBoxBase on their own, so a control matches at most one
    ''' branch and gets one handler per call; a second call would attach the handler again.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Control)
        Dim i As Integer
        For i = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(i) Is ComboBox Then
                Dim cb As ComboBox = AOwner.Controls(i)
                If cb.Name <> "CB_OKOF" Then
                    cb.Items.Clear()
                End If
                cb.Text = ""
                ' SelectedIndex -1 leaves no item chosen, which AcceptData saves as an empty
                ' string.
                cb.SelectedIndex = -1
                AddHandler cb.SelectedIndexChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(i) Is MaskedTextBox Then
                Dim mtb As MaskedTextBox = AOwner.Controls(i)
                mtb.Text = ""
                AddHandler mtb.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(i) Is TextBox Then
                Dim tb As TextBox = AOwner.Controls(i)
                tb.Text = ""
                AddHandler tb.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            If TypeOf AOwner.Controls(i) Is RichTextBox Then
                Dim rtb As RichTextBox = AOwner.Controls(i)
                rtb.Text = ""
                AddHandler rtb.TextChanged, AddressOf MaskedTextBox_TextChanged
            End If
            ' Tab pages and group boxes hold their inputs as children, so the recursion reaches
            ' fields nested at any depth.
            If AOwner.Controls(i).Controls.Count > 0 Then
                RecursiveSetEvent(AOwner.Controls(i))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared change handler: any edit, typed or programmatic, enables Button3, which Button1_Click
    ''' reads to decide whether there is anything to save.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(sender As Object, e As EventArgs)
        Button3.Enabled = True
    End Sub
    ''' <summary>
    ''' Order matters here: inputs are blanked and wired first, lists are filled next and data is
    ''' loaded last, so values set by LoadData are not cleared again.
    ''' </summary>
    Private Sub BuildAddEditForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)

        ' Each detail grid is built by GeneralUtils and placed on its tab page only if it does not
        ' exist yet; LoadData and AcceptData use all six grids.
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


        ' The country list must exist before LoadData, which selects the stored CountryID among
        ' its items.
        LoadAddress()

        GeneralUtils.FillComboBoxMove(CB_Move)

        CB_OKOF.Items.Clear()
        ' With DisplayMember Key and ValueMember Value the list shows each entry's Key, while
        ' LoadData and AcceptData compare and store its Value.
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"
        ' A non-empty aOID opens an existing record. Otherwise a non-empty copyOID fills the form
        ' from that record while aOID stays empty, so the first save creates a new Barn. With
        ' neither, a blank record is prepared.
        If aOID <> "" Then
            LoadData(False)
        ElseIf copyOID <> "" Then
            LoadData(True)
        Else
            NewData()
        End If

        ' Loading fired the change handlers and enabled Button3, so it is reset here to mark the
        ' form as unchanged.
        Button3.Enabled = False

        ' A copy stays enabled so that pressing OK saves the copied values as a new record even if
        ' nothing is edited.
        If copyOID <> "" Then
            Button3.Enabled = True
        End If

        ' Pumps pending window messages so the filled form paints before the user works with it.
        Application.DoEvents()
    End Sub


    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub
    ''' <summary>
    ''' Finds the Barn whose OID child equals aOID, or copyOID when IsCopy is set, and moves each
    ''' stored field into its control. With IsCopy, RegisterNo, InventaryNo and ChangeReason stay
    ''' blank, and the attachments receive IsCopy through LoadAttachmentsOptions. If no node
    ''' matches, the form stays as RecursiveSetEvent left it.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean)
        Dim node As XmlNode
        If IsCopy Then
            ' The XPath selects the OID element itself, so the next step climbs to its parent
            ' Barn.
            node = MainForm.XMLOrg.SelectSingleNode("meta/Barns/Barn/OID[. ='" & copyOID & "']")
        Else
            node = MainForm.XMLOrg.SelectSingleNode("meta/Barns/Barn/OID[. ='" & aOID & "']")
        End If
        If Not node Is Nothing Then
            node = node.ParentNode 'Перешли на ветку Barn

            TextBoxName.Text = node.SelectSingleNode("Name").InnerText 'Наименование в табл Barn
            MaskedTextBox2.Text = node.SelectSingleNode("CommonLength").InnerText 'Общая площадь для общего
            If Not IsCopy Then
                MaskedTextBox3.Text = node.SelectSingleNode("RegisterNo").InnerText 'Номер государственной регистрации
                TextBoxInventaryNo.Text = node.SelectSingleNode("InventaryNo").InnerText 'Бсю важную информацию в поля, в случае копии, оставляем незаполненными
            End If
            MaskedTextBox6.Text = node.SelectSingleNode("BuildYear").InnerText 'Год постройки
            MaskedTextBox18.Text = node.SelectSingleNode("FloorCount").InnerText 'Этажность

            TextBoxCadNo.Text = node.SelectSingleNode("CadNo").InnerText 'Кадастровый номер
            MaskedTextBox17.Text = node.SelectSingleNode("DeclareSpace").InnerText 'PlaceTotal' Общая больше не используем поскольку это строение'Полезная площадь
            MaskedTextBox16.Text = node.SelectSingleNode("LivingSpace").InnerText 'PlaceLiving' Хитрая Жилая прощадь, всегда пустой, так положено по задумке вендоров ПА
            MaskedTextBox15.Text = node.SelectSingleNode("Exh").InnerText 'Exhaustion' Физический износ
            MaskedTextBox19.Text = node.SelectSingleNode("Volume").InnerText 'Cubature' Объем
            MaskedTextBox22.Text = node.SelectSingleNode("AmortNorma").InnerText

            If Not IsCopy Then
                rtbChangeReason.Text = node.SelectSingleNode("ChangeReason").InnerText
            End If

            Dim i As Int32
            ' Combo items are DictionaryEntry pairs, and the loop picks the item whose Value
            ' equals the stored code; with no match the selection stays at -1. The loop does not
            ' stop at a match, so the last matching item wins.
            For i = 0 To CB_Move.Items.Count - 1
                If DirectCast(CB_Move.Items(i), DictionaryEntry).Value = node.SelectSingleNode("Move").InnerText Then CB_Move.SelectedIndex = i
            Next

            For i = 0 To CB_OKOF.Items.Count - 1
                If DirectCast(CB_OKOF.Items(i), DictionaryEntry).Value = node.SelectSingleNode("OKOF").InnerText Then CB_OKOF.SelectedIndex = i
            Next

            RTB_Reason.Text = node.SelectSingleNode("Reason").InnerText

            'Postal address
            MaskedTextBox14.Text = node.SelectSingleNode("PostIndex").InnerText

            ' OnBalanceDate is read with Item and checked for Nothing, so a Barn node without that
            ' element leaves the picker untouched.
            Dim tmpNode As XmlNode = node.Item("OnBalanceDate")
            If Not tmpNode Is Nothing Then
                Dim tmpdtpOnBalanceDate As String = tmpNode.InnerText
                ' A blank date is shown by switching the picker to a custom format of a single
                ' space. AcceptData treats Long format as a date that is present and Custom as
                ' empty, so the two must stay paired. For example, an empty PetitionDate gives
                ' Custom, which AcceptData writes back as "".
                If tmpdtpOnBalanceDate <> "" Then
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Long
                    dtpOnBalanceDate.Value = CDate(tmpdtpOnBalanceDate)
                Else
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If

            If node.SelectSingleNode("PetitionDate").InnerText <> "" Then
                DTP_PetitionDate.Format = DateTimePickerFormat.Long
                DTP_PetitionDate.Value = CDate(node.SelectSingleNode("PetitionDate").InnerText)
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If

            TextBox_RegistryGround_PetitionNo.Text = node.SelectSingleNode("PetitionNo").InnerText

            'Try to found dictionary item in the combobox1
            Dim k As Int32
            ' Address levels are restored top-down: each combo is selected and its
            ' SelectedIndexChanged handler run before the next loop searches the level below.
            ' ComboBox1_SelectedIndexChanged refills ComboBox2 from the chosen country, so
            ' ProvinceID can only be found after CountryID is set.
            For k = 0 To ComboBox1.Items.Count - 1
                If DirectCast(ComboBox1.Items(k), DictionaryEntry).Value = node.SelectSingleNode("CountryID").InnerText _
                Then
                    ComboBox1.SelectedIndex = k
                    ComboBox1_SelectedIndexChanged(ComboBox1, Nothing)
                End If
            Next

            For k = 0 To ComboBox2.Items.Count - 1
                If DirectCast(ComboBox2.Items(k), DictionaryEntry).Value = node.SelectSingleNode("ProvinceID").InnerText _
                Then
                    ComboBox2.SelectedIndex = k
                    ComboBox2_SelectedIndexChanged(ComboBox2, Nothing)
                End If
            Next

            For k = 0 To ComboBox3.Items.Count - 1
                If DirectCast(ComboBox3.Items(k), DictionaryEntry).Value = node.SelectSingleNode("RegionID").InnerText _
                Then
                    ComboBox3.SelectedIndex = k
                    ComboBox3_SelectedIndexChanged(ComboBox3, Nothing)
                End If
            Next

            For k = 0 To ComboBox4.Items.Count - 1
                If DirectCast(ComboBox4.Items(k), DictionaryEntry).Value = node.SelectSingleNode("LocalityID").InnerText _
                Then
                    ComboBox4.SelectedIndex = k
                    ComboBox4_SelectedIndexChanged(ComboBox4, Nothing)
                End If
            Next

            For k = 0 To ComboBox5.Items.Count - 1
                If DirectCast(ComboBox5.Items(k), DictionaryEntry).Value = node.SelectSingleNode("StreetID").InnerText _
                Then
                    ComboBox5.SelectedIndex = k
                End If
            Next

            ' House, Building, Corpus, Flat and Description are loaded only after the cascade,
            ' because ComboBox1_SelectedIndexChanged clears these text boxes.
            TextBox_PostAddr_House.Text = node.SelectSingleNode("House").InnerText

            TextBox_PostAddr_Building.Text = node.SelectSingleNode("Building").InnerText

            TextBox_PostAddr_Corpus.Text = node.SelectSingleNode("Corpus").InnerText

            TextBox_PostAddr_Flat.Text = node.SelectSingleNode("Flat").InnerText

            TextBox_PostAddr_Description.Text = node.SelectSingleNode("Description").InnerText

            ' Все данные полей грида конструктивных элементов
            GeneralUtils.LoadConstrElems(dgvConstrElems, node)

            GeneralUtils.LoadCosts(dgvCosts, node, False)

            GeneralUtils.LoadLaws(dgvLaws, node)

            GeneralUtils.LoadTechPassports(dgvTechPassports, node)

            GeneralUtils.LoadCadPassports(dgvCadPassports, node)

            Dim options As New LoadAttachmentsOptions()
            options.IsCopy = IsCopy
            ' Attachments are looked up by this node's OID; in copy mode that is the source
            ' record's OID, passed together with IsCopy.
            GeneralUtils.LoadAttachments(dgvAttachments, node.SelectSingleNode("OID").InnerText, "000000001880", options)

        End If
    End Sub
    ''' <summary>
    ''' Reads the address dictionary into MainForm.XMLAddress only while its root has no children,
    ''' so the file is read at most once and later opens of the form reuse it. MainForm.XMLAddress
    ''' must already have a root element, because its children are tested first. Data\Address.xml
    ''' under MainForm.aPath is tried first, and Data\default\Address.xml only if that is missing.
    ''' Example: with no Data\Address.xml, a present default file and an empty document, the default
    ''' is loaded.
    ''' </summary>
    Private Sub LoadAddress()
        Dim tmpFile As New IO.FileInfo(MainForm.aPath & "\Data\Address.xml")
        If tmpFile.Exists And Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
            Using stream As IO.FileStream = tmpFile.OpenRead()
                MainForm.XMLAddress.Load(stream)
            End Using
        Else
            Dim tmpFile1 As New IO.FileInfo(MainForm.aPath & "\Data\default\Address.xml")
            If tmpFile1.Exists And Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
                Using stream As IO.FileStream = tmpFile1.OpenRead()
                    MainForm.XMLAddress.Load(stream)
                End Using
            End If
        End If

        ' If no file supplied any entries, the error box is shown and ComboBox1 stays empty, so no
        ' address can be chosen.
        If Not MainForm.XMLAddress.DocumentElement.HasChildNodes Then
            MsgBox("Ошибка открытия справочника адресов!", MsgBoxStyle.Critical)
        Else
            ComboBox1.Items.Clear()

            Dim subnode As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrCountryRoot/AddrCountry")
            Dim i As Int32
            For i = 0 To subnode.Count - 1
                ' Each country becomes a DictionaryEntry of Name and OID. The OID is what
                ' AcceptData stores as CountryID and what ComboBox1_SelectedIndexChanged uses to
                ' filter provinces.
                ComboBox1.Items.Add(New DictionaryEntry(subnode.Item(i).SelectSingleNode("Name").InnerText, subnode.Item(i).SelectSingleNode("OID").InnerText))
                Application.DoEvents()
            Next
            ComboBox1.DisplayMember = "Key"
            ComboBox1.ValueMember = "Value"
        End If
    End Sub
    ''' <summary>
    ''' Writes the form into the Barn node and mirrors it into MainForm.DGV_Barn. For a new record
    ''' it generates an OID from the existing Barn nodes, appends a node built from the AddNodeBarn
    ''' template and adds a ten-cell grid row. For an existing record it finds the row whose first
    ''' cell holds aOID. Because aOID is set here, later saves from the same form modify this record
    ''' instead of adding another.
    ''' </summary>
    Private Sub AcceptData()
        Dim aNewNode As XmlNode
        Dim NewRow(9) As String
        Dim LastNode As String
        Dim descr As String
        Dim indRow As Int32

        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Barns/Barn"))

            aNewNode = MainForm.XMLOrg.CreateNode(XmlNodeType.Element, "Barn", "")
            aNewNode.InnerXml = MainForm.AddNodeBarn()
            aNewNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/Barns").AppendChild(aNewNode)

            'Вставляем строку в таблицу
            NewRow(0) = aOID
            NewRow(1) = TextBoxName.Text
            NewRow(2) = ""
            NewRow(3) = MaskedTextBox3.Text 'Регистрационный номер
            NewRow(4) = TextBoxInventaryNo.Text 'Инвентарный номер
            NewRow(5) = MaskedTextBox6.Text 'Год постройки

            NewRow(6) = MaskedTextBox17.Text
            NewRow(7) = ""
            NewRow(8) = ""
            NewRow(9) = RTB_Reason.Text
            ' Rows.Add returns the new row's index, which the update block below fills, including
            ' the cells left blank here.
            indRow = MainForm.DGV_Barn.Rows.Add(NewRow)

            LastNode = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            'Ищем строку таблицы соответствующую объекту
            Dim i As Int32
            For i = 0 To MainForm.DGV_Barn.Rows.Count - 1
                If MainForm.DGV_Barn.Rows(i).Cells(0).Value.ToString = aOID Then
                    indRow = MainForm.DGV_Barn.Rows(i).Index
                    Exit For
                End If
            Next
            LastNode = "modify"
            MainForm.SetOrgIsEdited(False)
        End If

        ' Both branches meet here: the node is looked up again by OID, which for a new record
        ' finds the node just appended.
        aNewNode = MainForm.XMLOrg.SelectSingleNode("meta/Barns/Barn/OID[. ='" & aOID & "']")

        If Not aNewNode Is Nothing Then
            aNewNode = aNewNode.ParentNode 'Перешли на ветку Barn
            'Сохраняем объект в data
            descr = aNewNode.InnerXml


            ' The XML captured in descr before these assignments is the before-image given to
            ' AddToHistory at the end; for a new record it is the template with only the OID set.
            aNewNode.SelectSingleNode("Name").InnerText = TextBoxName.Text
            aNewNode.SelectSingleNode("CommonLength").InnerText = MaskedTextBox2.Text 'Не используем поскольку что это строение
            aNewNode.SelectSingleNode("RegisterNo").InnerText = MaskedTextBox3.Text 'Номер государственной регистрации
            ' Every save clears UnderConstructionID and sets IsDelete to "0", whatever the node
            ' held before.
            aNewNode.SelectSingleNode("UnderConstructionID").InnerText = ""
            aNewNode.SelectSingleNode("BuildYear").InnerText = MaskedTextBox6.Text 'Год постройки
            aNewNode.SelectSingleNode("FloorCount").InnerText = MaskedTextBox18.Text 'Не используем поскольку что это строение
            aNewNode.SelectSingleNode("CadNo").InnerText = TextBoxCadNo.Text 'Кадастровый номер
            aNewNode.SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text 'Инвентарный номер
            aNewNode.SelectSingleNode("IsDelete").InnerText = "0"
            aNewNode.SelectSingleNode("DeclareSpace").InnerText = MaskedTextBox17.Text 'PlaceTotal' Общая больше не используем поскольку это строение
            aNewNode.SelectSingleNode("LivingSpace").InnerText = MaskedTextBox16.Text 'PlaceLiving' Жилая прощадь, всегда пустой, так положено по задумке вендоров ПА
            aNewNode.SelectSingleNode("Exh").InnerText = MaskedTextBox15.Text 'Exhaustion' Физический износ
            aNewNode.SelectSingleNode("Volume").InnerText = MaskedTextBox19.Text 'Cubature' Объем
            aNewNode.SelectSingleNode("AmortNorma").InnerText = MaskedTextBox22.Text 'AmortNorma Норма аморти
            aNewNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text


            ' An unselected combo (index -1) is saved as an empty string; otherwise the Value code
            ' of the selected entry is stored.
            If CB_Move.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("Move").InnerText = DirectCast(CB_Move.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("Move").InnerText = ""
            End If
            aNewNode.SelectSingleNode("Reason").InnerText = RTB_Reason.Text

            If CB_OKOF.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("OKOF").InnerText = DirectCast(CB_OKOF.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("OKOF").InnerText = ""
            End If

            ' The picker's format doubles as the empty flag set by LoadData: Long saves the date
            ' part of Value, and Custom saves "". The Date is converted to text implicitly and
            ' parsed back with CDate in LoadData.
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Long Then
                aNewNode.Item("OnBalanceDate").InnerText = dtpOnBalanceDate.Value.Date
            Else
                aNewNode.Item("OnBalanceDate").InnerText = ""
            End If

            If DTP_PetitionDate.Format = DateTimePickerFormat.Long Then
                aNewNode.SelectSingleNode("PetitionDate").InnerText = DTP_PetitionDate.Value.Date
            Else
                aNewNode.SelectSingleNode("PetitionDate").InnerText = ""
            End If
            aNewNode.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text


            aNewNode.SelectSingleNode("PostIndex").InnerText = MaskedTextBox14.Text
            aNewNode.SelectSingleNode("House").InnerText = TextBox_PostAddr_House.Text 'Номер дома (строка)
            aNewNode.SelectSingleNode("Building").InnerText = TextBox_PostAddr_Building.Text 'Номер строения (строка)
            aNewNode.SelectSingleNode("Corpus").InnerText = TextBox_PostAddr_Corpus.Text 'Корпус (строка)
            aNewNode.SelectSingleNode("Flat").InnerText = TextBox_PostAddr_Flat.Text 'Номер квартиры (строка)
            aNewNode.SelectSingleNode("Description").InnerText = TextBox_PostAddr_Description.Text

            If ComboBox1.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("CountryID").InnerText = DirectCast(ComboBox1.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("CountryID").InnerText = ""
            End If

            If ComboBox2.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("ProvinceID").InnerText = DirectCast(ComboBox2.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("ProvinceID").InnerText = ""
            End If

            If ComboBox3.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("RegionID").InnerText = DirectCast(ComboBox3.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("RegionID").InnerText = ""
            End If

            If ComboBox4.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("LocalityID").InnerText = DirectCast(ComboBox4.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("LocalityID").InnerText = ""
            End If

            If ComboBox5.SelectedIndex <> -1 Then
                aNewNode.SelectSingleNode("StreetID").InnerText = DirectCast(ComboBox5.SelectedItem, DictionaryEntry).Value
            Else
                aNewNode.SelectSingleNode("StreetID").InnerText = ""
            End If

            ' The detail grids are saved into the node after its own fields, each with aOID and
            ' the same fixed code string.
            GeneralUtils.SaveCosts(dgvCosts, aNewNode, aOID, "000000001880")
            GeneralUtils.SaveLaws(dgvLaws, aNewNode, aOID, "000000001880")
            GeneralUtils.SaveTechPassports(dgvTechPassports, aNewNode, aOID, "000000001880")
            GeneralUtils.SaveCadPassports(dgvCadPassports, aNewNode, aOID, "000000001880")
            GeneralUtils.SaveConstrElems(dgvConstrElems, aNewNode, aOID, "000000001880")
            GeneralUtils.SaveAttachments(dgvAttachments, aNewNode, aOID, "000000001880")

            'Обновляем грид
            MainForm.DGV_Barn.Rows(indRow).Cells(1).Value = TextBoxName.Text
            ' The address, cost and date cells are computed by MainForm from the saved XML by type
            ' and OID, so they must be refreshed after the node and its grids are written.
            MainForm.DGV_Barn.Rows(indRow).Cells(2).Value = MainForm.GetAddress("Barn", aOID)
            MainForm.DGV_Barn.Rows(indRow).Cells(3).Value = MaskedTextBox3.Text
            MainForm.DGV_Barn.Rows(indRow).Cells(4).Value = TextBoxInventaryNo.Text
            MainForm.DGV_Barn.Rows(indRow).Cells(5).Value = MaskedTextBox6.Text 'Год постройки
            MainForm.DGV_Barn.Rows(indRow).Cells(6).Value = MaskedTextBox17.Text
            MainForm.DGV_Barn.Rows(indRow).Cells(7).Value = MainForm.GetCost("Barn", aOID)
            MainForm.DGV_Barn.Rows(indRow).Cells(8).Value = MainForm.GetDate("Barn", aOID)
            MainForm.DGV_Barn.Rows(indRow).Cells(9).Value = RTB_Reason.Text
            'обновляем статистику
            If IsRefreshStats Then
                ' Statistics are refreshed only when IsRefreshStats is set, using BCostUpdate,
                ' DCostUpdate and ParamCount. These three are zeroed afterwards whether or not the
                ' refresh ran.
                MainForm.RefreshStatLabelDop("meta/Barns/Barn", aOID, BCostUpdate, DCostUpdate, ParamCount, "Barn", MainForm.L_Barn_Stat)
            End If
            BCostUpdate = 0
            DCostUpdate = 0
            ParamCount = 0
            ' History receives "append" or "modify" together with the node's XML before and after
            ' the save.
            MainForm.AddToHistory(LastNode, "Barn", descr, aNewNode.InnerXml)
        End If
    End Sub
    ''' <summary>
    ''' Only the name is required; every other field may be empty.
    ''' </summary>
    Private Function CheckText() As Boolean
        CheckText = True

        If TextBoxName.Text = "" Then
            CheckText = False
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Returns False when any other Barn has the same non-empty InventaryNo; the record being
    ''' edited is skipped by its OID. An empty inventory number always passes. Example: Barns A and
    ''' B both hold "15", so editing A with "15" fails because of B, while clearing the field
    ''' passes.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim ObjNodeList As XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/Barns/Barn")
        Dim i As Int32

        CheckInventoryNo = True

        If Not String.IsNullOrEmpty(TextBoxInventaryNo.Text) Then
            If Not ObjNodeList Is Nothing Then
                For i = 0 To ObjNodeList.Count - 1
                    If ObjNodeList.Item(i).SelectSingleNode("OID").InnerText = aOID Then
                        Continue For
                    End If
                    If ObjNodeList.Item(i).SelectSingleNode("InventaryNo").InnerText = TextBoxInventaryNo.Text Then
                        CheckInventoryNo = False
                        Exit For
                    End If
                Next
            End If
        End If
    End Function
    ''' <summary>
    ''' Checks run in order and stop at the first failure with a message: name, then a unique
    ''' inventory number, then a change reason when aOID is a 12-character value. A new record has
    ''' an empty aOID and skips the reason check.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = True

        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            ValidateData = False
            Exit Function
        End If

        If Not CheckInventoryNo() Then
            MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
            ValidateData = False
            Exit Function
        End If
        If Not String.IsNullOrEmpty(aOID) And aOID.Length = "12" Then
            If rtbChangeReason.Text = "" Then
                MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
                ValidateData = False
                Exit Function
            End If
        End If

    End Function
    ''' <summary>
    ''' OK saves only when Button3 shows unsaved changes. A failed validation keeps the form open;
    ''' otherwise the form closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button3.Enabled Then
            If Not ValidateData() Then
                Exit Sub
            Else
                AcceptData()
            End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel closes without writing; changes already applied with Button3 stay in the XML.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Apply validates and saves without closing, then disables itself until the next edit. After
    ''' the first apply of a new or copied record aOID is set, so further applies modify that same
    ''' record.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not ValidateData() Then
            Exit Sub
        Else
            AcceptData()
        End If
        Button3.Enabled = False
    End Sub


    ''' <summary>
    ''' Choosing a country resets every lower address level and the house fields, then lists only
    ''' the provinces whose CountryID equals the selected country's OID.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox2.Items.Clear()
        ComboBox2.Text = ""
        ComboBox3.Items.Clear()
        ComboBox3.Text = ""
        ComboBox4.Items.Clear()
        ComboBox4.Text = ""
        ComboBox5.Items.Clear()
        ComboBox5.Text = ""
        TextBox_PostAddr_House.Text = ""
        TextBox_PostAddr_Building.Text = ""
        TextBox_PostAddr_Corpus.Text = ""
        TextBox_PostAddr_Flat.Text = ""
        TextBox_PostAddr_Description.Text = ""

        If ComboBox1.SelectedIndex <> -1 Then
            If ComboBox1.SelectedItem Is Nothing Then
                Exit Sub
            End If
            ' The filter value is the Value of the selected DictionaryEntry, which is the country
            ' OID loaded in LoadAddress.
            Dim subnode As XmlNodeList = MainForm.XMLAddress.SelectNodes("meta/AddrProvinceRoot/AddrProvince[CountryID='" + DirectCast(ComboBox1.SelectedItem, DictionaryEntry).Value + "']")
            Dim i As Int32
            For i = 0 To subnode.Count - 1
                ComboBox2.Items.Add(New DictionaryEntry(subnode.Item(i).SelectSingleNode("Name").InnerText, subnode.Item(i).SelectSingleNode("OID").InnerText))
                ' DoEvents keeps the window responsive while a long province list fills.
                Application.DoEvents()
            Next
            ComboBox2.DisplayMember = "Key"
            ComboBox2.ValueMember = "Value"
        End If


    End Sub


End Class
