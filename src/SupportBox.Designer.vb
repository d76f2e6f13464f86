<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupportBox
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
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPhoneCaption = New System.Windows.Forms.Label()
        Me.lblPhoneValue = New System.Windows.Forms.Label()
        Me.lblEmailCaption = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.linkEmailValue = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.0!))
        Me.TableLayoutPanel.Controls.Add(Me.lblPhoneCaption, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.btnOk, 1, 2)
        Me.TableLayoutPanel.Controls.Add(Me.lblPhoneValue, 1, 0)
        Me.TableLayoutPanel.Controls.Add(Me.lblEmailCaption, 0, 1)
        Me.TableLayoutPanel.Controls.Add(Me.linkEmailValue, 1, 1)
        Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel.Location = New System.Drawing.Point(9, 9)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 3
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(451, 80)
        Me.TableLayoutPanel.TabIndex = 0
        '
        'lblPhoneCaption
        '
        Me.lblPhoneCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPhoneCaption.AutoSize = True
        Me.lblPhoneCaption.Location = New System.Drawing.Point(9, 0)
        Me.lblPhoneCaption.Name = "lblPhoneCaption"
        Me.lblPhoneCaption.Size = New System.Drawing.Size(55, 13)
        Me.lblPhoneCaption.TabIndex = 0
        Me.lblPhoneCaption.Text = "Телефон:"
        '
        'lblPhoneValue
        '
        Me.lblPhoneValue.AutoSize = True
        Me.lblPhoneValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPhoneValue.Location = New System.Drawing.Point(70, 0)
        Me.lblPhoneValue.Name = "lblPhoneValue"
        Me.lblPhoneValue.Size = New System.Drawing.Size(378, 26)
        Me.lblPhoneValue.TabIndex = 1
        Me.lblPhoneValue.Text = "(1234) 567-890"
        '
        'lblEmailCaption
        '
        Me.lblEmailCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblEmailCaption.AutoSize = True
        Me.lblEmailCaption.Location = New System.Drawing.Point(28, 26)
        Me.lblEmailCaption.Name = "lblEmailCaption"
        Me.lblEmailCaption.Size = New System.Drawing.Size(36, 13)
        Me.lblEmailCaption.TabIndex = 2
        Me.lblEmailCaption.Text = "E-mai:"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.Color.Beige
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.Location = New System.Drawing.Point(373, 55)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 22)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&OK"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'linkEmailValue
        '
        Me.linkEmailValue.AutoSize = True
        Me.linkEmailValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.linkEmailValue.LinkArea = New System.Windows.Forms.LinkArea(0, 13)
        Me.linkEmailValue.Location = New System.Drawing.Point(70, 26)
        Me.linkEmailValue.Name = "linkEmailValue"
        Me.linkEmailValue.Size = New System.Drawing.Size(378, 26)
        Me.linkEmailValue.TabIndex = 3
        Me.linkEmailValue.TabStop = True
        Me.linkEmailValue.Text = "it@hd.example"
        '
        'SupportBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(469, 98)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupportBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Техническая поддержка"
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPhoneCaption As System.Windows.Forms.Label
    Friend WithEvents lblPhoneValue As System.Windows.Forms.Label
    Friend WithEvents lblEmailCaption As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents linkEmailValue As System.Windows.Forms.LinkLabel
End Class
