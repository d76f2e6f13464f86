<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogForm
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dgvLog = New System.Windows.Forms.DataGridView()
        Me.clRowNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clLevelCaption = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clMessage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 414)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 39)
        Me.Panel1.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(637, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dgvLog
        '
        Me.dgvLog.AllowUserToAddRows = False
        Me.dgvLog.AllowUserToDeleteRows = False
        Me.dgvLog.AllowUserToResizeRows = False
        Me.dgvLog.AutoGenerateColumns = False
        Me.dgvLog.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvLog.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clRowNum, Me.clLevelCaption, Me.clDate, Me.clMessage})
        Me.dgvLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLog.Location = New System.Drawing.Point(0, 0)
        Me.dgvLog.MultiSelect = False
        Me.dgvLog.Name = "dgvLog"
        Me.dgvLog.ReadOnly = True
        Me.dgvLog.RowHeadersVisible = False
        Me.dgvLog.Size = New System.Drawing.Size(722, 414)
        Me.dgvLog.TabIndex = 0
        '
        'clRowNum
        '
        Me.clRowNum.DataPropertyName = "RowNum"
        Me.clRowNum.HeaderText = "Строка"
        Me.clRowNum.Name = "clRowNum"
        Me.clRowNum.ReadOnly = True
        Me.clRowNum.Width = 60
        '
        'clLevelCaption
        '
        Me.clLevelCaption.DataPropertyName = "LevelCaption"
        Me.clLevelCaption.HeaderText = "Тип"
        Me.clLevelCaption.Name = "clLevelCaption"
        Me.clLevelCaption.ReadOnly = True
        '
        'clDate
        '
        Me.clDate.DataPropertyName = "Date"
        Me.clDate.HeaderText = "Время"
        Me.clDate.Name = "clDate"
        Me.clDate.ReadOnly = True
        Me.clDate.Width = 120
        '
        'clMessage
        '
        Me.clMessage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.clMessage.DataPropertyName = "Message"
        Me.clMessage.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clMessage.HeaderText = "Сообщение"
        Me.clMessage.Name = "clMessage"
        Me.clMessage.ReadOnly = True
        '
        'LogForm
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(722, 453)
        Me.Controls.Add(Me.dgvLog)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "LogForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Протокол импорта"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgvLog As System.Windows.Forms.DataGridView
    Friend WithEvents clRowNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clLevelCaption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clMessage As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
