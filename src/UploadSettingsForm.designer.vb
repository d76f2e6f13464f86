<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadSettingsForm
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
        Me.cbUploadType = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbUnloadObjects = New System.Windows.Forms.CheckBox()
        Me.cbUnloadRates = New System.Windows.Forms.CheckBox()
        Me.pUnloadItems = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pUnloadItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbUploadType
        '
        Me.cbUploadType.FormattingEnabled = True
        Me.cbUploadType.Location = New System.Drawing.Point(11, 26)
        Me.cbUploadType.Name = "cbUploadType"
        Me.cbUploadType.Size = New System.Drawing.Size(260, 21)
        Me.cbUploadType.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(196, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(115, 120)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "&OK"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Способ передачи:"
        '
        'cbUnloadObjects
        '
        Me.cbUnloadObjects.AutoSize = True
        Me.cbUnloadObjects.Location = New System.Drawing.Point(6, 22)
        Me.cbUnloadObjects.Name = "cbUnloadObjects"
        Me.cbUnloadObjects.Size = New System.Drawing.Size(83, 17)
        Me.cbUnloadObjects.TabIndex = 5
        Me.cbUnloadObjects.Text = "имущество"
        Me.cbUnloadObjects.UseVisualStyleBackColor = True
        '
        'cbUnloadRates
        '
        Me.cbUnloadRates.AutoSize = True
        Me.cbUnloadRates.Location = New System.Drawing.Point(6, 43)
        Me.cbUnloadRates.Name = "cbUnloadRates"
        Me.cbUnloadRates.Size = New System.Drawing.Size(115, 17)
        Me.cbUnloadRates.TabIndex = 6
        Me.cbUnloadRates.Text = "показатели ФХД"
        Me.cbUnloadRates.UseVisualStyleBackColor = True
        '
        'pUnloadItems
        '
        Me.pUnloadItems.Controls.Add(Me.Label2)
        Me.pUnloadItems.Controls.Add(Me.cbUnloadRates)
        Me.pUnloadItems.Controls.Add(Me.cbUnloadObjects)
        Me.pUnloadItems.Location = New System.Drawing.Point(12, 53)
        Me.pUnloadItems.Name = "pUnloadItems"
        Me.pUnloadItems.Size = New System.Drawing.Size(200, 68)
        Me.pUnloadItems.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Выгрузить:"
        '
        'UploadSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 149)
        Me.Controls.Add(Me.pUnloadItems)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cbUploadType)
        Me.Name = "UploadSettingsForm"
        Me.pUnloadItems.ResumeLayout(False)
        Me.pUnloadItems.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbUploadType As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbUnloadObjects As System.Windows.Forms.CheckBox
    Friend WithEvents cbUnloadRates As System.Windows.Forms.CheckBox
    Friend WithEvents pUnloadItems As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
