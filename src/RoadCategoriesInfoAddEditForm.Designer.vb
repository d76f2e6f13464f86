<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadCategoriesInfoAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoadCategoriesInfoAddEditForm))
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnDate = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpRoadPartCategoriesInfo = New System.Windows.Forms.TabPage
        Me.btnDeleteRoadPartCategoriesInfo = New System.Windows.Forms.Button
        Me.btnEditRoadPartCategoriesInfo = New System.Windows.Forms.Button
        Me.btnAddRoadPartCategoriesInfo = New System.Windows.Forms.Button
        Me.btnDeleteRoadBridge = New System.Windows.Forms.Button
        Me.btnEditRoadBridge = New System.Windows.Forms.Button
        Me.btnAddRoadBridge = New System.Windows.Forms.Button
        Me.dgvRoadPartCategoriesInfo = New System.Windows.Forms.DataGridView
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRoadPartCategoriesInfo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpRoadPartCategoriesInfo.SuspendLayout()
        DirectCast(Me.dgvRoadPartCategoriesInfo, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Controls.Add(Me.tpRoadPartCategoriesInfo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 75)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(422, 161)
        Me.TabControl1.TabIndex = 121
        '
        'tpRoadPartCategoriesInfo
        '
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnDeleteRoadPartCategoriesInfo)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnEditRoadPartCategoriesInfo)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnAddRoadPartCategoriesInfo)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnDeleteRoadBridge)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnEditRoadBridge)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.btnAddRoadBridge)
        Me.tpRoadPartCategoriesInfo.Controls.Add(Me.dgvRoadPartCategoriesInfo)
        Me.tpRoadPartCategoriesInfo.Location = New System.Drawing.Point(4, 4)
        Me.tpRoadPartCategoriesInfo.Name = "tpRoadPartCategoriesInfo"
        Me.tpRoadPartCategoriesInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRoadPartCategoriesInfo.Size = New System.Drawing.Size(414, 135)
        Me.tpRoadPartCategoriesInfo.TabIndex = 4
        Me.tpRoadPartCategoriesInfo.Text = "Участки автодороги"
        Me.tpRoadPartCategoriesInfo.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadPartCategoriesInfo
        '
        Me.btnDeleteRoadPartCategoriesInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadPartCategoriesInfo.Location = New System.Drawing.Point(381, 64)
        Me.btnDeleteRoadPartCategoriesInfo.Name = "btnDeleteRoadPartCategoriesInfo"
        Me.btnDeleteRoadPartCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadPartCategoriesInfo.TabIndex = 17
        Me.btnDeleteRoadPartCategoriesInfo.Text = "-"
        Me.btnDeleteRoadPartCategoriesInfo.UseVisualStyleBackColor = True
        '
        'btnEditRoadPartCategoriesInfo
        '
        Me.btnEditRoadPartCategoriesInfo.Image = CType(resources.GetObject("btnEditRoadPartCategoriesInfo.Image"), System.Drawing.Image)
        Me.btnEditRoadPartCategoriesInfo.Location = New System.Drawing.Point(381, 35)
        Me.btnEditRoadPartCategoriesInfo.Name = "btnEditRoadPartCategoriesInfo"
        Me.btnEditRoadPartCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadPartCategoriesInfo.TabIndex = 16
        Me.btnEditRoadPartCategoriesInfo.UseVisualStyleBackColor = True
        '
        'btnAddRoadPartCategoriesInfo
        '
        Me.btnAddRoadPartCategoriesInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadPartCategoriesInfo.Location = New System.Drawing.Point(381, 6)
        Me.btnAddRoadPartCategoriesInfo.Name = "btnAddRoadPartCategoriesInfo"
        Me.btnAddRoadPartCategoriesInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadPartCategoriesInfo.TabIndex = 15
        Me.btnAddRoadPartCategoriesInfo.Text = "+"
        Me.btnAddRoadPartCategoriesInfo.UseVisualStyleBackColor = True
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
        'dgvRoadPartCategoriesInfo
        '
        Me.dgvRoadPartCategoriesInfo.AllowUserToAddRows = False
        Me.dgvRoadPartCategoriesInfo.AllowUserToDeleteRows = False
        Me.dgvRoadPartCategoriesInfo.AllowUserToOrderColumns = True
        Me.dgvRoadPartCategoriesInfo.AllowUserToResizeRows = False
        Me.dgvRoadPartCategoriesInfo.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadPartCategoriesInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadPartCategoriesInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.DataGridViewTextBoxColumn2, Me.Column1, Me.Column2, Me.Column4, Me.colRoadPartCategoriesInfo})
        Me.dgvRoadPartCategoriesInfo.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadPartCategoriesInfo.Name = "dgvRoadPartCategoriesInfo"
        Me.dgvRoadPartCategoriesInfo.ReadOnly = True
        Me.dgvRoadPartCategoriesInfo.Size = New System.Drawing.Size(371, 133)
        Me.dgvRoadPartCategoriesInfo.TabIndex = 11
        '
        'Column3
        '
        Me.Column3.HeaderText = "Категория"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Начало"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Конец"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Протяженность"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Число полос"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'colRoadPartCategoriesInfo
        '
        Me.colRoadPartCategoriesInfo.HeaderText = "Участок автодороги"
        Me.colRoadPartCategoriesInfo.Name = "colRoadPartCategoriesInfo"
        Me.colRoadPartCategoriesInfo.ReadOnly = True
        Me.colRoadPartCategoriesInfo.Visible = False
        '
        'RoadCategoriesInfoAddEditForm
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
        Me.Name = "RoadCategoriesInfoAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpRoadPartCategoriesInfo.ResumeLayout(False)
        DirectCast(Me.dgvRoadPartCategoriesInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpRoadPartCategoriesInfo As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadBridge As System.Windows.Forms.Button
    Friend WithEvents dgvRoadPartCategoriesInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteRoadPartCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadPartCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadPartCategoriesInfo As System.Windows.Forms.Button
    Friend WithEvents btnDate As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoadPartCategoriesInfo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
