<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ObjectOnLotForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ObjectOnLotForm))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cbObjectKind = New System.Windows.Forms.ComboBox()
        Me.cbObject = New System.Windows.Forms.ComboBox()
        Dim Label35 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Label35 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Location = New System.Drawing.Point(100, 15)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(19, 13)
        Label35.TabIndex = 45
        Label35.Text = "----"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label5.Location = New System.Drawing.Point(17, 15)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(82, 13)
        Label5.TabIndex = 44
        Label5.Text = "Вид объекта"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(100, 40)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(19, 13)
        Label2.TabIndex = 70
        Label2.Text = "----"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label10.Location = New System.Drawing.Point(46, 39)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(51, 13)
        Label10.TabIndex = 69
        Label10.Text = "Объект"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(298, 70)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 43
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(10, 70)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cbObjectKind
        '
        Me.cbObjectKind.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbObjectKind.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbObjectKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbObjectKind.FormattingEnabled = True
        Me.cbObjectKind.Location = New System.Drawing.Point(122, 11)
        Me.cbObjectKind.Name = "cbObjectKind"
        Me.cbObjectKind.Size = New System.Drawing.Size(252, 21)
        Me.cbObjectKind.TabIndex = 46
        '
        'cbObject
        '
        Me.cbObject.FormattingEnabled = True
        Me.cbObject.Location = New System.Drawing.Point(122, 37)
        Me.cbObject.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbObject.Name = "cbObject"
        Me.cbObject.Size = New System.Drawing.Size(252, 21)
        Me.cbObject.TabIndex = 71
        '
        'ObjectOnLotForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(392, 113)
        Me.Controls.Add(Me.cbObject)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.cbObjectKind)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "ObjectOnLotForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "##"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbObjectKind As System.Windows.Forms.ComboBox
    Friend WithEvents cbObject As System.Windows.Forms.ComboBox
End Class
