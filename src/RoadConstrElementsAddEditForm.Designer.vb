<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoadConstrElementsAddEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoadConstrElementsAddEditForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.mtbLength = New System.Windows.Forms.MaskedTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbFinish = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbStart = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpRoadBridgeInfo = New System.Windows.Forms.TabPage
        Me.btnDeleteRoadBridgeInfo = New System.Windows.Forms.Button
        Me.btnEditRoadBridgeInfo = New System.Windows.Forms.Button
        Me.btnAddRoadBridgeInfo = New System.Windows.Forms.Button
        Me.btnDeleteRoadBridge = New System.Windows.Forms.Button
        Me.btnEditRoadBridge = New System.Windows.Forms.Button
        Me.btnAddRoadBridge = New System.Windows.Forms.Button
        Me.dgvRoadBridgeInfo = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBridgeInfo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpRoadBridgeInfo.SuspendLayout()
        CType(Me.dgvRoadBridgeInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(335, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 97
        Me.btnOk.Text = "ОК"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 96
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.mtbLength)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.tbFinish)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tbStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 126)
        Me.Panel1.TabIndex = 119
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(121, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 139
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbLength
        '
        Me.mtbLength.Location = New System.Drawing.Point(142, 52)
        Me.mtbLength.Name = "mtbLength"
        Me.mtbLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbLength.TabIndex = 132
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(121, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 138
        Me.Label7.Text = "----"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "Протяженность, м"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbFinish
        '
        Me.tbFinish.Location = New System.Drawing.Point(142, 32)
        Me.tbFinish.MaxLength = 50
        Me.tbFinish.Name = "tbFinish"
        Me.tbFinish.Size = New System.Drawing.Size(252, 20)
        Me.tbFinish.TabIndex = 133
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "Конец"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(121, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "----"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(71, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "Начало"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbStart
        '
        Me.tbStart.Location = New System.Drawing.Point(142, 12)
        Me.tbStart.MaxLength = 50
        Me.tbStart.Name = "tbStart"
        Me.tbStart.Size = New System.Drawing.Size(252, 20)
        Me.tbStart.TabIndex = 131
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 285)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 49)
        Me.Panel2.TabIndex = 120
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpRoadBridgeInfo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 126)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(422, 159)
        Me.TabControl1.TabIndex = 121
        '
        'tpRoadBridgeInfo
        '
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnDeleteRoadBridgeInfo)
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnEditRoadBridgeInfo)
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnAddRoadBridgeInfo)
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnDeleteRoadBridge)
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnEditRoadBridge)
        Me.tpRoadBridgeInfo.Controls.Add(Me.btnAddRoadBridge)
        Me.tpRoadBridgeInfo.Controls.Add(Me.dgvRoadBridgeInfo)
        Me.tpRoadBridgeInfo.Location = New System.Drawing.Point(4, 4)
        Me.tpRoadBridgeInfo.Name = "tpRoadBridgeInfo"
        Me.tpRoadBridgeInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRoadBridgeInfo.Size = New System.Drawing.Size(414, 133)
        Me.tpRoadBridgeInfo.TabIndex = 4
        Me.tpRoadBridgeInfo.Text = "Сведения о мостах"
        Me.tpRoadBridgeInfo.UseVisualStyleBackColor = True
        '
        'btnDeleteRoadBridgeInfo
        '
        Me.btnDeleteRoadBridgeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteRoadBridgeInfo.Location = New System.Drawing.Point(381, 64)
        Me.btnDeleteRoadBridgeInfo.Name = "btnDeleteRoadBridgeInfo"
        Me.btnDeleteRoadBridgeInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteRoadBridgeInfo.TabIndex = 17
        Me.btnDeleteRoadBridgeInfo.Text = "-"
        Me.btnDeleteRoadBridgeInfo.UseVisualStyleBackColor = True
        '
        'btnEditRoadBridgeInfo
        '
        Me.btnEditRoadBridgeInfo.Image = CType(resources.GetObject("btnEditRoadBridgeInfo.Image"), System.Drawing.Image)
        Me.btnEditRoadBridgeInfo.Location = New System.Drawing.Point(381, 35)
        Me.btnEditRoadBridgeInfo.Name = "btnEditRoadBridgeInfo"
        Me.btnEditRoadBridgeInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnEditRoadBridgeInfo.TabIndex = 16
        Me.btnEditRoadBridgeInfo.UseVisualStyleBackColor = True
        '
        'btnAddRoadBridgeInfo
        '
        Me.btnAddRoadBridgeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddRoadBridgeInfo.Location = New System.Drawing.Point(381, 6)
        Me.btnAddRoadBridgeInfo.Name = "btnAddRoadBridgeInfo"
        Me.btnAddRoadBridgeInfo.Size = New System.Drawing.Size(25, 25)
        Me.btnAddRoadBridgeInfo.TabIndex = 15
        Me.btnAddRoadBridgeInfo.Text = "+"
        Me.btnAddRoadBridgeInfo.UseVisualStyleBackColor = True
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
        'dgvRoadBridgeInfo
        '
        Me.dgvRoadBridgeInfo.AllowUserToAddRows = False
        Me.dgvRoadBridgeInfo.AllowUserToDeleteRows = False
        Me.dgvRoadBridgeInfo.AllowUserToOrderColumns = True
        Me.dgvRoadBridgeInfo.AllowUserToResizeRows = False
        Me.dgvRoadBridgeInfo.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoadBridgeInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRoadBridgeInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.colBridgeInfo})
        Me.dgvRoadBridgeInfo.Location = New System.Drawing.Point(4, 2)
        Me.dgvRoadBridgeInfo.Name = "dgvRoadBridgeInfo"
        Me.dgvRoadBridgeInfo.ReadOnly = True
        Me.dgvRoadBridgeInfo.Size = New System.Drawing.Size(371, 131)
        Me.dgvRoadBridgeInfo.TabIndex = 11
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.Format = "d"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'colBridgeInfo
        '
        Me.colBridgeInfo.HeaderText = "Сведения о мосте"
        Me.colBridgeInfo.Name = "colBridgeInfo"
        Me.colBridgeInfo.ReadOnly = True
        Me.colBridgeInfo.Visible = False
        '
        'RoadConstrElementsAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(422, 334)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "RoadConstrElementsAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpRoadBridgeInfo.ResumeLayout(False)
        CType(Me.dgvRoadBridgeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpRoadBridgeInfo As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadBridge As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadBridge As System.Windows.Forms.Button
    Friend WithEvents dgvRoadBridgeInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteRoadBridgeInfo As System.Windows.Forms.Button
    Friend WithEvents btnEditRoadBridgeInfo As System.Windows.Forms.Button
    Friend WithEvents btnAddRoadBridgeInfo As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mtbLength As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbFinish As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbStart As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBridgeInfo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
