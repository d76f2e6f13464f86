<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadGeneralInfoAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoadGeneralInfoAddEditForm))
        Me.BtnDataTPClear = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mtbTotalLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mtbPavedSurfaceLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mtbImpPavedSurfaceLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mtbImpPavedSurfaceLength1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mtbImpPavedSurfaceLength2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mtbImpPavedSurfaceLength3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.mtbTransPavedSurfaceLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.mtbTransPavedSurfaceLength1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.mtbTransPavedSurfaceLength2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.mtbDirtSurfaceLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnDataTPClear
        '
        Me.BtnDataTPClear.Image = CType(resources.GetObject("BtnDataTPClear.Image"), System.Drawing.Image)
        Me.BtnDataTPClear.Location = New System.Drawing.Point(489, 3)
        Me.BtnDataTPClear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDataTPClear.Name = "BtnDataTPClear"
        Me.BtnDataTPClear.Size = New System.Drawing.Size(22, 22)
        Me.BtnDataTPClear.TabIndex = 93
        Me.BtnDataTPClear.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.Location = New System.Drawing.Point(238, 7)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 91
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.Location = New System.Drawing.Point(195, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 13)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "Дата"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = " "
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(259, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(229, 20)
        Me.dtpDate.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(320, 437)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 12
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(32, 437)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 13)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Общая протяженность, км"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(238, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 130
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbTotalLength
        '
        Me.mtbTotalLength.Enabled = False
        Me.mtbTotalLength.Location = New System.Drawing.Point(259, 43)
        Me.mtbTotalLength.Name = "mtbTotalLength"
        Me.mtbTotalLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbTotalLength.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(238, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "----"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbPavedSurfaceLength
        '
        Me.mtbPavedSurfaceLength.Enabled = False
        Me.mtbPavedSurfaceLength.Location = New System.Drawing.Point(259, 86)
        Me.mtbPavedSurfaceLength.Name = "mtbPavedSurfaceLength"
        Me.mtbPavedSurfaceLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbPavedSurfaceLength.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 13)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "с твердым покрытием, км"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(238, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 136
        Me.Label3.Text = "----"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbImpPavedSurfaceLength
        '
        Me.mtbImpPavedSurfaceLength.Enabled = False
        Me.mtbImpPavedSurfaceLength.Location = New System.Drawing.Point(259, 133)
        Me.mtbImpPavedSurfaceLength.Name = "mtbImpPavedSurfaceLength"
        Me.mtbImpPavedSurfaceLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbImpPavedSurfaceLength.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 26)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "- с усовершенствованным" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "покрытием, км"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(238, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "----"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbImpPavedSurfaceLength1
        '
        Me.mtbImpPavedSurfaceLength1.Location = New System.Drawing.Point(259, 159)
        Me.mtbImpPavedSurfaceLength1.Name = "mtbImpPavedSurfaceLength1"
        Me.mtbImpPavedSurfaceLength1.Size = New System.Drawing.Size(252, 20)
        Me.mtbImpPavedSurfaceLength1.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 13)
        Me.Label7.TabIndex = 138
        Me.Label7.Text = "цементобетонные, км"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(238, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "----"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbImpPavedSurfaceLength2
        '
        Me.mtbImpPavedSurfaceLength2.Location = New System.Drawing.Point(259, 185)
        Me.mtbImpPavedSurfaceLength2.Name = "mtbImpPavedSurfaceLength2"
        Me.mtbImpPavedSurfaceLength2.Size = New System.Drawing.Size(252, 20)
        Me.mtbImpPavedSurfaceLength2.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(46, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 13)
        Me.Label9.TabIndex = 141
        Me.Label9.Text = "асфальтобетонные, км"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(238, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "----"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbImpPavedSurfaceLength3
        '
        Me.mtbImpPavedSurfaceLength3.Location = New System.Drawing.Point(259, 211)
        Me.mtbImpPavedSurfaceLength3.Name = "mtbImpPavedSurfaceLength3"
        Me.mtbImpPavedSurfaceLength3.Size = New System.Drawing.Size(252, 20)
        Me.mtbImpPavedSurfaceLength3.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(46, 207)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 26)
        Me.Label11.TabIndex = 144
        Me.Label11.Text = "из щебня и гравия," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "обработанного вяжущими, км"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(238, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 148
        Me.Label12.Text = "----"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbTransPavedSurfaceLength
        '
        Me.mtbTransPavedSurfaceLength.Enabled = False
        Me.mtbTransPavedSurfaceLength.Location = New System.Drawing.Point(259, 251)
        Me.mtbTransPavedSurfaceLength.Name = "mtbTransPavedSurfaceLength"
        Me.mtbTransPavedSurfaceLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbTransPavedSurfaceLength.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 247)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 26)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "- с покрытием" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "переходного типа, км"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(238, 280)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "----"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbTransPavedSurfaceLength1
        '
        Me.mtbTransPavedSurfaceLength1.Location = New System.Drawing.Point(259, 277)
        Me.mtbTransPavedSurfaceLength1.Name = "mtbTransPavedSurfaceLength1"
        Me.mtbTransPavedSurfaceLength1.Size = New System.Drawing.Size(252, 20)
        Me.mtbTransPavedSurfaceLength1.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(47, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(151, 52)
        Me.Label15.TabIndex = 150
        Me.Label15.Text = "из щебня и гравия (шлака)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "не обработанных вяжущими" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "материалами, каменные" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "мостовые"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(238, 331)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 13)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "----"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbTransPavedSurfaceLength2
        '
        Me.mtbTransPavedSurfaceLength2.Location = New System.Drawing.Point(259, 328)
        Me.mtbTransPavedSurfaceLength2.Name = "mtbTransPavedSurfaceLength2"
        Me.mtbTransPavedSurfaceLength2.Size = New System.Drawing.Size(252, 20)
        Me.mtbTransPavedSurfaceLength2.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(46, 328)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(142, 52)
        Me.Label17.TabIndex = 153
        Me.Label17.Text = "из грунтов и местных" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "малопрочных материалов," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "обработанных вяжущими" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "материалами"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(238, 398)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "----"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbDirtSurfaceLength
        '
        Me.mtbDirtSurfaceLength.Location = New System.Drawing.Point(259, 395)
        Me.mtbDirtSurfaceLength.Name = "mtbDirtSurfaceLength"
        Me.mtbDirtSurfaceLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbDirtSurfaceLength.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 398)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 13)
        Me.Label19.TabIndex = 156
        Me.Label19.Text = "грунтовые, км"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 158
        Me.Label20.Text = "В том числе:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(8, 82)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(230, 2)
        Me.Label21.TabIndex = 159
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(29, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 160
        Me.Label22.Text = "Из них:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(8, 390)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(230, 2)
        Me.Label23.TabIndex = 161
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(29, 238)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(210, 2)
        Me.Label24.TabIndex = 162
        '
        'RoadGeneralInfoAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(627, 466)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.mtbDirtSurfaceLength)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.mtbTransPavedSurfaceLength2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.mtbTransPavedSurfaceLength1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.mtbTransPavedSurfaceLength)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.mtbImpPavedSurfaceLength3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.mtbImpPavedSurfaceLength2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.mtbImpPavedSurfaceLength1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.mtbImpPavedSurfaceLength)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mtbPavedSurfaceLength)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.mtbTotalLength)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.BtnDataTPClear)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.dtpDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RoadGeneralInfoAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnDataTPClear As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents mtbTotalLength As MaskedTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents mtbPavedSurfaceLength As MaskedTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents mtbImpPavedSurfaceLength As MaskedTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents mtbImpPavedSurfaceLength1 As MaskedTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents mtbImpPavedSurfaceLength2 As MaskedTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents mtbImpPavedSurfaceLength3 As MaskedTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents mtbTransPavedSurfaceLength As MaskedTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents mtbTransPavedSurfaceLength1 As MaskedTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents mtbTransPavedSurfaceLength2 As MaskedTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents mtbDirtSurfaceLength As MaskedTextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
End Class
