<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadBridgeInfoAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoadBridgeInfoAddEditForm))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDate = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpBridges = New System.Windows.Forms.TabPage()
        Me.btnDeleteBridge = New System.Windows.Forms.Button()
        Me.btnEditBridge = New System.Windows.Forms.Button()
        Me.btnAddBridge = New System.Windows.Forms.Button()
        Me.btnDeleteRoadBridge = New System.Windows.Forms.Button()
        Me.btnEditRoadBridge = New System.Windows.Forms.Button()
        Me.btnAddRoadBridge = New System.Windows.Forms.Button()
        Me.dgvRoadBridges = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoadBridge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpBridges.SuspendLayout()
        CType(Me.dgvRoadBridges, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Controls.Add(Me.btnDate)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.dtpDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 75)
        Me.Panel1.TabIndex = 119
        '
        'btnDate
        '
        Me.btnDate.Image = CType(resources.GetObject("btnDate.Image"), System.Drawing.Image)
        Me.btnDate.Location = New System.Drawing.Point(347, 11)
        Me.btnDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDate.Name = "btnDate"
        Me.btnDate.Size = New System.Drawing.Size(22, 22)
        Me.btnDate.TabIndex = 2
        Me.btnDate.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(68, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 83
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label70.Location = New System.Drawing.Point(29, 16)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(37, 13)
        Me.Label70.TabIndex = 82
        Me.Label70.Text = "Дата"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = " "
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(90, 12)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpDate.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 236)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 49)
        Me.Panel2.TabIndex = 120
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpBridges)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 75)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(422, 161)
        Me.TabControl1.TabIndex = 121
        '
        'tpBridges
        '
        Me.tpBridges.Controls.Add(Me.btnDeleteBridge)
        Me.tpBridges.Controls.Add(Me.btnEditBridge)
        Me.tpBridges.Controls.Add(Me.btnAddBridge)
        Me.tpBridges.Controls.Add(Me.btnDeleteRoadBridge)
        Me.tpBridges.Controls.Add(Me.btnEditRoadBridge)
        Me.tpBridges.Controls.Add(Me.btnAddRoadBridge)
        Me.tpBridges.Controls.Add(Me.dgvRoadBridges)
        Me.tpBridges.Location = New System.Drawing.Point(4, 4)
        Me.tpBridges.Name = "tpBridges"
        Me.tpBridges.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBridges.Size = New System.Drawing.Size(414, 135)
        Me.tpBridges.TabIndex = 4
        Me.tpBridges.Text = "Мосты"
        Me.tpBridges.UseVisualStyleBackColor = True
        '
        'btnDeleteBridge
        '
        Me.btnDeleteBridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteBridge.Location = New System.Drawing.Point(381, 64)
        Me.btnDeleteBridge.Name = "btnDeleteBridge"
        Me.btnDeleteBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteBridge.TabIndex = 17
        Me.btnDeleteBridge.Text = "-"
        Me.btnDeleteBridge.UseVisualStyleBackColor = True
        '
        'btnEditBridge
        '
        Me.btnEditBridge.Image = CType(resources.GetObject("btnEditBridge.Image"), System.Drawing.Image)
        Me.btnEditBridge.Location = New System.Drawing.Point(381, 35)
        Me.btnEditBridge.Name = "btnEditBridge"
        Me.btnEditBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnEditBridge.TabIndex = 16
        Me.btnEditBridge.UseVisualStyleBackColor = True
        '
        'btnAddBridge
        '
        Me.btnAddBridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddBridge.Location = New System.Drawing.Point(381, 6)
        Me.btnAddBridge.Name = "btnAddBridge"
        Me.btnAddBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnAddBridge.TabIndex = 15
        Me.btnAddBridge.Text = "+"
        Me.btnAddBridge.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadBridge
        '
        Me.btnDeleteRoadBridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadBridge.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteRoadBridge.Name = "btnDeleteRoadBridge"
        Me.btnDeleteRoadBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadBridge.TabIndex = 14
        Me.btnDeleteRoadBridge.Text = "-"
        Me.btnDeleteRoadBridge.UseVisualStyleBackColor = True
        '
        'btnEditRoadBridge
        '
        Me.btnEditRoadBridge.Image = CType(resources.GetObject("btnEditRoadBridge.Image"), System.Drawing.Image)
        Me.btnEditRoadBridge.Location = New System.Drawing.Point(437, 32)
        Me.btnEditRoadBridge.Name = "btnEditRoadBridge"
        Me.btnEditRoadBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadBridge.TabIndex = 13
        Me.btnEditRoadBridge.UseVisualStyleBackColor = True
        '
        'btnAddRoadBridge
        '
        Me.btnAddRoadBridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadBridge.Location = New System.Drawing.Point(437, 3)
        Me.btnAddRoadBridge.Name = "btnAddRoadBridge"
        Me.btnAddRoadBridge.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadBridge.TabIndex = 12
        Me.btnAddRoadBridge.Text = "+"
        Me.btnAddRoadBridge.UseVisualStyleBackColor = True
        '
        'dgvRoadBridges
        '
        Me.dgvRoadBridges.AllowUserToAddRows = False
        Me.dgvRoadBridges.AllowUserToDeleteRows = False
        Me.dgvRoadBridges.AllowUserToOrderColumns = True
        Me.dgvRoadBridges.AllowUserToResizeRows = False
        Me.dgvRoadBridges.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadBridges.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadBridges.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.colRoadBridge})
        Me.dgvRoadBridges.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadBridges.Name = "dgvRoadBridges"
        Me.dgvRoadBridges.ReadOnly = True
        Me.dgvRoadBridges.Size = New System.Drawing.Size(371, 133)
        Me.dgvRoadBridges.TabIndex = 11
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'colRoadBridge
        '
        Me.colRoadBridge.HeaderText = "Мост"
        Me.colRoadBridge.Name = "colRoadBridge"
        Me.colRoadBridge.ReadOnly = True
        Me.colRoadBridge.Visible = False
        '
        'RoadBridgeInfoAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(422, 285)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RoadBridgeInfoAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpBridges.ResumeLayout(False)
        CType(Me.dgvRoadBridges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpBridges As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadBridge As System.Windows.Forms.Button
    Friend WithEvents dgvRoadBridges As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteBridge As System.Windows.Forms.Button
    Friend WithEvents btnEditBridge As System.Windows.Forms.Button
    Friend WithEvents btnAddBridge As System.Windows.Forms.Button
    Friend WithEvents btnDate As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadBridge As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
