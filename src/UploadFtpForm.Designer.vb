<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadFtpForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbUploading = New System.Windows.Forms.ProgressBar()
        Me.ssContainer = New System.Windows.Forms.StatusStrip()
        Me.tsslState = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbUploading
        '
        Me.pbUploading.Location = New System.Drawing.Point(12, 12)
        Me.pbUploading.Name = "pbUploading"
        Me.pbUploading.Size = New System.Drawing.Size(316, 23)
        Me.pbUploading.TabIndex = 0
        '
        'ssContainer
        '
        Me.ssContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslState})
        Me.ssContainer.Location = New System.Drawing.Point(0, 51)
        Me.ssContainer.Name = "ssContainer"
        Me.ssContainer.Size = New System.Drawing.Size(340, 22)
        Me.ssContainer.TabIndex = 1
        Me.ssContainer.Text = "StatusStrip1"
        '
        'tsslState
        '
        Me.tsslState.Name = "tsslState"
        Me.tsslState.Size = New System.Drawing.Size(0, 17)
        '
        'UploadFtpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 73)
        Me.Controls.Add(Me.ssContainer)
        Me.Controls.Add(Me.pbUploading)
        Me.Name = "UploadFtpForm"
        Me.ssContainer.ResumeLayout(False)
        Me.ssContainer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbUploading As System.Windows.Forms.ProgressBar
    Friend WithEvents ssContainer As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslState As System.Windows.Forms.ToolStripStatusLabel
End Class
