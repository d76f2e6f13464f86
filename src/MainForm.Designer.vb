Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents DGV_Stuff As System.Windows.Forms.DataGridView
    Friend WithEvents FindButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DGV_EstateCharacteristic As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_EstateBalance As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_EstateControlledBusiness As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_Funds As System.Windows.Forms.DataGridView
    Public WithEvents L_UnderConstruction_Stat As System.Windows.Forms.Label
    Friend WithEvents DGV_UnderConstruction As System.Windows.Forms.DataGridView
    Friend WithEvents tscbShowInvalidCostsObjects As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbtnInvalidCostsObjectsApply As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnInvalidCostsObjectsDefault As System.Windows.Forms.ToolStripButton
    Public WithEvents L_IntellectualPropertyItem_Stat As System.Windows.Forms.Label
    Friend WithEvents dgvIntellectualPropertyItem As System.Windows.Forms.DataGridView
    Friend WithEvents dgvMotorRoad As System.Windows.Forms.DataGridView
    Public WithEvents L_MotorRoad_Stat As System.Windows.Forms.Label

End Class
