<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransportAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransportAddEditForm))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.cbTransportColor = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.mtbDescription = New System.Windows.Forms.MaskedTextBox()
        Me.TextBoxRegistrationCertificateNo = New System.Windows.Forms.TextBox()
        Me.TextBoxRegistrationCertificateSeries = New System.Windows.Forms.TextBox()
        Me.TextBoxCarbodyNo = New System.Windows.Forms.TextBox()
        Me.TextBoxChassisNo = New System.Windows.Forms.TextBox()
        Me.TextBoxEngineNo = New System.Windows.Forms.TextBox()
        Me.TextBoxRegistrationSign = New System.Windows.Forms.TextBox()
        Me.TextBoxInventaryNo = New System.Windows.Forms.TextBox()
        Me.TextBoxVIN = New System.Windows.Forms.TextBox()
        Me.TextBoxModel = New System.Windows.Forms.TextBox()
        Me.TextBox_RegistryGround_PetitionNo = New System.Windows.Forms.TextBox()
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
        Me.BtnDataTPClear = New System.Windows.Forms.Button()
        Me.BtnCalendarClear = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MaskedTextBox9 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox10 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox11 = New System.Windows.Forms.MaskedTextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.MaskedTextBox16 = New System.Windows.Forms.MaskedTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cbTransportCategory = New System.Windows.Forms.ComboBox()
        Me.cbTransportType = New System.Windows.Forms.ComboBox()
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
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
        Me.tpAttachments.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(390, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(309, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(228, 11)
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
        Me.Panel3.Size = New System.Drawing.Size(477, 5)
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
        Me.Panel2.Size = New System.Drawing.Size(477, 46)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(477, 450)
        Me.SplitContainer1.SplitterDistance = 268
        Me.SplitContainer1.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.cbTransportColor)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.mtbDescription)
        Me.Panel1.Controls.Add(Me.TextBoxRegistrationCertificateNo)
        Me.Panel1.Controls.Add(Me.TextBoxRegistrationCertificateSeries)
        Me.Panel1.Controls.Add(Me.TextBoxCarbodyNo)
        Me.Panel1.Controls.Add(Me.TextBoxChassisNo)
        Me.Panel1.Controls.Add(Me.TextBoxEngineNo)
        Me.Panel1.Controls.Add(Me.TextBoxRegistrationSign)
        Me.Panel1.Controls.Add(Me.TextBoxInventaryNo)
        Me.Panel1.Controls.Add(Me.TextBoxVIN)
        Me.Panel1.Controls.Add(Me.TextBoxModel)
        Me.Panel1.Controls.Add(Me.TextBox_RegistryGround_PetitionNo)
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
        Me.Panel1.Controls.Add(Me.BtnDataTPClear)
        Me.Panel1.Controls.Add(Me.BtnCalendarClear)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.MaskedTextBox9)
        Me.Panel1.Controls.Add(Me.MaskedTextBox10)
        Me.Panel1.Controls.Add(Me.MaskedTextBox11)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.MaskedTextBox16)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.cbTransportCategory)
        Me.Panel1.Controls.Add(Me.cbTransportType)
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
        Me.Panel1.Size = New System.Drawing.Size(477, 268)
        Me.Panel1.TabIndex = 7
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(406, 526)
        Me.btnOnBalanceDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 114
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(127, 530)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 113
        Me.Label18.Text = "----"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 528)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 26)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "Поступление " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на баланс"
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(149, 527)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpOnBalanceDate.TabIndex = 111
        '
        'cbTransportColor
        '
        Me.cbTransportColor.AutoCompleteCustomSource.AddRange(New String() {"A", "B", "C", "D"})
        Me.cbTransportColor.FormattingEnabled = True
        Me.cbTransportColor.Items.AddRange(New Object() {"A", "B", "C", "D"})
        Me.cbTransportColor.Location = New System.Drawing.Point(175, 268)
        Me.cbTransportColor.Name = "cbTransportColor"
        Me.cbTransportColor.Size = New System.Drawing.Size(252, 21)
        Me.cbTransportColor.TabIndex = 110
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 713)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 13)
        Me.Label17.TabIndex = 109
        Me.Label17.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(16, 729)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(340, 96)
        Me.rtbChangeReason.TabIndex = 108
        Me.rtbChangeReason.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(154, 462)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "----"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 462)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(148, 13)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "Адрес местоположения"
        '
        'mtbDescription
        '
        Me.mtbDescription.Location = New System.Drawing.Point(175, 459)
        Me.mtbDescription.Name = "mtbDescription"
        Me.mtbDescription.Size = New System.Drawing.Size(252, 20)
        Me.mtbDescription.TabIndex = 105
        '
        'TextBoxRegistrationCertificateNo
        '
        Me.TextBoxRegistrationCertificateNo.Location = New System.Drawing.Point(175, 331)
        Me.TextBoxRegistrationCertificateNo.MaxLength = 30
        Me.TextBoxRegistrationCertificateNo.Name = "TextBoxRegistrationCertificateNo"
        Me.TextBoxRegistrationCertificateNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxRegistrationCertificateNo.TabIndex = 104
        '
        'TextBoxRegistrationCertificateSeries
        '
        Me.TextBoxRegistrationCertificateSeries.Location = New System.Drawing.Point(175, 310)
        Me.TextBoxRegistrationCertificateSeries.MaxLength = 32
        Me.TextBoxRegistrationCertificateSeries.Name = "TextBoxRegistrationCertificateSeries"
        Me.TextBoxRegistrationCertificateSeries.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxRegistrationCertificateSeries.TabIndex = 103
        '
        'TextBoxCarbodyNo
        '
        Me.TextBoxCarbodyNo.Location = New System.Drawing.Point(175, 247)
        Me.TextBoxCarbodyNo.MaxLength = 32
        Me.TextBoxCarbodyNo.Name = "TextBoxCarbodyNo"
        Me.TextBoxCarbodyNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxCarbodyNo.TabIndex = 102
        '
        'TextBoxChassisNo
        '
        Me.TextBoxChassisNo.Location = New System.Drawing.Point(175, 226)
        Me.TextBoxChassisNo.MaxLength = 32
        Me.TextBoxChassisNo.Name = "TextBoxChassisNo"
        Me.TextBoxChassisNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxChassisNo.TabIndex = 101
        '
        'TextBoxEngineNo
        '
        Me.TextBoxEngineNo.Location = New System.Drawing.Point(175, 205)
        Me.TextBoxEngineNo.MaxLength = 32
        Me.TextBoxEngineNo.Name = "TextBoxEngineNo"
        Me.TextBoxEngineNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxEngineNo.TabIndex = 100
        '
        'TextBoxRegistrationSign
        '
        Me.TextBoxRegistrationSign.Location = New System.Drawing.Point(175, 141)
        Me.TextBoxRegistrationSign.MaxLength = 20
        Me.TextBoxRegistrationSign.Name = "TextBoxRegistrationSign"
        Me.TextBoxRegistrationSign.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxRegistrationSign.TabIndex = 99
        '
        'TextBoxInventaryNo
        '
        Me.TextBoxInventaryNo.Location = New System.Drawing.Point(175, 119)
        Me.TextBoxInventaryNo.MaxLength = 50
        Me.TextBoxInventaryNo.Name = "TextBoxInventaryNo"
        Me.TextBoxInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxInventaryNo.TabIndex = 98
        '
        'TextBoxVIN
        '
        Me.TextBoxVIN.Location = New System.Drawing.Point(175, 98)
        Me.TextBoxVIN.MaxLength = 20
        Me.TextBoxVIN.Name = "TextBoxVIN"
        Me.TextBoxVIN.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxVIN.TabIndex = 97
        '
        'TextBoxModel
        '
        Me.TextBoxModel.Location = New System.Drawing.Point(175, 12)
        Me.TextBoxModel.MaxLength = 256
        Me.TextBoxModel.Name = "TextBoxModel"
        Me.TextBoxModel.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxModel.TabIndex = 96
        '
        'TextBox_RegistryGround_PetitionNo
        '
        Me.TextBox_RegistryGround_PetitionNo.Location = New System.Drawing.Point(149, 558)
        Me.TextBox_RegistryGround_PetitionNo.MaxLength = 64
        Me.TextBox_RegistryGround_PetitionNo.Name = "TextBox_RegistryGround_PetitionNo"
        Me.TextBox_RegistryGround_PetitionNo.Size = New System.Drawing.Size(278, 20)
        Me.TextBox_RegistryGround_PetitionNo.TabIndex = 95
        '
        'B_Petition
        '
        Me.B_Petition.Image = CType(resources.GetObject("B_Petition.Image"), System.Drawing.Image)
        Me.B_Petition.Location = New System.Drawing.Point(406, 578)
        Me.B_Petition.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Petition.Name = "B_Petition"
        Me.B_Petition.Size = New System.Drawing.Size(22, 22)
        Me.B_Petition.TabIndex = 86
        Me.B_Petition.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(128, 582)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 85
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(128, 561)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(16, 582)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "Дата ходатайства"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 561)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 82
        Me.Label71.Text = "Номер ходатайства"
        '
        'DTP_PetitionDate
        '
        Me.DTP_PetitionDate.CustomFormat = " "
        Me.DTP_PetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_PetitionDate.Location = New System.Drawing.Point(149, 579)
        Me.DTP_PetitionDate.Name = "DTP_PetitionDate"
        Me.DTP_PetitionDate.Size = New System.Drawing.Size(256, 20)
        Me.DTP_PetitionDate.TabIndex = 81
        '
        'CB_OKOF
        '
        Me.CB_OKOF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_OKOF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_OKOF.FormattingEnabled = True
        Me.CB_OKOF.Location = New System.Drawing.Point(175, 436)
        Me.CB_OKOF.Name = "CB_OKOF"
        Me.CB_OKOF.Size = New System.Drawing.Size(252, 21)
        Me.CB_OKOF.TabIndex = 77
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(115, 439)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 13)
        Me.Label66.TabIndex = 76
        Me.Label66.Text = "ОКОФ"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(154, 439)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 75
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(404, 661)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 74
        '
        'RTB_Reason
        '
        Me.RTB_Reason.Location = New System.Drawing.Point(16, 616)
        Me.RTB_Reason.Name = "RTB_Reason"
        Me.RTB_Reason.Size = New System.Drawing.Size(340, 96)
        Me.RTB_Reason.TabIndex = 73
        Me.RTB_Reason.Text = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(13, 598)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "Основание"
        '
        'CB_Move
        '
        Me.CB_Move.FormattingEnabled = True
        Me.CB_Move.Items.AddRange(New Object() {"предполагается принятие на баланс", "предполагается снятие с баланса", "предполагается передача на баланс в другую организацию", "предполагается к списанию"})
        Me.CB_Move.Location = New System.Drawing.Point(16, 504)
        Me.CB_Move.Name = "CB_Move"
        Me.CB_Move.Size = New System.Drawing.Size(411, 21)
        Me.CB_Move.TabIndex = 71
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(13, 488)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 13)
        Me.Label64.TabIndex = 70
        Me.Label64.Text = "Движение имущества"
        '
        'BtnDataTPClear
        '
        Me.BtnDataTPClear.Image = CType(resources.GetObject("BtnDataTPClear.Image"), System.Drawing.Image)
        Me.BtnDataTPClear.Location = New System.Drawing.Point(405, 351)
        Me.BtnDataTPClear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDataTPClear.Name = "BtnDataTPClear"
        Me.BtnDataTPClear.Size = New System.Drawing.Size(22, 22)
        Me.BtnDataTPClear.TabIndex = 69
        Me.BtnDataTPClear.UseVisualStyleBackColor = True
        '
        'BtnCalendarClear
        '
        Me.BtnCalendarClear.Image = CType(resources.GetObject("BtnCalendarClear.Image"), System.Drawing.Image)
        Me.BtnCalendarClear.Location = New System.Drawing.Point(405, 161)
        Me.BtnCalendarClear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCalendarClear.Name = "BtnCalendarClear"
        Me.BtnCalendarClear.Size = New System.Drawing.Size(22, 22)
        Me.BtnCalendarClear.TabIndex = 68
        Me.BtnCalendarClear.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(154, 418)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "----"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(154, 397)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "----"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(154, 376)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "----"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(86, 418)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "Примечание"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 397)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(142, 13)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Максимальная масса (кг.)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 376)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 13)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Разрешенная масса (кг.)"
        '
        'MaskedTextBox9
        '
        Me.MaskedTextBox9.Location = New System.Drawing.Point(175, 415)
        Me.MaskedTextBox9.Name = "MaskedTextBox9"
        Me.MaskedTextBox9.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox9.TabIndex = 61
        '
        'MaskedTextBox10
        '
        Me.MaskedTextBox10.Location = New System.Drawing.Point(175, 394)
        Me.MaskedTextBox10.Name = "MaskedTextBox10"
        Me.MaskedTextBox10.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox10.TabIndex = 60
        '
        'MaskedTextBox11
        '
        Me.MaskedTextBox11.Location = New System.Drawing.Point(175, 373)
        Me.MaskedTextBox11.Name = "MaskedTextBox11"
        Me.MaskedTextBox11.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox11.TabIndex = 59
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(154, 165)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 13)
        Me.Label59.TabIndex = 58
        Me.Label59.Text = "----"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(56, 165)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 13)
        Me.Label60.TabIndex = 57
        Me.Label60.Text = "Дата регистрации"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = " "
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(175, 162)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(229, 20)
        Me.DateTimePicker2.TabIndex = 56
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(154, 334)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 55
        Me.Label43.Text = "----"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(154, 355)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 54
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(154, 313)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 13)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "----"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(154, 292)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "----"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(154, 269)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 49
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(154, 248)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 48
        Me.Label50.Text = "----"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(45, 334)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(111, 13)
        Me.Label51.TabIndex = 47
        Me.Label51.Text = "Номер паспорта т.с."
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(53, 355)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(103, 13)
        Me.Label52.TabIndex = 46
        Me.Label52.Text = "Дата паспорта т.с."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(48, 313)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(108, 13)
        Me.Label53.TabIndex = 45
        Me.Label53.Text = "Серия паспорта т.с."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(34, 291)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(122, 13)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "Мощн. двигателя (л.с.)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(124, 271)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 13)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "Цвет"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label58.Location = New System.Drawing.Point(70, 250)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 13)
        Me.Label58.TabIndex = 40
        Me.Label58.Text = "Кузов (рама) №"
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(175, 289)
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox16.TabIndex = 13
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(67, 229)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 13)
        Me.Label42.TabIndex = 31
        Me.Label42.Text = "Шасси (рама) №"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(80, 208)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Двигатель №"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(154, 229)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 13)
        Me.Label40.TabIndex = 29
        Me.Label40.Text = "----"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(154, 208)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 13)
        Me.Label39.TabIndex = 28
        Me.Label39.Text = "----"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(154, 187)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(154, 122)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(154, 101)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "----"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "----"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(154, 58)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "----"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(154, 144)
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
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = " "
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(175, 352)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(229, 20)
        Me.DateTimePicker1.TabIndex = 17
        '
        'cbTransportCategory
        '
        Me.cbTransportCategory.AutoCompleteCustomSource.AddRange(New String() {"A", "B", "C", "D"})
        Me.cbTransportCategory.FormattingEnabled = True
        Me.cbTransportCategory.Items.AddRange(New Object() {"A", "B", "C", "D"})
        Me.cbTransportCategory.Location = New System.Drawing.Point(175, 55)
        Me.cbTransportCategory.Name = "cbTransportCategory"
        Me.cbTransportCategory.Size = New System.Drawing.Size(252, 21)
        Me.cbTransportCategory.TabIndex = 4
        '
        'cbTransportType
        '
        Me.cbTransportType.FormattingEnabled = True
        Me.cbTransportType.Location = New System.Drawing.Point(175, 33)
        Me.cbTransportType.Name = "cbTransportType"
        Me.cbTransportType.Size = New System.Drawing.Size(252, 21)
        Me.cbTransportType.TabIndex = 2
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(175, 184)
        Me.MaskedTextBox6.Mask = "0000"
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox6.TabIndex = 8
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Enabled = False
        Me.MaskedTextBox3.Location = New System.Drawing.Point(175, 77)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox3.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Год ввода в экспл."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Инвентарный номер"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Идент. номер (VIN)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(52, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Реестровый номер"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(87, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Категория"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Регистрационный знак"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Тип т.с."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Марка,модель"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpAttachments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(477, 178)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(469, 152)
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
        'tpAttachments
        '
        Me.tpAttachments.Controls.Add(Me.btnEditAttachment)
        Me.tpAttachments.Controls.Add(Me.btnRemoveAttachment)
        Me.tpAttachments.Controls.Add(Me.btnAddAttachment)
        Me.tpAttachments.Location = New System.Drawing.Point(4, 4)
        Me.tpAttachments.Name = "tpAttachments"
        Me.tpAttachments.Size = New System.Drawing.Size(469, 152)
        Me.tpAttachments.TabIndex = 2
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
        Me.btnEditAttachment.TabIndex = 33
        Me.btnEditAttachment.UseVisualStyleBackColor = True
        '
        'btnRemoveAttachment
        '
        Me.btnRemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveAttachment.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveAttachment.Name = "btnRemoveAttachment"
        Me.btnRemoveAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveAttachment.TabIndex = 32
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
        Me.btnAddAttachment.TabIndex = 31
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'TransportAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(477, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TransportAddEditForm"
        Me.ShowInTaskbar = False
        Me.Text = "Form8"
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tpAttachments.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rtbChangeReason As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents mtbDescription As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxRegistrationCertificateNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRegistrationCertificateSeries As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCarbodyNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxChassisNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEngineNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRegistrationSign As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInventaryNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxModel As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RegistryGround_PetitionNo As System.Windows.Forms.TextBox
    Friend WithEvents B_Petition As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents DTP_PetitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB_OKOF As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents RTB_Reason As System.Windows.Forms.RichTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents CB_Move As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents BtnDataTPClear As System.Windows.Forms.Button
    Friend WithEvents BtnCalendarClear As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbTransportCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cbTransportType As System.Windows.Forms.ComboBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cbTransportColor As System.Windows.Forms.ComboBox
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tpAttachments As TabPage
    Friend WithEvents btnEditAttachment As Button
    Friend WithEvents btnRemoveAttachment As Button
    Friend WithEvents btnAddAttachment As Button
End Class
