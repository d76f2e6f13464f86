<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConstrElemForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConstrElemForm))
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.mtbExhPercent = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbMaterial = New System.Windows.Forms.ComboBox()
        Me.cbConstrElemKind = New System.Windows.Forms.ComboBox()
        Me.tbTechnicalState = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(139, 72)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(139, 51)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 38
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(139, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 37
        Me.Label36.Text = "----"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(139, 9)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "----"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbExhPercent
        '
        Me.mtbExhPercent.Location = New System.Drawing.Point(160, 69)
        Me.mtbExhPercent.Name = "mtbExhPercent"
        Me.mtbExhPercent.Size = New System.Drawing.Size(252, 20)
        Me.mtbExhPercent.TabIndex = 35
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Износ (%)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(51, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Техн. состояние"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Коструктивный элем."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(76, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Материал"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 106)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Отмена"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(337, 106)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = "ОК"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cbMaterial
        '
        Me.cbMaterial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMaterial.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbMaterial.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMaterial.FormattingEnabled = True
        Me.cbMaterial.Items.AddRange(New Object() {"арболит", "арболитовые блоки", "асбестоцемент", "асбестоцемент", "асфальт", "асфальтобетон", "бет.блоки", "бетон", "бетон", "бетон.блоки", "бетонные панели", "блок,кирпич", "блоки", "блок-комната", "бревно", "брус", "гипсолит", "гранит", "грунт", "дерево", "дерево", "доска", "ж/б плиты", "железо", "железобетон", "железобетонные блоки", "железобетонные кольца", "железобетонные панели", "железобетонные панели", "камень", "каркасно-засыпные", "керамзитобетон", "Керамзитобетонные панели", "керамзито-бетонные панели", "кирпич", "кирпич", "крупнопанельные", "металл", "металл", "монолитный железобетон", "мрамор", "окраска", "панели", "пеноблок", "пеноблоки", "песок", "песчано-гравийная смесь", "поликарбонат", "прочие", "рубероид", "сталь", "сталь", "Стекло", "стекло", "стекло-пластик", "стеновые панели минераловатные", "фундамент-ж/бетон,сваи,стены кирпичные", "цемент", "цементобетон", "чугун", "шифер", "шлакоблок", "шлакоблоки", "щебень", "ячеистобетонные блоки"})
        Me.cbMaterial.Location = New System.Drawing.Point(160, 4)
        Me.cbMaterial.Name = "cbMaterial"
        Me.cbMaterial.Size = New System.Drawing.Size(252, 21)
        Me.cbMaterial.TabIndex = 42
        '
        'cbConstrElemKind
        '
        Me.cbConstrElemKind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbConstrElemKind.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbConstrElemKind.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbConstrElemKind.FormattingEnabled = True
        Me.cbConstrElemKind.Items.AddRange(New Object() {"Ванны", "Ванны с газовой колонкой", "Ванны с дровяной колонкой", "Ванны центральным горячим водоснабжением", "Вентиляция", "Внешняя отделка", "Внутренние санитарно-технические и электрические устройства", "Внутренняя отделка", "Водопровод", "Водоснабжение", "Газоснабжение", "Газоснабжение жидким газом", "Горячее водоснабжение", "Грузовой лифт", "Дверные  проемы", "Канализация", "Конструкция", "Корпус", "Крыши", "Лифты", "Междуэтажные перекрытия", "Монумент", "Мусоропровод", "Надподвальное перекрытие", "Наружние стены", "Наружные и внутренние капитальные стены", "Ограждение", "Оконные проемы", "основание", "Отделка", "Отопление", "Отопление от АГВ", "Отопление от квартальной котельной", "Отопление от собственной котельной", "Отопление от ТЭЦ", "Пассажирский лифт", "Перегородки", "Перекрытия", "Печное отопление", "Площадка", "покрытие", "Полы", "полы", "Постамент", "Проемы", "Радио", "резервуар", "рельсы", "Скульптура", "Сруб", "Стены и их наружная отделка", "Стены и перегородки", "Столбы", "Ступени", "Телевидение", "Телефон", "Трубы", "Фундамент", "фундамент", "Холодное водоснабжение", "Централизованное газоснабжение", "Чердачные перекрытия", "шпалы", "Электроосвещение"})
        Me.cbConstrElemKind.Location = New System.Drawing.Point(160, 26)
        Me.cbConstrElemKind.Name = "cbConstrElemKind"
        Me.cbConstrElemKind.Size = New System.Drawing.Size(252, 21)
        Me.cbConstrElemKind.TabIndex = 43
        '
        'tbTechnicalState
        '
        Me.tbTechnicalState.Location = New System.Drawing.Point(160, 48)
        Me.tbTechnicalState.MaxLength = 255
        Me.tbTechnicalState.Name = "tbTechnicalState"
        Me.tbTechnicalState.Size = New System.Drawing.Size(252, 20)
        Me.tbTechnicalState.TabIndex = 44
        '
        'ConstrElemForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(430, 142)
        Me.Controls.Add(Me.tbTechnicalState)
        Me.Controls.Add(Me.cbMaterial)
        Me.Controls.Add(Me.cbConstrElemKind)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.mtbExhPercent)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ConstrElemForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents mtbExhPercent As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cbMaterial As System.Windows.Forms.ComboBox
    Friend WithEvents cbConstrElemKind As System.Windows.Forms.ComboBox
    Friend WithEvents tbTechnicalState As System.Windows.Forms.TextBox
End Class
