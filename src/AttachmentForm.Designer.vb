<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttachmentForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AttachmentForm))
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.rtbDescription = New System.Windows.Forms.RichTextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.tbBrowse = New System.Windows.Forms.TextBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.tbFileName = New System.Windows.Forms.TextBox()
        Me.btnUnLoad = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.slBusySizeInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slFreeSizeInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(9, 35)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(77, 13)
        Me.lblFileName.TabIndex = 30
        Me.lblFileName.Text = "Имя файла:"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblName.Location = New System.Drawing.Point(9, 74)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(74, 13)
        Me.lblName.TabIndex = 28
        Me.lblName.Text = "Заголовок:"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 195)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(422, 195)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "&OK"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(419, 11)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 22)
        Me.btnLoad.TabIndex = 1
        Me.btnLoad.Text = "Загрузить"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'openFileDialog
        '
        Me.openFileDialog.Filter = "All files (*.*)|*.*"
        '
        'rtbDescription
        '
        Me.rtbDescription.Location = New System.Drawing.Point(12, 129)
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.Size = New System.Drawing.Size(485, 60)
        Me.rtbDescription.TabIndex = 4
        Me.rtbDescription.Text = ""
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(9, 113)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 49
        Me.lblDescription.Text = "Описание:"
        '
        'tbBrowse
        '
        Me.tbBrowse.Location = New System.Drawing.Point(12, 12)
        Me.tbBrowse.Name = "tbBrowse"
        Me.tbBrowse.ReadOnly = True
        Me.tbBrowse.Size = New System.Drawing.Size(409, 20)
        Me.tbBrowse.TabIndex = 51
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(12, 90)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(482, 20)
        Me.tbName.TabIndex = 3
        '
        'tbFileName
        '
        Me.tbFileName.Location = New System.Drawing.Point(12, 51)
        Me.tbFileName.Name = "tbFileName"
        Me.tbFileName.Size = New System.Drawing.Size(409, 20)
        Me.tbFileName.TabIndex = 2
        '
        'btnUnLoad
        '
        Me.btnUnLoad.Location = New System.Drawing.Point(419, 50)
        Me.btnUnLoad.Name = "btnUnLoad"
        Me.btnUnLoad.Size = New System.Drawing.Size(75, 22)
        Me.btnUnLoad.TabIndex = 7
        Me.btnUnLoad.Text = "Выгрузить"
        Me.btnUnLoad.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.slBusySizeInfo, Me.slFreeSizeInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 223)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(501, 22)
        Me.StatusStrip1.TabIndex = 52
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'slBusySizeInfo
        '
        Me.slBusySizeInfo.BackColor = System.Drawing.SystemColors.Menu
        Me.slBusySizeInfo.Name = "slBusySizeInfo"
        Me.slBusySizeInfo.Size = New System.Drawing.Size(32, 17)
        Me.slBusySizeInfo.Text = "busy"
        '
        'slFreeSizeInfo
        '
        Me.slFreeSizeInfo.BackColor = System.Drawing.SystemColors.Menu
        Me.slFreeSizeInfo.Name = "slFreeSizeInfo"
        Me.slFreeSizeInfo.Size = New System.Drawing.Size(27, 17)
        Me.slFreeSizeInfo.Text = "free"
        '
        'AttachmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(501, 245)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnUnLoad)
        Me.Controls.Add(Me.tbFileName)
        Me.Controls.Add(Me.tbName)
        Me.Controls.Add(Me.tbBrowse)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.rtbDescription)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AttachmentForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rtbDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents tbBrowse As System.Windows.Forms.TextBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents tbFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnUnLoad As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents slBusySizeInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slFreeSizeInfo As System.Windows.Forms.ToolStripStatusLabel
End Class
