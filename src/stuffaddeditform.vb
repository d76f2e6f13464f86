''' <summary>
''' Edits one Stuff record held in MainForm.XMLOrg and mirrors it into a row of MainForm.DGV_Stuff.
''' The caller sets aOID, copyOID or partWriteOffOID before showing the form, and Load picks edit,
''' copy, part write-off or new mode from the first of these that is non-empty. Load blanks and
''' wires every edit control, fills the combo lists, creates the cost and attachment grids if
''' needed, then calls LoadData or NewData. Any edit enables Button3, which acts as the
''' unsaved-changes flag. Button1 and Button3 run ValidateData and then AcceptData, which writes the
''' XML node, grid row, costs, attachments and history entries. The cost buttons hand BCostUpdate
''' and DCostUpdate to Utils, and AcceptData later passes them to the statistics refresh and resets
''' them.
''' </summary>
Public Class StuffAddEditForm

    ''' <summary>
    ''' OID of the record being edited; empty means a new record. AcceptData fills it with a
    ''' generated OID, so a second apply on the same form modifies that record instead of appending
    ''' another.
    ''' </summary>
    Public aOID As String
    ''' <summary>
    ''' OID of the source record whose values are loaded into a new record. Inventory number,
    ''' register number and change reason are not carried over.
    ''' </summary>
    Public copyOID As String
    ''' <summary>
    ''' OID of the record part of whose count is written off. Its values seed a new record, and
    ''' AcceptData lowers the source's Count.
    ''' </summary>
    Public partWriteOffOID As String
    ''' <summary>
    ''' Cost deltas passed to the Utils cost routines together with IsRefreshStats, then to
    ''' MainForm.RefreshStatLabelDop. AcceptData zeroes them after each apply.
    ''' </summary>
    Public BCostUpdate As Decimal = 0
    Public DCostUpdate As Decimal = 0
    ''' <summary>
    ''' Passed only to RefreshStatLabelDop and zeroed after each apply; no code in this form changes
    ''' it.
    ''' </summary>
    Public ParamCount As Integer = 0
    ''' <summary>
    ''' Count shown for the new record in part write-off mode. The source keeps maxWriteOffCount
    ''' minus this value, e.g. 10 - 3 leaves 7.
    ''' </summary>
    Public partWriteOffCount As Integer = 0
    Public maxWriteOffCount As Integer = 0
    ''' <summary>
    ''' When True, AcceptData refreshes MainForm.L_Stuff_Stat using the accumulated cost deltas.
    ''' </summary>
    Public IsRefreshStats As Boolean
    ''' <summary>
    ''' The caller may supply these grids; otherwise Load creates them with GeneralUtils and places
    ''' them on TabPage2 and tpAttachments.
    ''' </summary>
    Public dgvCosts As DataGridView
    Public dgvAttachments As DataGridView
    ''' <summary>
    ''' Walks the control tree depth first. It empties every combo box except CB_OKOF, blanks all
    ''' text-like controls and hooks each to MaskedTextBox_TextChanged, so later edits enable
    ''' Button3. It must run before the lists are filled and data is loaded, or the clearing would
    ''' wipe them. MaskedTextBox and RichTextBox do not derive from TextBox, so each control matches
    ''' only one test and gets one handler. Calling it twice would attach duplicate handlers.
    ''' </summary>
    Private Sub RecursiveSetEvent(ByVal AOwner As Windows.Forms.Control)
        Dim i As Integer
        For i = 0 To AOwner.Controls.Count - 1
            If TypeOf AOwner.Controls(i) Is ComboBox Then
                With AOwner.Controls(i)
                    If .Name <> "CB_OKOF" Then
                        CType(AOwner.Controls(i), ComboBox).Items.Clear()
                    End If
                    .Text = ""
                    CType(AOwner.Controls(i), ComboBox).SelectedIndex = -1
                    AddHandler CType(AOwner.Controls(i), ComboBox).SelectedIndexChanged, AddressOf Me.MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf AOwner.Controls(i) Is MaskedTextBox Then
                With AOwner.Controls(i)
                    .Text = ""
                    AddHandler CType(AOwner.Controls(i), MaskedTextBox).TextChanged, AddressOf Me.MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf AOwner.Controls(i) Is TextBox Then
                With AOwner.Controls(i)
                    .Text = ""
                    AddHandler CType(AOwner.Controls(i), TextBox).TextChanged, AddressOf Me.MaskedTextBox_TextChanged
                End With
            End If
            If TypeOf AOwner.Controls(i) Is RichTextBox Then
                With AOwner.Controls(i)
                    .Text = ""
                    AddHandler CType(AOwner.Controls(i), RichTextBox).TextChanged, AddressOf Me.MaskedTextBox_TextChanged
                End With
            End If
            ' Recurse into containers such as tab pages and group boxes so nested controls are
            ' covered too.
            If AOwner.Controls(i).Controls.Count > 0 Then RecursiveSetEvent(AOwner.Controls(i))
        Next i
    End Sub 'RecursiveSetEvent

    ''' <summary>
    ''' Shared change handler for every control wired by RecursiveSetEvent. Enabling Button3 marks
    ''' the form as changed, and Button1 checks that flag before saving.
    ''' </summary>
    Private Sub MaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Button3.Enabled = True
    End Sub 'MaskedTextBox_TextChanged

    ''' <summary>
    ''' Order matters here: controls are cleared first, grids exist before LoadData fills costs and
    ''' attachments, and the combo lists are filled before LoadData matches stored codes against
    ''' them.
    ''' </summary>
    Private Sub BuildAddEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RecursiveSetEvent(Me)
        If dgvCosts Is Nothing Then
            dgvCosts = GeneralUtils.CreateCostGridView()
            TabPage2.Controls.Add(dgvCosts)
        End If
        If dgvAttachments Is Nothing Then
            dgvAttachments = GeneralUtils.CreateAttachmentGridView()
            tpAttachments.Controls.Add(dgvAttachments)
        End If
        '------------------------------- Заполнение доступными значениями -------
        ComboBox10.Items.Add(New DictionaryEntry("Машины и оборудование", "000300521F11"))
        ComboBox10.Items.Add(New DictionaryEntry("Производственный и хозяйственный инвентарь", "000300521F12"))
        ComboBox10.Items.Add(New DictionaryEntry("Прочие основные средства", "000300521F13"))
        ComboBox10.Items.Add(New DictionaryEntry("Ценные бумаги", "00030052B5C7"))
        ' Items are DictionaryEntry objects, so the combo shows the Key label while LoadData and
        ' AcceptData compare and store the Value code.
        ComboBox10.DisplayMember = "Key"
        ComboBox10.ValueMember = "Value"

        ' LoadData matches the stored Move code against these items, and part write-off mode
        ' selects index 4 from this list.
        GeneralUtils.FillComboBoxMove(CB_Move)

        CB_OKOF.Items.Clear()
        ' The OKOF list comes from MainForm.RangeStatsOkofList rather than being built here.
        CB_OKOF.Items.AddRange(MainForm.RangeStatsOkofList.ToArray())
        CB_OKOF.DisplayMember = "Key"
        CB_OKOF.ValueMember = "Value"

        ComboBox11.Items.Add(New DictionaryEntry("Все виды специальных (военных) инструментов", "000300521F20"))
        ComboBox11.Items.Add(New DictionaryEntry("Все виды специальных (военных) машин и оборудования", "000300521F1C"))
        ComboBox11.Items.Add(New DictionaryEntry("Вычислительная техника, оргтехника (компьютеры, принтеры, модемы, копировальные аппараты, факсимильные аппараты, аппараты сотовой и мобильной связи, электронно-вычислительные, управляющие и аналоговые машины, цифровые вычислительные машины и устройства и др.)", "000300521F19"))
        ComboBox11.Items.Add(New DictionaryEntry("Документация по типовому проектированию", "000300521F26"))
        ComboBox11.Items.Add(New DictionaryEntry("Измерительные приборы (дозаторы, амперметры, барометры, водомеры, вакуумметры, вапориметры, вольтметры, высотомеры, гальванометры, геодезические приборы, гигроскопы, индикаторы, компасы, манометры, хронометры, специальные весы, мерники, кассовые аппараты и др.)", "000300521F16"))
        ComboBox11.Items.Add(New DictionaryEntry("Инструменты (режущие, ударные, давящие и уплотняющие орудия ручного труда, электродрели, краскопульты, электровибраторы, гайковерты, тиски, патроны, делительные головки и др.)", "000300521F1D"))
        ComboBox11.Items.Add(New DictionaryEntry("Капитальные расходы по улучшению земель (планировка земельных участков, корчевка площадей под пашню, очистка полей от камней и валунов, срезание кочек, расчистка зарослей, очистка водоемов и др.)", "000300521F22"))
        ComboBox11.Items.Add(New DictionaryEntry("Кинофильмы", "000300521F27"))
        ComboBox11.Items.Add(New DictionaryEntry("Лабораторное оборудование (пирометры, регуляторы, калориметры, приборы для определения влажности, перегонные кубы, лабораторные копры, приборы для испытания  на газонепроницаемость, приборы для испытания прочности образцов на разрыв, микроскопы, термостаты, стабилизаторы, вытяжные шкафы и др.)", "000300521F18"))
        ComboBox11.Items.Add(New DictionaryEntry("Медицинское оборудование (зубоврачебные кресла, операционные столы, кровати со специальным оборудованием, специальное дезинфекционное и дезинсекционное оборудование, оборудование молочных кухонь и молочных станций, станций переливания крови и др.)", "000300521F1A"))
        ComboBox11.Items.Add(New DictionaryEntry("Многолетние насаждения (плодово-ягодные насаждения всех видов, озеленительные и декоративные насаждения на улицах, площадях, в парках, садах, скверах, на территории учреждений, во дворах жилых домов, живые изгороди, снегозащитные и полезащитные полосы, насаждения по укреплению песков и берегов рек, овражно-балочные насаждения и др.)", "000300521F21"))
        ComboBox11.Items.Add(New DictionaryEntry("Музейные ценности, кроме музейных экспонатов, художественные ценности, предметы изобразительного и прикладного искусства", "000300521F23"))
        ComboBox11.Items.Add(New DictionaryEntry("Производственный инвентарь и принадлежности (рабочие столы, верстаки, кафедры, парты; оборудование, способствующее охране труда; баки, лари, чаны, закрома, шкафы торговые и стеллажи, инвентарная тара и др.)", "000300521F1E"))
        ComboBox11.Items.Add(New DictionaryEntry("Прочие виды специальных (военных) основных средств", "000300521F29"))
        ComboBox11.Items.Add(New DictionaryEntry("Прочие машины и оборудование (оборудование стадионов, спортплощадок и спортивных помещений, в том числе спортивные снаряды и инвентарь, оборудование кабинетов и мастерских в учебных заведениях, киноаппаратура, осветительная аппаратура, оборудование сцен, музыкальные инструменты, телевизоры, радиоаппаратура, оборудование АТС, пожарные машины, пожарные автоцистерны, механические пожарные лестницы, с", "000300521F1B"))
        ComboBox11.Items.Add(New DictionaryEntry("Прочий инвентарь (детские игры и др.)", "000300521F28"))
        ComboBox11.Items.Add(New DictionaryEntry("Рабочие машины и оборудование (оборудование сельскохозяйственное, транспортное, строительное, торговое, складское и др.)", "000300521F15"))
        ComboBox11.Items.Add(New DictionaryEntry("Регулирующие приборы и устройства (кислородно-дыхательные приборы, регулирующие устройства электрические, пневматические и гидравлические, пульты автоматического управления, аппаратура централизации и блокировки, линейные устройства диспетчерского контроля и др.)", "000300521F17"))
        ComboBox11.Items.Add(New DictionaryEntry("Силовые машины и оборудование (машины-генераторы, машины-двигатели и др.)", "000300521F14"))
        ComboBox11.Items.Add(New DictionaryEntry("Сценическо-постановочные средства: декорации, мебель и реквизит, бутафория, театральные и национальные костюмы, головные уборы, белье, обувь, парики", "000300521F25"))
        ComboBox11.Items.Add(New DictionaryEntry("Хозяйственный инвентарь (конторская обстановка, переносные барьеры, вешалки, гардеробы, шкафы разные, диваны, столы, кресла, шкафы и ящики несгораемые, пишущие машины, переносные юрты, палатки, кровати, ковры, портьеры, гидропульты, стендеры, лестницы ручные и др.)", "000300521F1F"))
        ComboBox11.Items.Add(New DictionaryEntry("Экспонаты животного мира, наглядные пособия и экспонаты образовательных и научных учреждений", "000300521F24"))
        ComboBox11.DisplayMember = "Key"
        ComboBox11.ValueMember = "Value"
        ' Default count for new records; LoadData overwrites it.
        MTB_Count.Text = "1"
        ' Mode precedence is aOID, then copyOID, then partWriteOffOID. If several are set, only
        ' the first is used for loading.
        If aOID <> "" Then
            LoadData(False)
        Else
            If copyOID <> "" Then
                LoadData(True)
            Else
                If partWriteOffOID <> "" Then
                    LoadData(False, True)
                Else
                    NewData()
                End If
            End If
        End If
        ' Loading fires the change handlers, so Button3 is reset for a plain edit. Copy and part
        ' write-off keep it enabled because the new record is not yet saved, which lets Button1
        ' save it even with no further edits.
        Button3.Enabled = False
        If copyOID <> "" Then Button3.Enabled = True
        If partWriteOffOID <> "" Then Button3.Enabled = True
        ' Processes pending window messages before the form is shown.
        System.Windows.Forms.Application.DoEvents()
    End Sub 'BuildAddEditForm_Load

    Private Sub NewData()
        GeneralUtils.SetupComboBoxMoveAsNew(CB_Move)
    End Sub

    ''' <summary>
    ''' Finds the Stuff node by its OID child via XPath, using the OID for the current mode, and
    ''' copies its fields into the controls. If no node matches, the controls stay blank.
    ''' </summary>
    Private Sub LoadData(ByVal IsCopy As Boolean, Optional ByVal isPartWriteOff As Boolean = False)
        Dim aNode As Xml.XmlNode
        If IsCopy Then
            aNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & copyOID & "']")
        ElseIf isPartWriteOff Then
            aNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & partWriteOffOID & "']")
        Else
            aNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & aOID & "']")
        End If
        If aNode IsNot Nothing Then
            ' The XPath selects the OID element, so its parent is the Stuff record.
            aNode = aNode.ParentNode
            TextBoxName.Text = aNode.SelectSingleNode("Name").InnerText
            Dim k As Int32

            ' Each loop selects the item whose Value equals the stored code. If nothing matches,
            ' the selection stays at -1 from RecursiveSetEvent; if several match, the last one
            ' wins.
            For k = 0 To ComboBox10.Items.Count - 1
                If CType(ComboBox10.Items(k), DictionaryEntry).Value = aNode.SelectSingleNode("StuffKindID").InnerText Then ComboBox10.SelectedIndex = k
            Next

            For k = 0 To ComboBox11.Items.Count - 1
                If CType(ComboBox11.Items(k), DictionaryEntry).Value = aNode.SelectSingleNode("StuffSubKindID").InnerText Then ComboBox11.SelectedIndex = k
            Next

            For k = 0 To CB_OKOF.Items.Count - 1
                If CType(CB_OKOF.Items(k), DictionaryEntry).Value = aNode.SelectSingleNode("OKOF").InnerText Then CB_OKOF.SelectedIndex = k
            Next


            ' Identifiers are loaded only when editing the record itself, so a copy or split
            ' record starts without an inventory number that CheckInventoryNo would reject as a
            ' duplicate.
            If Not IsCopy And Not isPartWriteOff Then
                TextBoxInventoryNo.Text = aNode.SelectSingleNode("InventoryNo").InnerText
            End If

            If Not IsCopy And Not isPartWriteOff Then
                MaskedTextBox3.Text = aNode.SelectSingleNode("RegisterNo").InnerText
            End If
            MaskedTextBox6.Text = aNode.SelectSingleNode("ExplDate").InnerText
            MaskedTextBox9.Text = aNode.SelectSingleNode("Comment").InnerText
            ' The change reason is skipped for copies but kept for part write-off.
            If Not IsCopy Then
                rtbChangeReason.Text = aNode.SelectSingleNode("ChangeReason").InnerText
            End If
            MTB_Count.Text = aNode.SelectSingleNode("Count").InnerText
            ' An empty or "0" stored count shows as 1, which keeps the positive-count rule
            ' enforced by MTB_Count_Leave.
            If String.IsNullOrEmpty(MTB_Count.Text) Or MTB_Count.Text = "0" Then MTB_Count.Text = "1"
            For k = 0 To CB_Move.Items.Count - 1
                If CType(CB_Move.Items(k), DictionaryEntry).Value = aNode.SelectSingleNode("Move").InnerText Then CB_Move.SelectedIndex = k
            Next k
            RTB_Reason.Text = aNode.SelectSingleNode("Reason").InnerText
            ' Only "0" leaves the box unchecked; any other text, including empty, checks it.
            If aNode.SelectSingleNode("ValuableProperty").InnerText = "0" Then
                'то имущество не ценное
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            'обработать на баланс 
            Dim itemOnBalanceDate As Xml.XmlNode = aNode.Item("OnBalanceDate")
            If itemOnBalanceDate IsNot Nothing Then
                Dim OnBalanceDateValue As String = itemOnBalanceDate.InnerText
                If OnBalanceDateValue <> "" Then
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Short
                    ' CDate parses with the current culture, matching the CStr used by AcceptData
                    ' when writing.
                    dtpOnBalanceDate.Value = CDate(OnBalanceDateValue)
                Else
                    dtpOnBalanceDate.Format = DateTimePickerFormat.Custom
                    dtpOnBalanceDate.CustomFormat = " "
                End If
            End If

            If aNode.SelectSingleNode("PetitionDate").InnerText <> "" Then
                DTP_PetitionDate.Format = DateTimePickerFormat.Short
                DTP_PetitionDate.Value = CDate(aNode.SelectSingleNode("PetitionDate").InnerText)
            Else
                DTP_PetitionDate.Format = DateTimePickerFormat.Custom
                DTP_PetitionDate.CustomFormat = " "
            End If

            TextBox_RegistryGround_PetitionNo.Text = aNode.SelectSingleNode("PetitionNo").InnerText

            ' The part write-off flag is passed so GeneralUtils can load costs differently for the
            ' new split record.
            GeneralUtils.LoadCosts(dgvCosts, aNode, isPartWriteOff)

            ' Applied after all loading so these values override what came from the source record.
            If isPartWriteOff Then
                MTB_Count.Text = CType(partWriteOffCount, String)
                CB_Move.SelectedIndex = 4
            End If

            ' The options tell LoadAttachments whether the grid is being filled for a record other
            ' than the one it was read from.
            Dim options As New LoadAttachmentsOptions()
            options.IsCopy = IsCopy
            options.IsPartWriteOff = isPartWriteOff
            GeneralUtils.LoadAttachments(dgvAttachments, aNode.SelectSingleNode("OID").InnerText, "000000001874", options)

        End If 'anode
    End Sub 'loaddata

    ''' <summary>
    ''' Two phases. First, find or create the XML node and grid row and choose the history action.
    ''' Then write every field, costs and attachments, refresh grid cells and record history. A new
    ''' record gets a generated OID, an XML body from MainForm.AddNodeStuff and a grid row built
    ''' from ValueArray. Cells 7 and 8 start blank and are filled after costs are saved.
    ''' </summary>
    Private Sub AcceptData()
        Dim aNode, partWriteOffNode As Xml.XmlNode
        Dim ValueArray(12) As String
        Dim Value, Param As String
        Dim newRowIndex As Integer
        Dim partWriteOffRowIndex As Integer = -1
        ' Empty aOID covers new, copy and part write-off records.
        If aOID = "" Then
            aOID = GeneralUtils.GenerateOID(MainForm.XMLOrg.SelectNodes("meta/Stuffs/Stuff"))
            aNode = MainForm.XMLOrg.CreateNode(System.Xml.XmlNodeType.Element, "Stuff", "")
            aNode.InnerXml = MainForm.AddNodeStuff()
            aNode.SelectSingleNode("OID").InnerText = aOID
            MainForm.XMLOrg.SelectSingleNode("meta/Stuffs").AppendChild(aNode)
            ValueArray(0) = aOID
            ValueArray(1) = TextBoxName.Text
            If ComboBox10.SelectedItem IsNot Nothing Then
                ValueArray(2) = CType(ComboBox10.SelectedItem, DictionaryEntry).Key
            Else
                ValueArray(2) = ""
            End If
            ValueArray(3) = MTB_Count.Text
            ValueArray(4) = MaskedTextBox3.Text
            ValueArray(5) = TextBoxInventoryNo.Text
            ValueArray(6) = MaskedTextBox6.Text
            ValueArray(7) = ""
            ValueArray(8) = ""
            If CB_Move.SelectedItem IsNot Nothing Then
                ValueArray(9) = CType(CB_Move.SelectedItem, DictionaryEntry).Key
            Else
                ValueArray(9) = ""
            End If
            ValueArray(10) = TextBox_RegistryGround_PetitionNo.Text
            ValueArray(11) = DTP_PetitionDate.Text
            ValueArray(12) = RTB_Reason.Text

            ' Rows.Add returns the index used for all later cell updates.
            newRowIndex = MainForm.DGV_Stuff.Rows.Add(ValueArray)
            Param = "append"
            MainForm.SetOrgIsEdited(True)
        Else
            Dim j As Int32
            ' For an existing record, the row is found by matching column 0 against aOID.
            For j = 0 To MainForm.DGV_Stuff.Rows.Count - 1
                If MainForm.DGV_Stuff.Rows(j).Cells(0).Value.ToString = aOID Then
                    newRowIndex = MainForm.DGV_Stuff.Rows(j).Index
                    Exit For
                End If
            Next j
            Param = "modify"
            MainForm.SetOrgIsEdited(False)
        End If
        ' In part write-off, the source row is located so its count can be lowered, and the
        ' history action is "append".
        If partWriteOffOID <> "" Then
            Dim k As Int32
            For k = 0 To MainForm.DGV_Stuff.Rows.Count - 1
                If MainForm.DGV_Stuff.Rows(k).Cells(0).Value.ToString = partWriteOffOID Then
                    partWriteOffRowIndex = MainForm.DGV_Stuff.Rows(k).Index
                    Exit For
                End If
            Next k
            Param = "append"
            MainForm.SetOrgIsEdited(False)
        End If

        ' The record is re-selected by OID, so both branches then share the same update path.
        aNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & aOID & "']")
        If aNode IsNot Nothing Then
            aNode = aNode.ParentNode
            ' The old XML is captured before any change so the history entry holds both before and
            ' after.
            Value = aNode.InnerXml 'это для истории
            aNode.SelectSingleNode("Name").InnerText = TextBoxName.Text
            ' Kind and subkind keep their stored codes when nothing is selected, while Move and
            ' OKOF are cleared.
            If ComboBox10.SelectedIndex <> -1 Then aNode.SelectSingleNode("StuffKindID").InnerText = CType(ComboBox10.SelectedItem, DictionaryEntry).Value
            If ComboBox11.SelectedIndex <> -1 Then aNode.SelectSingleNode("StuffSubKindID").InnerText = CType(ComboBox11.SelectedItem, DictionaryEntry).Value
            aNode.SelectSingleNode("RegisterNo").InnerText = MaskedTextBox3.Text
            aNode.SelectSingleNode("InventoryNo").InnerText = TextBoxInventoryNo.Text
            aNode.SelectSingleNode("ExplDate").InnerText = MaskedTextBox6.Text
            aNode.SelectSingleNode("Comment").InnerText = MaskedTextBox9.Text
            aNode.SelectSingleNode("ChangeReason").InnerText = rtbChangeReason.Text
            aNode.SelectSingleNode("Count").InnerText = MTB_Count.Text
            If CheckBox1.Checked = True Then
                aNode.SelectSingleNode("ValuableProperty").InnerText = "1"
            Else
                aNode.SelectSingleNode("ValuableProperty").InnerText = "0"
            End If
            If CB_Move.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("Move").InnerText = CType(CB_Move.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("Move").InnerText = ""
            End If
            aNode.SelectSingleNode("Reason").InnerText = RTB_Reason.Text
            If CB_OKOF.SelectedIndex <> -1 Then
                aNode.SelectSingleNode("OKOF").InnerText = CType(CB_OKOF.SelectedItem, DictionaryEntry).Value
            Else
                aNode.SelectSingleNode("OKOF").InnerText = ""
            End If

            'на баланс
            If dtpOnBalanceDate.Format = DateTimePickerFormat.Short Then
                ' A Short format picker means a date was chosen; otherwise an empty string is
                ' stored.
                aNode("OnBalanceDate").InnerText = CStr(dtpOnBalanceDate.Value.Date)
            Else
                aNode("OnBalanceDate").InnerText = ""
            End If

            If DTP_PetitionDate.Format = DateTimePickerFormat.Short Then
                aNode.SelectSingleNode("PetitionDate").InnerText = CStr(DTP_PetitionDate.Value.Date)
            Else
                aNode.SelectSingleNode("PetitionDate").InnerText = ""
            End If
            aNode.SelectSingleNode("PetitionNo").InnerText = TextBox_RegistryGround_PetitionNo.Text

            ' Costs and attachments are saved under aOID with the same object kind code used by
            ' LoadData and the attachment buttons.
            GeneralUtils.SaveCosts(dgvCosts, aNode, aOID, "000000001874")
            GeneralUtils.SaveAttachments(dgvAttachments, aNode, aOID, "000000001874")

            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(1).Value = TextBoxName.Text
            If ComboBox10.SelectedItem IsNot Nothing Then
                MainForm.DGV_Stuff.Rows(newRowIndex).Cells(2).Value = CType(ComboBox10.SelectedItem, DictionaryEntry).Key
            End If
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(3).Value = MTB_Count.Text
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(4).Value = MaskedTextBox3.Text
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(5).Value = TextBoxInventoryNo.Text
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(6).Value = MaskedTextBox6.Text
            ' Cost and date columns are computed by MainForm from the XML, so they must come after
            ' SaveCosts.
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(7).Value = MainForm.GetCost("Stuff", aOID)
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(8).Value = MainForm.GetDate("Stuff", aOID)
            If CB_Move.SelectedItem IsNot Nothing Then
                MainForm.DGV_Stuff.Rows(newRowIndex).Cells(9).Value = CType(CB_Move.SelectedItem, DictionaryEntry).Key
            End If
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(10).Value = TextBox_RegistryGround_PetitionNo.Text
            If DTP_PetitionDate.Format = DateTimePickerFormat.Short Then
                MainForm.DGV_Stuff.Rows(newRowIndex).Cells(11).Value = DTP_PetitionDate.Value.ToShortDateString
            Else
                MainForm.DGV_Stuff.Rows(newRowIndex).Cells(11).Value = ""
            End If
            MainForm.DGV_Stuff.Rows(newRowIndex).Cells(12).Value = RTB_Reason.Text
            ' The source record's count becomes maxWriteOffCount - partWriteOffCount (e.g. 10 - 3
            ' = 7) in both its grid row and XML node, with a separate history entry.
            If partWriteOffRowIndex <> -1 Then
                MainForm.DGV_Stuff.Rows(partWriteOffRowIndex).Cells(3).Value = CStr(maxWriteOffCount - partWriteOffCount)
                partWriteOffNode = MainForm.XMLOrg.SelectSingleNode("meta/Stuffs/Stuff/OID[. ='" & partWriteOffOID & "']")
                ' The source XML is captured before its count changes, for the history entry.
                Dim str As String = partWriteOffNode.ParentNode.InnerXml
                If partWriteOffNode IsNot Nothing Then
                    partWriteOffNode = partWriteOffNode.ParentNode
                    partWriteOffNode.SelectSingleNode("Count").InnerText = CStr(maxWriteOffCount - partWriteOffCount)
                End If
                MainForm.AddToHistory("modify", "Stuff", str, partWriteOffNode.InnerXml)
            End If
            ' The statistics refresh uses the deltas collected by the cost buttons. They are
            ' zeroed afterwards so a later apply does not count them twice.
            If IsRefreshStats Then MainForm.RefreshStatLabelDop("meta/Stuffs/Stuff", aOID, BCostUpdate, DCostUpdate, ParamCount, "Stuff", MainForm.L_Stuff_Stat)
            BCostUpdate = 0
            DCostUpdate = 0
            ParamCount = 0
            ' History gets the action, the XML before the edit and the XML after it.
            MainForm.AddToHistory(Param, "Stuff", Value, aNode.InnerXml)
        End If  'anode
    End Sub 'AcceptData

    ''' <summary>
    ''' Required fields are a non-empty name and a selected kind in ComboBox10.
    ''' </summary>
    Private Function CheckText() As Boolean
        Dim result As Boolean = True
        If TextBoxName.Text = "" Then
            result = False
        Else
            If ComboBox10.SelectedIndex = -1 Then
                result = False
            Else

            End If
        End If
        Return result
    End Function 'Checktext

    ''' <summary>
    ''' An empty inventory number always passes. Otherwise it must not equal, by exact
    ''' case-sensitive match, the InventoryNo of any other Stuff node; the record with OID aOID is
    ''' skipped so it does not clash with itself.
    ''' </summary>
    Private Function CheckInventoryNo() As Boolean
        Dim isValid As Boolean
        Dim i As Integer
        Dim stuffNodes As Xml.XmlNodeList = MainForm.XMLOrg.SelectNodes("meta/Stuffs/Stuff")
        isValid = True
        If Not String.IsNullOrEmpty(TextBoxInventoryNo.Text) Then
            If stuffNodes IsNot Nothing Then
                For i = 0 To stuffNodes.Count - 1
                    If stuffNodes.Item(i).SelectSingleNode("OID").InnerText = aOID Then
                        Continue For
                    End If
                    If stuffNodes.Item(i).SelectSingleNode("InventoryNo").InnerText = TextBoxInventoryNo.Text Then
                        isValid = False
                        Exit For
                    End If
                Next
            End If
        End If
        Return isValid
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure with a message. A change reason is
    ''' required only when aOID is non-empty and has length 12, so a record on its first apply, with
    ''' aOID still empty, skips that check. After that apply assigns aOID, later applies require it.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim result As Boolean = True
        If Not CheckText() Then
            MsgBox("Поля, выделенные жирным, должны быть заполнены!", MsgBoxStyle.Information)
            result = False
        Else
            If Not CheckInventoryNo() Then
                MsgBox("Данный инвентарный номер уже используется.", MsgBoxStyle.Information)
                result = False
            Else
                If Not String.IsNullOrEmpty(aOID) AndAlso aOID.Length = "12" Then
                    If rtbChangeReason.Text = "" Then
                        MsgBox("При изменении объекта необходимо заполнить поле ""Основание изменения"".", MsgBoxStyle.Information)
                        result = False
                    Else

                    End If
                Else

                End If
            End If
        End If
        Return result
    End Function 'ValidateData

    ''' <summary>
    ''' OK saves only when Button3 shows unsaved changes. A validation failure keeps the form open;
    ''' otherwise it closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button3.Enabled = True Then
            If Not ValidateData() Then Exit Sub
            AcceptData()
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply saves and disables itself until the next edit re-enables it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Not ValidateData() Then Exit Sub
        AcceptData()
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' The cost buttons pass Button3 so Utils can mark the form changed, along with the cost grid
    ''' and aOID, which is empty for an unsaved record. The running deltas go to Utils for
    ''' AcceptData's statistics refresh.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Settings As New CostSettings()
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Stuff"
        Utils.RemoveCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Settings As New CostSettings()
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Stuff"
        Utils.AddCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Settings As New CostSettings()
        Settings.BtnApply = Button3
        Settings.DGV = dgvCosts
        Settings.ObjectOID = aOID
        Settings.ObjectName = "Stuff"
        Utils.UpdateCost(Settings, BCostUpdate, DCostUpdate, IsRefreshStats)
    End Sub

    ''' <summary>
    ''' The checkbox is not wired by RecursiveSetEvent, so it enables Button3 here.
    ''' </summary>
    Private Sub CheckBox1_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckStateChanged
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the petition date by switching to the blank Custom format. AcceptData and the grid
    ''' treat that format as "no date".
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
    ''' Picking a value or closing the dropdown switches back to Short, which marks the date as set.
    ''' </summary>
    Private Sub DTP_PetitionDate_ValueChanged(sender As Object, e As EventArgs) Handles DTP_PetitionDate.ValueChanged, DTP_PetitionDate.CloseUp
        If DTP_PetitionDate.Format <> DateTimePickerFormat.Short Then DTP_PetitionDate.Format = DateTimePickerFormat.Short
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Blocks keys that are not digits or the listed control characters, and blocks a leading "0"
    ''' typed into an empty box, e.g. "0" is rejected while "10" is accepted.
    ''' </summary>
    Private Sub MTB_Count_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MTB_Count.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Delete) Then
            e.Handled = True
        End If
        If (MTB_Count.Text.Length < 1 And CStr(e.KeyChar) = "0") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Text whose length is not exactly four characters is erased when focus leaves.
    ''' </summary>
    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        Dim mTB As MaskedTextBox = CType(sender, MaskedTextBox)
        If Not (mTB.Text.Length = 4) Then
            mTB.Text = ""
        Else

        End If
    End Sub

    Private Sub MTB_Count_Leave(sender As Object, e As EventArgs) Handles MTB_Count.Leave
        ' Accepts positive integers without a leading zero: "12" passes, while "012", "0" and ""
        ' fail and are reset to "1".
        Dim regCount As New System.Text.RegularExpressions.Regex("^[1-9]+[0-9]*$")
        Dim mTB As MaskedTextBox = CType(sender, MaskedTextBox)
        If Not regCount.Match(mTB.Text).Success Then
            mTB.Text = "1"
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same blank-date switch as B_Petition_Click, for the on-balance date.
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
    ''' Choosing a value restores Short format, so AcceptData saves the date.
    ''' </summary>
    Private Sub dtpOnBalanceDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpOnBalanceDate.ValueChanged, dtpOnBalanceDate.CloseUp
        If dtpOnBalanceDate.Format <> DateTimePickerFormat.Short Then dtpOnBalanceDate.Format = DateTimePickerFormat.Short
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' The attachment buttons pass aOID, the object kind code, the grid and Button3, so Utils can
    ''' edit the grid and mark the form changed. The changes reach the XML only when AcceptData
    ''' calls SaveAttachments.
    ''' </summary>
    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        Dim attachmentSettings As New AttachmentSettings()
        attachmentSettings.objectID = aOID
        attachmentSettings.objectKindID = "000000001874"
        attachmentSettings.BtnApply = Button3
        attachmentSettings.DGV = dgvAttachments
        Utils.AddAttachment(attachmentSettings)
    End Sub

    Private Sub btnEditAttachment_Click(sender As Object, e As EventArgs) Handles btnEditAttachment.Click
        Dim attachmentSettings As New AttachmentSettings()
        attachmentSettings.objectID = aOID
        attachmentSettings.objectKindID = "000000001874"
        attachmentSettings.BtnApply = Button3
        attachmentSettings.DGV = dgvAttachments
        Utils.UpdateAttachment(attachmentSettings)
    End Sub

    Private Sub btnRemoveAttachment_Click(sender As Object, e As EventArgs) Handles btnRemoveAttachment.Click
        Dim attachmentSettings As New AttachmentSettings()
        attachmentSettings.objectID = aOID
        attachmentSettings.objectKindID = "000000001874"
        attachmentSettings.BtnApply = Button3
        attachmentSettings.DGV = dgvAttachments
        Utils.RemoveAttachment(attachmentSettings)
    End Sub
End Class
