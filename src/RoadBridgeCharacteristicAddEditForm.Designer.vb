<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadBridgeCharacteristicAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoadBridgeCharacteristicAddEditForm))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rtbWorkKindDescription = New System.Windows.Forms.RichTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbWorkKind = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.mtbLastRepairDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbCarryingLimit = New System.Windows.Forms.TextBox()
        Me.cbProjectLoad = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbTechnicalCondition = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mtbLastCheckYear = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mtbTotalLength = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.mtbBuildYear = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbSurfaceKind = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbSchemeInfo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbSizeInfo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbBarrierName = New System.Windows.Forms.TextBox()
        Me.cbBridgeType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnDataTPClear = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpBridgeDefectCategories = New System.Windows.Forms.TabPage()
        Me.btnDeleteBridgeDefectCategory = New System.Windows.Forms.Button()
        Me.btnEditBridgeDefectCategory = New System.Windows.Forms.Button()
        Me.btnAddBridgeDefectCategory = New System.Windows.Forms.Button()
        Me.dgvRoadBridgeDefectCategories = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoadBridge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpBridgeDefectCategories.SuspendLayout()
        CType(Me.dgvRoadBridgeDefectCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(435, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 97
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 96
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.rtbWorkKindDescription)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.tbWorkKind)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.mtbLastRepairDate)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.tbCarryingLimit)
        Me.Panel1.Controls.Add(Me.cbProjectLoad)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.cbTechnicalCondition)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.mtbLastCheckYear)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.mtbTotalLength)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.mtbBuildYear)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.cbSurfaceKind)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.tbSchemeInfo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.tbSizeInfo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tbBarrierName)
        Me.Panel1.Controls.Add(Me.cbBridgeType)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.BtnDataTPClear)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.dtpDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 493)
        Me.Panel1.TabIndex = 154
        '
        'rtbWorkKindDescription
        '
        Me.rtbWorkKindDescription.Location = New System.Drawing.Point(23, 413)
        Me.rtbWorkKindDescription.Name = "rtbWorkKindDescription"
        Me.rtbWorkKindDescription.Size = New System.Drawing.Size(389, 96)
        Me.rtbWorkKindDescription.TabIndex = 198
        Me.rtbWorkKindDescription.Text = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(20, 397)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(161, 13)
        Me.Label65.TabIndex = 197
        Me.Label65.Text = "Описание выполненных работ"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(139, 362)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 196
        Me.Label25.Text = "----"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(24, 362)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(109, 26)
        Me.Label26.TabIndex = 195
        Me.Label26.Text = "Виды выполненных " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "работ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbWorkKind
        '
        Me.tbWorkKind.Location = New System.Drawing.Point(160, 359)
        Me.tbWorkKind.MaxLength = 50
        Me.tbWorkKind.Name = "tbWorkKind"
        Me.tbWorkKind.Size = New System.Drawing.Size(252, 20)
        Me.tbWorkKind.TabIndex = 194
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(139, 342)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 193
        Me.Label23.Text = "----"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbLastRepairDate
        '
        Me.mtbLastRepairDate.Location = New System.Drawing.Point(160, 339)
        Me.mtbLastRepairDate.Mask = "00000000"
        Me.mtbLastRepairDate.Name = "mtbLastRepairDate"
        Me.mtbLastRepairDate.Size = New System.Drawing.Size(252, 20)
        Me.mtbLastRepairDate.TabIndex = 191
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(30, 342)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(103, 13)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "Последний ремонт"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(139, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 190
        Me.Label19.Text = "----"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(30, 282)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 52)
        Me.Label20.TabIndex = 189
        Me.Label20.Text = "Ограничение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "грузоподъемности" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "по обследованию/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "текущему осмотру"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbCarryingLimit
        '
        Me.tbCarryingLimit.Location = New System.Drawing.Point(160, 279)
        Me.tbCarryingLimit.MaxLength = 50
        Me.tbCarryingLimit.Name = "tbCarryingLimit"
        Me.tbCarryingLimit.Size = New System.Drawing.Size(252, 20)
        Me.tbCarryingLimit.TabIndex = 188
        '
        'cbProjectLoad
        '
        Me.cbProjectLoad.FormattingEnabled = True
        Me.cbProjectLoad.Location = New System.Drawing.Point(160, 258)
        Me.cbProjectLoad.Name = "cbProjectLoad"
        Me.cbProjectLoad.Size = New System.Drawing.Size(252, 21)
        Me.cbProjectLoad.TabIndex = 185
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(139, 261)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 187
        Me.Label17.Text = "----"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 261)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 13)
        Me.Label18.TabIndex = 186
        Me.Label18.Text = "Проектные нагрузки"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTechnicalCondition
        '
        Me.cbTechnicalCondition.FormattingEnabled = True
        Me.cbTechnicalCondition.Location = New System.Drawing.Point(160, 237)
        Me.cbTechnicalCondition.Name = "cbTechnicalCondition"
        Me.cbTechnicalCondition.Size = New System.Drawing.Size(252, 21)
        Me.cbTechnicalCondition.TabIndex = 182
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(139, 240)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 184
        Me.Label15.Text = "----"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 240)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 13)
        Me.Label16.TabIndex = 183
        Me.Label16.Text = "Техническое состояние"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(139, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 181
        Me.Label5.Text = "----"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbLastCheckYear
        '
        Me.mtbLastCheckYear.Location = New System.Drawing.Point(160, 211)
        Me.mtbLastCheckYear.Mask = "0000"
        Me.mtbLastCheckYear.Name = "mtbLastCheckYear"
        Me.mtbLastCheckYear.Size = New System.Drawing.Size(252, 20)
        Me.mtbLastCheckYear.TabIndex = 179
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(46, 214)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 26)
        Me.Label14.TabIndex = 180
        Me.Label14.Text = "Год последнего" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "обследования"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(139, 105)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 178
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbTotalLength
        '
        Me.mtbTotalLength.Location = New System.Drawing.Point(160, 102)
        Me.mtbTotalLength.Name = "mtbTotalLength"
        Me.mtbTotalLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbTotalLength.TabIndex = 157
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(139, 194)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 177
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbBuildYear
        '
        Me.mtbBuildYear.Location = New System.Drawing.Point(160, 191)
        Me.mtbBuildYear.Mask = "0000"
        Me.mtbBuildYear.Name = "mtbBuildYear"
        Me.mtbBuildYear.Size = New System.Drawing.Size(252, 20)
        Me.mtbBuildYear.TabIndex = 161
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 194)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 13)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "Год ввода в экспл."
        '
        'cbSurfaceKind
        '
        Me.cbSurfaceKind.FormattingEnabled = True
        Me.cbSurfaceKind.Location = New System.Drawing.Point(160, 164)
        Me.cbSurfaceKind.Name = "cbSurfaceKind"
        Me.cbSurfaceKind.Size = New System.Drawing.Size(252, 21)
        Me.cbSurfaceKind.TabIndex = 160
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(139, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 175
        Me.Label11.Text = "----"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(45, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 26)
        Me.Label12.TabIndex = 174
        Me.Label12.Text = "Вид покрытия" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "проезжей части"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(139, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 173
        Me.Label9.Text = "----"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(60, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 172
        Me.Label10.Text = "Схема моста"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSchemeInfo
        '
        Me.tbSchemeInfo.Location = New System.Drawing.Point(160, 144)
        Me.tbSchemeInfo.MaxLength = 50
        Me.tbSchemeInfo.Name = "tbSchemeInfo"
        Me.tbSchemeInfo.Size = New System.Drawing.Size(252, 20)
        Me.tbSchemeInfo.TabIndex = 159
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(139, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "----"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "Габарит"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSizeInfo
        '
        Me.tbSizeInfo.Location = New System.Drawing.Point(160, 124)
        Me.tbSizeInfo.MaxLength = 50
        Me.tbSizeInfo.Name = "tbSizeInfo"
        Me.tbSizeInfo.Size = New System.Drawing.Size(252, 20)
        Me.tbSizeInfo.TabIndex = 158
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(52, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 26)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Полная длина," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "п.м."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(139, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 168
        Me.Label3.Text = "----"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 39)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Название препятствия" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(наименование реки, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ручья и пр.)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBarrierName
        '
        Me.tbBarrierName.Location = New System.Drawing.Point(160, 55)
        Me.tbBarrierName.MaxLength = 50
        Me.tbBarrierName.Name = "tbBarrierName"
        Me.tbBarrierName.Size = New System.Drawing.Size(252, 20)
        Me.tbBarrierName.TabIndex = 156
        '
        'cbBridgeType
        '
        Me.cbBridgeType.FormattingEnabled = True
        Me.cbBridgeType.Location = New System.Drawing.Point(160, 30)
        Me.cbBridgeType.Name = "cbBridgeType"
        Me.cbBridgeType.Size = New System.Drawing.Size(252, 21)
        Me.cbBridgeType.TabIndex = 155
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(139, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "----"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 26)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Тип искусственного" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "сооружения"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnDataTPClear
        '
        Me.BtnDataTPClear.Image = CType(resources.GetObject("BtnDataTPClear.Image"), System.Drawing.Image)
        Me.BtnDataTPClear.Location = New System.Drawing.Point(390, 9)
        Me.BtnDataTPClear.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDataTPClear.Name = "BtnDataTPClear"
        Me.BtnDataTPClear.Size = New System.Drawing.Size(22, 22)
        Me.BtnDataTPClear.TabIndex = 164
        Me.BtnDataTPClear.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.Location = New System.Drawing.Point(139, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 163
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.Location = New System.Drawing.Point(96, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 13)
        Me.Label52.TabIndex = 162
        Me.Label52.Text = "Дата"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = " "
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(160, 10)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(229, 20)
        Me.dtpDate.TabIndex = 154
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 652)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 46)
        Me.Panel2.TabIndex = 155
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpBridgeDefectCategories)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 493)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(522, 159)
        Me.TabControl1.TabIndex = 156
        '
        'tpBridgeDefectCategories
        '
        Me.tpBridgeDefectCategories.Controls.Add(Me.btnDeleteBridgeDefectCategory)
        Me.tpBridgeDefectCategories.Controls.Add(Me.btnEditBridgeDefectCategory)
        Me.tpBridgeDefectCategories.Controls.Add(Me.btnAddBridgeDefectCategory)
        Me.tpBridgeDefectCategories.Controls.Add(Me.dgvRoadBridgeDefectCategories)
        Me.tpBridgeDefectCategories.Location = New System.Drawing.Point(4, 4)
        Me.tpBridgeDefectCategories.Name = "tpBridgeDefectCategories"
        Me.tpBridgeDefectCategories.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBridgeDefectCategories.Size = New System.Drawing.Size(514, 133)
        Me.tpBridgeDefectCategories.TabIndex = 4
        Me.tpBridgeDefectCategories.Text = "Категория дефекта по обследованию "
        Me.tpBridgeDefectCategories.UseVisualStyleBackColor = True
        '
        'btnDeleteBridgeDefectCategory
        '
        Me.btnDeleteBridgeDefectCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteBridgeDefectCategory.Location = New System.Drawing.Point(381, 64)
        Me.btnDeleteBridgeDefectCategory.Name = "btnDeleteBridgeDefectCategory"
        Me.btnDeleteBridgeDefectCategory.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteBridgeDefectCategory.TabIndex = 17
        Me.btnDeleteBridgeDefectCategory.Text = "-"
        Me.btnDeleteBridgeDefectCategory.UseVisualStyleBackColor = True
        '
        'btnEditBridgeDefectCategory
        '
        Me.btnEditBridgeDefectCategory.Image = CType(resources.GetObject("btnEditBridgeDefectCategory.Image"), System.Drawing.Image)
        Me.btnEditBridgeDefectCategory.Location = New System.Drawing.Point(381, 35)
        Me.btnEditBridgeDefectCategory.Name = "btnEditBridgeDefectCategory"
        Me.btnEditBridgeDefectCategory.Size = New System.Drawing.Size(25, 25)
        Me.btnEditBridgeDefectCategory.TabIndex = 16
        Me.btnEditBridgeDefectCategory.UseVisualStyleBackColor = True
        '
        'btnAddBridgeDefectCategory
        '
        Me.btnAddBridgeDefectCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddBridgeDefectCategory.Location = New System.Drawing.Point(381, 6)
        Me.btnAddBridgeDefectCategory.Name = "btnAddBridgeDefectCategory"
        Me.btnAddBridgeDefectCategory.Size = New System.Drawing.Size(25, 25)
        Me.btnAddBridgeDefectCategory.TabIndex = 15
        Me.btnAddBridgeDefectCategory.Text = "+"
        Me.btnAddBridgeDefectCategory.UseVisualStyleBackColor = True
        '
        'dgvRoadBridgeDefectCategories
        '
        Me.dgvRoadBridgeDefectCategories.AllowUserToAddRows = False
        Me.dgvRoadBridgeDefectCategories.AllowUserToDeleteRows = False
        Me.dgvRoadBridgeDefectCategories.AllowUserToOrderColumns = True
        Me.dgvRoadBridgeDefectCategories.AllowUserToResizeRows = False
        Me.dgvRoadBridgeDefectCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadBridgeDefectCategories.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadBridgeDefectCategories.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.colRoadBridge})
        Me.dgvRoadBridgeDefectCategories.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadBridgeDefectCategories.Name = "dgvRoadBridgeDefectCategories"
        Me.dgvRoadBridgeDefectCategories.ReadOnly = True
        Me.dgvRoadBridgeDefectCategories.Size = New System.Drawing.Size(371, 131)
        Me.dgvRoadBridgeDefectCategories.TabIndex = 11
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'colRoadBridge
        '
        Me.colRoadBridge.HeaderText = "Мост"
        Me.colRoadBridge.Name = "colRoadBridge"
        Me.colRoadBridge.ReadOnly = True
        Me.colRoadBridge.Visible = False
        '
        'RoadBridgeCharacteristicAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(522, 698)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RoadBridgeCharacteristicAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpBridgeDefectCategories.ResumeLayout(False)
        CType(Me.dgvRoadBridgeDefectCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rtbWorkKindDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbWorkKind As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents mtbLastRepairDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbCarryingLimit As System.Windows.Forms.TextBox
    Friend WithEvents cbProjectLoad As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbTechnicalCondition As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents mtbLastCheckYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mtbTotalLength As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents mtbBuildYear As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbSurfaceKind As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbSchemeInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbSizeInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbBarrierName As System.Windows.Forms.TextBox
    Friend WithEvents cbBridgeType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnDataTPClear As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpBridgeDefectCategories As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteBridgeDefectCategory As System.Windows.Forms.Button
    Friend WithEvents btnEditBridgeDefectCategory As System.Windows.Forms.Button
    Friend WithEvents btnAddBridgeDefectCategory As System.Windows.Forms.Button
    Friend WithEvents dgvRoadBridgeDefectCategories As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadBridge As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
