<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimpleCostForm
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
        Dim Label36 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimpleCostForm))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.mtbCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.dtpCostDate = New System.Windows.Forms.DateTimePicker()
        Label36 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(134, 15)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(19, 13)
        Label36.TabIndex = 51
        Label36.Text = "----"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label6.Location = New System.Drawing.Point(36, 15)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(103, 13)
        Label6.TabIndex = 45
        Label6.Text = "Стоимость (руб)"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(134, 38)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(19, 13)
        Label2.TabIndex = 67
        Label2.Text = "----"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Label10.Location = New System.Drawing.Point(99, 38)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(37, 13)
        Label10.TabIndex = 63
        Label10.Text = "Дата"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(331, 75)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(21, 75)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'mtbCostValue
        '
        Me.mtbCostValue.Location = New System.Drawing.Point(154, 11)
        Me.mtbCostValue.Name = "mtbCostValue"
        Me.mtbCostValue.Size = New System.Drawing.Size(252, 20)
        Me.mtbCostValue.TabIndex = 1
        '
        'dtpCostDate
        '
        Me.dtpCostDate.CustomFormat = " "
        Me.dtpCostDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCostDate.Location = New System.Drawing.Point(154, 35)
        Me.dtpCostDate.Name = "dtpCostDate"
        Me.dtpCostDate.Size = New System.Drawing.Size(252, 20)
        Me.dtpCostDate.TabIndex = 2
        '
        'SimpleCostForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(422, 114)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.dtpCostDate)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Me.mtbCostValue)
        Me.Controls.Add(Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SimpleCostForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents mtbCostValue As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dtpCostDate As System.Windows.Forms.DateTimePicker
End Class
