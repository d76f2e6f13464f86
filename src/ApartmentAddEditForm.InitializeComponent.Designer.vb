Partial Class ApartmentAddEditForm
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ApartmentAddEditForm))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.cbFloorPos = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.gbDestination = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.mtbPlanProgramYear = New System.Windows.Forms.MaskedTextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cbPlanProgram = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbFactProgram = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cbDestination = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cbSubHousingStockKind = New System.Windows.Forms.ComboBox()
        Me.cbHousingStockKind = New System.Windows.Forms.ComboBox()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.TextBox_RegistryGround_PetitionNo = New System.Windows.Forms.TextBox()
        Me.TextBoxInventaryNo = New System.Windows.Forms.TextBox()
        Me.TextBoxCadNo = New System.Windows.Forms.TextBox()
        Me.TextBoxSubNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxApartmentName = New System.Windows.Forms.TextBox()
        Me.B_Petition = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.DTP_PetitionDate = New System.Windows.Forms.DateTimePicker()
        Me.CB_OKOF = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RTB_Reason = New System.Windows.Forms.RichTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CB_Move = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MaskedTextBox19 = New System.Windows.Forms.MaskedTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.MaskedTextBox22 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox15 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox16 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox17 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbNumberFloor = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbAddrDescription = New System.Windows.Forms.TextBox()
        Me.tbFlat = New System.Windows.Forms.TextBox()
        Me.tbCorpus = New System.Windows.Forms.TextBox()
        Me.tbBuilding = New System.Windows.Forms.TextBox()
        Me.tbHouse = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbRegion = New System.Windows.Forms.ComboBox()
        Me.cbLocality = New System.Windows.Forms.ComboBox()
        Me.cbProvince = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbStreet = New System.Windows.Forms.ComboBox()
        Me.cbCountry = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.mtbIndex = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tpLaw = New System.Windows.Forms.TabPage()
        Me.btnRemoveLaw = New System.Windows.Forms.Button()
        Me.btnEditLaw = New System.Windows.Forms.Button()
        Me.btnAddLaw = New System.Windows.Forms.Button()
        Me.tpTechPassport = New System.Windows.Forms.TabPage()
        Me.btnDeleteTechPassport = New System.Windows.Forms.Button()
        Me.btnEditTechPassport = New System.Windows.Forms.Button()
        Me.btnAddTechPassport = New System.Windows.Forms.Button()
        Me.tpCadPassport = New System.Windows.Forms.TabPage()
        Me.btnDeleteCadPassport = New System.Windows.Forms.Button()
        Me.btnEditCadPassport = New System.Windows.Forms.Button()
        Me.btnAddCadPassport = New System.Windows.Forms.Button()
        Me.tpAttachments = New System.Windows.Forms.TabPage()
        Me.btnEditAttachment = New System.Windows.Forms.Button()
        Me.btnRemoveAttachment = New System.Windows.Forms.Button()
        Me.btnAddAttachment = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbDestination.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpLaw.SuspendLayout()
        Me.tpTechPassport.SuspendLayout()
        Me.tpCadPassport.SuspendLayout()
        Me.tpAttachments.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(430, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(349, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(268, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(517, 5)
        Me.Panel3.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(517, 46)
        Me.Panel2.TabIndex = 7
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(517, 450)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.cbFloorPos)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.gbDestination)
        Me.Panel1.Controls.Add(Me.cbSubHousingStockKind)
        Me.Panel1.Controls.Add(Me.cbHousingStockKind)
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Controls.Add(Me.TextBox_RegistryGround_PetitionNo)
        Me.Panel1.Controls.Add(Me.TextBoxInventaryNo)
        Me.Panel1.Controls.Add(Me.TextBoxCadNo)
        Me.Panel1.Controls.Add(Me.TextBoxSubNumber)
        Me.Panel1.Controls.Add(Me.TextBoxApartmentName)
        Me.Panel1.Controls.Add(Me.B_Petition)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.DTP_PetitionDate)
        Me.Panel1.Controls.Add(Me.CB_OKOF)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.RTB_Reason)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.CB_Move)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.MaskedTextBox19)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.MaskedTextBox22)
        Me.Panel1.Controls.Add(Me.MaskedTextBox15)
        Me.Panel1.Controls.Add(Me.MaskedTextBox16)
        Me.Panel1.Controls.Add(Me.MaskedTextBox17)
        Me.Panel1.Controls.Add(Me.mtbNumberFloor)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ComboBox11)
        Me.Panel1.Controls.Add(Me.ComboBox10)
        Me.Panel1.Controls.Add(Me.MaskedTextBox6)
        Me.Panel1.Controls.Add(Me.MaskedTextBox3)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 250)
        Me.Panel1.TabIndex = 7
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label76.Location = New System.Drawing.Point(96, 187)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(60, 13)
        Me.Label76.TabIndex = 124
        Me.Label76.Text = "Тип этажа"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(154, 187)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(19, 13)
        Me.Label75.TabIndex = 123
        Me.Label75.Text = "----"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbFloorPos
        '
        Me.cbFloorPos.FormattingEnabled = True
        Me.cbFloorPos.Location = New System.Drawing.Point(175, 184)
        Me.cbFloorPos.Name = "cbFloorPos"
        Me.cbFloorPos.Size = New System.Drawing.Size(252, 21)
        Me.cbFloorPos.TabIndex = 122
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(152, 1017)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 121
        Me.Label42.Text = "----"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 1017)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(141, 13)
        Me.Label43.TabIndex = 120
        Me.Label43.Text = "Подвид жилищного фонда"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(152, 990)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 13)
        Me.Label40.TabIndex = 119
        Me.Label40.Text = "----"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(29, 990)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(122, 13)
        Me.Label41.TabIndex = 118
        Me.Label41.Text = "Вид жилищного фонда"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbDestination
        '
        Me.gbDestination.Controls.Add(Me.Label73)
        Me.gbDestination.Controls.Add(Me.mtbPlanProgramYear)
        Me.gbDestination.Controls.Add(Me.Label74)
        Me.gbDestination.Controls.Add(Me.Label60)
        Me.gbDestination.Controls.Add(Me.cbPlanProgram)
        Me.gbDestination.Controls.Add(Me.Label72)
        Me.gbDestination.Controls.Add(Me.Label53)
        Me.gbDestination.Controls.Add(Me.cbFactProgram)
        Me.gbDestination.Controls.Add(Me.Label59)
        Me.gbDestination.Controls.Add(Me.Label51)
        Me.gbDestination.Controls.Add(Me.cbDestination)
        Me.gbDestination.Controls.Add(Me.Label52)
        Me.gbDestination.Location = New System.Drawing.Point(21, 1039)
        Me.gbDestination.Name = "gbDestination"
        Me.gbDestination.Size = New System.Drawing.Size(400, 174)
        Me.gbDestination.TabIndex = 117
        Me.gbDestination.TabStop = False
        Me.gbDestination.Text = "Предназначение"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(133, 146)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(19, 13)
        Me.Label73.TabIndex = 125
        Me.Label73.Text = "----"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbPlanProgramYear
        '
        Me.mtbPlanProgramYear.Location = New System.Drawing.Point(154, 142)
        Me.mtbPlanProgramYear.Mask = "0000"
        Me.mtbPlanProgramYear.Name = "mtbPlanProgramYear"
        Me.mtbPlanProgramYear.Size = New System.Drawing.Size(168, 20)
        Me.mtbPlanProgramYear.TabIndex = 124
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(105, 146)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(25, 13)
        Me.Label74.TabIndex = 123
        Me.Label74.Text = "Год"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(133, 99)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(19, 13)
        Me.Label60.TabIndex = 122
        Me.Label60.Text = "----"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPlanProgram
        '
        Me.cbPlanProgram.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPlanProgram.FormattingEnabled = True
        Me.cbPlanProgram.Location = New System.Drawing.Point(155, 96)
        Me.cbPlanProgram.Name = "cbPlanProgram"
        Me.cbPlanProgram.Size = New System.Drawing.Size(230, 21)
        Me.cbPlanProgram.TabIndex = 121
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(52, 96)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(64, 39)
        Me.Label72.TabIndex = 120
        Me.Label72.Text = "Плановое" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "участие в " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "программе"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(132, 49)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 119
        Me.Label53.Text = "----"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbFactProgram
        '
        Me.cbFactProgram.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFactProgram.FormattingEnabled = True
        Me.cbFactProgram.Location = New System.Drawing.Point(155, 46)
        Me.cbFactProgram.Name = "cbFactProgram"
        Me.cbFactProgram.Size = New System.Drawing.Size(230, 21)
        Me.cbFactProgram.TabIndex = 118
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(51, 46)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(79, 39)
        Me.Label59.TabIndex = 117
        Me.Label59.Text = "Фактическое " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "участие в " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "программе"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(133, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 13)
        Me.Label51.TabIndex = 116
        Me.Label51.Text = "----"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDestination
        '
        Me.cbDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbDestination.FormattingEnabled = True
        Me.cbDestination.Location = New System.Drawing.Point(155, 19)
        Me.cbDestination.Name = "cbDestination"
        Me.cbDestination.Size = New System.Drawing.Size(230, 21)
        Me.cbDestination.TabIndex = 115
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.Location = New System.Drawing.Point(24, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(106, 13)
        Me.Label52.TabIndex = 114
        Me.Label52.Text = "Предназначение"
        '
        'cbSubHousingStockKind
        '
        Me.cbSubHousingStockKind.FormattingEnabled = True
        Me.cbSubHousingStockKind.Location = New System.Drawing.Point(175, 1013)
        Me.cbSubHousingStockKind.Name = "cbSubHousingStockKind"
        Me.cbSubHousingStockKind.Size = New System.Drawing.Size(246, 21)
        Me.cbSubHousingStockKind.TabIndex = 116
        '
        'cbHousingStockKind
        '
        Me.cbHousingStockKind.FormattingEnabled = True
        Me.cbHousingStockKind.Location = New System.Drawing.Point(175, 987)
        Me.cbHousingStockKind.Name = "cbHousingStockKind"
        Me.cbHousingStockKind.Size = New System.Drawing.Size(246, 21)
        Me.cbHousingStockKind.TabIndex = 115
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(408, 667)
        Me.btnOnBalanceDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 107
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(129, 671)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 106
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 669)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(76, 26)
        Me.Label45.TabIndex = 105
        Me.Label45.Text = "Поступление " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на баланс"
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(151, 668)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpOnBalanceDate.TabIndex = 104
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(18, 867)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(122, 13)
        Me.Label39.TabIndex = 95
        Me.Label39.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(21, 883)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(307, 96)
        Me.rtbChangeReason.TabIndex = 94
        Me.rtbChangeReason.Text = ""
        '
        'TextBox_RegistryGround_PetitionNo
        '
        Me.TextBox_RegistryGround_PetitionNo.Location = New System.Drawing.Point(151, 703)
        Me.TextBox_RegistryGround_PetitionNo.MaxLength = 64
        Me.TextBox_RegistryGround_PetitionNo.Name = "TextBox_RegistryGround_PetitionNo"
        Me.TextBox_RegistryGround_PetitionNo.Size = New System.Drawing.Size(278, 20)
        Me.TextBox_RegistryGround_PetitionNo.TabIndex = 93
        '
        'TextBoxInventaryNo
        '
        Me.TextBoxInventaryNo.Location = New System.Drawing.Point(175, 141)
        Me.TextBoxInventaryNo.MaxLength = 50
        Me.TextBoxInventaryNo.Name = "TextBoxInventaryNo"
        Me.TextBoxInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxInventaryNo.TabIndex = 90
        '
        'TextBoxCadNo
        '
        Me.TextBoxCadNo.Location = New System.Drawing.Point(175, 119)
        Me.TextBoxCadNo.MaxLength = 64
        Me.TextBoxCadNo.Name = "TextBoxCadNo"
        Me.TextBoxCadNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxCadNo.TabIndex = 89
        '
        'TextBoxSubNumber
        '
        Me.TextBoxSubNumber.Location = New System.Drawing.Point(175, 55)
        Me.TextBoxSubNumber.MaxLength = 64
        Me.TextBoxSubNumber.Name = "TextBoxSubNumber"
        Me.TextBoxSubNumber.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxSubNumber.TabIndex = 88
        '
        'TextBoxApartmentName
        '
        Me.TextBoxApartmentName.Location = New System.Drawing.Point(175, 12)
        Me.TextBoxApartmentName.MaxLength = 600
        Me.TextBoxApartmentName.Name = "TextBoxApartmentName"
        Me.TextBoxApartmentName.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxApartmentName.TabIndex = 87
        '
        'B_Petition
        '
        Me.B_Petition.Image = CType(resources.GetObject("B_Petition.Image"), System.Drawing.Image)
        Me.B_Petition.Location = New System.Drawing.Point(408, 722)
        Me.B_Petition.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Petition.Name = "B_Petition"
        Me.B_Petition.Size = New System.Drawing.Size(22, 22)
        Me.B_Petition.TabIndex = 86
        Me.B_Petition.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(130, 727)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 85
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(130, 706)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(18, 727)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "Дата ходатайства"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 706)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 82
        Me.Label71.Text = "Номер ходатайства"
        '
        'DTP_PetitionDate
        '
        Me.DTP_PetitionDate.CustomFormat = " "
        Me.DTP_PetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_PetitionDate.Location = New System.Drawing.Point(151, 723)
        Me.DTP_PetitionDate.Name = "DTP_PetitionDate"
        Me.DTP_PetitionDate.Size = New System.Drawing.Size(256, 20)
        Me.DTP_PetitionDate.TabIndex = 81
        '
        'CB_OKOF
        '
        Me.CB_OKOF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_OKOF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_OKOF.FormattingEnabled = True
        Me.CB_OKOF.Location = New System.Drawing.Point(175, 333)
        Me.CB_OKOF.Name = "CB_OKOF"
        Me.CB_OKOF.Size = New System.Drawing.Size(252, 21)
        Me.CB_OKOF.TabIndex = 77
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(115, 337)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 13)
        Me.Label66.TabIndex = 76
        Me.Label66.Text = "ОКОФ"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(154, 337)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 75
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(409, 798)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 74
        '
        'RTB_Reason
        '
        Me.RTB_Reason.Location = New System.Drawing.Point(21, 762)
        Me.RTB_Reason.Name = "RTB_Reason"
        Me.RTB_Reason.Size = New System.Drawing.Size(307, 96)
        Me.RTB_Reason.TabIndex = 73
        Me.RTB_Reason.Text = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(18, 744)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "Основание"
        '
        'CB_Move
        '
        Me.CB_Move.FormattingEnabled = True
        Me.CB_Move.Items.AddRange(New Object() {"предполагается принятие на баланс", "предполагается снятие с баланса", "предполагается передача на баланс в другую организацию", "предполагается к списанию"})
        Me.CB_Move.Location = New System.Drawing.Point(21, 645)
        Me.CB_Move.Name = "CB_Move"
        Me.CB_Move.Size = New System.Drawing.Size(408, 21)
        Me.CB_Move.TabIndex = 71
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(18, 628)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 13)
        Me.Label64.TabIndex = 70
        Me.Label64.Text = "Движение имущества"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(154, 272)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 13)
        Me.Label61.TabIndex = 66
        Me.Label61.Text = "----"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(77, 272)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 13)
        Me.Label62.TabIndex = 65
        Me.Label62.Text = "Объем (куб.м)"
        '
        'MaskedTextBox19
        '
        Me.MaskedTextBox19.Location = New System.Drawing.Point(175, 269)
        Me.MaskedTextBox19.Name = "MaskedTextBox19"
        Me.MaskedTextBox19.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox19.TabIndex = 64
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(154, 315)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 13)
        Me.Label46.TabIndex = 52
        Me.Label46.Text = "----"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(154, 293)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 13)
        Me.Label47.TabIndex = 51
        Me.Label47.Text = "----"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(154, 251)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "----"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(154, 229)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 49
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(154, 207)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 48
        Me.Label50.Text = "----"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label54.Location = New System.Drawing.Point(34, 315)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(122, 13)
        Me.Label54.TabIndex = 44
        Me.Label54.Text = "Норма амортизации,%"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(24, 293)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(132, 13)
        Me.Label55.TabIndex = 43
        Me.Label55.Text = "Процент износа (физ.),%"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(31, 251)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(125, 13)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "Жилая площадь (кв.м.)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(31, 230)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(125, 13)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "Общая площадь (кв.м.)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label58.Location = New System.Drawing.Point(123, 207)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(33, 13)
        Me.Label58.TabIndex = 40
        Me.Label58.Text = "Этаж"
        '
        'MaskedTextBox22
        '
        Me.MaskedTextBox22.Location = New System.Drawing.Point(175, 311)
        Me.MaskedTextBox22.Name = "MaskedTextBox22"
        Me.MaskedTextBox22.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox22.TabIndex = 15
        '
        'MaskedTextBox15
        '
        Me.MaskedTextBox15.Location = New System.Drawing.Point(175, 290)
        Me.MaskedTextBox15.Name = "MaskedTextBox15"
        Me.MaskedTextBox15.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox15.TabIndex = 14
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(175, 249)
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox16.TabIndex = 13
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(175, 228)
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox17.TabIndex = 12
        '
        'mtbNumberFloor
        '
        Me.mtbNumberFloor.Location = New System.Drawing.Point(175, 207)
        Me.mtbNumberFloor.Mask = "9999"
        Me.mtbNumberFloor.Name = "mtbNumberFloor"
        Me.mtbNumberFloor.Size = New System.Drawing.Size(252, 20)
        Me.mtbNumberFloor.TabIndex = 11
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(154, 166)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(154, 145)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(154, 122)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "----"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 101)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "----"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(154, 79)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "----"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(154, 58)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 13)
        Me.Label33.TabIndex = 22
        Me.Label33.Text = "----"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(154, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "----"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(154, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 13)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "----"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbAddrDescription)
        Me.GroupBox1.Controls.Add(Me.tbFlat)
        Me.GroupBox1.Controls.Add(Me.tbCorpus)
        Me.GroupBox1.Controls.Add(Me.tbBuilding)
        Me.GroupBox1.Controls.Add(Me.tbHouse)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbRegion)
        Me.GroupBox1.Controls.Add(Me.cbLocality)
        Me.GroupBox1.Controls.Add(Me.cbProvince)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cbStreet)
        Me.GroupBox1.Controls.Add(Me.cbCountry)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.mtbIndex)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 359)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 257)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Адрес здания"
        '
        'tbAddrDescription
        '
        Me.tbAddrDescription.Location = New System.Drawing.Point(148, 230)
        Me.tbAddrDescription.MaxLength = 600
        Me.tbAddrDescription.Name = "tbAddrDescription"
        Me.tbAddrDescription.Size = New System.Drawing.Size(175, 20)
        Me.tbAddrDescription.TabIndex = 91
        '
        'tbFlat
        '
        Me.tbFlat.Location = New System.Drawing.Point(148, 208)
        Me.tbFlat.MaxLength = 64
        Me.tbFlat.Name = "tbFlat"
        Me.tbFlat.Size = New System.Drawing.Size(175, 20)
        Me.tbFlat.TabIndex = 90
        '
        'tbCorpus
        '
        Me.tbCorpus.Location = New System.Drawing.Point(148, 187)
        Me.tbCorpus.MaxLength = 64
        Me.tbCorpus.Name = "tbCorpus"
        Me.tbCorpus.Size = New System.Drawing.Size(175, 20)
        Me.tbCorpus.TabIndex = 89
        '
        'tbBuilding
        '
        Me.tbBuilding.Location = New System.Drawing.Point(148, 166)
        Me.tbBuilding.MaxLength = 64
        Me.tbBuilding.Name = "tbBuilding"
        Me.tbBuilding.Size = New System.Drawing.Size(175, 20)
        Me.tbBuilding.TabIndex = 88
        '
        'tbHouse
        '
        Me.tbHouse.Location = New System.Drawing.Point(148, 145)
        Me.tbHouse.MaxLength = 64
        Me.tbHouse.Name = "tbHouse"
        Me.tbHouse.Size = New System.Drawing.Size(175, 20)
        Me.tbHouse.TabIndex = 87
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(127, 233)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "----"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(127, 211)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "----"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(127, 190)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "----"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(127, 169)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "----"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(127, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "----"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(127, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "----"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(127, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "----"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(127, 82)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "----"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(127, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "----"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRegion
        '
        Me.cbRegion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbRegion.FormattingEnabled = True
        Me.cbRegion.Location = New System.Drawing.Point(148, 79)
        Me.cbRegion.Name = "cbRegion"
        Me.cbRegion.Size = New System.Drawing.Size(253, 21)
        Me.cbRegion.TabIndex = 3
        '
        'cbLocality
        '
        Me.cbLocality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbLocality.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLocality.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLocality.FormattingEnabled = True
        Me.cbLocality.Location = New System.Drawing.Point(148, 101)
        Me.cbLocality.Name = "cbLocality"
        Me.cbLocality.Size = New System.Drawing.Size(253, 21)
        Me.cbLocality.TabIndex = 4
        '
        'cbProvince
        '
        Me.cbProvince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbProvince.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbProvince.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvince.FormattingEnabled = True
        Me.cbProvince.Location = New System.Drawing.Point(148, 57)
        Me.cbProvince.Name = "cbProvince"
        Me.cbProvince.Size = New System.Drawing.Size(253, 21)
        Me.cbProvince.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(58, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Район\Город"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(29, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Населенный пункт"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbStreet
        '
        Me.cbStreet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbStreet.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStreet.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStreet.FormattingEnabled = True
        Me.cbStreet.Location = New System.Drawing.Point(148, 123)
        Me.cbStreet.Name = "cbStreet"
        Me.cbStreet.Size = New System.Drawing.Size(253, 21)
        Me.cbStreet.TabIndex = 5
        '
        'cbCountry
        '
        Me.cbCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCountry.FormattingEnabled = True
        Me.cbCountry.Location = New System.Drawing.Point(148, 35)
        Me.cbCountry.Name = "cbCountry"
        Me.cbCountry.Size = New System.Drawing.Size(253, 21)
        Me.cbCountry.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Субъект Федерации"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbIndex
        '
        Me.mtbIndex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mtbIndex.Location = New System.Drawing.Point(148, 14)
        Me.mtbIndex.Mask = "999999"
        Me.mtbIndex.Name = "mtbIndex"
        Me.mtbIndex.Size = New System.Drawing.Size(253, 20)
        Me.mtbIndex.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(92, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Улица"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(88, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Корпус"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(76, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Квартира"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(50, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 26)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Уточнение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "расположения"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(88, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Страна"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(76, 169)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Строение"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(101, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Дом"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(127, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "----"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(127, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "----"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(86, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Индекс"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"I", "II", "III", "IV", "I - II", "V"})
        Me.ComboBox11.Location = New System.Drawing.Point(175, 76)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox11.TabIndex = 4
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(175, 33)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox10.TabIndex = 2
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(175, 162)
        Me.MaskedTextBox6.Mask = "CCCCCCCCCC"
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox6.TabIndex = 8
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Enabled = False
        Me.MaskedTextBox3.Location = New System.Drawing.Point(175, 98)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox3.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Номер объекта учета"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Инвентарный номер"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Кадастровый номер"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(52, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Реестровый номер"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Группа капитальности"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Номер помещения"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Вид назначения пом."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Наименование"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpLaw)
        Me.TabControl1.Controls.Add(Me.tpTechPassport)
        Me.TabControl1.Controls.Add(Me.tpCadPassport)
        Me.TabControl1.Controls.Add(Me.tpAttachments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(517, 196)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(509, 152)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Коструктивные элементы"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button7.Location = New System.Drawing.Point(437, 61)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(25, 25)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "-"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(437, 32)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(25, 25)
        Me.Button8.TabIndex = 7
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button9.Location = New System.Drawing.Point(437, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(25, 25)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "+"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(509, 152)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Стоимости на дату"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button6.Location = New System.Drawing.Point(437, 61)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(25, 25)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "-"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(437, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 25)
        Me.Button5.TabIndex = 3
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button4.Location = New System.Drawing.Point(437, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "+"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'tpLaw
        '
        Me.tpLaw.Controls.Add(Me.btnRemoveLaw)
        Me.tpLaw.Controls.Add(Me.btnEditLaw)
        Me.tpLaw.Controls.Add(Me.btnAddLaw)
        Me.tpLaw.Location = New System.Drawing.Point(4, 4)
        Me.tpLaw.Margin = New System.Windows.Forms.Padding(2)
        Me.tpLaw.Name = "tpLaw"
        Me.tpLaw.Padding = New System.Windows.Forms.Padding(2)
        Me.tpLaw.Size = New System.Drawing.Size(509, 152)
        Me.tpLaw.TabIndex = 3
        Me.tpLaw.Text = "Права/обременения"
        Me.tpLaw.UseVisualStyleBackColor = True
        '
        'btnRemoveLaw
        '
        Me.btnRemoveLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveLaw.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveLaw.Name = "btnRemoveLaw"
        Me.btnRemoveLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveLaw.TabIndex = 7
        Me.btnRemoveLaw.Text = "-"
        Me.btnRemoveLaw.UseVisualStyleBackColor = True
        '
        'btnEditLaw
        '
        Me.btnEditLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditLaw.Image = CType(resources.GetObject("btnEditLaw.Image"), System.Drawing.Image)
        Me.btnEditLaw.Location = New System.Drawing.Point(437, 32)
        Me.btnEditLaw.Name = "btnEditLaw"
        Me.btnEditLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnEditLaw.TabIndex = 6
        Me.btnEditLaw.UseVisualStyleBackColor = True
        '
        'btnAddLaw
        '
        Me.btnAddLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddLaw.Location = New System.Drawing.Point(437, 3)
        Me.btnAddLaw.Name = "btnAddLaw"
        Me.btnAddLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnAddLaw.TabIndex = 5
        Me.btnAddLaw.Text = "+"
        Me.btnAddLaw.UseVisualStyleBackColor = True
        '
        'tpTechPassport
        '
        Me.tpTechPassport.Controls.Add(Me.btnDeleteTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnEditTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnAddTechPassport)
        Me.tpTechPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpTechPassport.Margin = New System.Windows.Forms.Padding(2)
        Me.tpTechPassport.Name = "tpTechPassport"
        Me.tpTechPassport.Padding = New System.Windows.Forms.Padding(2)
        Me.tpTechPassport.Size = New System.Drawing.Size(509, 152)
        Me.tpTechPassport.TabIndex = 5
        Me.tpTechPassport.Text = "Тех. паспорта"
        Me.tpTechPassport.UseVisualStyleBackColor = True
        '
        'btnDeleteTechPassport
        '
        Me.btnDeleteTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteTechPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteTechPassport.Name = "btnDeleteTechPassport"
        Me.btnDeleteTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteTechPassport.TabIndex = 10
        Me.btnDeleteTechPassport.Text = "-"
        Me.btnDeleteTechPassport.UseVisualStyleBackColor = True
        '
        'btnEditTechPassport
        '
        Me.btnEditTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditTechPassport.Image = CType(resources.GetObject("btnEditTechPassport.Image"), System.Drawing.Image)
        Me.btnEditTechPassport.Location = New System.Drawing.Point(437, 32)
        Me.btnEditTechPassport.Name = "btnEditTechPassport"
        Me.btnEditTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnEditTechPassport.TabIndex = 9
        Me.btnEditTechPassport.UseVisualStyleBackColor = True
        '
        'btnAddTechPassport
        '
        Me.btnAddTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddTechPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddTechPassport.Name = "btnAddTechPassport"
        Me.btnAddTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddTechPassport.TabIndex = 8
        Me.btnAddTechPassport.Text = "+"
        Me.btnAddTechPassport.UseVisualStyleBackColor = True
        '
        'tpCadPassport
        '
        Me.tpCadPassport.Controls.Add(Me.btnDeleteCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnEditCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnAddCadPassport)
        Me.tpCadPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpCadPassport.Margin = New System.Windows.Forms.Padding(2)
        Me.tpCadPassport.Name = "tpCadPassport"
        Me.tpCadPassport.Padding = New System.Windows.Forms.Padding(2)
        Me.tpCadPassport.Size = New System.Drawing.Size(509, 152)
        Me.tpCadPassport.TabIndex = 6
        Me.tpCadPassport.Text = "Кад. паспорта"
        Me.tpCadPassport.UseVisualStyleBackColor = True
        '
        'btnDeleteCadPassport
        '
        Me.btnDeleteCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteCadPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteCadPassport.Name = "btnDeleteCadPassport"
        Me.btnDeleteCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteCadPassport.TabIndex = 14
        Me.btnDeleteCadPassport.Text = "-"
        Me.btnDeleteCadPassport.UseVisualStyleBackColor = True
        '
        'btnEditCadPassport
        '
        Me.btnEditCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditCadPassport.Image = CType(resources.GetObject("btnEditCadPassport.Image"), System.Drawing.Image)
        Me.btnEditCadPassport.Location = New System.Drawing.Point(437, 32)
        Me.btnEditCadPassport.Name = "btnEditCadPassport"
        Me.btnEditCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnEditCadPassport.TabIndex = 13
        Me.btnEditCadPassport.UseVisualStyleBackColor = True
        '
        'btnAddCadPassport
        '
        Me.btnAddCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddCadPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddCadPassport.Name = "btnAddCadPassport"
        Me.btnAddCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddCadPassport.TabIndex = 12
        Me.btnAddCadPassport.Text = "+"
        Me.btnAddCadPassport.UseVisualStyleBackColor = True
        '
        'tpAttachments
        '
        Me.tpAttachments.Controls.Add(Me.btnEditAttachment)
        Me.tpAttachments.Controls.Add(Me.btnRemoveAttachment)
        Me.tpAttachments.Controls.Add(Me.btnAddAttachment)
        Me.tpAttachments.Location = New System.Drawing.Point(4, 4)
        Me.tpAttachments.Name = "tpAttachments"
        Me.tpAttachments.Size = New System.Drawing.Size(509, 152)
        Me.tpAttachments.TabIndex = 7
        Me.tpAttachments.Text = "Электронные документы"
        Me.tpAttachments.UseVisualStyleBackColor = True
        '
        'btnEditAttachment
        '
        Me.btnEditAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditAttachment.Image = CType(resources.GetObject("btnEditAttachment.Image"), System.Drawing.Image)
        Me.btnEditAttachment.Location = New System.Drawing.Point(437, 32)
        Me.btnEditAttachment.Name = "btnEditAttachment"
        Me.btnEditAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnEditAttachment.TabIndex = 18
        Me.btnEditAttachment.UseVisualStyleBackColor = True
        '
        'btnRemoveAttachment
        '
        Me.btnRemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveAttachment.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveAttachment.Name = "btnRemoveAttachment"
        Me.btnRemoveAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveAttachment.TabIndex = 17
        Me.btnRemoveAttachment.Text = "-"
        Me.btnRemoveAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAttachment
        '
        Me.btnAddAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddAttachment.Location = New System.Drawing.Point(437, 3)
        Me.btnAddAttachment.Name = "btnAddAttachment"
        Me.btnAddAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnAddAttachment.TabIndex = 16
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'ApartmentAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(517, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ApartmentAddEditForm"
        Me.ShowInTaskbar = False
        Me.Text = "Form10"
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbDestination.ResumeLayout(False)
        Me.gbDestination.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tpLaw.ResumeLayout(False)
        Me.tpTechPassport.ResumeLayout(False)
        Me.tpCadPassport.ResumeLayout(False)
        Me.tpAttachments.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
