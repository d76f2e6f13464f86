Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCopyLotPart As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLotPart As System.Windows.Forms.Button
    Friend WithEvents btnEditLotPart As System.Windows.Forms.Button
    Friend WithEvents btnAddLotPart As System.Windows.Forms.Button
    Friend WithEvents tbUnderConstructions As System.Windows.Forms.TabPage
    Friend WithEvents btnCopyUnderConstruction As System.Windows.Forms.Button
    Friend WithEvents btnDeleteUnderConstruction As System.Windows.Forms.Button
    Friend WithEvents btnEditUnderConstruction As System.Windows.Forms.Button
    Friend WithEvents btnAddUnderConstruction As System.Windows.Forms.Button
    Friend WithEvents timerSaver As System.Windows.Forms.Timer
    Friend WithEvents btnCopyCharacteristic As System.Windows.Forms.Button
    Friend WithEvents btnCopyEstateBalance As System.Windows.Forms.Button
    Friend WithEvents btnCopyEstateControlledBusiness As System.Windows.Forms.Button
    Friend WithEvents btnCopyEstateFunds As System.Windows.Forms.Button
    Friend WithEvents btnPartWriteOff As System.Windows.Forms.Button
    Friend WithEvents tslblInvalidCostsObjectsInfo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspbEstateLoading As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents EstateLoadLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslEstateLoading As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tpIntellectualPropertyItem As System.Windows.Forms.TabPage
    Friend WithEvents btnCopyIntellectualPropertyItem As System.Windows.Forms.Button
    Friend WithEvents btnDeleteIntellectualPropertyItem As System.Windows.Forms.Button
    Friend WithEvents btnEditIntellectualPropertyItem As System.Windows.Forms.Button
    Friend WithEvents btnAddIntellectualPropertyItem As System.Windows.Forms.Button
    Friend WithEvents tpMotorRoads As System.Windows.Forms.TabPage
    Friend WithEvents btnCopyMotorRoad As System.Windows.Forms.Button
    Friend WithEvents btnDeleteMotorRoad As System.Windows.Forms.Button
    Friend WithEvents btnEditMotorRoad As System.Windows.Forms.Button
    Friend WithEvents btnAddMotorRoad As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImportCard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImportPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImportLeave As System.Windows.Forms.ToolStripMenuItem
End Class
