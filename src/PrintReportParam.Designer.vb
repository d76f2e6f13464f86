<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintReportParam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintReportParam))
        Me.cbExcludeWrittenOffObjects = New System.Windows.Forms.CheckBox()
        Me.btnMake = New System.Windows.Forms.Button()
        Me.cbShowMoveColumn = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cbExcludeWrittenOffObjects
        '
        Me.cbExcludeWrittenOffObjects.AutoSize = True
        Me.cbExcludeWrittenOffObjects.Location = New System.Drawing.Point(12, 12)
        Me.cbExcludeWrittenOffObjects.Name = "cbExcludeWrittenOffObjects"
        Me.cbExcludeWrittenOffObjects.Size = New System.Drawing.Size(311, 30)
        Me.cbExcludeWrittenOffObjects.TabIndex = 0
        Me.cbExcludeWrittenOffObjects.Text = "Исключить списанные объекты" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(«Движение имущества» - «предполага" & _
    "ется списание»)"
        Me.cbExcludeWrittenOffObjects.UseVisualStyleBackColor = True
        '
        'btnMake
        '
        Me.btnMake.Location = New System.Drawing.Point(213, 72)
        Me.btnMake.Name = "btnMake"
        Me.btnMake.Size = New System.Drawing.Size(119, 23)
        Me.btnMake.TabIndex = 1
        Me.btnMake.Text = "Сформировать"
        Me.btnMake.UseVisualStyleBackColor = True
        '
        'cbShowMoveColumn
        '
        Me.cbShowMoveColumn.AutoSize = True
        Me.cbShowMoveColumn.Location = New System.Drawing.Point(12, 44)
        Me.cbShowMoveColumn.Name = "cbShowMoveColumn"
        Me.cbShowMoveColumn.Size = New System.Drawing.Size(239, 17)
        Me.cbShowMoveColumn.TabIndex = 3
        Me.cbShowMoveColumn.Text = "Выводить данные о движении имущества"
        Me.cbShowMoveColumn.UseVisualStyleBackColor = True
        '
        'PrintReportParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 107)
        Me.Controls.Add(Me.cbShowMoveColumn)
        Me.Controls.Add(Me.btnMake)
        Me.Controls.Add(Me.cbExcludeWrittenOffObjects)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintReportParam"
        Me.Text = "Параметры печати"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbExcludeWrittenOffObjects As System.Windows.Forms.CheckBox
    Friend WithEvents btnMake As System.Windows.Forms.Button
    Friend WithEvents cbShowMoveColumn As System.Windows.Forms.CheckBox
End Class
