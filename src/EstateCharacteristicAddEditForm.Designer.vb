<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EstateCharacteristicAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EstateCharacteristicAddEditForm))
        Me.CB_IsFinancing = New System.Windows.Forms.CheckBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.MTB_Comment = New System.Windows.Forms.RichTextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.MTB_StaffCount = New System.Windows.Forms.MaskedTextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.MTB_ClearBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.MTB_Capital = New System.Windows.Forms.MaskedTextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.MTB_NonMaterialBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.MTB_OtDepreciatedCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.MTB_OtBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.MTB_MROTDepreciatedCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.MTB_MROTBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.MTB_OtherDepreciatedCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.MTB_OtherBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.MTB_EstateNZPBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MTB_EstateDepreciatedCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.MTB_EstateBalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.MTB_DepreciatedCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.MTB_BalanceCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CB_IsFinancing
        '
        Me.CB_IsFinancing.AutoSize = True
        Me.CB_IsFinancing.Location = New System.Drawing.Point(363, 265)
        Me.CB_IsFinancing.Name = "CB_IsFinancing"
        Me.CB_IsFinancing.Size = New System.Drawing.Size(132, 30)
        Me.CB_IsFinancing.TabIndex = 102
        Me.CB_IsFinancing.Text = "Финансирование из" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "областного бюджета"
        Me.CB_IsFinancing.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(9, 342)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(132, 13)
        Me.Label95.TabIndex = 101
        Me.Label95.Text = "Состав уставного фонда"
        '
        'MTB_Comment
        '
        Me.MTB_Comment.Location = New System.Drawing.Point(12, 358)
        Me.MTB_Comment.Name = "MTB_Comment"
        Me.MTB_Comment.Size = New System.Drawing.Size(503, 138)
        Me.MTB_Comment.TabIndex = 100
        Me.MTB_Comment.Text = ""
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(160, 320)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(19, 13)
        Me.Label93.TabIndex = 99
        Me.Label93.Text = "----"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_StaffCount
        '
        Me.MTB_StaffCount.Location = New System.Drawing.Point(181, 317)
        Me.MTB_StaffCount.Name = "MTB_StaffCount"
        Me.MTB_StaffCount.Size = New System.Drawing.Size(170, 20)
        Me.MTB_StaffCount.TabIndex = 98
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(9, 320)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(157, 13)
        Me.Label94.TabIndex = 97
        Me.Label94.Text = "Численность персонала, чел."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(160, 294)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(19, 13)
        Me.Label91.TabIndex = 96
        Me.Label91.Text = "----"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_ClearBalanceCostValue
        '
        Me.MTB_ClearBalanceCostValue.Location = New System.Drawing.Point(181, 291)
        Me.MTB_ClearBalanceCostValue.Name = "MTB_ClearBalanceCostValue"
        Me.MTB_ClearBalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ClearBalanceCostValue.TabIndex = 95
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(9, 291)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(103, 26)
        Me.Label92.TabIndex = 94
        Me.Label92.Text = "Стоимость чистых " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "активов, тыс.руб."
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(160, 268)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(19, 13)
        Me.Label89.TabIndex = 93
        Me.Label89.Text = "----"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Capital
        '
        Me.MTB_Capital.Location = New System.Drawing.Point(181, 265)
        Me.MTB_Capital.Name = "MTB_Capital"
        Me.MTB_Capital.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Capital.TabIndex = 92
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(9, 268)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(150, 13)
        Me.Label90.TabIndex = 91
        Me.Label90.Text = "Уставный капитал, тыс.руб."
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(137, 226)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(19, 13)
        Me.Label86.TabIndex = 90
        Me.Label86.Text = "----"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_NonMaterialBalanceCostValue
        '
        Me.MTB_NonMaterialBalanceCostValue.Location = New System.Drawing.Point(158, 223)
        Me.MTB_NonMaterialBalanceCostValue.Name = "MTB_NonMaterialBalanceCostValue"
        Me.MTB_NonMaterialBalanceCostValue.Size = New System.Drawing.Size(359, 20)
        Me.MTB_NonMaterialBalanceCostValue.TabIndex = 89
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 226)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(136, 13)
        Me.Label87.TabIndex = 88
        Me.Label87.Text = "Нематериальные активы"
        '
        'MTB_OtDepreciatedCostValue
        '
        Me.MTB_OtDepreciatedCostValue.Location = New System.Drawing.Point(347, 197)
        Me.MTB_OtDepreciatedCostValue.Name = "MTB_OtDepreciatedCostValue"
        Me.MTB_OtDepreciatedCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_OtDepreciatedCostValue.TabIndex = 87
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(139, 200)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 86
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_OtBalanceCostValue
        '
        Me.MTB_OtBalanceCostValue.Location = New System.Drawing.Point(160, 197)
        Me.MTB_OtBalanceCostValue.Name = "MTB_OtBalanceCostValue"
        Me.MTB_OtBalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_OtBalanceCostValue.TabIndex = 85
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(29, 200)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(44, 13)
        Me.Label68.TabIndex = 84
        Me.Label68.Text = "Другое"
        '
        'MTB_MROTDepreciatedCostValue
        '
        Me.MTB_MROTDepreciatedCostValue.Location = New System.Drawing.Point(347, 171)
        Me.MTB_MROTDepreciatedCostValue.Name = "MTB_MROTDepreciatedCostValue"
        Me.MTB_MROTDepreciatedCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_MROTDepreciatedCostValue.TabIndex = 83
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(139, 174)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(19, 13)
        Me.Label65.TabIndex = 82
        Me.Label65.Text = "----"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_MROTBalanceCostValue
        '
        Me.MTB_MROTBalanceCostValue.Location = New System.Drawing.Point(160, 171)
        Me.MTB_MROTBalanceCostValue.Name = "MTB_MROTBalanceCostValue"
        Me.MTB_MROTBalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_MROTBalanceCostValue.TabIndex = 81
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(9, 174)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(133, 13)
        Me.Label66.TabIndex = 80
        Me.Label66.Text = "Имущество >1000 МРОТ"
        '
        'MTB_OtherDepreciatedCostValue
        '
        Me.MTB_OtherDepreciatedCostValue.Location = New System.Drawing.Point(347, 145)
        Me.MTB_OtherDepreciatedCostValue.Name = "MTB_OtherDepreciatedCostValue"
        Me.MTB_OtherDepreciatedCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_OtherDepreciatedCostValue.TabIndex = 79
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(139, 148)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(19, 13)
        Me.Label63.TabIndex = 78
        Me.Label63.Text = "----"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_OtherBalanceCostValue
        '
        Me.MTB_OtherBalanceCostValue.Location = New System.Drawing.Point(160, 145)
        Me.MTB_OtherBalanceCostValue.Name = "MTB_OtherBalanceCostValue"
        Me.MTB_OtherBalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_OtherBalanceCostValue.TabIndex = 77
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(29, 148)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(93, 13)
        Me.Label64.TabIndex = 76
        Me.Label64.Text = "Иное имущество"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(139, 122)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 13)
        Me.Label61.TabIndex = 75
        Me.Label61.Text = "----"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_EstateNZPBalanceCostValue
        '
        Me.MTB_EstateNZPBalanceCostValue.Location = New System.Drawing.Point(160, 119)
        Me.MTB_EstateNZPBalanceCostValue.Name = "MTB_EstateNZPBalanceCostValue"
        Me.MTB_EstateNZPBalanceCostValue.Size = New System.Drawing.Size(357, 20)
        Me.MTB_EstateNZPBalanceCostValue.TabIndex = 74
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(29, 122)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(109, 13)
        Me.Label62.TabIndex = 73
        Me.Label62.Text = "В том числе по НЗП"
        '
        'MTB_EstateDepreciatedCostValue
        '
        Me.MTB_EstateDepreciatedCostValue.Location = New System.Drawing.Point(347, 93)
        Me.MTB_EstateDepreciatedCostValue.Name = "MTB_EstateDepreciatedCostValue"
        Me.MTB_EstateDepreciatedCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_EstateDepreciatedCostValue.TabIndex = 72
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(139, 96)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 13)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "----"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_EstateBalanceCostValue
        '
        Me.MTB_EstateBalanceCostValue.Location = New System.Drawing.Point(160, 93)
        Me.MTB_EstateBalanceCostValue.Name = "MTB_EstateBalanceCostValue"
        Me.MTB_EstateBalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_EstateBalanceCostValue.TabIndex = 70
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(29, 96)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(84, 13)
        Me.Label60.TabIndex = 69
        Me.Label60.Text = "Недвижимость"
        '
        'MTB_DepreciatedCostValue
        '
        Me.MTB_DepreciatedCostValue.Location = New System.Drawing.Point(347, 67)
        Me.MTB_DepreciatedCostValue.Name = "MTB_DepreciatedCostValue"
        Me.MTB_DepreciatedCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_DepreciatedCostValue.TabIndex = 68
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(344, 51)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(171, 13)
        Me.Label58.TabIndex = 67
        Me.Label58.Text = "Остаточная стоимость, тыс.руб."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(157, 51)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(173, 13)
        Me.Label57.TabIndex = 66
        Me.Label57.Text = "Балансовая стоимость, тыс.руб."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(139, 70)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 13)
        Me.Label55.TabIndex = 65
        Me.Label55.Text = "----"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_BalanceCostValue
        '
        Me.MTB_BalanceCostValue.Location = New System.Drawing.Point(160, 67)
        Me.MTB_BalanceCostValue.Name = "MTB_BalanceCostValue"
        Me.MTB_BalanceCostValue.Size = New System.Drawing.Size(170, 20)
        Me.MTB_BalanceCostValue.TabIndex = 64
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(29, 70)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(96, 13)
        Me.Label56.TabIndex = 63
        Me.Label56.Text = "Основные фонды"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(160, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker1.TabIndex = 103
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Данные на дату"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(135, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(442, 518)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 108
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(361, 518)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 107
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(280, 518)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 106
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'EstateCharacteristicAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(529, 565)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.CB_IsFinancing)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.MTB_Comment)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.MTB_StaffCount)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.MTB_ClearBalanceCostValue)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.MTB_Capital)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.MTB_NonMaterialBalanceCostValue)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.MTB_OtDepreciatedCostValue)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.MTB_OtBalanceCostValue)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.MTB_MROTDepreciatedCostValue)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.MTB_MROTBalanceCostValue)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.MTB_OtherDepreciatedCostValue)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.MTB_OtherBalanceCostValue)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.MTB_EstateNZPBalanceCostValue)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.MTB_EstateDepreciatedCostValue)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.MTB_EstateBalanceCostValue)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.MTB_DepreciatedCostValue)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.MTB_BalanceCostValue)
        Me.Controls.Add(Me.Label56)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EstateCharacteristicAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Характеристики"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CB_IsFinancing As System.Windows.Forms.CheckBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents MTB_Comment As System.Windows.Forms.RichTextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents MTB_StaffCount As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents MTB_ClearBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents MTB_Capital As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents MTB_NonMaterialBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents MTB_OtDepreciatedCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents MTB_OtBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents MTB_MROTDepreciatedCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents MTB_MROTBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents MTB_OtherDepreciatedCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents MTB_OtherBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents MTB_EstateNZPBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents MTB_EstateDepreciatedCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents MTB_EstateBalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents MTB_DepreciatedCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents MTB_BalanceCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
