<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LawForm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label4 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LawForm))
        Me.pBody = New System.Windows.Forms.Panel()
        Me.pLawSubjectPerson = New System.Windows.Forms.Panel()
        Me.cbEmployeeKind = New System.Windows.Forms.ComboBox()
        Me.tbContractNo = New System.Windows.Forms.TextBox()
        Me.dtbContractDate = New System.Windows.Forms.DateTimePicker()
        Me.mtbUseFamilyMemberCount = New System.Windows.Forms.MaskedTextBox()
        Me.tbJob = New System.Windows.Forms.TextBox()
        Me.tbOrgDepartmentText = New System.Windows.Forms.TextBox()
        Me.tbJobTitle = New System.Windows.Forms.TextBox()
        Me.mtbInn = New System.Windows.Forms.MaskedTextBox()
        Me.dtbBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.tbMiddleName = New System.Windows.Forms.TextBox()
        Me.tbFirstName = New System.Windows.Forms.TextBox()
        Me.tbLastName = New System.Windows.Forms.TextBox()
        Me.pProperties = New System.Windows.Forms.Panel()
        Me.dtpUnRegistrationDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFinishDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.tbRegistrationNo = New System.Windows.Forms.TextBox()
        Me.dtpRegistrationDate = New System.Windows.Forms.DateTimePicker()
        Me.cbLawKind = New System.Windows.Forms.ComboBox()
        Me.pBtns = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Label4 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Me.pBody.SuspendLayout()
        Me.pLawSubjectPerson.SuspendLayout()
        Me.pProperties.SuspendLayout()
        Me.pBtns.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(150, 86)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(19, 13)
        Label4.TabIndex = 109
        Label4.Text = "----"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label6.Location = New System.Drawing.Point(57, 86)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(82, 13)
        Label6.TabIndex = 108
        Label6.Text = "Дата начала"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(150, 61)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(19, 13)
        Label1.TabIndex = 105
        Label1.Text = "----"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label3.Location = New System.Drawing.Point(73, 55)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(71, 26)
        Label3.TabIndex = 104
        Label3.Text = "Номер" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "регистрации"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(150, 36)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(19, 13)
        Label2.TabIndex = 103
        Label2.Text = "----"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label10.Location = New System.Drawing.Point(31, 29)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(113, 26)
        Label10.TabIndex = 102
        Label10.Text = "Установление права" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Дата регистрации"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Location = New System.Drawing.Point(150, 11)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(19, 13)
        Label35.TabIndex = 99
        Label35.Text = "----"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label5.Location = New System.Drawing.Point(56, 2)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(88, 26)
        Label5.TabIndex = 98
        Label5.Text = "Вид Права/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Обременения"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(150, 110)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(19, 13)
        Label9.TabIndex = 112
        Label9.Text = "----"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label11.Location = New System.Drawing.Point(55, 110)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(89, 13)
        Label11.TabIndex = 111
        Label11.Text = "Дата окончания"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(150, 134)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(19, 13)
        Label7.TabIndex = 115
        Label7.Text = "----"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label8.Location = New System.Drawing.Point(33, 127)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(111, 26)
        Label8.TabIndex = 114
        Label8.Text = "Прекращение права" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Дата регистрации"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(155, 284)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(19, 13)
        Label34.TabIndex = 126
        Label34.Text = "----"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label36.Location = New System.Drawing.Point(65, 283)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(82, 13)
        Label36.TabIndex = 125
        Label36.Text = "Тип работника"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(155, 258)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(19, 13)
        Label32.TabIndex = 123
        Label32.Text = "----"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label33.Location = New System.Drawing.Point(56, 258)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(91, 13)
        Label33.TabIndex = 122
        Label33.Text = "Номер договора"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(155, 232)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(19, 13)
        Label30.TabIndex = 121
        Label30.Text = "----"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label31.Location = New System.Drawing.Point(61, 232)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(83, 13)
        Label31.TabIndex = 120
        Label31.Text = "Дата договора"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(155, 207)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(19, 13)
        Label28.TabIndex = 117
        Label28.Text = "----"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label29.Location = New System.Drawing.Point(29, 199)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(118, 26)
        Label29.TabIndex = 116
        Label29.Text = "Число членов семьи, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "проживающих с ним"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(155, 183)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(19, 13)
        Label26.TabIndex = 114
        Label26.Text = "----"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label27.Location = New System.Drawing.Point(68, 183)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(79, 13)
        Label27.TabIndex = 113
        Label27.Text = "Место работы"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(155, 158)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(19, 13)
        Label24.TabIndex = 111
        Label24.Text = "----"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label25.Location = New System.Drawing.Point(62, 150)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(85, 26)
        Label25.TabIndex = 110
        Label25.Text = "Структурное " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "подразделение"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(155, 132)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(19, 13)
        Label22.TabIndex = 108
        Label22.Text = "----"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label23.Location = New System.Drawing.Point(82, 132)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(65, 13)
        Label23.TabIndex = 107
        Label23.Text = "Должность"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(155, 107)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(19, 13)
        Label20.TabIndex = 105
        Label20.Text = "----"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label21.Location = New System.Drawing.Point(116, 107)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(31, 13)
        Label21.TabIndex = 104
        Label21.Text = "ИНН"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(155, 82)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(19, 13)
        Label18.TabIndex = 103
        Label18.Text = "----"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label19.Location = New System.Drawing.Point(61, 82)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(86, 13)
        Label19.TabIndex = 102
        Label19.Text = "Дата рождения"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(155, 58)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(19, 13)
        Label16.TabIndex = 99
        Label16.Text = "----"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label17.Location = New System.Drawing.Point(93, 58)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(54, 13)
        Label17.TabIndex = 98
        Label17.Text = "Отчество"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(155, 34)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(19, 13)
        Label14.TabIndex = 96
        Label14.Text = "----"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label15.Location = New System.Drawing.Point(118, 34)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(29, 13)
        Label15.TabIndex = 95
        Label15.Text = "Имя"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(155, 10)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(19, 13)
        Label12.TabIndex = 93
        Label12.Text = "----"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label13.Location = New System.Drawing.Point(93, 10)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(56, 13)
        Label13.TabIndex = 92
        Label13.Text = "Фамилия"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pBody
        '
        Me.pBody.AutoScroll = True
        Me.pBody.Controls.Add(Me.pLawSubjectPerson)
        Me.pBody.Controls.Add(Me.pProperties)
        Me.pBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.pBody.Location = New System.Drawing.Point(0, 0)
        Me.pBody.Name = "pBody"
        Me.pBody.Size = New System.Drawing.Size(462, 165)
        Me.pBody.TabIndex = 83
        '
        'pLawSubjectPerson
        '
        Me.pLawSubjectPerson.Controls.Add(Me.cbEmployeeKind)
        Me.pLawSubjectPerson.Controls.Add(Label34)
        Me.pLawSubjectPerson.Controls.Add(Label36)
        Me.pLawSubjectPerson.Controls.Add(Me.tbContractNo)
        Me.pLawSubjectPerson.Controls.Add(Label32)
        Me.pLawSubjectPerson.Controls.Add(Label33)
        Me.pLawSubjectPerson.Controls.Add(Label30)
        Me.pLawSubjectPerson.Controls.Add(Label31)
        Me.pLawSubjectPerson.Controls.Add(Me.dtbContractDate)
        Me.pLawSubjectPerson.Controls.Add(Me.mtbUseFamilyMemberCount)
        Me.pLawSubjectPerson.Controls.Add(Label28)
        Me.pLawSubjectPerson.Controls.Add(Label29)
        Me.pLawSubjectPerson.Controls.Add(Me.tbJob)
        Me.pLawSubjectPerson.Controls.Add(Label26)
        Me.pLawSubjectPerson.Controls.Add(Label27)
        Me.pLawSubjectPerson.Controls.Add(Me.tbOrgDepartmentText)
        Me.pLawSubjectPerson.Controls.Add(Label24)
        Me.pLawSubjectPerson.Controls.Add(Label25)
        Me.pLawSubjectPerson.Controls.Add(Me.tbJobTitle)
        Me.pLawSubjectPerson.Controls.Add(Label22)
        Me.pLawSubjectPerson.Controls.Add(Label23)
        Me.pLawSubjectPerson.Controls.Add(Me.mtbInn)
        Me.pLawSubjectPerson.Controls.Add(Label20)
        Me.pLawSubjectPerson.Controls.Add(Label21)
        Me.pLawSubjectPerson.Controls.Add(Label18)
        Me.pLawSubjectPerson.Controls.Add(Label19)
        Me.pLawSubjectPerson.Controls.Add(Me.dtbBirthDate)
        Me.pLawSubjectPerson.Controls.Add(Me.tbMiddleName)
        Me.pLawSubjectPerson.Controls.Add(Label16)
        Me.pLawSubjectPerson.Controls.Add(Label17)
        Me.pLawSubjectPerson.Controls.Add(Me.tbFirstName)
        Me.pLawSubjectPerson.Controls.Add(Label14)
        Me.pLawSubjectPerson.Controls.Add(Label15)
        Me.pLawSubjectPerson.Controls.Add(Me.tbLastName)
        Me.pLawSubjectPerson.Controls.Add(Label12)
        Me.pLawSubjectPerson.Controls.Add(Label13)
        Me.pLawSubjectPerson.Location = New System.Drawing.Point(-2, 162)
        Me.pLawSubjectPerson.Name = "pLawSubjectPerson"
        Me.pLawSubjectPerson.Size = New System.Drawing.Size(439, 311)
        Me.pLawSubjectPerson.TabIndex = 117
        '
        'cbEmployeeKind
        '
        Me.cbEmployeeKind.FormattingEnabled = True
        Me.cbEmployeeKind.Items.AddRange(New Object() {"Медицинский", "Педагогический", "Иной"})
        Me.cbEmployeeKind.Location = New System.Drawing.Point(180, 280)
        Me.cbEmployeeKind.Name = "cbEmployeeKind"
        Me.cbEmployeeKind.Size = New System.Drawing.Size(249, 21)
        Me.cbEmployeeKind.TabIndex = 127
        '
        'tbContractNo
        '
        Me.tbContractNo.Location = New System.Drawing.Point(180, 254)
        Me.tbContractNo.Name = "tbContractNo"
        Me.tbContractNo.Size = New System.Drawing.Size(249, 20)
        Me.tbContractNo.TabIndex = 124
        '
        'dtbContractDate
        '
        Me.dtbContractDate.CustomFormat = " "
        Me.dtbContractDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtbContractDate.Location = New System.Drawing.Point(180, 229)
        Me.dtbContractDate.Name = "dtbContractDate"
        Me.dtbContractDate.Size = New System.Drawing.Size(249, 20)
        Me.dtbContractDate.TabIndex = 119
        '
        'mtbUseFamilyMemberCount
        '
        Me.mtbUseFamilyMemberCount.Location = New System.Drawing.Point(180, 204)
        Me.mtbUseFamilyMemberCount.Mask = "00"
        Me.mtbUseFamilyMemberCount.Name = "mtbUseFamilyMemberCount"
        Me.mtbUseFamilyMemberCount.Size = New System.Drawing.Size(249, 20)
        Me.mtbUseFamilyMemberCount.TabIndex = 118
        '
        'tbJob
        '
        Me.tbJob.Location = New System.Drawing.Point(180, 179)
        Me.tbJob.Name = "tbJob"
        Me.tbJob.Size = New System.Drawing.Size(249, 20)
        Me.tbJob.TabIndex = 115
        '
        'tbOrgDepartmentText
        '
        Me.tbOrgDepartmentText.Location = New System.Drawing.Point(180, 154)
        Me.tbOrgDepartmentText.Name = "tbOrgDepartmentText"
        Me.tbOrgDepartmentText.Size = New System.Drawing.Size(249, 20)
        Me.tbOrgDepartmentText.TabIndex = 112
        '
        'tbJobTitle
        '
        Me.tbJobTitle.Location = New System.Drawing.Point(180, 129)
        Me.tbJobTitle.Name = "tbJobTitle"
        Me.tbJobTitle.Size = New System.Drawing.Size(249, 20)
        Me.tbJobTitle.TabIndex = 109
        '
        'mtbInn
        '
        Me.mtbInn.Location = New System.Drawing.Point(180, 104)
        Me.mtbInn.Mask = "000000000000"
        Me.mtbInn.Name = "mtbInn"
        Me.mtbInn.Size = New System.Drawing.Size(249, 20)
        Me.mtbInn.TabIndex = 106
        '
        'dtbBirthDate
        '
        Me.dtbBirthDate.CustomFormat = " "
        Me.dtbBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtbBirthDate.Location = New System.Drawing.Point(180, 79)
        Me.dtbBirthDate.Name = "dtbBirthDate"
        Me.dtbBirthDate.Size = New System.Drawing.Size(249, 20)
        Me.dtbBirthDate.TabIndex = 101
        '
        'tbMiddleName
        '
        Me.tbMiddleName.Location = New System.Drawing.Point(180, 55)
        Me.tbMiddleName.Name = "tbMiddleName"
        Me.tbMiddleName.Size = New System.Drawing.Size(249, 20)
        Me.tbMiddleName.TabIndex = 100
        '
        'tbFirstName
        '
        Me.tbFirstName.Location = New System.Drawing.Point(180, 31)
        Me.tbFirstName.Name = "tbFirstName"
        Me.tbFirstName.Size = New System.Drawing.Size(249, 20)
        Me.tbFirstName.TabIndex = 97
        '
        'tbLastName
        '
        Me.tbLastName.Location = New System.Drawing.Point(180, 7)
        Me.tbLastName.Name = "tbLastName"
        Me.tbLastName.Size = New System.Drawing.Size(249, 20)
        Me.tbLastName.TabIndex = 94
        '
        'pProperties
        '
        Me.pProperties.Controls.Add(Label7)
        Me.pProperties.Controls.Add(Label8)
        Me.pProperties.Controls.Add(Me.dtpUnRegistrationDate)
        Me.pProperties.Controls.Add(Label9)
        Me.pProperties.Controls.Add(Label11)
        Me.pProperties.Controls.Add(Me.dtpFinishDate)
        Me.pProperties.Controls.Add(Label4)
        Me.pProperties.Controls.Add(Label6)
        Me.pProperties.Controls.Add(Me.dtpStartDate)
        Me.pProperties.Controls.Add(Me.tbRegistrationNo)
        Me.pProperties.Controls.Add(Label1)
        Me.pProperties.Controls.Add(Label3)
        Me.pProperties.Controls.Add(Label2)
        Me.pProperties.Controls.Add(Label10)
        Me.pProperties.Controls.Add(Me.dtpRegistrationDate)
        Me.pProperties.Controls.Add(Me.cbLawKind)
        Me.pProperties.Controls.Add(Label35)
        Me.pProperties.Controls.Add(Label5)
        Me.pProperties.Location = New System.Drawing.Point(3, 3)
        Me.pProperties.Name = "pProperties"
        Me.pProperties.Size = New System.Drawing.Size(439, 156)
        Me.pProperties.TabIndex = 102
        '
        'dtpUnRegistrationDate
        '
        Me.dtpUnRegistrationDate.CustomFormat = " "
        Me.dtpUnRegistrationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUnRegistrationDate.Location = New System.Drawing.Point(175, 131)
        Me.dtpUnRegistrationDate.Name = "dtpUnRegistrationDate"
        Me.dtpUnRegistrationDate.Size = New System.Drawing.Size(249, 20)
        Me.dtpUnRegistrationDate.TabIndex = 113
        '
        'dtpFinishDate
        '
        Me.dtpFinishDate.CustomFormat = " "
        Me.dtpFinishDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFinishDate.Location = New System.Drawing.Point(175, 107)
        Me.dtpFinishDate.Name = "dtpFinishDate"
        Me.dtpFinishDate.Size = New System.Drawing.Size(249, 20)
        Me.dtpFinishDate.TabIndex = 110
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = " "
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(175, 83)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(249, 20)
        Me.dtpStartDate.TabIndex = 107
        '
        'tbRegistrationNo
        '
        Me.tbRegistrationNo.Location = New System.Drawing.Point(175, 58)
        Me.tbRegistrationNo.Name = "tbRegistrationNo"
        Me.tbRegistrationNo.Size = New System.Drawing.Size(249, 20)
        Me.tbRegistrationNo.TabIndex = 106
        '
        'dtpRegistrationDate
        '
        Me.dtpRegistrationDate.CustomFormat = " "
        Me.dtpRegistrationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegistrationDate.Location = New System.Drawing.Point(175, 33)
        Me.dtpRegistrationDate.Name = "dtpRegistrationDate"
        Me.dtpRegistrationDate.Size = New System.Drawing.Size(249, 20)
        Me.dtpRegistrationDate.TabIndex = 101
        '
        'cbLawKind
        '
        Me.cbLawKind.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLawKind.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLawKind.FormattingEnabled = True
        Me.cbLawKind.Location = New System.Drawing.Point(175, 7)
        Me.cbLawKind.Name = "cbLawKind"
        Me.cbLawKind.Size = New System.Drawing.Size(249, 21)
        Me.cbLawKind.TabIndex = 100
        '
        'pBtns
        '
        Me.pBtns.Controls.Add(Me.btnOk)
        Me.pBtns.Controls.Add(Me.btnCancel)
        Me.pBtns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBtns.Location = New System.Drawing.Point(0, 165)
        Me.pBtns.Name = "pBtns"
        Me.pBtns.Size = New System.Drawing.Size(462, 39)
        Me.pBtns.TabIndex = 84
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(360, 7)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 45
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(16, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 44
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'LawForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(462, 204)
        Me.Controls.Add(Me.pBtns)
        Me.Controls.Add(Me.pBody)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "LawForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pBody.ResumeLayout(False)
        Me.pLawSubjectPerson.ResumeLayout(False)
        Me.pLawSubjectPerson.PerformLayout()
        Me.pProperties.ResumeLayout(False)
        Me.pProperties.PerformLayout()
        Me.pBtns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pBody As System.Windows.Forms.Panel
    Friend WithEvents pBtns As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pProperties As System.Windows.Forms.Panel
    Friend WithEvents dtpUnRegistrationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFinishDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbRegistrationNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpRegistrationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbLawKind As System.Windows.Forms.ComboBox
    Friend WithEvents pLawSubjectPerson As System.Windows.Forms.Panel
    Friend WithEvents cbEmployeeKind As System.Windows.Forms.ComboBox
    Friend WithEvents tbContractNo As System.Windows.Forms.TextBox
    Friend WithEvents dtbContractDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents mtbUseFamilyMemberCount As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbJob As System.Windows.Forms.TextBox
    Friend WithEvents tbOrgDepartmentText As System.Windows.Forms.TextBox
    Friend WithEvents tbJobTitle As System.Windows.Forms.TextBox
    Friend WithEvents mtbInn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dtbBirthDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents tbFirstName As System.Windows.Forms.TextBox
    Friend WithEvents tbLastName As System.Windows.Forms.TextBox
End Class
