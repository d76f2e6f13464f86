<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntellectualPropertyItemAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntellectualPropertyItemAddEditForm))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.tbDevelopDocName = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.tbSecurityDocName = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tbTechnicalDocName = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tbDepreciationPeriod = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cbOKOF = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.tbEvaluationMethod = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tbFinancingSource = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnClearTechnicalDocDate = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtpTechnicalDocDate = New System.Windows.Forms.DateTimePicker()
        Me.tbTechnicalDocNo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbDevelopmentAuthors = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbDeveloper = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tbCustomer = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnClearDevelopmentFinishDate = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtpDevelopmentFinishDate = New System.Windows.Forms.DateTimePicker()
        Me.btnClearDevelopmentStartDate = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtpDevelopmentStartDate = New System.Windows.Forms.DateTimePicker()
        Me.btnClearSecurityDocDate = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpSecurityDocDate = New System.Windows.Forms.DateTimePicker()
        Me.tbSecurityDocNo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnClearDevelopDocDate = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpDevelopDocDate = New System.Windows.Forms.DateTimePicker()
        Me.tbDevelopDocNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbNIOKRCode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbNIOKRType = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbRegistryGround_PetitionNo = New System.Windows.Forms.TextBox()
        Me.tbInventaryNo = New System.Windows.Forms.TextBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.btnClearPetition = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.dtbPetitionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbReason = New System.Windows.Forms.RichTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cbMove = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.mtbBuildYear = New System.Windows.Forms.MaskedTextBox()
        Me.mtbRegisterNo = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel2.Size = New System.Drawing.Size(476, 46)
        Me.Panel2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(476, 5)
        Me.Panel3.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(389, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(308, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(227, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Size = New System.Drawing.Size(476, 450)
        Me.SplitContainer1.SplitterDistance = 268
        Me.SplitContainer1.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Controls.Add(Me.tbDevelopDocName)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.tbSecurityDocName)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.tbTechnicalDocName)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.tbDepreciationPeriod)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.cbOKOF)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.tbEvaluationMethod)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.tbFinancingSource)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.btnClearTechnicalDocDate)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.dtpTechnicalDocDate)
        Me.Panel1.Controls.Add(Me.tbTechnicalDocNo)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.tbDevelopmentAuthors)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.tbDeveloper)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.tbCustomer)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.btnClearDevelopmentFinishDate)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.dtpDevelopmentFinishDate)
        Me.Panel1.Controls.Add(Me.btnClearDevelopmentStartDate)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.dtpDevelopmentStartDate)
        Me.Panel1.Controls.Add(Me.btnClearSecurityDocDate)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.dtpSecurityDocDate)
        Me.Panel1.Controls.Add(Me.tbSecurityDocNo)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.btnClearDevelopDocDate)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.dtpDevelopDocDate)
        Me.Panel1.Controls.Add(Me.tbDevelopDocNo)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.tbNIOKRCode)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.tbNIOKRType)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.tbRegistryGround_PetitionNo)
        Me.Panel1.Controls.Add(Me.tbInventaryNo)
        Me.Panel1.Controls.Add(Me.tbName)
        Me.Panel1.Controls.Add(Me.btnClearPetition)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.dtbPetitionDate)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.rtbReason)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.cbMove)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.mtbBuildYear)
        Me.Panel1.Controls.Add(Me.mtbRegisterNo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 268)
        Me.Panel1.TabIndex = 10
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(406, 628)
        Me.btnOnBalanceDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 169
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(127, 632)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 168
        Me.Label48.Text = "----"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(16, 630)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(76, 26)
        Me.Label49.TabIndex = 167
        Me.Label49.Text = "Поступление " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на баланс"
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(149, 629)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpOnBalanceDate.TabIndex = 166
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 813)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(122, 13)
        Me.Label47.TabIndex = 165
        Me.Label47.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(19, 829)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(340, 96)
        Me.rtbChangeReason.TabIndex = 164
        Me.rtbChangeReason.Text = ""
        '
        'tbDevelopDocName
        '
        Me.tbDevelopDocName.Location = New System.Drawing.Point(175, 148)
        Me.tbDevelopDocName.MaxLength = 500
        Me.tbDevelopDocName.Name = "tbDevelopDocName"
        Me.tbDevelopDocName.Size = New System.Drawing.Size(252, 20)
        Me.tbDevelopDocName.TabIndex = 163
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(154, 149)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 13)
        Me.Label45.TabIndex = 162
        Me.Label45.Text = "----"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label46.Location = New System.Drawing.Point(5, 142)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(151, 26)
        Me.Label46.TabIndex = 161
        Me.Label46.Text = "Документ-основание " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разработки - Наименование"
        '
        'tbSecurityDocName
        '
        Me.tbSecurityDocName.Location = New System.Drawing.Point(175, 348)
        Me.tbSecurityDocName.MaxLength = 500
        Me.tbSecurityDocName.Name = "tbSecurityDocName"
        Me.tbSecurityDocName.Size = New System.Drawing.Size(252, 20)
        Me.tbSecurityDocName.TabIndex = 160
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(154, 349)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 159
        Me.Label43.Text = "----"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.Location = New System.Drawing.Point(41, 346)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(115, 26)
        Me.Label44.TabIndex = 158
        Me.Label44.Text = "Охранный документ -" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Наименование"
        '
        'tbTechnicalDocName
        '
        Me.tbTechnicalDocName.Location = New System.Drawing.Point(175, 418)
        Me.tbTechnicalDocName.MaxLength = 500
        Me.tbTechnicalDocName.Name = "tbTechnicalDocName"
        Me.tbTechnicalDocName.Size = New System.Drawing.Size(252, 20)
        Me.tbTechnicalDocName.TabIndex = 157
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(154, 419)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 13)
        Me.Label41.TabIndex = 156
        Me.Label41.Text = "----"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label42.Location = New System.Drawing.Point(24, 415)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(132, 26)
        Me.Label42.TabIndex = 155
        Me.Label42.Text = "Технический документ - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Наименование"
        '
        'tbDepreciationPeriod
        '
        Me.tbDepreciationPeriod.Location = New System.Drawing.Point(175, 545)
        Me.tbDepreciationPeriod.MaxLength = 500
        Me.tbDepreciationPeriod.Name = "tbDepreciationPeriod"
        Me.tbDepreciationPeriod.Size = New System.Drawing.Size(252, 20)
        Me.tbDepreciationPeriod.TabIndex = 154
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(154, 549)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 153
        Me.Label34.Text = "----"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.Location = New System.Drawing.Point(54, 549)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 13)
        Me.Label36.TabIndex = 152
        Me.Label36.Text = "Срок амортизации"
        '
        'cbOKOF
        '
        Me.cbOKOF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbOKOF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbOKOF.FormattingEnabled = True
        Me.cbOKOF.Location = New System.Drawing.Point(175, 568)
        Me.cbOKOF.Name = "cbOKOF"
        Me.cbOKOF.Size = New System.Drawing.Size(252, 21)
        Me.cbOKOF.TabIndex = 151
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(115, 571)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 13)
        Me.Label66.TabIndex = 150
        Me.Label66.Text = "ОКОФ"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(154, 571)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 149
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEvaluationMethod
        '
        Me.tbEvaluationMethod.Location = New System.Drawing.Point(175, 523)
        Me.tbEvaluationMethod.MaxLength = 500
        Me.tbEvaluationMethod.Name = "tbEvaluationMethod"
        Me.tbEvaluationMethod.Size = New System.Drawing.Size(252, 20)
        Me.tbEvaluationMethod.TabIndex = 148
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(154, 527)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 13)
        Me.Label39.TabIndex = 147
        Me.Label39.Text = "----"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label40.Location = New System.Drawing.Point(78, 527)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 13)
        Me.Label40.TabIndex = 146
        Me.Label40.Text = "Метод оценки"
        '
        'tbFinancingSource
        '
        Me.tbFinancingSource.Location = New System.Drawing.Point(175, 501)
        Me.tbFinancingSource.MaxLength = 500
        Me.tbFinancingSource.Name = "tbFinancingSource"
        Me.tbFinancingSource.Size = New System.Drawing.Size(252, 20)
        Me.tbFinancingSource.TabIndex = 145
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(154, 505)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 144
        Me.Label32.Text = "----"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.Location = New System.Drawing.Point(31, 499)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 26)
        Me.Label33.TabIndex = 143
        Me.Label33.Text = "Источник " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "финансирования работ"
        '
        'btnClearTechnicalDocDate
        '
        Me.btnClearTechnicalDocDate.Image = CType(resources.GetObject("btnClearTechnicalDocDate.Image"), System.Drawing.Image)
        Me.btnClearTechnicalDocDate.Location = New System.Drawing.Point(405, 466)
        Me.btnClearTechnicalDocDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearTechnicalDocDate.Name = "btnClearTechnicalDocDate"
        Me.btnClearTechnicalDocDate.Size = New System.Drawing.Size(22, 22)
        Me.btnClearTechnicalDocDate.TabIndex = 139
        Me.btnClearTechnicalDocDate.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(154, 470)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 138
        Me.Label27.Text = "----"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 470)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(132, 26)
        Me.Label28.TabIndex = 137
        Me.Label28.Text = "Технический документ - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Дата"
        '
        'dtpTechnicalDocDate
        '
        Me.dtpTechnicalDocDate.CustomFormat = " "
        Me.dtpTechnicalDocDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTechnicalDocDate.Location = New System.Drawing.Point(175, 467)
        Me.dtpTechnicalDocDate.Name = "dtpTechnicalDocDate"
        Me.dtpTechnicalDocDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpTechnicalDocDate.TabIndex = 136
        '
        'tbTechnicalDocNo
        '
        Me.tbTechnicalDocNo.Location = New System.Drawing.Point(175, 444)
        Me.tbTechnicalDocNo.MaxLength = 500
        Me.tbTechnicalDocNo.Name = "tbTechnicalDocNo"
        Me.tbTechnicalDocNo.Size = New System.Drawing.Size(252, 20)
        Me.tbTechnicalDocNo.TabIndex = 135
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(154, 445)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 134
        Me.Label29.Text = "----"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.Location = New System.Drawing.Point(24, 442)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(132, 26)
        Me.Label30.TabIndex = 133
        Me.Label30.Text = "Технический документ - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Номер"
        '
        'tbDevelopmentAuthors
        '
        Me.tbDevelopmentAuthors.Location = New System.Drawing.Point(175, 325)
        Me.tbDevelopmentAuthors.MaxLength = 500
        Me.tbDevelopmentAuthors.Name = "tbDevelopmentAuthors"
        Me.tbDevelopmentAuthors.Size = New System.Drawing.Size(252, 20)
        Me.tbDevelopmentAuthors.TabIndex = 132
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(154, 329)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 131
        Me.Label25.Text = "----"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.Location = New System.Drawing.Point(49, 329)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 13)
        Me.Label26.TabIndex = 130
        Me.Label26.Text = "Авторы разработки"
        '
        'tbDeveloper
        '
        Me.tbDeveloper.Location = New System.Drawing.Point(175, 253)
        Me.tbDeveloper.MaxLength = 500
        Me.tbDeveloper.Name = "tbDeveloper"
        Me.tbDeveloper.Size = New System.Drawing.Size(252, 20)
        Me.tbDeveloper.TabIndex = 129
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(154, 257)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 128
        Me.Label23.Text = "----"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(84, 257)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 127
        Me.Label24.Text = "Разработчик"
        '
        'tbCustomer
        '
        Me.tbCustomer.Location = New System.Drawing.Point(175, 231)
        Me.tbCustomer.MaxLength = 500
        Me.tbCustomer.Name = "tbCustomer"
        Me.tbCustomer.Size = New System.Drawing.Size(252, 20)
        Me.tbCustomer.TabIndex = 126
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(154, 235)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 125
        Me.Label21.Text = "----"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(101, 235)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 124
        Me.Label22.Text = "Заказчик"
        '
        'btnClearDevelopmentFinishDate
        '
        Me.btnClearDevelopmentFinishDate.Image = CType(resources.GetObject("btnClearDevelopmentFinishDate.Image"), System.Drawing.Image)
        Me.btnClearDevelopmentFinishDate.Location = New System.Drawing.Point(405, 300)
        Me.btnClearDevelopmentFinishDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearDevelopmentFinishDate.Name = "btnClearDevelopmentFinishDate"
        Me.btnClearDevelopmentFinishDate.Size = New System.Drawing.Size(22, 22)
        Me.btnClearDevelopmentFinishDate.TabIndex = 123
        Me.btnClearDevelopmentFinishDate.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(154, 304)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 122
        Me.Label19.Text = "----"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(55, 297)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 26)
        Me.Label20.TabIndex = 121
        Me.Label20.Text = "Дата завершения " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разработки"
        '
        'dtpDevelopmentFinishDate
        '
        Me.dtpDevelopmentFinishDate.CustomFormat = " "
        Me.dtpDevelopmentFinishDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevelopmentFinishDate.Location = New System.Drawing.Point(175, 301)
        Me.dtpDevelopmentFinishDate.Name = "dtpDevelopmentFinishDate"
        Me.dtpDevelopmentFinishDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpDevelopmentFinishDate.TabIndex = 120
        '
        'btnClearDevelopmentStartDate
        '
        Me.btnClearDevelopmentStartDate.Image = CType(resources.GetObject("btnClearDevelopmentStartDate.Image"), System.Drawing.Image)
        Me.btnClearDevelopmentStartDate.Location = New System.Drawing.Point(405, 275)
        Me.btnClearDevelopmentStartDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearDevelopmentStartDate.Name = "btnClearDevelopmentStartDate"
        Me.btnClearDevelopmentStartDate.Size = New System.Drawing.Size(22, 22)
        Me.btnClearDevelopmentStartDate.TabIndex = 119
        Me.btnClearDevelopmentStartDate.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(154, 279)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 118
        Me.Label17.Text = "----"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 279)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 13)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Дата начала разработки"
        '
        'dtpDevelopmentStartDate
        '
        Me.dtpDevelopmentStartDate.CustomFormat = " "
        Me.dtpDevelopmentStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevelopmentStartDate.Location = New System.Drawing.Point(175, 276)
        Me.dtpDevelopmentStartDate.Name = "dtpDevelopmentStartDate"
        Me.dtpDevelopmentStartDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpDevelopmentStartDate.TabIndex = 116
        '
        'btnClearSecurityDocDate
        '
        Me.btnClearSecurityDocDate.Image = CType(resources.GetObject("btnClearSecurityDocDate.Image"), System.Drawing.Image)
        Me.btnClearSecurityDocDate.Location = New System.Drawing.Point(405, 394)
        Me.btnClearSecurityDocDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearSecurityDocDate.Name = "btnClearSecurityDocDate"
        Me.btnClearSecurityDocDate.Size = New System.Drawing.Size(22, 22)
        Me.btnClearSecurityDocDate.TabIndex = 115
        Me.btnClearSecurityDocDate.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(154, 398)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 114
        Me.Label13.Text = "----"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 398)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Охранный документ - Дата"
        '
        'dtpSecurityDocDate
        '
        Me.dtpSecurityDocDate.CustomFormat = " "
        Me.dtpSecurityDocDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSecurityDocDate.Location = New System.Drawing.Point(175, 395)
        Me.dtpSecurityDocDate.Name = "dtpSecurityDocDate"
        Me.dtpSecurityDocDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpSecurityDocDate.TabIndex = 112
        '
        'tbSecurityDocNo
        '
        Me.tbSecurityDocNo.Location = New System.Drawing.Point(175, 372)
        Me.tbSecurityDocNo.MaxLength = 500
        Me.tbSecurityDocNo.Name = "tbSecurityDocNo"
        Me.tbSecurityDocNo.Size = New System.Drawing.Size(252, 20)
        Me.tbSecurityDocNo.TabIndex = 111
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(154, 373)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "----"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 375)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 13)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "Охранный документ - Номер"
        '
        'btnClearDevelopDocDate
        '
        Me.btnClearDevelopDocDate.Image = CType(resources.GetObject("btnClearDevelopDocDate.Image"), System.Drawing.Image)
        Me.btnClearDevelopDocDate.Location = New System.Drawing.Point(405, 205)
        Me.btnClearDevelopDocDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearDevelopDocDate.Name = "btnClearDevelopDocDate"
        Me.btnClearDevelopDocDate.Size = New System.Drawing.Size(22, 22)
        Me.btnClearDevelopDocDate.TabIndex = 108
        Me.btnClearDevelopDocDate.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(154, 209)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "----"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(38, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(118, 26)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Документ-основание " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разработки - Дата"
        '
        'dtpDevelopDocDate
        '
        Me.dtpDevelopDocDate.CustomFormat = " "
        Me.dtpDevelopDocDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevelopDocDate.Location = New System.Drawing.Point(175, 206)
        Me.dtpDevelopDocDate.Name = "dtpDevelopDocDate"
        Me.dtpDevelopDocDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpDevelopDocDate.TabIndex = 105
        '
        'tbDevelopDocNo
        '
        Me.tbDevelopDocNo.Location = New System.Drawing.Point(175, 176)
        Me.tbDevelopDocNo.MaxLength = 500
        Me.tbDevelopDocNo.Name = "tbDevelopDocNo"
        Me.tbDevelopDocNo.Size = New System.Drawing.Size(252, 20)
        Me.tbDevelopDocNo.TabIndex = 104
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(154, 177)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "----"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(38, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 26)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "Документ-основание " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разработки - Номер"
        '
        'tbNIOKRCode
        '
        Me.tbNIOKRCode.Location = New System.Drawing.Point(175, 120)
        Me.tbNIOKRCode.MaxLength = 500
        Me.tbNIOKRCode.Name = "tbNIOKRCode"
        Me.tbNIOKRCode.Size = New System.Drawing.Size(252, 20)
        Me.tbNIOKRCode.TabIndex = 101
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(154, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "----"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(79, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Шифр НИОКР"
        '
        'tbNIOKRType
        '
        Me.tbNIOKRType.Location = New System.Drawing.Point(175, 99)
        Me.tbNIOKRType.MaxLength = 500
        Me.tbNIOKRType.Name = "tbNIOKRType"
        Me.tbNIOKRType.Size = New System.Drawing.Size(252, 20)
        Me.tbNIOKRType.TabIndex = 98
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(154, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(89, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Вид НИОКР"
        '
        'tbRegistryGround_PetitionNo
        '
        Me.tbRegistryGround_PetitionNo.Location = New System.Drawing.Point(149, 659)
        Me.tbRegistryGround_PetitionNo.MaxLength = 64
        Me.tbRegistryGround_PetitionNo.Name = "tbRegistryGround_PetitionNo"
        Me.tbRegistryGround_PetitionNo.Size = New System.Drawing.Size(278, 20)
        Me.tbRegistryGround_PetitionNo.TabIndex = 95
        '
        'tbInventaryNo
        '
        Me.tbInventaryNo.Location = New System.Drawing.Point(175, 57)
        Me.tbInventaryNo.MaxLength = 50
        Me.tbInventaryNo.Name = "tbInventaryNo"
        Me.tbInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.tbInventaryNo.TabIndex = 91
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(175, 15)
        Me.tbName.MaxLength = 500
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(252, 20)
        Me.tbName.TabIndex = 90
        '
        'btnClearPetition
        '
        Me.btnClearPetition.Image = CType(resources.GetObject("btnClearPetition.Image"), System.Drawing.Image)
        Me.btnClearPetition.Location = New System.Drawing.Point(406, 679)
        Me.btnClearPetition.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClearPetition.Name = "btnClearPetition"
        Me.btnClearPetition.Size = New System.Drawing.Size(22, 22)
        Me.btnClearPetition.TabIndex = 86
        Me.btnClearPetition.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(128, 683)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 85
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(128, 662)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(16, 683)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "Дата ходатайства"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 662)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 82
        Me.Label71.Text = "Номер ходатайства"
        '
        'dtbPetitionDate
        '
        Me.dtbPetitionDate.CustomFormat = " "
        Me.dtbPetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtbPetitionDate.Location = New System.Drawing.Point(149, 680)
        Me.dtbPetitionDate.Name = "dtbPetitionDate"
        Me.dtbPetitionDate.Size = New System.Drawing.Size(256, 20)
        Me.dtbPetitionDate.TabIndex = 81
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(407, 722)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 74
        '
        'rtbReason
        '
        Me.rtbReason.Location = New System.Drawing.Point(19, 717)
        Me.rtbReason.Name = "rtbReason"
        Me.rtbReason.Size = New System.Drawing.Size(340, 96)
        Me.rtbReason.TabIndex = 73
        Me.rtbReason.Text = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(16, 699)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "Основание"
        '
        'cbMove
        '
        Me.cbMove.FormattingEnabled = True
        Me.cbMove.Items.AddRange(New Object() {"предполагается принятие на баланс", "предполагается снятие с баланса", "предполагается передача на баланс в другую организацию", "предполагается к списанию"})
        Me.cbMove.Location = New System.Drawing.Point(19, 606)
        Me.cbMove.Name = "cbMove"
        Me.cbMove.Size = New System.Drawing.Size(408, 21)
        Me.cbMove.TabIndex = 71
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(16, 590)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 13)
        Me.Label64.TabIndex = 70
        Me.Label64.Text = "Движение имущества"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(154, 81)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(154, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 39)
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
        Me.mtbBuildYear.Location = New System.Drawing.Point(175, 78)
        Me.mtbBuildYear.Mask = "0000"
        Me.mtbBuildYear.Name = "mtbBuildYear"
        Me.mtbBuildYear.Size = New System.Drawing.Size(252, 20)
        Me.mtbBuildYear.TabIndex = 8
        '
        'mtbRegisterNo
        '
        Me.mtbRegisterNo.Enabled = False
        Me.mtbRegisterNo.Location = New System.Drawing.Point(175, 36)
        Me.mtbRegisterNo.Name = "mtbRegisterNo"
        Me.mtbRegisterNo.Size = New System.Drawing.Size(252, 20)
        Me.mtbRegisterNo.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Год ввода в экспл."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Инвентарный номер"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(52, 39)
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
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(476, 178)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(468, 152)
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
        'IntellectualPropertyItemAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(476, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IntellectualPropertyItemAddEditForm"
        Me.ShowInTaskbar = False
        Me.Text = "Form9"
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents rtbChangeReason As System.Windows.Forms.RichTextBox
    Friend WithEvents tbDevelopDocName As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents tbSecurityDocName As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbTechnicalDocName As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents tbDepreciationPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbOKOF As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents tbEvaluationMethod As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tbFinancingSource As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnClearTechnicalDocDate As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dtpTechnicalDocDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbTechnicalDocNo As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tbDevelopmentAuthors As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbDeveloper As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnClearDevelopmentFinishDate As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpDevelopmentFinishDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnClearDevelopmentStartDate As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpDevelopmentStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnClearSecurityDocDate As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpSecurityDocDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbSecurityDocNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnClearDevelopDocDate As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpDevelopDocDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbDevelopDocNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbNIOKRCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbNIOKRType As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbRegistryGround_PetitionNo As System.Windows.Forms.TextBox
    Friend WithEvents tbInventaryNo As System.Windows.Forms.TextBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents btnClearPetition As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents dtbPetitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents rtbReason As System.Windows.Forms.RichTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents cbMove As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents mtbBuildYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbRegisterNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
End Class
