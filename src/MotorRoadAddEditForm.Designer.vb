<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotorRoadAddEditForm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotorRoadAddEditForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.tbTotalLength = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbIdentificationNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.TextBox_RegistryGround_PetitionNo = New System.Windows.Forms.TextBox()
        Me.tbInventaryNo = New System.Windows.Forms.TextBox()
        Me.tbCadNo = New System.Windows.Forms.TextBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.B_Petition = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.DTP_PetitionDate = New System.Windows.Forms.DateTimePicker()
        Me.RTB_Reason = New System.Windows.Forms.RichTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cbMove = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.mtbBuildYear = New System.Windows.Forms.MaskedTextBox()
        Me.mtbRegisterNo = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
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
        Me.tpRoadConstrElements = New System.Windows.Forms.TabPage()
        Me.btnDeleteRoadConstrElements = New System.Windows.Forms.Button()
        Me.btnEditRoadConstrElements = New System.Windows.Forms.Button()
        Me.btnAddRoadConstrElements = New System.Windows.Forms.Button()
        Me.dgvRoadConstrElements = New System.Windows.Forms.DataGridView()
        Me.colRoadConstrElementsStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoadConstrElementsFinish = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoadConstrElementsLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMotorRoadBridges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbRoadGeneralInfos = New System.Windows.Forms.TabPage()
        Me.btnDeleteRoadGeneralInfo = New System.Windows.Forms.Button()
        Me.btnEditRoadGeneralInfo = New System.Windows.Forms.Button()
        Me.btnAddRoadGeneralInfo = New System.Windows.Forms.Button()
        Me.dgvRoadGeneralInfo = New System.Windows.Forms.DataGridView()
        Me.colRoadGeneralInfoDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoadGeneralInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpRoadCategoriesInfos = New System.Windows.Forms.TabPage()
        Me.btnDeleteRoadCategoriesInfo = New System.Windows.Forms.Button()
        Me.btnEditRoadCategoriesInfo = New System.Windows.Forms.Button()
        Me.btnAddRoadCategoriesInfo = New System.Windows.Forms.Button()
        Me.dgvRoadCategoriesInfos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpAttachments = New System.Windows.Forms.TabPage()
        Me.btnEditAttachment = New System.Windows.Forms.Button()
        Me.btnRemoveAttachment = New System.Windows.Forms.Button()
        Me.btnAddAttachment = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpLaw.SuspendLayout()
        Me.tpTechPassport.SuspendLayout()
        Me.tpRoadConstrElements.SuspendLayout()
        CType(Me.dgvRoadConstrElements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbRoadGeneralInfos.SuspendLayout()
        CType(Me.dgvRoadGeneralInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRoadCategoriesInfos.SuspendLayout()
        CType(Me.dgvRoadCategoriesInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAttachments.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(514, 46)
        Me.Panel2.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(514, 5)
        Me.Panel3.TabIndex = 6
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(428, 11)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "Применить"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(346, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(266, 11)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Size = New System.Drawing.Size(514, 450)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.tbTotalLength)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.tbIdentificationNo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Controls.Add(Me.TextBox_RegistryGround_PetitionNo)
        Me.Panel1.Controls.Add(Me.tbInventaryNo)
        Me.Panel1.Controls.Add(Me.tbCadNo)
        Me.Panel1.Controls.Add(Me.tbName)
        Me.Panel1.Controls.Add(Me.B_Petition)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.DTP_PetitionDate)
        Me.Panel1.Controls.Add(Me.RTB_Reason)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.cbMove)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.mtbBuildYear)
        Me.Panel1.Controls.Add(Me.mtbRegisterNo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(514, 250)
        Me.Panel1.TabIndex = 4
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(408, 207)
        Me.btnOnBalanceDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 111
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(129, 211)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 110
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 209)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(76, 26)
        Me.Label45.TabIndex = 109
        Me.Label45.Text = "Поступление " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на баланс"
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(151, 208)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpOnBalanceDate.TabIndex = 108
        '
        'tbTotalLength
        '
        Me.tbTotalLength.Enabled = False
        Me.tbTotalLength.Location = New System.Drawing.Point(175, 138)
        Me.tbTotalLength.MaxLength = 50
        Me.tbTotalLength.Name = "tbTotalLength"
        Me.tbTotalLength.Size = New System.Drawing.Size(252, 20)
        Me.tbTotalLength.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(154, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "----"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 13)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Общая протяженность, км"
        '
        'tbIdentificationNo
        '
        Me.tbIdentificationNo.AcceptsReturn = True
        Me.tbIdentificationNo.Location = New System.Drawing.Point(175, 33)
        Me.tbIdentificationNo.MaxLength = 50
        Me.tbIdentificationNo.Name = "tbIdentificationNo"
        Me.tbIdentificationNo.Size = New System.Drawing.Size(252, 20)
        Me.tbIdentificationNo.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(154, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Идентификационный номер"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(17, 393)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(122, 13)
        Me.Label43.TabIndex = 99
        Me.Label43.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(20, 410)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(323, 96)
        Me.rtbChangeReason.TabIndex = 14
        Me.rtbChangeReason.Text = ""
        '
        'TextBox_RegistryGround_PetitionNo
        '
        Me.TextBox_RegistryGround_PetitionNo.Location = New System.Drawing.Point(152, 242)
        Me.TextBox_RegistryGround_PetitionNo.MaxLength = 64
        Me.TextBox_RegistryGround_PetitionNo.Name = "TextBox_RegistryGround_PetitionNo"
        Me.TextBox_RegistryGround_PetitionNo.Size = New System.Drawing.Size(278, 20)
        Me.TextBox_RegistryGround_PetitionNo.TabIndex = 10
        '
        'tbInventaryNo
        '
        Me.tbInventaryNo.Location = New System.Drawing.Point(175, 96)
        Me.tbInventaryNo.MaxLength = 50
        Me.tbInventaryNo.Name = "tbInventaryNo"
        Me.tbInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.tbInventaryNo.TabIndex = 5
        '
        'tbCadNo
        '
        Me.tbCadNo.Location = New System.Drawing.Point(175, 75)
        Me.tbCadNo.MaxLength = 64
        Me.tbCadNo.Name = "tbCadNo"
        Me.tbCadNo.Size = New System.Drawing.Size(252, 20)
        Me.tbCadNo.TabIndex = 4
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(175, 12)
        Me.tbName.MaxLength = 500
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(252, 20)
        Me.tbName.TabIndex = 1
        '
        'B_Petition
        '
        Me.B_Petition.Image = CType(resources.GetObject("B_Petition.Image"), System.Drawing.Image)
        Me.B_Petition.Location = New System.Drawing.Point(409, 261)
        Me.B_Petition.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Petition.Name = "B_Petition"
        Me.B_Petition.Size = New System.Drawing.Size(22, 22)
        Me.B_Petition.TabIndex = 12
        Me.B_Petition.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(130, 266)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 78
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(130, 245)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 77
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(18, 266)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 76
        Me.Label70.Text = "Дата ходатайства"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 245)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 75
        Me.Label71.Text = "Номер ходатайства"
        '
        'DTP_PetitionDate
        '
        Me.DTP_PetitionDate.CustomFormat = " "
        Me.DTP_PetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_PetitionDate.Location = New System.Drawing.Point(152, 262)
        Me.DTP_PetitionDate.Name = "DTP_PetitionDate"
        Me.DTP_PetitionDate.Size = New System.Drawing.Size(256, 20)
        Me.DTP_PetitionDate.TabIndex = 11
        '
        'RTB_Reason
        '
        Me.RTB_Reason.Location = New System.Drawing.Point(20, 296)
        Me.RTB_Reason.Name = "RTB_Reason"
        Me.RTB_Reason.Size = New System.Drawing.Size(323, 96)
        Me.RTB_Reason.TabIndex = 13
        Me.RTB_Reason.Text = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(18, 302)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 67
        Me.Label65.Text = "Основание"
        '
        'cbMove
        '
        Me.cbMove.FormattingEnabled = True
        Me.cbMove.Items.AddRange(New Object() {"предполагается принятие на баланс", "предполагается снятие с баланса", "предполагается передача на баланс в другую организацию", "предполагается к списанию"})
        Me.cbMove.Location = New System.Drawing.Point(21, 185)
        Me.cbMove.Name = "cbMove"
        Me.cbMove.Size = New System.Drawing.Size(408, 21)
        Me.cbMove.TabIndex = 9
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(18, 167)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 13)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "Движение имущества"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(154, 120)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(154, 99)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(154, 78)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "----"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 57)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "----"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'mtbBuildYear
        '
        Me.mtbBuildYear.Location = New System.Drawing.Point(175, 117)
        Me.mtbBuildYear.Mask = "0000"
        Me.mtbBuildYear.Name = "mtbBuildYear"
        Me.mtbBuildYear.Size = New System.Drawing.Size(252, 20)
        Me.mtbBuildYear.TabIndex = 6
        '
        'mtbRegisterNo
        '
        Me.mtbRegisterNo.Enabled = False
        Me.mtbRegisterNo.Location = New System.Drawing.Point(175, 54)
        Me.mtbRegisterNo.Name = "mtbRegisterNo"
        Me.mtbRegisterNo.Size = New System.Drawing.Size(252, 20)
        Me.mtbRegisterNo.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Год ввода в экспл."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Инвентарный номер"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Кадастровый номер"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(52, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Реестровый номер"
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
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpLaw)
        Me.TabControl1.Controls.Add(Me.tpTechPassport)
        Me.TabControl1.Controls.Add(Me.tpRoadConstrElements)
        Me.TabControl1.Controls.Add(Me.tbRoadGeneralInfos)
        Me.TabControl1.Controls.Add(Me.tpRoadCategoriesInfos)
        Me.TabControl1.Controls.Add(Me.tpAttachments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(514, 196)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(506, 152)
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
        Me.tpLaw.Size = New System.Drawing.Size(506, 152)
        Me.tpLaw.TabIndex = 2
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
        Me.tpTechPassport.Size = New System.Drawing.Size(506, 152)
        Me.tpTechPassport.TabIndex = 3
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
        'tpRoadConstrElements
        '
        Me.tpRoadConstrElements.Controls.Add(Me.btnDeleteRoadConstrElements)
        Me.tpRoadConstrElements.Controls.Add(Me.btnEditRoadConstrElements)
        Me.tpRoadConstrElements.Controls.Add(Me.btnAddRoadConstrElements)
        Me.tpRoadConstrElements.Controls.Add(Me.dgvRoadConstrElements)
        Me.tpRoadConstrElements.Location = New System.Drawing.Point(4, 4)
        Me.tpRoadConstrElements.Name = "tpRoadConstrElements"
        Me.tpRoadConstrElements.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRoadConstrElements.Size = New System.Drawing.Size(506, 152)
        Me.tpRoadConstrElements.TabIndex = 4
        Me.tpRoadConstrElements.Text = "Конструктивные элементы"
        Me.tpRoadConstrElements.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadConstrElements
        '
        Me.btnDeleteRoadConstrElements.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRoadConstrElements.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadConstrElements.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteRoadConstrElements.Name = "btnDeleteRoadConstrElements"
        Me.btnDeleteRoadConstrElements.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadConstrElements.TabIndex = 14
        Me.btnDeleteRoadConstrElements.Text = "-"
        Me.btnDeleteRoadConstrElements.UseVisualStyleBackColor = True
        '
        'btnEditRoadConstrElements
        '
        Me.btnEditRoadConstrElements.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditRoadConstrElements.Image = CType(resources.GetObject("btnEditRoadConstrElements.Image"), System.Drawing.Image)
        Me.btnEditRoadConstrElements.Location = New System.Drawing.Point(437, 32)
        Me.btnEditRoadConstrElements.Name = "btnEditRoadConstrElements"
        Me.btnEditRoadConstrElements.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadConstrElements.TabIndex = 13
        Me.btnEditRoadConstrElements.UseVisualStyleBackColor = True
        '
        'btnAddRoadConstrElements
        '
        Me.btnAddRoadConstrElements.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddRoadConstrElements.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadConstrElements.Location = New System.Drawing.Point(437, 3)
        Me.btnAddRoadConstrElements.Name = "btnAddRoadConstrElements"
        Me.btnAddRoadConstrElements.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadConstrElements.TabIndex = 12
        Me.btnAddRoadConstrElements.Text = "+"
        Me.btnAddRoadConstrElements.UseVisualStyleBackColor = True
        '
        'dgvRoadConstrElements
        '
        Me.dgvRoadConstrElements.AllowUserToAddRows = False
        Me.dgvRoadConstrElements.AllowUserToDeleteRows = False
        Me.dgvRoadConstrElements.AllowUserToOrderColumns = True
        Me.dgvRoadConstrElements.AllowUserToResizeRows = False
        Me.dgvRoadConstrElements.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRoadConstrElements.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadConstrElements.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadConstrElements.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRoadConstrElementsStart, Me.colRoadConstrElementsFinish, Me.colRoadConstrElementsLength, Me.colMotorRoadBridges})
        Me.dgvRoadConstrElements.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadConstrElements.Name = "dgvRoadConstrElements"
        Me.dgvRoadConstrElements.ReadOnly = True
        Me.dgvRoadConstrElements.Size = New System.Drawing.Size(426, 168)
        Me.dgvRoadConstrElements.TabIndex = 11
        '
        'colRoadConstrElementsStart
        '
        Me.colRoadConstrElementsStart.HeaderText = "Начало"
        Me.colRoadConstrElementsStart.Name = "colRoadConstrElementsStart"
        Me.colRoadConstrElementsStart.ReadOnly = True
        '
        'colRoadConstrElementsFinish
        '
        Me.colRoadConstrElementsFinish.HeaderText = "Конец"
        Me.colRoadConstrElementsFinish.Name = "colRoadConstrElementsFinish"
        Me.colRoadConstrElementsFinish.ReadOnly = True
        '
        'colRoadConstrElementsLength
        '
        Me.colRoadConstrElementsLength.HeaderText = "Протяженность, м"
        Me.colRoadConstrElementsLength.Name = "colRoadConstrElementsLength"
        Me.colRoadConstrElementsLength.ReadOnly = True
        '
        'colMotorRoadBridges
        '
        Me.colMotorRoadBridges.HeaderText = "Сведения о мостах"
        Me.colMotorRoadBridges.Name = "colMotorRoadBridges"
        Me.colMotorRoadBridges.ReadOnly = True
        Me.colMotorRoadBridges.Visible = False
        '
        'tbRoadGeneralInfos
        '
        Me.tbRoadGeneralInfos.Controls.Add(Me.btnDeleteRoadGeneralInfo)
        Me.tbRoadGeneralInfos.Controls.Add(Me.btnEditRoadGeneralInfo)
        Me.tbRoadGeneralInfos.Controls.Add(Me.btnAddRoadGeneralInfo)
        Me.tbRoadGeneralInfos.Controls.Add(Me.dgvRoadGeneralInfo)
        Me.tbRoadGeneralInfos.Location = New System.Drawing.Point(4, 4)
        Me.tbRoadGeneralInfos.Name = "tbRoadGeneralInfos"
        Me.tbRoadGeneralInfos.Size = New System.Drawing.Size(506, 152)
        Me.tbRoadGeneralInfos.TabIndex = 5
        Me.tbRoadGeneralInfos.Text = "Общие сведения"
        Me.tbRoadGeneralInfos.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadGeneralInfo
        '
        Me.btnDeleteRoadGeneralInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRoadGeneralInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadGeneralInfo.Location = New System.Drawing.Point(436, 61)
        Me.btnDeleteRoadGeneralInfo.Name = "btnDeleteRoadGeneralInfo"
        Me.btnDeleteRoadGeneralInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadGeneralInfo.TabIndex = 14
        Me.btnDeleteRoadGeneralInfo.Text = "-"
        Me.btnDeleteRoadGeneralInfo.UseVisualStyleBackColor = True
        '
        'btnEditRoadGeneralInfo
        '
        Me.btnEditRoadGeneralInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditRoadGeneralInfo.Image = CType(resources.GetObject("btnEditRoadGeneralInfo.Image"), System.Drawing.Image)
        Me.btnEditRoadGeneralInfo.Location = New System.Drawing.Point(436, 32)
        Me.btnEditRoadGeneralInfo.Name = "btnEditRoadGeneralInfo"
        Me.btnEditRoadGeneralInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadGeneralInfo.TabIndex = 13
        Me.btnEditRoadGeneralInfo.UseVisualStyleBackColor = True
        '
        'btnAddRoadGeneralInfo
        '
        Me.btnAddRoadGeneralInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddRoadGeneralInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadGeneralInfo.Location = New System.Drawing.Point(436, 3)
        Me.btnAddRoadGeneralInfo.Name = "btnAddRoadGeneralInfo"
        Me.btnAddRoadGeneralInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadGeneralInfo.TabIndex = 12
        Me.btnAddRoadGeneralInfo.Text = "+"
        Me.btnAddRoadGeneralInfo.UseVisualStyleBackColor = True
        '
        'dgvRoadGeneralInfo
        '
        Me.dgvRoadGeneralInfo.AllowUserToAddRows = False
        Me.dgvRoadGeneralInfo.AllowUserToDeleteRows = False
        Me.dgvRoadGeneralInfo.AllowUserToOrderColumns = True
        Me.dgvRoadGeneralInfo.AllowUserToResizeRows = False
        Me.dgvRoadGeneralInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRoadGeneralInfo.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadGeneralInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadGeneralInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRoadGeneralInfoDate, Me.colRoadGeneralInfo})
        Me.dgvRoadGeneralInfo.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadGeneralInfo.Name = "dgvRoadGeneralInfo"
        Me.dgvRoadGeneralInfo.ReadOnly = True
        Me.dgvRoadGeneralInfo.Size = New System.Drawing.Size(426, 150)
        Me.dgvRoadGeneralInfo.TabIndex = 11
        '
        'colRoadGeneralInfoDate
        '
        DataGridViewCellStyle1.Format = "d"
        Me.colRoadGeneralInfoDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.colRoadGeneralInfoDate.HeaderText = "Дата"
        Me.colRoadGeneralInfoDate.Name = "colRoadGeneralInfoDate"
        Me.colRoadGeneralInfoDate.ReadOnly = True
        '
        'colRoadGeneralInfo
        '
        Me.colRoadGeneralInfo.HeaderText = "Общие сведения"
        Me.colRoadGeneralInfo.Name = "colRoadGeneralInfo"
        Me.colRoadGeneralInfo.ReadOnly = True
        Me.colRoadGeneralInfo.Visible = False
        '
        'tpRoadCategoriesInfos
        '
        Me.tpRoadCategoriesInfos.Controls.Add(Me.btnDeleteRoadCategoriesInfo)
        Me.tpRoadCategoriesInfos.Controls.Add(Me.btnEditRoadCategoriesInfo)
        Me.tpRoadCategoriesInfos.Controls.Add(Me.btnAddRoadCategoriesInfo)
        Me.tpRoadCategoriesInfos.Controls.Add(Me.dgvRoadCategoriesInfos)
        Me.tpRoadCategoriesInfos.Location = New System.Drawing.Point(4, 4)
        Me.tpRoadCategoriesInfos.Name = "tpRoadCategoriesInfos"
        Me.tpRoadCategoriesInfos.Size = New System.Drawing.Size(506, 152)
        Me.tpRoadCategoriesInfos.TabIndex = 6
        Me.tpRoadCategoriesInfos.Text = "Категории"
        Me.tpRoadCategoriesInfos.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadCategoriesInfo
        '
        Me.btnDeleteRoadCategoriesInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRoadCategoriesInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadCategoriesInfo.Location = New System.Drawing.Point(436, 61)
        Me.btnDeleteRoadCategoriesInfo.Name = "btnDeleteRoadCategoriesInfo"
        Me.btnDeleteRoadCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadCategoriesInfo.TabIndex = 17
        Me.btnDeleteRoadCategoriesInfo.Text = "-"
        Me.btnDeleteRoadCategoriesInfo.UseVisualStyleBackColor = True
        '
        'btnEditRoadCategoriesInfo
        '
        Me.btnEditRoadCategoriesInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditRoadCategoriesInfo.Image = CType(resources.GetObject("btnEditRoadCategoriesInfo.Image"), System.Drawing.Image)
        Me.btnEditRoadCategoriesInfo.Location = New System.Drawing.Point(436, 32)
        Me.btnEditRoadCategoriesInfo.Name = "btnEditRoadCategoriesInfo"
        Me.btnEditRoadCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadCategoriesInfo.TabIndex = 16
        Me.btnEditRoadCategoriesInfo.UseVisualStyleBackColor = True
        '
        'btnAddRoadCategoriesInfo
        '
        Me.btnAddRoadCategoriesInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddRoadCategoriesInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadCategoriesInfo.Location = New System.Drawing.Point(436, 3)
        Me.btnAddRoadCategoriesInfo.Name = "btnAddRoadCategoriesInfo"
        Me.btnAddRoadCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadCategoriesInfo.TabIndex = 15
        Me.btnAddRoadCategoriesInfo.Text = "+"
        Me.btnAddRoadCategoriesInfo.UseVisualStyleBackColor = True
        '
        'dgvRoadCategoriesInfos
        '
        Me.dgvRoadCategoriesInfos.AllowUserToAddRows = False
        Me.dgvRoadCategoriesInfos.AllowUserToDeleteRows = False
        Me.dgvRoadCategoriesInfos.AllowUserToOrderColumns = True
        Me.dgvRoadCategoriesInfos.AllowUserToResizeRows = False
        Me.dgvRoadCategoriesInfos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRoadCategoriesInfos.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadCategoriesInfos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadCategoriesInfos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgvRoadCategoriesInfos.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadCategoriesInfos.Name = "dgvRoadCategoriesInfos"
        Me.dgvRoadCategoriesInfos.ReadOnly = True
        Me.dgvRoadCategoriesInfos.Size = New System.Drawing.Size(426, 150)
        Me.dgvRoadCategoriesInfos.TabIndex = 12
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.Format = "d"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Категория"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'tpAttachments
        '
        Me.tpAttachments.Controls.Add(Me.btnEditAttachment)
        Me.tpAttachments.Controls.Add(Me.btnRemoveAttachment)
        Me.tpAttachments.Controls.Add(Me.btnAddAttachment)
        Me.tpAttachments.Location = New System.Drawing.Point(4, 4)
        Me.tpAttachments.Name = "tpAttachments"
        Me.tpAttachments.Size = New System.Drawing.Size(506, 152)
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
        Me.btnEditAttachment.TabIndex = 27
        Me.btnEditAttachment.UseVisualStyleBackColor = True
        '
        'btnRemoveAttachment
        '
        Me.btnRemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveAttachment.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveAttachment.Name = "btnRemoveAttachment"
        Me.btnRemoveAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveAttachment.TabIndex = 26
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
        Me.btnAddAttachment.TabIndex = 25
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'MotorRoadAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(514, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MotorRoadAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form2"
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tpLaw.ResumeLayout(False)
        Me.tpTechPassport.ResumeLayout(False)
        Me.tpRoadConstrElements.ResumeLayout(False)
        CType(Me.dgvRoadConstrElements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRoadGeneralInfos.ResumeLayout(False)
        CType(Me.dgvRoadGeneralInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRoadCategoriesInfos.ResumeLayout(False)
        CType(Me.dgvRoadCategoriesInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAttachments.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbTotalLength As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbIdentificationNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents rtbChangeReason As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox_RegistryGround_PetitionNo As System.Windows.Forms.TextBox
    Friend WithEvents tbInventaryNo As System.Windows.Forms.TextBox
    Friend WithEvents tbCadNo As System.Windows.Forms.TextBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents B_Petition As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents DTP_PetitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents RTB_Reason As System.Windows.Forms.RichTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents cbMove As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents mtbBuildYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbRegisterNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tpLaw As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveLaw As System.Windows.Forms.Button
    Friend WithEvents btnEditLaw As System.Windows.Forms.Button
    Friend WithEvents btnAddLaw As System.Windows.Forms.Button
    Friend WithEvents tpTechPassport As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnEditTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnAddTechPassport As System.Windows.Forms.Button
    Friend WithEvents tpRoadConstrElements As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadConstrElements As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadConstrElements As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadConstrElements As System.Windows.Forms.Button
    Friend WithEvents dgvRoadConstrElements As System.Windows.Forms.DataGridView
    Friend WithEvents colRoadConstrElementsStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadConstrElementsFinish As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadConstrElementsLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMotorRoadBridges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbRoadGeneralInfos As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadGeneralInfo As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadGeneralInfo As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadGeneralInfo As System.Windows.Forms.Button
    Friend WithEvents dgvRoadGeneralInfo As System.Windows.Forms.DataGridView
    Friend WithEvents colRoadGeneralInfoDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadGeneralInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpRoadCategoriesInfos As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents dgvRoadCategoriesInfos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tpAttachments As System.Windows.Forms.TabPage
    Friend WithEvents btnEditAttachment As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAttachment As System.Windows.Forms.Button
    Friend WithEvents btnAddAttachment As System.Windows.Forms.Button
End Class
