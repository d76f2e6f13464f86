<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadBridgeAddEditForm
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
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbBinding = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpBridgeCharacteristics = New System.Windows.Forms.TabPage()
        Me.btnDeleteBridgeCharacteristic = New System.Windows.Forms.Button()
        Me.btnEditBridgeCharacteristic = New System.Windows.Forms.Button()
        Me.btnAddBridgeCharacteristic = New System.Windows.Forms.Button()
        Me.dgvBridgeCharacteristics = New System.Windows.Forms.DataGridView()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBridgeCharacteristic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpBridgeCharacteristics.SuspendLayout()
        CType(Me.dgvBridgeCharacteristics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(335, 14)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 97
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 14)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 96
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.tbName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tbBinding)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 65)
        Me.Panel1.TabIndex = 119
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Наименование"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(97, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(118, 12)
        Me.tbName.MaxLength = 255
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(292, 20)
        Me.tbName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Привязка"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(97, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "----"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBinding
        '
        Me.tbBinding.Location = New System.Drawing.Point(118, 37)
        Me.tbBinding.MaxLength = 255
        Me.tbBinding.Name = "tbBinding"
        Me.tbBinding.Size = New System.Drawing.Size(292, 20)
        Me.tbBinding.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 226)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 49)
        Me.Panel2.TabIndex = 120
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpBridgeCharacteristics)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 65)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(422, 161)
        Me.TabControl1.TabIndex = 121
        '
        'tpBridgeCharacteristics
        '
        Me.tpBridgeCharacteristics.Controls.Add(Me.btnDeleteBridgeCharacteristic)
        Me.tpBridgeCharacteristics.Controls.Add(Me.btnEditBridgeCharacteristic)
        Me.tpBridgeCharacteristics.Controls.Add(Me.btnAddBridgeCharacteristic)
        Me.tpBridgeCharacteristics.Controls.Add(Me.dgvBridgeCharacteristics)
        Me.tpBridgeCharacteristics.Location = New System.Drawing.Point(4, 4)
        Me.tpBridgeCharacteristics.Name = "tpBridgeCharacteristics"
        Me.tpBridgeCharacteristics.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBridgeCharacteristics.Size = New System.Drawing.Size(414, 135)
        Me.tpBridgeCharacteristics.TabIndex = 4
        Me.tpBridgeCharacteristics.Text = "Характеристики моста"
        Me.tpBridgeCharacteristics.UseVisualStyleBackColor = True
        '
        'btnDeleteBridgeCharacteristic
        '
        Me.btnDeleteBridgeCharacteristic.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteBridgeCharacteristic.Location = New System.Drawing.Point(381, 64)
        Me.btnDeleteBridgeCharacteristic.Name = "btnDeleteBridgeCharacteristic"
        Me.btnDeleteBridgeCharacteristic.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteBridgeCharacteristic.TabIndex = 17
        Me.btnDeleteBridgeCharacteristic.Text = "-"
        Me.btnDeleteBridgeCharacteristic.UseVisualStyleBackColor = True
        '
        'btnEditBridgeCharacteristic
        '
        Me.btnEditBridgeCharacteristic.Location = New System.Drawing.Point(381, 35)
        Me.btnEditBridgeCharacteristic.Name = "btnEditBridgeCharacteristic"
        Me.btnEditBridgeCharacteristic.Size = New System.Drawing.Size(25, 25)
        Me.btnEditBridgeCharacteristic.TabIndex = 16
        Me.btnEditBridgeCharacteristic.Text = "..."
        Me.btnEditBridgeCharacteristic.UseVisualStyleBackColor = True
        '
        'btnAddBridgeCharacteristic
        '
        Me.btnAddBridgeCharacteristic.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddBridgeCharacteristic.Location = New System.Drawing.Point(381, 6)
        Me.btnAddBridgeCharacteristic.Name = "btnAddBridgeCharacteristic"
        Me.btnAddBridgeCharacteristic.Size = New System.Drawing.Size(25, 25)
        Me.btnAddBridgeCharacteristic.TabIndex = 15
        Me.btnAddBridgeCharacteristic.Text = "+"
        Me.btnAddBridgeCharacteristic.UseVisualStyleBackColor = True
        '
        'dgvBridgeCharacteristics
        '
        Me.dgvBridgeCharacteristics.AllowUserToAddRows = False
        Me.dgvBridgeCharacteristics.AllowUserToDeleteRows = False
        Me.dgvBridgeCharacteristics.AllowUserToOrderColumns = True
        Me.dgvBridgeCharacteristics.AllowUserToResizeRows = False
        Me.dgvBridgeCharacteristics.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBridgeCharacteristics.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBridgeCharacteristics.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDate, Me.colBridgeCharacteristic})
        Me.dgvBridgeCharacteristics.Location = New System.Drawing.Point(4, 2)
        Me.dgvBridgeCharacteristics.Name = "dgvBridgeCharacteristics"
        Me.dgvBridgeCharacteristics.ReadOnly = True
        Me.dgvBridgeCharacteristics.Size = New System.Drawing.Size(371, 133)
        Me.dgvBridgeCharacteristics.TabIndex = 11
        '
        'colDate
        '
        Me.colDate.HeaderText = "Дата"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'colBridgeCharacteristic
        '
        Me.colBridgeCharacteristic.HeaderText = "Характеристика"
        Me.colBridgeCharacteristic.Name = "colBridgeCharacteristic"
        Me.colBridgeCharacteristic.ReadOnly = True
        Me.colBridgeCharacteristic.Visible = False
        '
        'RoadBridgeAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(422, 275)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RoadBridgeAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpBridgeCharacteristics.ResumeLayout(False)
        CType(Me.dgvBridgeCharacteristics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbBinding As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpBridgeCharacteristics As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteBridgeCharacteristic As System.Windows.Forms.Button
    Friend WithEvents btnEditBridgeCharacteristic As System.Windows.Forms.Button
    Friend WithEvents btnAddBridgeCharacteristic As System.Windows.Forms.Button
    Friend WithEvents dgvBridgeCharacteristics As System.Windows.Forms.DataGridView
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBridgeCharacteristic As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
