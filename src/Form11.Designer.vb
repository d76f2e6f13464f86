<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form11))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DGV_History = New System.Windows.Forms.DataGridView()
        Me.clName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clRegisterNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clInventaryNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clBuildYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clOID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGV_History, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 414)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 39)
        Me.Panel1.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(637, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Закрыть"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DGV_History)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(722, 414)
        Me.Panel2.TabIndex = 8
        '
        'DGV_History
        '
        Me.DGV_History.AllowUserToAddRows = False
        Me.DGV_History.AllowUserToDeleteRows = False
        Me.DGV_History.AllowUserToOrderColumns = True
        Me.DGV_History.AllowUserToResizeRows = False
        Me.DGV_History.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DGV_History.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_History.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clName, Me.clRegisterNo, Me.clInventaryNo, Me.clBuildYear, Me.clOID})
        Me.DGV_History.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_History.Location = New System.Drawing.Point(0, 0)
        Me.DGV_History.MultiSelect = False
        Me.DGV_History.Name = "DGV_History"
        Me.DGV_History.ReadOnly = True
        Me.DGV_History.Size = New System.Drawing.Size(722, 414)
        Me.DGV_History.TabIndex = 7
        '
        'clName
        '
        Me.clName.FillWeight = 200.0!
        Me.clName.HeaderText = "Дата/Время"
        Me.clName.Name = "clName"
        Me.clName.ReadOnly = True
        '
        'clRegisterNo
        '
        Me.clRegisterNo.FillWeight = 120.0!
        Me.clRegisterNo.HeaderText = "Вид"
        Me.clRegisterNo.Name = "clRegisterNo"
        Me.clRegisterNo.ReadOnly = True
        '
        'clInventaryNo
        '
        Me.clInventaryNo.FillWeight = 120.0!
        Me.clInventaryNo.HeaderText = "Класс"
        Me.clInventaryNo.Name = "clInventaryNo"
        Me.clInventaryNo.ReadOnly = True
        '
        'clBuildYear
        '
        Me.clBuildYear.HeaderText = "Данные до изм."
        Me.clBuildYear.Name = "clBuildYear"
        Me.clBuildYear.ReadOnly = True
        Me.clBuildYear.Width = 250
        '
        'clOID
        '
        Me.clOID.HeaderText = "Данные после изм."
        Me.clOID.Name = "clOID"
        Me.clOID.ReadOnly = True
        Me.clOID.Width = 250
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(722, 453)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form11"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Протокол изменений"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DGV_History, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DGV_History As System.Windows.Forms.DataGridView
    Friend WithEvents clName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clRegisterNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clInventaryNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clBuildYear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clOID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
