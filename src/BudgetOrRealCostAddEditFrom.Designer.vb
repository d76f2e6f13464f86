<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BudgetOrRealCostAddEditFrom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BudgetOrRealCostAddEditFrom))
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpBudgetCostOnDate = New System.Windows.Forms.TabPage()
        Me.btnDeleteBudgetCost = New System.Windows.Forms.Button()
        Me.btnEditBudgetCost = New System.Windows.Forms.Button()
        Me.btnAddBudgetCost = New System.Windows.Forms.Button()
        Me.dgvBudgetCostOnDate = New System.Windows.Forms.DataGridView()
        Me.colBudgetCostValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBudgetCostDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbRealCostOnDate = New System.Windows.Forms.TabPage()
        Me.btnDeleteRealCost = New System.Windows.Forms.Button()
        Me.btnEditRealCost = New System.Windows.Forms.Button()
        Me.btnAddRealCost = New System.Windows.Forms.Button()
        Me.dgvRealCostOnDate = New System.Windows.Forms.DataGridView()
        Me.colRealCostValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRealCostDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbComment = New System.Windows.Forms.RichTextBox()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpBudgetCostOnDate.SuspendLayout()
        CType(Me.dgvBudgetCostOnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbRealCostOnDate.SuspendLayout()
        CType(Me.dgvRealCostOnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(436, 11)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "Применить"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(355, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnOk.Location = New System.Drawing.Point(274, 11)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(523, 5)
        Me.Panel3.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(523, 46)
        Me.Panel2.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpBudgetCostOnDate)
        Me.TabControl1.Controls.Add(Me.tbRealCostOnDate)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 133)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(523, 311)
        Me.TabControl1.TabIndex = 8
        '
        'tpBudgetCostOnDate
        '
        Me.tpBudgetCostOnDate.Controls.Add(Me.btnDeleteBudgetCost)
        Me.tpBudgetCostOnDate.Controls.Add(Me.btnEditBudgetCost)
        Me.tpBudgetCostOnDate.Controls.Add(Me.btnAddBudgetCost)
        Me.tpBudgetCostOnDate.Controls.Add(Me.dgvBudgetCostOnDate)
        Me.tpBudgetCostOnDate.Location = New System.Drawing.Point(4, 4)
        Me.tpBudgetCostOnDate.Margin = New System.Windows.Forms.Padding(2)
        Me.tpBudgetCostOnDate.Name = "tpBudgetCostOnDate"
        Me.tpBudgetCostOnDate.Padding = New System.Windows.Forms.Padding(2)
        Me.tpBudgetCostOnDate.Size = New System.Drawing.Size(515, 285)
        Me.tpBudgetCostOnDate.TabIndex = 6
        Me.tpBudgetCostOnDate.Text = "Выделенные суммы"
        Me.tpBudgetCostOnDate.UseVisualStyleBackColor = True
        '
        'btnDeleteBudgetCost
        '
        Me.btnDeleteBudgetCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteBudgetCost.Location = New System.Drawing.Point(436, 61)
        Me.btnDeleteBudgetCost.Name = "btnDeleteBudgetCost"
        Me.btnDeleteBudgetCost.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteBudgetCost.TabIndex = 14
        Me.btnDeleteBudgetCost.Text = "-"
        Me.btnDeleteBudgetCost.UseVisualStyleBackColor = True
        '
        'btnEditBudgetCost
        '
        Me.btnEditBudgetCost.Image = CType(resources.GetObject("btnEditBudgetCost.Image"), System.Drawing.Image)
        Me.btnEditBudgetCost.Location = New System.Drawing.Point(436, 32)
        Me.btnEditBudgetCost.Name = "btnEditBudgetCost"
        Me.btnEditBudgetCost.Size = New System.Drawing.Size(25, 25)
        Me.btnEditBudgetCost.TabIndex = 13
        Me.btnEditBudgetCost.UseVisualStyleBackColor = True
        '
        'btnAddBudgetCost
        '
        Me.btnAddBudgetCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddBudgetCost.Location = New System.Drawing.Point(436, 3)
        Me.btnAddBudgetCost.Name = "btnAddBudgetCost"
        Me.btnAddBudgetCost.Size = New System.Drawing.Size(25, 25)
        Me.btnAddBudgetCost.TabIndex = 12
        Me.btnAddBudgetCost.Text = "+"
        Me.btnAddBudgetCost.UseVisualStyleBackColor = True
        '
        'dgvBudgetCostOnDate
        '
        Me.dgvBudgetCostOnDate.AllowUserToAddRows = False
        Me.dgvBudgetCostOnDate.AllowUserToDeleteRows = False
        Me.dgvBudgetCostOnDate.AllowUserToOrderColumns = True
        Me.dgvBudgetCostOnDate.AllowUserToResizeRows = False
        Me.dgvBudgetCostOnDate.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBudgetCostOnDate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBudgetCostOnDate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBudgetCostValue, Me.colBudgetCostDate})
        Me.dgvBudgetCostOnDate.Location = New System.Drawing.Point(3, 2)
        Me.dgvBudgetCostOnDate.Name = "dgvBudgetCostOnDate"
        Me.dgvBudgetCostOnDate.ReadOnly = True
        Me.dgvBudgetCostOnDate.Size = New System.Drawing.Size(426, 278)
        Me.dgvBudgetCostOnDate.TabIndex = 11
        '
        'colBudgetCostValue
        '
        Me.colBudgetCostValue.HeaderText = "Стоимость (руб.)"
        Me.colBudgetCostValue.Name = "colBudgetCostValue"
        Me.colBudgetCostValue.ReadOnly = True
        Me.colBudgetCostValue.Width = 110
        '
        'colBudgetCostDate
        '
        Me.colBudgetCostDate.HeaderText = "Дата"
        Me.colBudgetCostDate.Name = "colBudgetCostDate"
        Me.colBudgetCostDate.ReadOnly = True
        '
        'tbRealCostOnDate
        '
        Me.tbRealCostOnDate.Controls.Add(Me.btnDeleteRealCost)
        Me.tbRealCostOnDate.Controls.Add(Me.btnEditRealCost)
        Me.tbRealCostOnDate.Controls.Add(Me.btnAddRealCost)
        Me.tbRealCostOnDate.Controls.Add(Me.dgvRealCostOnDate)
        Me.tbRealCostOnDate.Location = New System.Drawing.Point(4, 4)
        Me.tbRealCostOnDate.Name = "tbRealCostOnDate"
        Me.tbRealCostOnDate.Size = New System.Drawing.Size(515, 285)
        Me.tbRealCostOnDate.TabIndex = 7
        Me.tbRealCostOnDate.Text = "Освоенные суммы"
        Me.tbRealCostOnDate.UseVisualStyleBackColor = True
        '
        'btnDeleteRealCost
        '
        Me.btnDeleteRealCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRealCost.Location = New System.Drawing.Point(436, 61)
        Me.btnDeleteRealCost.Name = "btnDeleteRealCost"
        Me.btnDeleteRealCost.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRealCost.TabIndex = 18
        Me.btnDeleteRealCost.Text = "-"
        Me.btnDeleteRealCost.UseVisualStyleBackColor = True
        '
        'btnEditRealCost
        '
        Me.btnEditRealCost.Image = CType(resources.GetObject("btnEditRealCost.Image"), System.Drawing.Image)
        Me.btnEditRealCost.Location = New System.Drawing.Point(436, 32)
        Me.btnEditRealCost.Name = "btnEditRealCost"
        Me.btnEditRealCost.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRealCost.TabIndex = 17
        Me.btnEditRealCost.UseVisualStyleBackColor = True
        '
        'btnAddRealCost
        '
        Me.btnAddRealCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRealCost.Location = New System.Drawing.Point(436, 3)
        Me.btnAddRealCost.Name = "btnAddRealCost"
        Me.btnAddRealCost.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRealCost.TabIndex = 16
        Me.btnAddRealCost.Text = "+"
        Me.btnAddRealCost.UseVisualStyleBackColor = True
        '
        'dgvRealCostOnDate
        '
        Me.dgvRealCostOnDate.AllowUserToAddRows = False
        Me.dgvRealCostOnDate.AllowUserToDeleteRows = False
        Me.dgvRealCostOnDate.AllowUserToOrderColumns = True
        Me.dgvRealCostOnDate.AllowUserToResizeRows = False
        Me.dgvRealCostOnDate.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRealCostOnDate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRealCostOnDate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRealCostValue, Me.colRealCostDate})
        Me.dgvRealCostOnDate.Location = New System.Drawing.Point(3, 2)
        Me.dgvRealCostOnDate.Name = "dgvRealCostOnDate"
        Me.dgvRealCostOnDate.ReadOnly = True
        Me.dgvRealCostOnDate.Size = New System.Drawing.Size(426, 278)
        Me.dgvRealCostOnDate.TabIndex = 15
        '
        'colRealCostValue
        '
        Me.colRealCostValue.HeaderText = "Стоимость (руб.)"
        Me.colRealCostValue.Name = "colRealCostValue"
        Me.colRealCostValue.ReadOnly = True
        Me.colRealCostValue.Width = 110
        '
        'colRealCostDate
        '
        Me.colRealCostDate.HeaderText = "Дата"
        Me.colRealCostDate.Name = "colRealCostDate"
        Me.colRealCostDate.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.rtbComment)
        Me.Panel1.Controls.Add(Me.lblComment)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(523, 133)
        Me.Panel1.TabIndex = 6
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(406, 648)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 74
        '
        'rtbComment
        '
        Me.rtbComment.Location = New System.Drawing.Point(15, 25)
        Me.rtbComment.Name = "rtbComment"
        Me.rtbComment.Size = New System.Drawing.Size(408, 96)
        Me.rtbComment.TabIndex = 73
        Me.rtbComment.Text = ""
        '
        'lblComment
        '
        Me.lblComment.AutoSize = True
        Me.lblComment.Location = New System.Drawing.Point(12, 9)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(70, 13)
        Me.lblComment.TabIndex = 72
        Me.lblComment.Text = "Примечание"
        '
        'BudgetOrRealCostAddEditFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(523, 496)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BudgetOrRealCostAddEditFrom"
        Me.ShowInTaskbar = False
        Me.Text = "Form6"
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpBudgetCostOnDate.ResumeLayout(False)
        CType(Me.dgvBudgetCostOnDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRealCostOnDate.ResumeLayout(False)
        CType(Me.dgvRealCostOnDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents rtbComment As System.Windows.Forms.RichTextBox
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents tpBudgetCostOnDate As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteBudgetCost As System.Windows.Forms.Button
    Friend WithEvents btnEditBudgetCost As System.Windows.Forms.Button
    Friend WithEvents btnAddBudgetCost As System.Windows.Forms.Button
    Friend WithEvents dgvBudgetCostOnDate As System.Windows.Forms.DataGridView
    Friend WithEvents tbRealCostOnDate As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRealCost As System.Windows.Forms.Button
    Friend WithEvents btnEditRealCost As System.Windows.Forms.Button
    Friend WithEvents btnAddRealCost As System.Windows.Forms.Button
    Friend WithEvents dgvRealCostOnDate As System.Windows.Forms.DataGridView
    Friend WithEvents colBudgetCostValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBudgetCostDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRealCostValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRealCostDate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
