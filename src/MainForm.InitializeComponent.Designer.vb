Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.tpLots = New System.Windows.Forms.TabPage()
        Me.tbLotParts = New System.Windows.Forms.TabPage()
        Me.tbUnderConstructions = New System.Windows.Forms.TabPage()
        Me.tpIntellectualPropertyItem = New System.Windows.Forms.TabPage()
        Me.tpMotorRoads = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DGV_Stuff = New System.Windows.Forms.DataGridView()
        Me.FindButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.DGV_EstateCharacteristic = New System.Windows.Forms.DataGridView()
        Me.DGV_EstateBalance = New System.Windows.Forms.DataGridView()
        Me.DGV_EstateControlledBusiness = New System.Windows.Forms.DataGridView()
        Me.DGV_Funds = New System.Windows.Forms.DataGridView()
        Me.L_UnderConstruction_Stat = New System.Windows.Forms.Label()
        Me.DGV_UnderConstruction = New System.Windows.Forms.DataGridView()
        Me.tscbShowInvalidCostsObjects = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbtnInvalidCostsObjectsApply = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnInvalidCostsObjectsDefault = New System.Windows.Forms.ToolStripButton()
        Me.L_IntellectualPropertyItem_Stat = New System.Windows.Forms.Label()
        Me.dgvIntellectualPropertyItem = New System.Windows.Forms.DataGridView()
        Me.dgvMotorRoad = New System.Windows.Forms.DataGridView()
        Me.L_MotorRoad_Stat = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ИзФайлаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИхАрхиваToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DGV_Building = New System.Windows.Forms.DataGridView()
        Me.DGV_Transport = New System.Windows.Forms.DataGridView()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DGV_Apartment = New System.Windows.Forms.DataGridView()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.FindEdit = New System.Windows.Forms.ToolStripTextBox()
        Me.DGV_Barn = New System.Windows.Forms.DataGridView()
        Me.DGV_Communication = New System.Windows.Forms.DataGridView()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.L_Building_Stat = New System.Windows.Forms.Label()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.MTB_Profitability1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.MTB_Profitability2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.MTB_Profitability3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.MTB_Profitability4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.MTB_Profitability5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.MTB_Stability1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.MTB_Stability2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.MTB_Stability3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.MTB_Stability4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.MTB_Stability5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.MTB_Activiy1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.MTB_Activiy2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbOktmo = New System.Windows.Forms.ComboBox()
        Me.mtbOktmoValue = New System.Windows.Forms.MaskedTextBox()
        Me.ofdImportCard = New System.Windows.Forms.OpenFileDialog()
        Me.L_Apartment_Stat = New System.Windows.Forms.Label()
        Me.L_Barn_Stat = New System.Windows.Forms.Label()
        Me.L_Communication_Stat = New System.Windows.Forms.Label()
        Me.L_Transport_Stat = New System.Windows.Forms.Label()
        Me.L_Stuff_Stat = New System.Windows.Forms.Label()
        Me.btnCopyBarn = New System.Windows.Forms.Button()
        Me.btnCopyCommunication = New System.Windows.Forms.Button()
        Me.btnCopyTransport = New System.Windows.Forms.Button()
        Me.btnCopyStuff = New System.Windows.Forms.Button()
        Me.btnCopyApartment = New System.Windows.Forms.Button()
        Me.btnCopyBuilding = New System.Windows.Forms.Button()
        Me.TextBox_PostAddr_House = New System.Windows.Forms.TextBox()
        Me.TextBox_PostAddr_Description = New System.Windows.Forms.TextBox()
        Me.TextBox_PostAddr_Flat = New System.Windows.Forms.TextBox()
        Me.TextBox_PostAddr_Corpus = New System.Windows.Forms.TextBox()
        Me.TextBox_PostAddr_Building = New System.Windows.Forms.TextBox()
        Me.TextBoxEmployeeDirector = New System.Windows.Forms.TextBox()
        Me.TextBoxContactAddrValueDirector = New System.Windows.Forms.TextBox()
        Me.TextBoxEmloyeeSubDirector = New System.Windows.Forms.TextBox()
        Me.TextBoxContactAddrValueSubDirector = New System.Windows.Forms.TextBox()
        Me.miCopyCostOnDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.DGV_Lot = New System.Windows.Forms.DataGridView()
        Me.L_Lot_Stat = New System.Windows.Forms.Label()
        Me.btnCopyLot = New System.Windows.Forms.Button()
        Me.btnDeleteLot = New System.Windows.Forms.Button()
        Me.btnEditLot = New System.Windows.Forms.Button()
        Me.btnAddLot = New System.Windows.Forms.Button()
        Me.DGV_LotPart = New System.Windows.Forms.DataGridView()
        Me.L_LotPart_Stat = New System.Windows.Forms.Label()
        Me.btnCopyLotPart = New System.Windows.Forms.Button()
        Me.btnDeleteLotPart = New System.Windows.Forms.Button()
        Me.btnEditLotPart = New System.Windows.Forms.Button()
        Me.btnAddLotPart = New System.Windows.Forms.Button()
        Me.btnCopyUnderConstruction = New System.Windows.Forms.Button()
        Me.btnDeleteUnderConstruction = New System.Windows.Forms.Button()
        Me.btnEditUnderConstruction = New System.Windows.Forms.Button()
        Me.btnAddUnderConstruction = New System.Windows.Forms.Button()
        Me.timerSaver = New System.Windows.Forms.Timer(Me.components)
        Me.btnCopyCharacteristic = New System.Windows.Forms.Button()
        Me.btnCopyEstateBalance = New System.Windows.Forms.Button()
        Me.btnCopyEstateControlledBusiness = New System.Windows.Forms.Button()
        Me.btnCopyEstateFunds = New System.Windows.Forms.Button()
        Me.btnPartWriteOff = New System.Windows.Forms.Button()
        Me.tslblInvalidCostsObjectsInfo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tspbEstateLoading = New System.Windows.Forms.ToolStripProgressBar()
        Me.EstateLoadLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslEstateLoading = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnCopyIntellectualPropertyItem = New System.Windows.Forms.Button()
        Me.btnDeleteIntellectualPropertyItem = New System.Windows.Forms.Button()
        Me.btnEditIntellectualPropertyItem = New System.Windows.Forms.Button()
        Me.btnAddIntellectualPropertyItem = New System.Windows.Forms.Button()
        Me.btnCopyMotorRoad = New System.Windows.Forms.Button()
        Me.btnDeleteMotorRoad = New System.Windows.Forms.Button()
        Me.btnEditMotorRoad = New System.Windows.Forms.Button()
        Me.btnAddMotorRoad = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportCard = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportChangeCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.clOID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clRegisterNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clInventaryNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clBuildYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStuffKind = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStuffCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStuffTransfer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStuffPetitionNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStuffPetitionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsOID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsCadNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.СоздатьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОткрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.СохранитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ВыгрузитьКартуУчетаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ПечатьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ВыходToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СервисToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СправочникиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ПротоколИзмененийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОПрограммеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПомощьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mtbOgrn = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MaskedTextBox5 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.cbOkato = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.mtbOkatoValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cbOkved = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.mtbOkvedValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cbOkonh = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.mtbOkonhValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cbOkopf = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mtbOkopf = New System.Windows.Forms.MaskedTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbOkfs = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.mtbOkfsValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.mtbInn = New System.Windows.Forms.MaskedTextBox()
        Me.mtbKpp = New System.Windows.Forms.MaskedTextBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.mtbExecutorPhone = New System.Windows.Forms.MaskedTextBox()
        Me.mtbExecutorName = New System.Windows.Forms.MaskedTextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.MaskedTextBox32 = New System.Windows.Forms.MaskedTextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnBuildingEdit = New System.Windows.Forms.Button()
        Me.btnBuildingAdd = New System.Windows.Forms.Button()
        Me.btnBuildingDelete = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cLotsRegNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsDeclSpace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsPreciseSpace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsCadCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLotsCostDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tsSupportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.tpLots.SuspendLayout()
        Me.tbLotParts.SuspendLayout()
        Me.tbUnderConstructions.SuspendLayout()
        Me.tpIntellectualPropertyItem.SuspendLayout()
        Me.tpMotorRoads.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGV_Building, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Apartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Barn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Communication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Transport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Stuff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Lot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_LotPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_UnderConstruction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvIntellectualPropertyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMotorRoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_EstateCharacteristic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_EstateBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_EstateControlledBusiness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Funds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.СервисToolStripMenuItem, Me.СправкаToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СоздатьToolStripMenuItem, Me.ОткрытьToolStripMenuItem, Me.ToolStripSeparator1, Me.СохранитьToolStripMenuItem, Me.ToolStripSeparator2, Me.ВыгрузитьКартуУчетаToolStripMenuItem, Me.ToolStripSeparator3, Me.ПечатьToolStripMenuItem, Me.ToolStripSeparator4, Me.ВыходToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItem1.Text = "Файл"
        '
        'СоздатьToolStripMenuItem
        '
        Me.СоздатьToolStripMenuItem.Name = "СоздатьToolStripMenuItem"
        Me.СоздатьToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.СоздатьToolStripMenuItem.Text = "Создать"
        '
        'ОткрытьToolStripMenuItem
        '
        Me.ОткрытьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ИзФайлаToolStripMenuItem, Me.ИхАрхиваToolStripMenuItem})
        Me.ОткрытьToolStripMenuItem.Name = "ОткрытьToolStripMenuItem"
        Me.ОткрытьToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ОткрытьToolStripMenuItem.Text = "Открыть"
        '
        'ИзФайлаToolStripMenuItem
        '
        Me.ИзФайлаToolStripMenuItem.Name = "ИзФайлаToolStripMenuItem"
        Me.ИзФайлаToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ИзФайлаToolStripMenuItem.Text = "Из файла"
        '
        'ИхАрхиваToolStripMenuItem
        '
        Me.ИхАрхиваToolStripMenuItem.Name = "ИхАрхиваToolStripMenuItem"
        Me.ИхАрхиваToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ИхАрхиваToolStripMenuItem.Text = "Из архива"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(247, 6)
        '
        'СохранитьToolStripMenuItem
        '
        Me.СохранитьToolStripMenuItem.Name = "СохранитьToolStripMenuItem"
        Me.СохранитьToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.СохранитьToolStripMenuItem.Text = "Сохранить"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(247, 6)
        '
        'ВыгрузитьКартуУчетаToolStripMenuItem
        '
        Me.ВыгрузитьКартуУчетаToolStripMenuItem.Name = "ВыгрузитьКартуУчетаToolStripMenuItem"
        Me.ВыгрузитьКартуУчетаToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ВыгрузитьКартуУчетаToolStripMenuItem.Text = "Выгрузить карту учета"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(247, 6)
        '
        'ПечатьToolStripMenuItem
        '
        Me.ПечатьToolStripMenuItem.Name = "ПечатьToolStripMenuItem"
        Me.ПечатьToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ПечатьToolStripMenuItem.Text = "Печать"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(247, 6)
        '
        'ВыходToolStripMenuItem
        '
        Me.ВыходToolStripMenuItem.Name = "ВыходToolStripMenuItem"
        Me.ВыходToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ВыходToolStripMenuItem.Text = "Выход"
        '
        'СервисToolStripMenuItem
        '
        Me.СервисToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.miCopyCostOnDate, Me.ToolStripSeparator5, Me.ПротоколИзмененийToolStripMenuItem, Me.ToolStripMenuItem2, Me.СправочникиToolStripMenuItem})
        Me.СервисToolStripMenuItem.Name = "СервисToolStripMenuItem"
        Me.СервисToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.СервисToolStripMenuItem.Text = "Сервис"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImportCard, Me.miImportPurchase, Me.miImportLeave, Me.miImportChangeCost})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItem3.Text = "Импорт из Excel"
        '
        'miImportCard
        '
        Me.miImportCard.Name = "miImportCard"
        Me.miImportCard.Size = New System.Drawing.Size(250, 22)
        Me.miImportCard.Text = "Карта учета"
        '
        'miImportPurchase
        '
        Me.miImportPurchase.Name = "miImportPurchase"
        Me.miImportPurchase.Size = New System.Drawing.Size(250, 22)
        Me.miImportPurchase.Text = "Поступление имущества"
        '
        'miImportLeave
        '
        Me.miImportLeave.Name = "miImportLeave"
        Me.miImportLeave.Size = New System.Drawing.Size(250, 22)
        Me.miImportLeave.Text = "Выбытие имущества"
        '
        'miImportChangeCost
        '
        Me.miImportChangeCost.Name = "miImportChangeCost"
        Me.miImportChangeCost.Size = New System.Drawing.Size(250, 22)
        Me.miImportChangeCost.Text = "Изменение стоимости"
        '
        'miCopyCostOnDate
        '
        Me.miCopyCostOnDate.Name = "miCopyCostOnDate"
        Me.miCopyCostOnDate.Size = New System.Drawing.Size(250, 22)
        Me.miCopyCostOnDate.Text = "Копирование стоимости на дату"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(247, 6)
        '
        'ПротоколИзмененийToolStripMenuItem
        '
        Me.ПротоколИзмененийToolStripMenuItem.Name = "ПротоколИзмененийToolStripMenuItem"
        Me.ПротоколИзмененийToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ПротоколИзмененийToolStripMenuItem.Text = "Протокол изменений"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItem2.Text = "Настройки"
        '
        'СправочникиToolStripMenuItem
        '
        Me.СправочникиToolStripMenuItem.Name = "СправочникиToolStripMenuItem"
        Me.СправочникиToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.СправочникиToolStripMenuItem.Text = "Справочники"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПомощьToolStripMenuItem, Me.tsSupportMenuItem, Me.ОПрограммеToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.СправкаToolStripMenuItem.Text = "Справка"
        '
        'ПомощьToolStripMenuItem
        '
        Me.ПомощьToolStripMenuItem.Name = "ПомощьToolStripMenuItem"
        Me.ПомощьToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ПомощьToolStripMenuItem.Text = "Помощь"
        '
        'tsSupportMenuItem
        '
        Me.tsSupportMenuItem.Name = "tsSupportMenuItem"
        Me.tsSupportMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.tsSupportMenuItem.Text = "Техническая поддержка"
        '
        'ОПрограммеToolStripMenuItem
        '
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.ОПрограммеToolStripMenuItem.Text = "О программе"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator6, Me.ToolStripButton2, Me.ToolStripSeparator7, Me.ToolStripButton3, Me.ToolStripSeparator8, Me.ToolStripLabel2, Me.FindEdit, Me.FindButton, Me.ToolStripButton4, Me.ToolStripSeparator9, Me.ToolStripButton5, Me.ToolStripSeparator10, Me.ToolStripLabel1, Me.tscbShowInvalidCostsObjects, Me.tsbtnInvalidCostsObjectsApply, Me.tsbtnInvalidCostsObjectsDefault, Me.ToolStripSeparator11, Me.tslblInvalidCostsObjectsInfo, Me.ToolStripSeparator12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripButton1.Text = "Сохранить"
        Me.ToolStripButton1.ToolTipText = "Сохранить карту"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton2.Text = "Печать"
        Me.ToolStripButton2.ToolTipText = "Печать карты учета"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButton3.Text = "Протокол"
        Me.ToolStripButton3.ToolTipText = "Протокол изменений"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripLabel2.Text = "Поиск:"
        '
        'FindEdit
        '
        Me.FindEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FindEdit.ForeColor = System.Drawing.Color.Gray
        Me.FindEdit.Name = "FindEdit"
        Me.FindEdit.Size = New System.Drawing.Size(220, 25)
        Me.FindEdit.Text = "Поиск имущества по всем реестрам"
        '
        'FindButton
        '
        Me.FindButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(35, 22)
        Me.FindButton.Text = "Найти"
        Me.FindButton.ToolTipText = "Найти по наименованию или инвентарному номеру"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButton4.Text = "Очистить"
        Me.ToolStripButton4.ToolTipText = "Очистить поиск"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButton5.Text = "Обновить"
        Me.ToolStripButton5.ToolTipText = "Обновить реестры"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel1.Text = "Показать:"
        '
        'tscbShowInvalidCostsObjects
        '
        Me.tscbShowInvalidCostsObjects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscbShowInvalidCostsObjects.Items.AddRange(New Object() {"объекты с незаполненными стоимостями", "все объекты"})
        Me.tscbShowInvalidCostsObjects.Name = "tscbShowInvalidCostsObjects"
        Me.tscbShowInvalidCostsObjects.Size = New System.Drawing.Size(200, 25)
        '
        'tsbtnInvalidCostsObjectsApply
        '
        Me.tsbtnInvalidCostsObjectsApply.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnInvalidCostsObjectsApply.Name = "tsbtnInvalidCostsObjectsApply"
        Me.tsbtnInvalidCostsObjectsApply.Size = New System.Drawing.Size(63, 22)
        Me.tsbtnInvalidCostsObjectsApply.Text = "Применить"
        Me.tsbtnInvalidCostsObjectsApply.ToolTipText = "Применить фильтр"
        '
        'tsbtnInvalidCostsObjectsDefault
        '
        Me.tsbtnInvalidCostsObjectsDefault.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnInvalidCostsObjectsDefault.Name = "tsbtnInvalidCostsObjectsDefault"
        Me.tsbtnInvalidCostsObjectsDefault.Size = New System.Drawing.Size(56, 22)
        Me.tsbtnInvalidCostsObjectsDefault.Text = "Сбросить"
        Me.tsbtnInvalidCostsObjectsDefault.ToolTipText = "Показать все объекты"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tslblInvalidCostsObjectsInfo
        '
        Me.tslblInvalidCostsObjectsInfo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.tslblInvalidCostsObjectsInfo.Name = "tslblInvalidCostsObjectsInfo"
        Me.tslblInvalidCostsObjectsInfo.Size = New System.Drawing.Size(180, 22)
        Me.tslblInvalidCostsObjectsInfo.Text = "(нет вида, стоимости или даты)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.ProgressBar1, Me.EstateLoadLabel, Me.tsslEstateLoading, Me.tspbEstateLoading, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 738)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1200, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.Visible = False
        '
        'EstateLoadLabel
        '
        Me.EstateLoadLabel.Name = "EstateLoadLabel"
        Me.EstateLoadLabel.Size = New System.Drawing.Size(800, 17)
        Me.EstateLoadLabel.Spring = True
        '
        'tsslEstateLoading
        '
        Me.tsslEstateLoading.Name = "tsslEstateLoading"
        Me.tsslEstateLoading.Size = New System.Drawing.Size(0, 17)
        '
        'tspbEstateLoading
        '
        Me.tspbEstateLoading.Name = "tspbEstateLoading"
        Me.tspbEstateLoading.Size = New System.Drawing.Size(150, 16)
        Me.tspbEstateLoading.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(4, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(60, 17)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.tpLots)
        Me.TabControl1.Controls.Add(Me.tbLotParts)
        Me.TabControl1.Controls.Add(Me.tbUnderConstructions)
        Me.TabControl1.Controls.Add(Me.tpIntellectualPropertyItem)
        Me.TabControl1.Controls.Add(Me.tpMotorRoads)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1200, 665)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Данные юридического лица"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.MaskedTextBox1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.MaskedTextBox4)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.mtbInn)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.mtbKpp)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.mtbOgrn)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.MaskedTextBox5)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 258)
        Me.Panel1.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Общие сведения"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Краткое наименование:"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(190, 30)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(400, 20)
        Me.MaskedTextBox1.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Полное наименование:"
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(190, 58)
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(400, 20)
        Me.MaskedTextBox4.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "ИНН:"
        '
        'mtbInn
        '
        Me.mtbInn.Location = New System.Drawing.Point(190, 86)
        Me.mtbInn.Name = "mtbInn"
        Me.mtbInn.Size = New System.Drawing.Size(150, 20)
        Me.mtbInn.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label23.Location = New System.Drawing.Point(348, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(253, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "10 цифр (12 для индивидуального предпринимателя)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 117)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "КПП:"
        '
        'mtbKpp
        '
        Me.mtbKpp.Location = New System.Drawing.Point(190, 114)
        Me.mtbKpp.Name = "mtbKpp"
        Me.mtbKpp.Size = New System.Drawing.Size(150, 20)
        Me.mtbKpp.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label24.Location = New System.Drawing.Point(348, 118)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "9 цифр"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 145)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "ОГРН:"
        '
        'mtbOgrn
        '
        Me.mtbOgrn.Location = New System.Drawing.Point(190, 142)
        Me.mtbOgrn.Name = "mtbOgrn"
        Me.mtbOgrn.Size = New System.Drawing.Size(150, 20)
        Me.mtbOgrn.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label25.Location = New System.Drawing.Point(348, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(253, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "13 цифр (15 для индивидуального предпринимателя)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "ОКПО:"
        '
        'MaskedTextBox5
        '
        Me.MaskedTextBox5.Location = New System.Drawing.Point(190, 170)
        Me.MaskedTextBox5.Name = "MaskedTextBox5"
        Me.MaskedTextBox5.Size = New System.Drawing.Size(150, 20)
        Me.MaskedTextBox5.TabIndex = 15
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label26.Location = New System.Drawing.Point(348, 174)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(248, 13)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "8 цифр (10 для индивидуального предпринимателя)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 201)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Дата заполнения карты:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(190, 198)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker1.TabIndex = 18
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label27.Location = New System.Drawing.Point(6, 232)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(274, 13)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Поля, выделенные жирным, обязательны для заполнения."
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label84.Location = New System.Drawing.Point(348, 202)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(175, 13)
        Me.Label84.TabIndex = 20
        Me.Label84.Text = "дата, на которую составлена карта"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox6)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_House)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Building)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Corpus)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Flat)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Description)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 300)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Почтовый адрес"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Почтовый индекс:"
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(150, 22)
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(80, 20)
        Me.MaskedTextBox6.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label28.Location = New System.Drawing.Point(238, 26)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "6 цифр"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Страна:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(150, 49)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(430, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Субъект РФ:"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(150, 76)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(430, 21)
        Me.ComboBox2.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Район:"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(150, 103)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(430, 21)
        Me.ComboBox3.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Населенный пункт:"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(150, 130)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(430, 21)
        Me.ComboBox4.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Улица:"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(150, 157)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(430, 21)
        Me.ComboBox5.TabIndex = 12
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label29.Location = New System.Drawing.Point(150, 181)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(279, 13)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Без населенного пункта список улиц берется из района."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 203)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Дом:"
        '
        'TextBox_PostAddr_House
        '
        Me.TextBox_PostAddr_House.Location = New System.Drawing.Point(40, 200)
        Me.TextBox_PostAddr_House.Name = "TextBox_PostAddr_House"
        Me.TextBox_PostAddr_House.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_PostAddr_House.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(120, 203)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Строение:"
        '
        'TextBox_PostAddr_Building
        '
        Me.TextBox_PostAddr_Building.Location = New System.Drawing.Point(182, 200)
        Me.TextBox_PostAddr_Building.Name = "TextBox_PostAddr_Building"
        Me.TextBox_PostAddr_Building.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_PostAddr_Building.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(262, 203)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Корпус:"
        '
        'TextBox_PostAddr_Corpus
        '
        Me.TextBox_PostAddr_Corpus.Location = New System.Drawing.Point(324, 200)
        Me.TextBox_PostAddr_Corpus.Name = "TextBox_PostAddr_Corpus"
        Me.TextBox_PostAddr_Corpus.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_PostAddr_Corpus.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(404, 203)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Квартира:"
        '
        'TextBox_PostAddr_Flat
        '
        Me.TextBox_PostAddr_Flat.Location = New System.Drawing.Point(466, 200)
        Me.TextBox_PostAddr_Flat.Name = "TextBox_PostAddr_Flat"
        Me.TextBox_PostAddr_Flat.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_PostAddr_Flat.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 233)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Дополнительно:"
        '
        'TextBox_PostAddr_Description
        '
        Me.TextBox_PostAddr_Description.Location = New System.Drawing.Point(150, 230)
        Me.TextBox_PostAddr_Description.Name = "TextBox_PostAddr_Description"
        Me.TextBox_PostAddr_Description.Size = New System.Drawing.Size(430, 20)
        Me.TextBox_PostAddr_Description.TabIndex = 23
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.cbOkato)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.mtbOkatoValue)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.cbOktmo)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.mtbOktmoValue)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.cbOkved)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.mtbOkvedValue)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.cbOkonh)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.mtbOkonhValue)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.cbOkfs)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.mtbOkfsValue)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.cbOkopf)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.mtbOkopf)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label85)
        Me.GroupBox2.Location = New System.Drawing.Point(610, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(580, 320)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Коды общероссийских классификаторов"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Значение (выберите из списка)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.Location = New System.Drawing.Point(436, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Код"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 41)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "ОКАТО:"
        '
        'cbOkato
        '
        Me.cbOkato.FormattingEnabled = True
        Me.cbOkato.Location = New System.Drawing.Point(80, 38)
        Me.cbOkato.Name = "cbOkato"
        Me.cbOkato.Size = New System.Drawing.Size(310, 21)
        Me.cbOkato.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(398, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 13)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "Код:"
        '
        'mtbOkatoValue
        '
        Me.mtbOkatoValue.Location = New System.Drawing.Point(436, 38)
        Me.mtbOkatoValue.Name = "mtbOkatoValue"
        Me.mtbOkatoValue.Size = New System.Drawing.Size(130, 20)
        Me.mtbOkatoValue.TabIndex = 5
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label35.Location = New System.Drawing.Point(80, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(409, 13)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Общероссийский классификатор объектов административно-территориального деления"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 85)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 13)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "ОКТМО:"
        '
        'cbOktmo
        '
        Me.cbOktmo.FormattingEnabled = True
        Me.cbOktmo.Location = New System.Drawing.Point(80, 82)
        Me.cbOktmo.Name = "cbOktmo"
        Me.cbOktmo.Size = New System.Drawing.Size(310, 21)
        Me.cbOktmo.TabIndex = 8
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(398, 85)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Код:"
        '
        'mtbOktmoValue
        '
        Me.mtbOktmoValue.Location = New System.Drawing.Point(436, 82)
        Me.mtbOktmoValue.Name = "mtbOktmoValue"
        Me.mtbOktmoValue.Size = New System.Drawing.Size(130, 20)
        Me.mtbOktmoValue.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label38.Location = New System.Drawing.Point(80, 105)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(342, 13)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "Общероссийский классификатор территорий муниципальных образований"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 129)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 13)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "ОКВЭД:"
        '
        'cbOkved
        '
        Me.cbOkved.FormattingEnabled = True
        Me.cbOkved.Location = New System.Drawing.Point(80, 126)
        Me.cbOkved.Name = "cbOkved"
        Me.cbOkved.Size = New System.Drawing.Size(310, 21)
        Me.cbOkved.TabIndex = 13
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(398, 129)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 13)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "Код:"
        '
        'mtbOkvedValue
        '
        Me.mtbOkvedValue.Location = New System.Drawing.Point(436, 126)
        Me.mtbOkvedValue.Name = "mtbOkvedValue"
        Me.mtbOkvedValue.Size = New System.Drawing.Size(130, 20)
        Me.mtbOkvedValue.TabIndex = 15
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label41.Location = New System.Drawing.Point(80, 149)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(321, 13)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "Общероссийский классификатор видов экономической деятельности"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 173)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 13)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "ОКОНХ:"
        '
        'cbOkonh
        '
        Me.cbOkonh.FormattingEnabled = True
        Me.cbOkonh.Location = New System.Drawing.Point(80, 170)
        Me.cbOkonh.Name = "cbOkonh"
        Me.cbOkonh.Size = New System.Drawing.Size(310, 21)
        Me.cbOkonh.TabIndex = 18
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(398, 173)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(28, 13)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "Код:"
        '
        'mtbOkonhValue
        '
        Me.mtbOkonhValue.Location = New System.Drawing.Point(436, 170)
        Me.mtbOkonhValue.Name = "mtbOkonhValue"
        Me.mtbOkonhValue.Size = New System.Drawing.Size(130, 20)
        Me.mtbOkonhValue.TabIndex = 20
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label44.Location = New System.Drawing.Point(80, 193)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(284, 13)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "Общесоюзный классификатор отраслей народного хозяйства"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 217)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 22
        Me.Label45.Text = "ОКФС:"
        '
        'cbOkfs
        '
        Me.cbOkfs.FormattingEnabled = True
        Me.cbOkfs.Location = New System.Drawing.Point(80, 214)
        Me.cbOkfs.Name = "cbOkfs"
        Me.cbOkfs.Size = New System.Drawing.Size(310, 21)
        Me.cbOkfs.TabIndex = 23
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(398, 217)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 24
        Me.Label46.Text = "Код:"
        '
        'mtbOkfsValue
        '
        Me.mtbOkfsValue.Location = New System.Drawing.Point(436, 214)
        Me.mtbOkfsValue.Name = "mtbOkfsValue"
        Me.mtbOkfsValue.Size = New System.Drawing.Size(130, 20)
        Me.mtbOkfsValue.TabIndex = 25
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label47.Location = New System.Drawing.Point(80, 237)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(248, 13)
        Me.Label47.TabIndex = 26
        Me.Label47.Text = "Общероссийский классификатор форм собственности"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 261)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 13)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = "ОКОПФ:"
        '
        'cbOkopf
        '
        Me.cbOkopf.FormattingEnabled = True
        Me.cbOkopf.Location = New System.Drawing.Point(80, 258)
        Me.cbOkopf.Name = "cbOkopf"
        Me.cbOkopf.Size = New System.Drawing.Size(310, 21)
        Me.cbOkopf.TabIndex = 28
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(398, 261)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(28, 13)
        Me.Label49.TabIndex = 29
        Me.Label49.Text = "Код:"
        '
        'mtbOkopf
        '
        Me.mtbOkopf.Location = New System.Drawing.Point(436, 258)
        Me.mtbOkopf.Name = "mtbOkopf"
        Me.mtbOkopf.Size = New System.Drawing.Size(130, 20)
        Me.mtbOkopf.TabIndex = 30
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label50.Location = New System.Drawing.Point(80, 281)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(300, 13)
        Me.Label50.TabIndex = 31
        Me.Label50.Text = "Общероссийский классификатор организационно-правовых форм"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label85.Location = New System.Drawing.Point(80, 300)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(362, 13)
        Me.Label85.TabIndex = 32
        Me.Label85.Text = "Введенный текст, которого нет в списке, при выходе из поля очищается."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label69)
        Me.Panel2.Controls.Add(Me.Label70)
        Me.Panel2.Controls.Add(Me.ComboBox11)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Controls.Add(Me.TextBoxEmployeeDirector)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.TextBoxContactAddrValueDirector)
        Me.Panel2.Controls.Add(Me.Label73)
        Me.Panel2.Controls.Add(Me.Label74)
        Me.Panel2.Controls.Add(Me.Label75)
        Me.Panel2.Controls.Add(Me.TextBoxEmloyeeSubDirector)
        Me.Panel2.Controls.Add(Me.Label76)
        Me.Panel2.Controls.Add(Me.TextBoxContactAddrValueSubDirector)
        Me.Panel2.Controls.Add(Me.Label77)
        Me.Panel2.Location = New System.Drawing.Point(610, 324)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(580, 188)
        Me.Panel2.TabIndex = 3
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(78, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Руководитель"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 29)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(66, 13)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "Должность:"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(150, 26)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox11.TabIndex = 2
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 56)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(28, 13)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "ФИО:"
        '
        'TextBoxEmployeeDirector
        '
        Me.TextBoxEmployeeDirector.Location = New System.Drawing.Point(150, 53)
        Me.TextBoxEmployeeDirector.Name = "TextBoxEmployeeDirector"
        Me.TextBoxEmployeeDirector.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxEmployeeDirector.TabIndex = 4
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 83)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(53, 13)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "Телефон:"
        '
        'TextBoxContactAddrValueDirector
        '
        Me.TextBoxContactAddrValueDirector.Location = New System.Drawing.Point(150, 80)
        Me.TextBoxContactAddrValueDirector.Name = "TextBoxContactAddrValueDirector"
        Me.TextBoxContactAddrValueDirector.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxContactAddrValueDirector.TabIndex = 6
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label73.Location = New System.Drawing.Point(308, 84)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(76, 13)
        Me.Label73.TabIndex = 7
        Me.Label73.Text = "с кодом города"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label74.Location = New System.Drawing.Point(6, 112)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(109, 13)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "Главный бухгалтер"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(6, 137)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 13)
        Me.Label75.TabIndex = 9
        Me.Label75.Text = "ФИО:"
        '
        'TextBoxEmloyeeSubDirector
        '
        Me.TextBoxEmloyeeSubDirector.Location = New System.Drawing.Point(150, 134)
        Me.TextBoxEmloyeeSubDirector.Name = "TextBoxEmloyeeSubDirector"
        Me.TextBoxEmloyeeSubDirector.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxEmloyeeSubDirector.TabIndex = 10
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(6, 164)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(53, 13)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "Телефон:"
        '
        'TextBoxContactAddrValueSubDirector
        '
        Me.TextBoxContactAddrValueSubDirector.Location = New System.Drawing.Point(150, 161)
        Me.TextBoxContactAddrValueSubDirector.Name = "TextBoxContactAddrValueSubDirector"
        Me.TextBoxContactAddrValueSubDirector.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxContactAddrValueSubDirector.TabIndex = 12
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label77.Location = New System.Drawing.Point(308, 165)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(76, 13)
        Me.Label77.TabIndex = 13
        Me.Label77.Text = "с кодом города"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label78)
        Me.Panel3.Controls.Add(Me.Label79)
        Me.Panel3.Controls.Add(Me.mtbExecutorName)
        Me.Panel3.Controls.Add(Me.Label80)
        Me.Panel3.Controls.Add(Me.mtbExecutorPhone)
        Me.Panel3.Controls.Add(Me.Label81)
        Me.Panel3.Controls.Add(Me.Label82)
        Me.Panel3.Controls.Add(Me.MaskedTextBox32)
        Me.Panel3.Controls.Add(Me.Label83)
        Me.Panel3.Location = New System.Drawing.Point(610, 515)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(580, 132)
        Me.Panel3.TabIndex = 4
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label78.Location = New System.Drawing.Point(6, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(196, 13)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Исполнитель (составитель карты)"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label79.Location = New System.Drawing.Point(6, 29)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(103, 13)
        Me.Label79.TabIndex = 1
        Me.Label79.Text = "ФИО составителя:"
        '
        'mtbExecutorName
        '
        Me.mtbExecutorName.Location = New System.Drawing.Point(150, 26)
        Me.mtbExecutorName.Name = "mtbExecutorName"
        Me.mtbExecutorName.Size = New System.Drawing.Size(300, 20)
        Me.mtbExecutorName.TabIndex = 2
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label80.Location = New System.Drawing.Point(6, 56)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(140, 13)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "Тел./факс составителя:"
        '
        'mtbExecutorPhone
        '
        Me.mtbExecutorPhone.Location = New System.Drawing.Point(150, 53)
        Me.mtbExecutorPhone.Name = "mtbExecutorPhone"
        Me.mtbExecutorPhone.Size = New System.Drawing.Size(150, 20)
        Me.mtbExecutorPhone.TabIndex = 4
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label81.Location = New System.Drawing.Point(308, 57)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(76, 13)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "с кодом города"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(6, 83)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(47, 13)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "E-mail:"
        '
        'MaskedTextBox32
        '
        Me.MaskedTextBox32.Location = New System.Drawing.Point(150, 80)
        Me.MaskedTextBox32.Name = "MaskedTextBox32"
        Me.MaskedTextBox32.Size = New System.Drawing.Size(300, 20)
        Me.MaskedTextBox32.TabIndex = 7
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label83.Location = New System.Drawing.Point(6, 108)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(347, 13)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "Сведения об исполнителе хранятся на этом компьютере, а не в карте."
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TabControl2)
        Me.TabPage8.Controls.Add(Me.MTB_Profitability1)
        Me.TabPage8.Controls.Add(Me.MTB_Profitability2)
        Me.TabPage8.Controls.Add(Me.MTB_Profitability3)
        Me.TabPage8.Controls.Add(Me.MTB_Profitability4)
        Me.TabPage8.Controls.Add(Me.MTB_Profitability5)
        Me.TabPage8.Controls.Add(Me.MTB_Liquidity1)
        Me.TabPage8.Controls.Add(Me.MTB_Liquidity2)
        Me.TabPage8.Controls.Add(Me.MTB_Liquidity3)
        Me.TabPage8.Controls.Add(Me.MTB_Liquidity4)
        Me.TabPage8.Controls.Add(Me.MTB_Stability1)
        Me.TabPage8.Controls.Add(Me.MTB_Stability2)
        Me.TabPage8.Controls.Add(Me.MTB_Stability3)
        Me.TabPage8.Controls.Add(Me.MTB_Stability4)
        Me.TabPage8.Controls.Add(Me.MTB_Stability5)
        Me.TabPage8.Controls.Add(Me.MTB_Activiy1)
        Me.TabPage8.Controls.Add(Me.MTB_Activiy2)
        Me.TabPage8.Controls.Add(Me.Label96)
        Me.TabPage8.Controls.Add(Me.Label97)
        Me.TabPage8.Controls.Add(Me.Label98)
        Me.TabPage8.Controls.Add(Me.Label99)
        Me.TabPage8.Controls.Add(Me.Label100)
        Me.TabPage8.Controls.Add(Me.Label101)
        Me.TabPage8.Controls.Add(Me.Label102)
        Me.TabPage8.Controls.Add(Me.Label103)
        Me.TabPage8.Controls.Add(Me.Label104)
        Me.TabPage8.Controls.Add(Me.Label105)
        Me.TabPage8.Controls.Add(Me.Label106)
        Me.TabPage8.Controls.Add(Me.Label107)
        Me.TabPage8.Controls.Add(Me.Label108)
        Me.TabPage8.Controls.Add(Me.Label109)
        Me.TabPage8.Controls.Add(Me.Label110)
        Me.TabPage8.Controls.Add(Me.Label111)
        Me.TabPage8.Controls.Add(Me.Label112)
        Me.TabPage8.Controls.Add(Me.Label113)
        Me.TabPage8.Controls.Add(Me.Label114)
        Me.TabPage8.Controls.Add(Me.Label115)
        Me.TabPage8.Controls.Add(Me.Label116)
        Me.TabPage8.Controls.Add(Me.Label117)
        Me.TabPage8.Controls.Add(Me.Label118)
        Me.TabPage8.Controls.Add(Me.Label119)
        Me.TabPage8.Controls.Add(Me.Label120)
        Me.TabPage8.Controls.Add(Me.Label121)
        Me.TabPage8.Controls.Add(Me.Label122)
        Me.TabPage8.Controls.Add(Me.Label123)
        Me.TabPage8.Controls.Add(Me.Label124)
        Me.TabPage8.Controls.Add(Me.Label125)
        Me.TabPage8.Controls.Add(Me.Label126)
        Me.TabPage8.Controls.Add(Me.Label127)
        Me.TabPage8.Controls.Add(Me.Label128)
        Me.TabPage8.Controls.Add(Me.Label129)
        Me.TabPage8.Controls.Add(Me.Label130)
        Me.TabPage8.Controls.Add(Me.Label131)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Показатели ФХД"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1186, 633)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Button21)
        Me.TabPage9.Controls.Add(Me.Button20)
        Me.TabPage9.Controls.Add(Me.btnCopyCharacteristic)
        Me.TabPage9.Controls.Add(Me.Button19)
        Me.TabPage9.Controls.Add(Me.DGV_EstateCharacteristic)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1178, 607)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Характеристики"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.Location = New System.Drawing.Point(6, 6)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 25)
        Me.Button21.TabIndex = 0
        Me.Button21.Text = "Добавить"
        '
        'Button20
        '
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.Location = New System.Drawing.Point(112, 6)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 25)
        Me.Button20.TabIndex = 1
        Me.Button20.Text = "Изменить"
        '
        'btnCopyCharacteristic
        '
        Me.btnCopyCharacteristic.UseVisualStyleBackColor = True
        Me.btnCopyCharacteristic.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyCharacteristic.Name = "btnCopyCharacteristic"
        Me.btnCopyCharacteristic.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyCharacteristic.TabIndex = 2
        Me.btnCopyCharacteristic.Text = "Копировать"
        '
        'Button19
        '
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.Location = New System.Drawing.Point(324, 6)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 25)
        Me.Button19.TabIndex = 3
        Me.Button19.Text = "Удалить"
        '
        'DGV_EstateCharacteristic
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_EstateCharacteristic.AllowUserToAddRows = False
        Me.DGV_EstateCharacteristic.AllowUserToDeleteRows = False
        Me.DGV_EstateCharacteristic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_EstateCharacteristic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DGV_EstateCharacteristic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_EstateCharacteristic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn42})
        Me.DGV_EstateCharacteristic.DefaultCellStyle = DataGridViewCellStyle24
        Me.DGV_EstateCharacteristic.MultiSelect = False
        Me.DGV_EstateCharacteristic.ReadOnly = True
        Me.DGV_EstateCharacteristic.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_EstateCharacteristic.Location = New System.Drawing.Point(6, 37)
        Me.DGV_EstateCharacteristic.Name = "DGV_EstateCharacteristic"
        Me.DGV_EstateCharacteristic.Size = New System.Drawing.Size(1166, 564)
        Me.DGV_EstateCharacteristic.TabIndex = 4
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 120
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Button24)
        Me.TabPage10.Controls.Add(Me.Button23)
        Me.TabPage10.Controls.Add(Me.btnCopyEstateBalance)
        Me.TabPage10.Controls.Add(Me.Button22)
        Me.TabPage10.Controls.Add(Me.DGV_EstateBalance)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1178, 607)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "Финансовые показатели"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.UseVisualStyleBackColor = True
        Me.Button24.Location = New System.Drawing.Point(6, 6)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(100, 25)
        Me.Button24.TabIndex = 0
        Me.Button24.Text = "Добавить"
        '
        'Button23
        '
        Me.Button23.UseVisualStyleBackColor = True
        Me.Button23.Location = New System.Drawing.Point(112, 6)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(100, 25)
        Me.Button23.TabIndex = 1
        Me.Button23.Text = "Изменить"
        '
        'btnCopyEstateBalance
        '
        Me.btnCopyEstateBalance.UseVisualStyleBackColor = True
        Me.btnCopyEstateBalance.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyEstateBalance.Name = "btnCopyEstateBalance"
        Me.btnCopyEstateBalance.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyEstateBalance.TabIndex = 2
        Me.btnCopyEstateBalance.Text = "Копировать"
        '
        'Button22
        '
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.Location = New System.Drawing.Point(324, 6)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(100, 25)
        Me.Button22.TabIndex = 3
        Me.Button22.Text = "Удалить"
        '
        'DGV_EstateBalance
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_EstateBalance.AllowUserToAddRows = False
        Me.DGV_EstateBalance.AllowUserToDeleteRows = False
        Me.DGV_EstateBalance.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_EstateBalance.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DGV_EstateBalance.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_EstateBalance.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.DGV_EstateBalance.DefaultCellStyle = DataGridViewCellStyle26
        Me.DGV_EstateBalance.MultiSelect = False
        Me.DGV_EstateBalance.ReadOnly = True
        Me.DGV_EstateBalance.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_EstateBalance.Location = New System.Drawing.Point(6, 37)
        Me.DGV_EstateBalance.Name = "DGV_EstateBalance"
        Me.DGV_EstateBalance.Size = New System.Drawing.Size(1166, 564)
        Me.DGV_EstateBalance.TabIndex = 4
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 120
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Button27)
        Me.TabPage11.Controls.Add(Me.Button26)
        Me.TabPage11.Controls.Add(Me.btnCopyEstateControlledBusiness)
        Me.TabPage11.Controls.Add(Me.Button25)
        Me.TabPage11.Controls.Add(Me.DGV_EstateControlledBusiness)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(1178, 607)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "Показатели хозяйственной деятельности"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.Location = New System.Drawing.Point(6, 6)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(100, 25)
        Me.Button27.TabIndex = 0
        Me.Button27.Text = "Добавить"
        '
        'Button26
        '
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Location = New System.Drawing.Point(112, 6)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(100, 25)
        Me.Button26.TabIndex = 1
        Me.Button26.Text = "Изменить"
        '
        'btnCopyEstateControlledBusiness
        '
        Me.btnCopyEstateControlledBusiness.UseVisualStyleBackColor = True
        Me.btnCopyEstateControlledBusiness.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyEstateControlledBusiness.Name = "btnCopyEstateControlledBusiness"
        Me.btnCopyEstateControlledBusiness.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyEstateControlledBusiness.TabIndex = 2
        Me.btnCopyEstateControlledBusiness.Text = "Копировать"
        '
        'Button25
        '
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button25.Location = New System.Drawing.Point(324, 6)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(100, 25)
        Me.Button25.TabIndex = 3
        Me.Button25.Text = "Удалить"
        '
        'DGV_EstateControlledBusiness
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_EstateControlledBusiness.AllowUserToAddRows = False
        Me.DGV_EstateControlledBusiness.AllowUserToDeleteRows = False
        Me.DGV_EstateControlledBusiness.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_EstateControlledBusiness.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DGV_EstateControlledBusiness.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_EstateControlledBusiness.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        Me.DGV_EstateControlledBusiness.DefaultCellStyle = DataGridViewCellStyle28
        Me.DGV_EstateControlledBusiness.MultiSelect = False
        Me.DGV_EstateControlledBusiness.ReadOnly = True
        Me.DGV_EstateControlledBusiness.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_EstateControlledBusiness.Location = New System.Drawing.Point(6, 37)
        Me.DGV_EstateControlledBusiness.Name = "DGV_EstateControlledBusiness"
        Me.DGV_EstateControlledBusiness.Size = New System.Drawing.Size(1166, 564)
        Me.DGV_EstateControlledBusiness.TabIndex = 4
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 120
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Button30)
        Me.TabPage12.Controls.Add(Me.Button29)
        Me.TabPage12.Controls.Add(Me.btnCopyEstateFunds)
        Me.TabPage12.Controls.Add(Me.Button28)
        Me.TabPage12.Controls.Add(Me.DGV_Funds)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1178, 607)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "Фонды"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.UseVisualStyleBackColor = True
        Me.Button30.Location = New System.Drawing.Point(6, 6)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(100, 25)
        Me.Button30.TabIndex = 0
        Me.Button30.Text = "Добавить"
        '
        'Button29
        '
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button29.Location = New System.Drawing.Point(112, 6)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(100, 25)
        Me.Button29.TabIndex = 1
        Me.Button29.Text = "Изменить"
        '
        'btnCopyEstateFunds
        '
        Me.btnCopyEstateFunds.UseVisualStyleBackColor = True
        Me.btnCopyEstateFunds.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyEstateFunds.Name = "btnCopyEstateFunds"
        Me.btnCopyEstateFunds.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyEstateFunds.TabIndex = 2
        Me.btnCopyEstateFunds.Text = "Копировать"
        '
        'Button28
        '
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.Location = New System.Drawing.Point(324, 6)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(100, 25)
        Me.Button28.TabIndex = 3
        Me.Button28.Text = "Удалить"
        '
        'DGV_Funds
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Funds.AllowUserToAddRows = False
        Me.DGV_Funds.AllowUserToDeleteRows = False
        Me.DGV_Funds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Funds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DGV_Funds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Funds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.Column9})
        Me.DGV_Funds.DefaultCellStyle = DataGridViewCellStyle30
        Me.DGV_Funds.MultiSelect = False
        Me.DGV_Funds.ReadOnly = True
        Me.DGV_Funds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Funds.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Funds.Name = "DGV_Funds"
        Me.DGV_Funds.Size = New System.Drawing.Size(1166, 564)
        Me.DGV_Funds.TabIndex = 4
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 120
        '
        'Column9
        '
        Me.Column9.HeaderText = "Наименование"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 400
        '
        'MTB_Profitability1
        '
        Me.MTB_Profitability1.Visible = False
        Me.MTB_Profitability1.Location = New System.Drawing.Point(10, 10)
        Me.MTB_Profitability1.Name = "MTB_Profitability1"
        Me.MTB_Profitability1.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Profitability2
        '
        Me.MTB_Profitability2.Visible = False
        Me.MTB_Profitability2.Location = New System.Drawing.Point(10, 32)
        Me.MTB_Profitability2.Name = "MTB_Profitability2"
        Me.MTB_Profitability2.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Profitability3
        '
        Me.MTB_Profitability3.Visible = False
        Me.MTB_Profitability3.Location = New System.Drawing.Point(10, 54)
        Me.MTB_Profitability3.Name = "MTB_Profitability3"
        Me.MTB_Profitability3.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Profitability4
        '
        Me.MTB_Profitability4.Visible = False
        Me.MTB_Profitability4.Location = New System.Drawing.Point(10, 76)
        Me.MTB_Profitability4.Name = "MTB_Profitability4"
        Me.MTB_Profitability4.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Profitability5
        '
        Me.MTB_Profitability5.Visible = False
        Me.MTB_Profitability5.Location = New System.Drawing.Point(10, 98)
        Me.MTB_Profitability5.Name = "MTB_Profitability5"
        Me.MTB_Profitability5.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Liquidity1
        '
        Me.MTB_Liquidity1.Visible = False
        Me.MTB_Liquidity1.Location = New System.Drawing.Point(10, 120)
        Me.MTB_Liquidity1.Name = "MTB_Liquidity1"
        Me.MTB_Liquidity1.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Liquidity2
        '
        Me.MTB_Liquidity2.Visible = False
        Me.MTB_Liquidity2.Location = New System.Drawing.Point(10, 142)
        Me.MTB_Liquidity2.Name = "MTB_Liquidity2"
        Me.MTB_Liquidity2.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Liquidity3
        '
        Me.MTB_Liquidity3.Visible = False
        Me.MTB_Liquidity3.Location = New System.Drawing.Point(10, 164)
        Me.MTB_Liquidity3.Name = "MTB_Liquidity3"
        Me.MTB_Liquidity3.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Liquidity4
        '
        Me.MTB_Liquidity4.Visible = False
        Me.MTB_Liquidity4.Location = New System.Drawing.Point(10, 186)
        Me.MTB_Liquidity4.Name = "MTB_Liquidity4"
        Me.MTB_Liquidity4.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Stability1
        '
        Me.MTB_Stability1.Visible = False
        Me.MTB_Stability1.Location = New System.Drawing.Point(10, 208)
        Me.MTB_Stability1.Name = "MTB_Stability1"
        Me.MTB_Stability1.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Stability2
        '
        Me.MTB_Stability2.Visible = False
        Me.MTB_Stability2.Location = New System.Drawing.Point(10, 230)
        Me.MTB_Stability2.Name = "MTB_Stability2"
        Me.MTB_Stability2.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Stability3
        '
        Me.MTB_Stability3.Visible = False
        Me.MTB_Stability3.Location = New System.Drawing.Point(10, 252)
        Me.MTB_Stability3.Name = "MTB_Stability3"
        Me.MTB_Stability3.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Stability4
        '
        Me.MTB_Stability4.Visible = False
        Me.MTB_Stability4.Location = New System.Drawing.Point(10, 274)
        Me.MTB_Stability4.Name = "MTB_Stability4"
        Me.MTB_Stability4.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Stability5
        '
        Me.MTB_Stability5.Visible = False
        Me.MTB_Stability5.Location = New System.Drawing.Point(10, 296)
        Me.MTB_Stability5.Name = "MTB_Stability5"
        Me.MTB_Stability5.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Activiy1
        '
        Me.MTB_Activiy1.Visible = False
        Me.MTB_Activiy1.Location = New System.Drawing.Point(10, 318)
        Me.MTB_Activiy1.Name = "MTB_Activiy1"
        Me.MTB_Activiy1.Size = New System.Drawing.Size(100, 20)
        '
        'MTB_Activiy2
        '
        Me.MTB_Activiy2.Visible = False
        Me.MTB_Activiy2.Location = New System.Drawing.Point(10, 340)
        Me.MTB_Activiy2.Name = "MTB_Activiy2"
        Me.MTB_Activiy2.Size = New System.Drawing.Size(100, 20)
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Visible = False
        Me.Label96.Location = New System.Drawing.Point(120, 10)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(100, 13)
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Visible = False
        Me.Label97.Location = New System.Drawing.Point(120, 26)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(100, 13)
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Visible = False
        Me.Label98.Location = New System.Drawing.Point(120, 42)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(100, 13)
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Visible = False
        Me.Label99.Location = New System.Drawing.Point(120, 58)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(100, 13)
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Visible = False
        Me.Label100.Location = New System.Drawing.Point(120, 74)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(100, 13)
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Visible = False
        Me.Label101.Location = New System.Drawing.Point(120, 90)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(100, 13)
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Visible = False
        Me.Label102.Location = New System.Drawing.Point(120, 106)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(100, 13)
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Visible = False
        Me.Label103.Location = New System.Drawing.Point(120, 122)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(100, 13)
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Visible = False
        Me.Label104.Location = New System.Drawing.Point(120, 138)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 13)
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Visible = False
        Me.Label105.Location = New System.Drawing.Point(120, 154)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(100, 13)
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Visible = False
        Me.Label106.Location = New System.Drawing.Point(120, 170)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(100, 13)
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Visible = False
        Me.Label107.Location = New System.Drawing.Point(120, 186)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(100, 13)
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Visible = False
        Me.Label108.Location = New System.Drawing.Point(120, 202)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(100, 13)
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Visible = False
        Me.Label109.Location = New System.Drawing.Point(120, 218)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(100, 13)
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Visible = False
        Me.Label110.Location = New System.Drawing.Point(120, 234)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(100, 13)
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Visible = False
        Me.Label111.Location = New System.Drawing.Point(120, 250)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(100, 13)
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Visible = False
        Me.Label112.Location = New System.Drawing.Point(120, 266)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(100, 13)
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Visible = False
        Me.Label113.Location = New System.Drawing.Point(120, 282)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(100, 13)
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Visible = False
        Me.Label114.Location = New System.Drawing.Point(120, 298)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(100, 13)
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Visible = False
        Me.Label115.Location = New System.Drawing.Point(120, 314)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(100, 13)
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Visible = False
        Me.Label116.Location = New System.Drawing.Point(120, 330)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(100, 13)
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Visible = False
        Me.Label117.Location = New System.Drawing.Point(120, 346)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(100, 13)
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Visible = False
        Me.Label118.Location = New System.Drawing.Point(120, 362)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(100, 13)
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Visible = False
        Me.Label119.Location = New System.Drawing.Point(120, 378)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 13)
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Visible = False
        Me.Label120.Location = New System.Drawing.Point(120, 394)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(100, 13)
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Visible = False
        Me.Label121.Location = New System.Drawing.Point(120, 410)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(100, 13)
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Visible = False
        Me.Label122.Location = New System.Drawing.Point(120, 426)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 13)
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Visible = False
        Me.Label123.Location = New System.Drawing.Point(120, 442)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(100, 13)
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Visible = False
        Me.Label124.Location = New System.Drawing.Point(120, 458)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(100, 13)
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Visible = False
        Me.Label125.Location = New System.Drawing.Point(120, 474)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(100, 13)
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Visible = False
        Me.Label126.Location = New System.Drawing.Point(120, 490)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(100, 13)
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Visible = False
        Me.Label127.Location = New System.Drawing.Point(120, 506)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(100, 13)
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Visible = False
        Me.Label128.Location = New System.Drawing.Point(120, 522)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(100, 13)
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Visible = False
        Me.Label129.Location = New System.Drawing.Point(120, 538)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(100, 13)
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Visible = False
        Me.Label130.Location = New System.Drawing.Point(120, 554)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(100, 13)
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Visible = False
        Me.Label131.Location = New System.Drawing.Point(120, 570)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(100, 13)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnBuildingAdd)
        Me.TabPage2.Controls.Add(Me.btnBuildingEdit)
        Me.TabPage2.Controls.Add(Me.btnCopyBuilding)
        Me.TabPage2.Controls.Add(Me.btnBuildingDelete)
        Me.TabPage2.Controls.Add(Me.DGV_Building)
        Me.TabPage2.Controls.Add(Me.L_Building_Stat)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Здания"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnBuildingAdd
        '
        Me.btnBuildingAdd.UseVisualStyleBackColor = True
        Me.btnBuildingAdd.Location = New System.Drawing.Point(6, 6)
        Me.btnBuildingAdd.Name = "btnBuildingAdd"
        Me.btnBuildingAdd.Size = New System.Drawing.Size(100, 25)
        Me.btnBuildingAdd.TabIndex = 0
        Me.btnBuildingAdd.Text = "Добавить"
        '
        'btnBuildingEdit
        '
        Me.btnBuildingEdit.UseVisualStyleBackColor = True
        Me.btnBuildingEdit.Location = New System.Drawing.Point(112, 6)
        Me.btnBuildingEdit.Name = "btnBuildingEdit"
        Me.btnBuildingEdit.Size = New System.Drawing.Size(100, 25)
        Me.btnBuildingEdit.TabIndex = 1
        Me.btnBuildingEdit.Text = "Изменить"
        '
        'btnCopyBuilding
        '
        Me.btnCopyBuilding.UseVisualStyleBackColor = True
        Me.btnCopyBuilding.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyBuilding.Name = "btnCopyBuilding"
        Me.btnCopyBuilding.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyBuilding.TabIndex = 2
        Me.btnCopyBuilding.Text = "Копировать"
        '
        'btnBuildingDelete
        '
        Me.btnBuildingDelete.UseVisualStyleBackColor = True
        Me.btnBuildingDelete.Location = New System.Drawing.Point(324, 6)
        Me.btnBuildingDelete.Name = "btnBuildingDelete"
        Me.btnBuildingDelete.Size = New System.Drawing.Size(100, 25)
        Me.btnBuildingDelete.TabIndex = 3
        Me.btnBuildingDelete.Text = "Удалить"
        '
        'DGV_Building
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Building.AllowUserToAddRows = False
        Me.DGV_Building.AllowUserToDeleteRows = False
        Me.DGV_Building.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Building.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Building.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Building.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clOID, Me.clName, Me.clAddress, Me.clRegisterNo, Me.clInventaryNo, Me.clBuildYear, Me.clArea, Me.clCost, Me.clDate, Me.clReason})
        Me.DGV_Building.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Building.MultiSelect = False
        Me.DGV_Building.ReadOnly = True
        Me.DGV_Building.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Building.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Building.Name = "DGV_Building"
        Me.DGV_Building.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Building.TabIndex = 4
        '
        'clOID
        '
        Me.clOID.HeaderText = "ИД"
        Me.clOID.Name = "clOID"
        Me.clOID.ReadOnly = True
        Me.clOID.Visible = False
        '
        'clName
        '
        Me.clName.HeaderText = "Наименование"
        Me.clName.Name = "clName"
        Me.clName.ReadOnly = True
        Me.clName.Width = 220
        '
        'clAddress
        '
        Me.clAddress.HeaderText = "Адрес"
        Me.clAddress.Name = "clAddress"
        Me.clAddress.ReadOnly = True
        Me.clAddress.Width = 250
        '
        'clRegisterNo
        '
        Me.clRegisterNo.HeaderText = "Реестровый номер"
        Me.clRegisterNo.Name = "clRegisterNo"
        Me.clRegisterNo.ReadOnly = True
        Me.clRegisterNo.Width = 110
        '
        'clInventaryNo
        '
        Me.clInventaryNo.HeaderText = "Инвентарный номер"
        Me.clInventaryNo.Name = "clInventaryNo"
        Me.clInventaryNo.ReadOnly = True
        Me.clInventaryNo.Width = 110
        '
        'clBuildYear
        '
        Me.clBuildYear.HeaderText = "Год постройки"
        Me.clBuildYear.Name = "clBuildYear"
        Me.clBuildYear.ReadOnly = True
        Me.clBuildYear.Width = 90
        '
        'clArea
        '
        Me.clArea.HeaderText = "Площадь, кв.м"
        Me.clArea.Name = "clArea"
        Me.clArea.ReadOnly = True
        Me.clArea.Width = 90
        '
        'clCost
        '
        Me.clCost.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.clCost.Name = "clCost"
        Me.clCost.ReadOnly = True
        Me.clCost.Width = 160
        '
        'clDate
        '
        Me.clDate.HeaderText = "Дата стоимости"
        Me.clDate.Name = "clDate"
        Me.clDate.ReadOnly = True
        Me.clDate.Width = 90
        '
        'clReason
        '
        Me.clReason.HeaderText = "Основание"
        Me.clReason.Name = "clReason"
        Me.clReason.ReadOnly = True
        Me.clReason.Width = 200
        '
        'L_Building_Stat
        '
        Me.L_Building_Stat.AutoSize = True
        Me.L_Building_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Building_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Building_Stat.Name = "L_Building_Stat"
        Me.L_Building_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Building_Stat.TabIndex = 5
        Me.L_Building_Stat.Text = ""
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button18)
        Me.TabPage7.Controls.Add(Me.Button17)
        Me.TabPage7.Controls.Add(Me.btnCopyApartment)
        Me.TabPage7.Controls.Add(Me.Button16)
        Me.TabPage7.Controls.Add(Me.DGV_Apartment)
        Me.TabPage7.Controls.Add(Me.L_Apartment_Stat)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Помещения"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.Location = New System.Drawing.Point(6, 6)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 25)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Добавить"
        '
        'Button17
        '
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Location = New System.Drawing.Point(112, 6)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 25)
        Me.Button17.TabIndex = 1
        Me.Button17.Text = "Изменить"
        '
        'btnCopyApartment
        '
        Me.btnCopyApartment.UseVisualStyleBackColor = True
        Me.btnCopyApartment.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyApartment.Name = "btnCopyApartment"
        Me.btnCopyApartment.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyApartment.TabIndex = 2
        Me.btnCopyApartment.Text = "Копировать"
        '
        'Button16
        '
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.Location = New System.Drawing.Point(324, 6)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 25)
        Me.Button16.TabIndex = 3
        Me.Button16.Text = "Удалить"
        '
        'DGV_Apartment
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Apartment.AllowUserToAddRows = False
        Me.DGV_Apartment.AllowUserToDeleteRows = False
        Me.DGV_Apartment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Apartment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Apartment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Apartment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.Column8, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.Column1, Me.Column2, Me.Column3, Me.DataGridViewTextBoxColumn75})
        Me.DGV_Apartment.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Apartment.MultiSelect = False
        Me.DGV_Apartment.ReadOnly = True
        Me.DGV_Apartment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Apartment.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Apartment.Name = "DGV_Apartment"
        Me.DGV_Apartment.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Apartment.TabIndex = 4
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 220
        '
        'Column8
        '
        Me.Column8.HeaderText = "Адрес"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 250
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Номер помещения"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 110
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 110
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 90
        '
        'Column1
        '
        Me.Column1.HeaderText = "Площадь, кв.м"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'Column2
        '
        Me.Column2.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 160
        '
        'Column3
        '
        Me.Column3.HeaderText = "Дата стоимости"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Width = 200
        '
        'L_Apartment_Stat
        '
        Me.L_Apartment_Stat.AutoSize = True
        Me.L_Apartment_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Apartment_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Apartment_Stat.Name = "L_Apartment_Stat"
        Me.L_Apartment_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Apartment_Stat.TabIndex = 5
        Me.L_Apartment_Stat.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.btnCopyBarn)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.DGV_Barn)
        Me.TabPage3.Controls.Add(Me.L_Barn_Stat)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Сооружения"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Location = New System.Drawing.Point(6, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 25)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Добавить"
        '
        'Button5
        '
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Location = New System.Drawing.Point(112, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 25)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Изменить"
        '
        'btnCopyBarn
        '
        Me.btnCopyBarn.UseVisualStyleBackColor = True
        Me.btnCopyBarn.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyBarn.Name = "btnCopyBarn"
        Me.btnCopyBarn.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyBarn.TabIndex = 2
        Me.btnCopyBarn.Text = "Копировать"
        '
        'Button6
        '
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Location = New System.Drawing.Point(324, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 25)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Удалить"
        '
        'DGV_Barn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Barn.AllowUserToAddRows = False
        Me.DGV_Barn.AllowUserToDeleteRows = False
        Me.DGV_Barn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Barn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Barn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Barn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn76})
        Me.DGV_Barn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Barn.MultiSelect = False
        Me.DGV_Barn.ReadOnly = True
        Me.DGV_Barn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Barn.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Barn.Name = "DGV_Barn"
        Me.DGV_Barn.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Barn.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Адрес"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Год постройки"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 90
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Площадь, кв.м"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 90
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 160
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 90
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Width = 200
        '
        'L_Barn_Stat
        '
        Me.L_Barn_Stat.AutoSize = True
        Me.L_Barn_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Barn_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Barn_Stat.Name = "L_Barn_Stat"
        Me.L_Barn_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Barn_Stat.TabIndex = 5
        Me.L_Barn_Stat.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button7)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.btnCopyCommunication)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.Controls.Add(Me.DGV_Communication)
        Me.TabPage4.Controls.Add(Me.L_Communication_Stat)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "Коммуникации"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Location = New System.Drawing.Point(6, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 25)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "Добавить"
        '
        'Button8
        '
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Location = New System.Drawing.Point(112, 6)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 25)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "Изменить"
        '
        'btnCopyCommunication
        '
        Me.btnCopyCommunication.UseVisualStyleBackColor = True
        Me.btnCopyCommunication.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyCommunication.Name = "btnCopyCommunication"
        Me.btnCopyCommunication.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyCommunication.TabIndex = 2
        Me.btnCopyCommunication.Text = "Копировать"
        '
        'Button9
        '
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Location = New System.Drawing.Point(324, 6)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 25)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Удалить"
        '
        'DGV_Communication
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Communication.AllowUserToAddRows = False
        Me.DGV_Communication.AllowUserToDeleteRows = False
        Me.DGV_Communication.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Communication.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Communication.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Communication.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn77})
        Me.DGV_Communication.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_Communication.MultiSelect = False
        Me.DGV_Communication.ReadOnly = True
        Me.DGV_Communication.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Communication.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Communication.Name = "DGV_Communication"
        Me.DGV_Communication.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Communication.TabIndex = 4
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 220
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Адрес"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 110
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Дата ввода в эксплуатацию"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Протяженность, м"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 90
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 160
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 90
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Width = 200
        '
        'L_Communication_Stat
        '
        Me.L_Communication_Stat.AutoSize = True
        Me.L_Communication_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Communication_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Communication_Stat.Name = "L_Communication_Stat"
        Me.L_Communication_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Communication_Stat.TabIndex = 5
        Me.L_Communication_Stat.Text = ""
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button10)
        Me.TabPage5.Controls.Add(Me.Button11)
        Me.TabPage5.Controls.Add(Me.btnCopyTransport)
        Me.TabPage5.Controls.Add(Me.Button12)
        Me.TabPage5.Controls.Add(Me.DGV_Transport)
        Me.TabPage5.Controls.Add(Me.L_Transport_Stat)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "Транспортные средства"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Location = New System.Drawing.Point(6, 6)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 25)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Добавить"
        '
        'Button11
        '
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Location = New System.Drawing.Point(112, 6)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 25)
        Me.Button11.TabIndex = 1
        Me.Button11.Text = "Изменить"
        '
        'btnCopyTransport
        '
        Me.btnCopyTransport.UseVisualStyleBackColor = True
        Me.btnCopyTransport.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyTransport.Name = "btnCopyTransport"
        Me.btnCopyTransport.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyTransport.TabIndex = 2
        Me.btnCopyTransport.Text = "Копировать"
        '
        'Button12
        '
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Location = New System.Drawing.Point(324, 6)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 25)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "Удалить"
        '
        'DGV_Transport
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Transport.AllowUserToAddRows = False
        Me.DGV_Transport.AllowUserToDeleteRows = False
        Me.DGV_Transport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Transport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGV_Transport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Transport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.Column4, Me.Column5, Me.DataGridViewTextBoxColumn78})
        Me.DGV_Transport.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV_Transport.MultiSelect = False
        Me.DGV_Transport.ReadOnly = True
        Me.DGV_Transport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Transport.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Transport.Name = "DGV_Transport"
        Me.DGV_Transport.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Transport.TabIndex = 4
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Модель"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 260
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 110
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Год выпуска"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 90
        '
        'Column4
        '
        Me.Column4.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 160
        '
        'Column5
        '
        Me.Column5.HeaderText = "Дата стоимости"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 90
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Width = 200
        '
        'L_Transport_Stat
        '
        Me.L_Transport_Stat.AutoSize = True
        Me.L_Transport_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Transport_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Transport_Stat.Name = "L_Transport_Stat"
        Me.L_Transport_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Transport_Stat.TabIndex = 5
        Me.L_Transport_Stat.Text = ""
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Button13)
        Me.TabPage6.Controls.Add(Me.Button14)
        Me.TabPage6.Controls.Add(Me.btnCopyStuff)
        Me.TabPage6.Controls.Add(Me.Button15)
        Me.TabPage6.Controls.Add(Me.btnPartWriteOff)
        Me.TabPage6.Controls.Add(Me.DGV_Stuff)
        Me.TabPage6.Controls.Add(Me.L_Stuff_Stat)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1192, 639)
        Me.TabPage6.TabIndex = 7
        Me.TabPage6.Text = "Прочее имущество"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Location = New System.Drawing.Point(6, 6)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 25)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Добавить"
        '
        'Button14
        '
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Location = New System.Drawing.Point(112, 6)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 25)
        Me.Button14.TabIndex = 1
        Me.Button14.Text = "Изменить"
        '
        'btnCopyStuff
        '
        Me.btnCopyStuff.UseVisualStyleBackColor = True
        Me.btnCopyStuff.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyStuff.Name = "btnCopyStuff"
        Me.btnCopyStuff.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyStuff.TabIndex = 2
        Me.btnCopyStuff.Text = "Копировать"
        '
        'Button15
        '
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.Location = New System.Drawing.Point(324, 6)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 25)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "Удалить"
        '
        'btnPartWriteOff
        '
        Me.btnPartWriteOff.UseVisualStyleBackColor = True
        Me.btnPartWriteOff.Location = New System.Drawing.Point(430, 6)
        Me.btnPartWriteOff.Name = "btnPartWriteOff"
        Me.btnPartWriteOff.Size = New System.Drawing.Size(130, 25)
        Me.btnPartWriteOff.TabIndex = 4
        Me.btnPartWriteOff.Text = "Частичное списание"
        '
        'DGV_Stuff
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Stuff.AllowUserToAddRows = False
        Me.DGV_Stuff.AllowUserToDeleteRows = False
        Me.DGV_Stuff.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Stuff.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DGV_Stuff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Stuff.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.cStuffKind, Me.cStuffCount, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.Column6, Me.Column7, Me.cStuffTransfer, Me.cStuffPetitionNo, Me.cStuffPetitionDate, Me.DataGridViewTextBoxColumn79})
        Me.DGV_Stuff.DefaultCellStyle = DataGridViewCellStyle12
        Me.DGV_Stuff.MultiSelect = False
        Me.DGV_Stuff.ReadOnly = True
        Me.DGV_Stuff.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Stuff.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Stuff.Name = "DGV_Stuff"
        Me.DGV_Stuff.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Stuff.TabIndex = 5
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 200
        '
        'cStuffKind
        '
        Me.cStuffKind.HeaderText = "Вид имущества"
        Me.cStuffKind.Name = "cStuffKind"
        Me.cStuffKind.ReadOnly = True
        Me.cStuffKind.Width = 150
        '
        'cStuffCount
        '
        Me.cStuffCount.HeaderText = "Количество"
        Me.cStuffCount.Name = "cStuffCount"
        Me.cStuffCount.ReadOnly = True
        Me.cStuffCount.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 100
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 100
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Дата ввода в эксплуатацию"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'Column6
        '
        Me.Column6.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 150
        '
        'Column7
        '
        Me.Column7.HeaderText = "Дата стоимости"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 90
        '
        'cStuffTransfer
        '
        Me.cStuffTransfer.HeaderText = "Движение имущества"
        Me.cStuffTransfer.Name = "cStuffTransfer"
        Me.cStuffTransfer.ReadOnly = True
        Me.cStuffTransfer.Width = 150
        '
        'cStuffPetitionNo
        '
        Me.cStuffPetitionNo.HeaderText = "Номер ходатайства"
        Me.cStuffPetitionNo.Name = "cStuffPetitionNo"
        Me.cStuffPetitionNo.ReadOnly = True
        Me.cStuffPetitionNo.Width = 90
        '
        'cStuffPetitionDate
        '
        Me.cStuffPetitionDate.HeaderText = "Дата ходатайства"
        Me.cStuffPetitionDate.Name = "cStuffPetitionDate"
        Me.cStuffPetitionDate.ReadOnly = True
        Me.cStuffPetitionDate.Width = 90
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Width = 180
        '
        'L_Stuff_Stat
        '
        Me.L_Stuff_Stat.AutoSize = True
        Me.L_Stuff_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Stuff_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Stuff_Stat.Name = "L_Stuff_Stat"
        Me.L_Stuff_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Stuff_Stat.TabIndex = 6
        Me.L_Stuff_Stat.Text = ""
        '
        'tpLots
        '
        Me.tpLots.Controls.Add(Me.btnAddLot)
        Me.tpLots.Controls.Add(Me.btnEditLot)
        Me.tpLots.Controls.Add(Me.btnCopyLot)
        Me.tpLots.Controls.Add(Me.btnDeleteLot)
        Me.tpLots.Controls.Add(Me.DGV_Lot)
        Me.tpLots.Controls.Add(Me.L_Lot_Stat)
        Me.tpLots.Location = New System.Drawing.Point(4, 22)
        Me.tpLots.Name = "tpLots"
        Me.tpLots.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLots.Size = New System.Drawing.Size(1192, 639)
        Me.tpLots.TabIndex = 8
        Me.tpLots.Text = "Земельные участки"
        Me.tpLots.UseVisualStyleBackColor = True
        '
        'btnAddLot
        '
        Me.btnAddLot.UseVisualStyleBackColor = True
        Me.btnAddLot.Location = New System.Drawing.Point(6, 6)
        Me.btnAddLot.Name = "btnAddLot"
        Me.btnAddLot.Size = New System.Drawing.Size(100, 25)
        Me.btnAddLot.TabIndex = 0
        Me.btnAddLot.Text = "Добавить"
        '
        'btnEditLot
        '
        Me.btnEditLot.UseVisualStyleBackColor = True
        Me.btnEditLot.Location = New System.Drawing.Point(112, 6)
        Me.btnEditLot.Name = "btnEditLot"
        Me.btnEditLot.Size = New System.Drawing.Size(100, 25)
        Me.btnEditLot.TabIndex = 1
        Me.btnEditLot.Text = "Изменить"
        '
        'btnCopyLot
        '
        Me.btnCopyLot.UseVisualStyleBackColor = True
        Me.btnCopyLot.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyLot.Name = "btnCopyLot"
        Me.btnCopyLot.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyLot.TabIndex = 2
        Me.btnCopyLot.Text = "Копировать"
        '
        'btnDeleteLot
        '
        Me.btnDeleteLot.UseVisualStyleBackColor = True
        Me.btnDeleteLot.Location = New System.Drawing.Point(324, 6)
        Me.btnDeleteLot.Name = "btnDeleteLot"
        Me.btnDeleteLot.Size = New System.Drawing.Size(100, 25)
        Me.btnDeleteLot.TabIndex = 3
        Me.btnDeleteLot.Text = "Удалить"
        '
        'DGV_Lot
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Lot.AllowUserToAddRows = False
        Me.DGV_Lot.AllowUserToDeleteRows = False
        Me.DGV_Lot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Lot.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGV_Lot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Lot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cLotsOID, Me.cLotsCadNo, Me.cLotsAddress, Me.cLotsRegNo, Me.cLotsDeclSpace, Me.cLotsPreciseSpace, Me.cLotsCadCost, Me.cLotsCostDate, Me.DataGridViewTextBoxColumn80})
        Me.DGV_Lot.DefaultCellStyle = DataGridViewCellStyle14
        Me.DGV_Lot.MultiSelect = False
        Me.DGV_Lot.ReadOnly = True
        Me.DGV_Lot.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Lot.Location = New System.Drawing.Point(6, 37)
        Me.DGV_Lot.Name = "DGV_Lot"
        Me.DGV_Lot.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_Lot.TabIndex = 4
        '
        'cLotsOID
        '
        Me.cLotsOID.HeaderText = "ИД"
        Me.cLotsOID.Name = "cLotsOID"
        Me.cLotsOID.ReadOnly = True
        Me.cLotsOID.Visible = False
        '
        'cLotsCadNo
        '
        Me.cLotsCadNo.HeaderText = "Кадастровый номер"
        Me.cLotsCadNo.Name = "cLotsCadNo"
        Me.cLotsCadNo.ReadOnly = True
        Me.cLotsCadNo.Width = 150
        '
        'cLotsAddress
        '
        Me.cLotsAddress.HeaderText = "Адрес"
        Me.cLotsAddress.Name = "cLotsAddress"
        Me.cLotsAddress.ReadOnly = True
        Me.cLotsAddress.Width = 260
        '
        'cLotsRegNo
        '
        Me.cLotsRegNo.HeaderText = "Реестровый номер"
        Me.cLotsRegNo.Name = "cLotsRegNo"
        Me.cLotsRegNo.ReadOnly = True
        Me.cLotsRegNo.Width = 110
        '
        'cLotsDeclSpace
        '
        Me.cLotsDeclSpace.HeaderText = "Декларированная площадь, кв.м"
        Me.cLotsDeclSpace.Name = "cLotsDeclSpace"
        Me.cLotsDeclSpace.ReadOnly = True
        Me.cLotsDeclSpace.Width = 110
        '
        'cLotsPreciseSpace
        '
        Me.cLotsPreciseSpace.HeaderText = "Уточненная площадь, кв.м"
        Me.cLotsPreciseSpace.Name = "cLotsPreciseSpace"
        Me.cLotsPreciseSpace.ReadOnly = True
        Me.cLotsPreciseSpace.Width = 110
        '
        'cLotsCadCost
        '
        Me.cLotsCadCost.HeaderText = "Кадастровая стоимость"
        Me.cLotsCadCost.Name = "cLotsCadCost"
        Me.cLotsCadCost.ReadOnly = True
        Me.cLotsCadCost.Width = 120
        '
        'cLotsCostDate
        '
        Me.cLotsCostDate.HeaderText = "Дата стоимости"
        Me.cLotsCostDate.Name = "cLotsCostDate"
        Me.cLotsCostDate.ReadOnly = True
        Me.cLotsCostDate.Width = 90
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Width = 200
        '
        'L_Lot_Stat
        '
        Me.L_Lot_Stat.AutoSize = True
        Me.L_Lot_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_Lot_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_Lot_Stat.Name = "L_Lot_Stat"
        Me.L_Lot_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_Lot_Stat.TabIndex = 5
        Me.L_Lot_Stat.Text = ""
        '
        'tbLotParts
        '
        Me.tbLotParts.Controls.Add(Me.btnAddLotPart)
        Me.tbLotParts.Controls.Add(Me.btnEditLotPart)
        Me.tbLotParts.Controls.Add(Me.btnCopyLotPart)
        Me.tbLotParts.Controls.Add(Me.btnDeleteLotPart)
        Me.tbLotParts.Controls.Add(Me.DGV_LotPart)
        Me.tbLotParts.Controls.Add(Me.L_LotPart_Stat)
        Me.tbLotParts.Location = New System.Drawing.Point(4, 22)
        Me.tbLotParts.Name = "tbLotParts"
        Me.tbLotParts.Padding = New System.Windows.Forms.Padding(3)
        Me.tbLotParts.Size = New System.Drawing.Size(1192, 639)
        Me.tbLotParts.TabIndex = 9
        Me.tbLotParts.Text = "Части земельных участков"
        Me.tbLotParts.UseVisualStyleBackColor = True
        '
        'btnAddLotPart
        '
        Me.btnAddLotPart.UseVisualStyleBackColor = True
        Me.btnAddLotPart.Location = New System.Drawing.Point(6, 6)
        Me.btnAddLotPart.Name = "btnAddLotPart"
        Me.btnAddLotPart.Size = New System.Drawing.Size(100, 25)
        Me.btnAddLotPart.TabIndex = 0
        Me.btnAddLotPart.Text = "Добавить"
        '
        'btnEditLotPart
        '
        Me.btnEditLotPart.UseVisualStyleBackColor = True
        Me.btnEditLotPart.Location = New System.Drawing.Point(112, 6)
        Me.btnEditLotPart.Name = "btnEditLotPart"
        Me.btnEditLotPart.Size = New System.Drawing.Size(100, 25)
        Me.btnEditLotPart.TabIndex = 1
        Me.btnEditLotPart.Text = "Изменить"
        '
        'btnCopyLotPart
        '
        Me.btnCopyLotPart.UseVisualStyleBackColor = True
        Me.btnCopyLotPart.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyLotPart.Name = "btnCopyLotPart"
        Me.btnCopyLotPart.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyLotPart.TabIndex = 2
        Me.btnCopyLotPart.Text = "Копировать"
        '
        'btnDeleteLotPart
        '
        Me.btnDeleteLotPart.UseVisualStyleBackColor = True
        Me.btnDeleteLotPart.Location = New System.Drawing.Point(324, 6)
        Me.btnDeleteLotPart.Name = "btnDeleteLotPart"
        Me.btnDeleteLotPart.Size = New System.Drawing.Size(100, 25)
        Me.btnDeleteLotPart.TabIndex = 3
        Me.btnDeleteLotPart.Text = "Удалить"
        '
        'DGV_LotPart
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_LotPart.AllowUserToAddRows = False
        Me.DGV_LotPart.AllowUserToDeleteRows = False
        Me.DGV_LotPart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_LotPart.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGV_LotPart.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_LotPart.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn81})
        Me.DGV_LotPart.DefaultCellStyle = DataGridViewCellStyle16
        Me.DGV_LotPart.MultiSelect = False
        Me.DGV_LotPart.ReadOnly = True
        Me.DGV_LotPart.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_LotPart.Location = New System.Drawing.Point(6, 37)
        Me.DGV_LotPart.Name = "DGV_LotPart"
        Me.DGV_LotPart.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_LotPart.TabIndex = 4
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Номер части"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 120
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Кадастровый номер участка"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 160
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Декларированная площадь, кв.м"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 110
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Уточненная площадь, кв.м"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 110
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Кадастровая стоимость"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 120
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Width = 90
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Width = 200
        '
        'L_LotPart_Stat
        '
        Me.L_LotPart_Stat.AutoSize = True
        Me.L_LotPart_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_LotPart_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_LotPart_Stat.Name = "L_LotPart_Stat"
        Me.L_LotPart_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_LotPart_Stat.TabIndex = 5
        Me.L_LotPart_Stat.Text = ""
        '
        'tbUnderConstructions
        '
        Me.tbUnderConstructions.Controls.Add(Me.btnAddUnderConstruction)
        Me.tbUnderConstructions.Controls.Add(Me.btnEditUnderConstruction)
        Me.tbUnderConstructions.Controls.Add(Me.btnCopyUnderConstruction)
        Me.tbUnderConstructions.Controls.Add(Me.btnDeleteUnderConstruction)
        Me.tbUnderConstructions.Controls.Add(Me.DGV_UnderConstruction)
        Me.tbUnderConstructions.Controls.Add(Me.L_UnderConstruction_Stat)
        Me.tbUnderConstructions.Location = New System.Drawing.Point(4, 22)
        Me.tbUnderConstructions.Name = "tbUnderConstructions"
        Me.tbUnderConstructions.Padding = New System.Windows.Forms.Padding(3)
        Me.tbUnderConstructions.Size = New System.Drawing.Size(1192, 639)
        Me.tbUnderConstructions.TabIndex = 10
        Me.tbUnderConstructions.Text = "Объекты незавершенного строительства"
        Me.tbUnderConstructions.UseVisualStyleBackColor = True
        '
        'btnAddUnderConstruction
        '
        Me.btnAddUnderConstruction.UseVisualStyleBackColor = True
        Me.btnAddUnderConstruction.Location = New System.Drawing.Point(6, 6)
        Me.btnAddUnderConstruction.Name = "btnAddUnderConstruction"
        Me.btnAddUnderConstruction.Size = New System.Drawing.Size(100, 25)
        Me.btnAddUnderConstruction.TabIndex = 0
        Me.btnAddUnderConstruction.Text = "Добавить"
        '
        'btnEditUnderConstruction
        '
        Me.btnEditUnderConstruction.UseVisualStyleBackColor = True
        Me.btnEditUnderConstruction.Location = New System.Drawing.Point(112, 6)
        Me.btnEditUnderConstruction.Name = "btnEditUnderConstruction"
        Me.btnEditUnderConstruction.Size = New System.Drawing.Size(100, 25)
        Me.btnEditUnderConstruction.TabIndex = 1
        Me.btnEditUnderConstruction.Text = "Изменить"
        '
        'btnCopyUnderConstruction
        '
        Me.btnCopyUnderConstruction.UseVisualStyleBackColor = True
        Me.btnCopyUnderConstruction.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyUnderConstruction.Name = "btnCopyUnderConstruction"
        Me.btnCopyUnderConstruction.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyUnderConstruction.TabIndex = 2
        Me.btnCopyUnderConstruction.Text = "Копировать"
        '
        'btnDeleteUnderConstruction
        '
        Me.btnDeleteUnderConstruction.UseVisualStyleBackColor = True
        Me.btnDeleteUnderConstruction.Location = New System.Drawing.Point(324, 6)
        Me.btnDeleteUnderConstruction.Name = "btnDeleteUnderConstruction"
        Me.btnDeleteUnderConstruction.Size = New System.Drawing.Size(100, 25)
        Me.btnDeleteUnderConstruction.TabIndex = 3
        Me.btnDeleteUnderConstruction.Text = "Удалить"
        '
        'DGV_UnderConstruction
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_UnderConstruction.AllowUserToAddRows = False
        Me.DGV_UnderConstruction.AllowUserToDeleteRows = False
        Me.DGV_UnderConstruction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_UnderConstruction.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DGV_UnderConstruction.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_UnderConstruction.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn82})
        Me.DGV_UnderConstruction.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGV_UnderConstruction.MultiSelect = False
        Me.DGV_UnderConstruction.ReadOnly = True
        Me.DGV_UnderConstruction.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_UnderConstruction.Location = New System.Drawing.Point(6, 37)
        Me.DGV_UnderConstruction.Name = "DGV_UnderConstruction"
        Me.DGV_UnderConstruction.Size = New System.Drawing.Size(1180, 576)
        Me.DGV_UnderConstruction.TabIndex = 4
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Width = 220
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Адрес"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 250
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Width = 110
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Width = 110
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Дата начала строительства"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Width = 90
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Мощность"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Width = 90
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Width = 160
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Width = 90
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Width = 200
        '
        'L_UnderConstruction_Stat
        '
        Me.L_UnderConstruction_Stat.AutoSize = True
        Me.L_UnderConstruction_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_UnderConstruction_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_UnderConstruction_Stat.Name = "L_UnderConstruction_Stat"
        Me.L_UnderConstruction_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_UnderConstruction_Stat.TabIndex = 5
        Me.L_UnderConstruction_Stat.Text = ""
        '
        'tpIntellectualPropertyItem
        '
        Me.tpIntellectualPropertyItem.Controls.Add(Me.btnAddIntellectualPropertyItem)
        Me.tpIntellectualPropertyItem.Controls.Add(Me.btnEditIntellectualPropertyItem)
        Me.tpIntellectualPropertyItem.Controls.Add(Me.btnCopyIntellectualPropertyItem)
        Me.tpIntellectualPropertyItem.Controls.Add(Me.btnDeleteIntellectualPropertyItem)
        Me.tpIntellectualPropertyItem.Controls.Add(Me.dgvIntellectualPropertyItem)
        Me.tpIntellectualPropertyItem.Controls.Add(Me.L_IntellectualPropertyItem_Stat)
        Me.tpIntellectualPropertyItem.Location = New System.Drawing.Point(4, 22)
        Me.tpIntellectualPropertyItem.Name = "tpIntellectualPropertyItem"
        Me.tpIntellectualPropertyItem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntellectualPropertyItem.Size = New System.Drawing.Size(1192, 639)
        Me.tpIntellectualPropertyItem.TabIndex = 11
        Me.tpIntellectualPropertyItem.Text = "Объекты интеллектуальной собственности"
        Me.tpIntellectualPropertyItem.UseVisualStyleBackColor = True
        '
        'btnAddIntellectualPropertyItem
        '
        Me.btnAddIntellectualPropertyItem.UseVisualStyleBackColor = True
        Me.btnAddIntellectualPropertyItem.Location = New System.Drawing.Point(6, 6)
        Me.btnAddIntellectualPropertyItem.Name = "btnAddIntellectualPropertyItem"
        Me.btnAddIntellectualPropertyItem.Size = New System.Drawing.Size(100, 25)
        Me.btnAddIntellectualPropertyItem.TabIndex = 0
        Me.btnAddIntellectualPropertyItem.Text = "Добавить"
        '
        'btnEditIntellectualPropertyItem
        '
        Me.btnEditIntellectualPropertyItem.UseVisualStyleBackColor = True
        Me.btnEditIntellectualPropertyItem.Location = New System.Drawing.Point(112, 6)
        Me.btnEditIntellectualPropertyItem.Name = "btnEditIntellectualPropertyItem"
        Me.btnEditIntellectualPropertyItem.Size = New System.Drawing.Size(100, 25)
        Me.btnEditIntellectualPropertyItem.TabIndex = 1
        Me.btnEditIntellectualPropertyItem.Text = "Изменить"
        '
        'btnCopyIntellectualPropertyItem
        '
        Me.btnCopyIntellectualPropertyItem.UseVisualStyleBackColor = True
        Me.btnCopyIntellectualPropertyItem.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyIntellectualPropertyItem.Name = "btnCopyIntellectualPropertyItem"
        Me.btnCopyIntellectualPropertyItem.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyIntellectualPropertyItem.TabIndex = 2
        Me.btnCopyIntellectualPropertyItem.Text = "Копировать"
        '
        'btnDeleteIntellectualPropertyItem
        '
        Me.btnDeleteIntellectualPropertyItem.UseVisualStyleBackColor = True
        Me.btnDeleteIntellectualPropertyItem.Location = New System.Drawing.Point(324, 6)
        Me.btnDeleteIntellectualPropertyItem.Name = "btnDeleteIntellectualPropertyItem"
        Me.btnDeleteIntellectualPropertyItem.Size = New System.Drawing.Size(100, 25)
        Me.btnDeleteIntellectualPropertyItem.TabIndex = 3
        Me.btnDeleteIntellectualPropertyItem.Text = "Удалить"
        '
        'dgvIntellectualPropertyItem
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIntellectualPropertyItem.AllowUserToAddRows = False
        Me.dgvIntellectualPropertyItem.AllowUserToDeleteRows = False
        Me.dgvIntellectualPropertyItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvIntellectualPropertyItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvIntellectualPropertyItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIntellectualPropertyItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn83})
        Me.dgvIntellectualPropertyItem.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvIntellectualPropertyItem.MultiSelect = False
        Me.dgvIntellectualPropertyItem.ReadOnly = True
        Me.dgvIntellectualPropertyItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIntellectualPropertyItem.Location = New System.Drawing.Point(6, 37)
        Me.dgvIntellectualPropertyItem.Name = "dgvIntellectualPropertyItem"
        Me.dgvIntellectualPropertyItem.Size = New System.Drawing.Size(1180, 576)
        Me.dgvIntellectualPropertyItem.TabIndex = 4
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Width = 220
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Width = 110
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Width = 110
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.HeaderText = "Год создания"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Width = 80
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Width = 150
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Width = 90
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "Движение имущества"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Width = 150
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.HeaderText = "Номер ходатайства"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Width = 90
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Дата ходатайства"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Width = 90
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Width = 180
        '
        'L_IntellectualPropertyItem_Stat
        '
        Me.L_IntellectualPropertyItem_Stat.AutoSize = True
        Me.L_IntellectualPropertyItem_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_IntellectualPropertyItem_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_IntellectualPropertyItem_Stat.Name = "L_IntellectualPropertyItem_Stat"
        Me.L_IntellectualPropertyItem_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_IntellectualPropertyItem_Stat.TabIndex = 5
        Me.L_IntellectualPropertyItem_Stat.Text = ""
        '
        'tpMotorRoads
        '
        Me.tpMotorRoads.Controls.Add(Me.btnAddMotorRoad)
        Me.tpMotorRoads.Controls.Add(Me.btnEditMotorRoad)
        Me.tpMotorRoads.Controls.Add(Me.btnCopyMotorRoad)
        Me.tpMotorRoads.Controls.Add(Me.btnDeleteMotorRoad)
        Me.tpMotorRoads.Controls.Add(Me.dgvMotorRoad)
        Me.tpMotorRoads.Controls.Add(Me.L_MotorRoad_Stat)
        Me.tpMotorRoads.Location = New System.Drawing.Point(4, 22)
        Me.tpMotorRoads.Name = "tpMotorRoads"
        Me.tpMotorRoads.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMotorRoads.Size = New System.Drawing.Size(1192, 639)
        Me.tpMotorRoads.TabIndex = 12
        Me.tpMotorRoads.Text = "Автомобильные дороги"
        Me.tpMotorRoads.UseVisualStyleBackColor = True
        '
        'btnAddMotorRoad
        '
        Me.btnAddMotorRoad.UseVisualStyleBackColor = True
        Me.btnAddMotorRoad.Location = New System.Drawing.Point(6, 6)
        Me.btnAddMotorRoad.Name = "btnAddMotorRoad"
        Me.btnAddMotorRoad.Size = New System.Drawing.Size(100, 25)
        Me.btnAddMotorRoad.TabIndex = 0
        Me.btnAddMotorRoad.Text = "Добавить"
        '
        'btnEditMotorRoad
        '
        Me.btnEditMotorRoad.UseVisualStyleBackColor = True
        Me.btnEditMotorRoad.Location = New System.Drawing.Point(112, 6)
        Me.btnEditMotorRoad.Name = "btnEditMotorRoad"
        Me.btnEditMotorRoad.Size = New System.Drawing.Size(100, 25)
        Me.btnEditMotorRoad.TabIndex = 1
        Me.btnEditMotorRoad.Text = "Изменить"
        '
        'btnCopyMotorRoad
        '
        Me.btnCopyMotorRoad.UseVisualStyleBackColor = True
        Me.btnCopyMotorRoad.Location = New System.Drawing.Point(218, 6)
        Me.btnCopyMotorRoad.Name = "btnCopyMotorRoad"
        Me.btnCopyMotorRoad.Size = New System.Drawing.Size(100, 25)
        Me.btnCopyMotorRoad.TabIndex = 2
        Me.btnCopyMotorRoad.Text = "Копировать"
        '
        'btnDeleteMotorRoad
        '
        Me.btnDeleteMotorRoad.UseVisualStyleBackColor = True
        Me.btnDeleteMotorRoad.Location = New System.Drawing.Point(324, 6)
        Me.btnDeleteMotorRoad.Name = "btnDeleteMotorRoad"
        Me.btnDeleteMotorRoad.Size = New System.Drawing.Size(100, 25)
        Me.btnDeleteMotorRoad.TabIndex = 3
        Me.btnDeleteMotorRoad.Text = "Удалить"
        '
        'dgvMotorRoad
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMotorRoad.AllowUserToAddRows = False
        Me.dgvMotorRoad.AllowUserToDeleteRows = False
        Me.dgvMotorRoad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMotorRoad.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvMotorRoad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMotorRoad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn84})
        Me.dgvMotorRoad.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvMotorRoad.MultiSelect = False
        Me.dgvMotorRoad.ReadOnly = True
        Me.dgvMotorRoad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMotorRoad.Location = New System.Drawing.Point(6, 37)
        Me.dgvMotorRoad.Name = "dgvMotorRoad"
        Me.dgvMotorRoad.Size = New System.Drawing.Size(1180, 576)
        Me.dgvMotorRoad.TabIndex = 4
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "ИД"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Visible = False
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Наименование"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Width = 260
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Реестровый номер"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Width = 110
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Инвентарный номер"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Width = 110
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "Год ввода в эксплуатацию"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Width = 90
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.HeaderText = "Стоимость (балансовая / остаточная)"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Width = 160
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "Дата стоимости"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Width = 90
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "Основание"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Width = 200
        '
        'L_MotorRoad_Stat
        '
        Me.L_MotorRoad_Stat.AutoSize = True
        Me.L_MotorRoad_Stat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_MotorRoad_Stat.Location = New System.Drawing.Point(6, 619)
        Me.L_MotorRoad_Stat.Name = "L_MotorRoad_Stat"
        Me.L_MotorRoad_Stat.Size = New System.Drawing.Size(400, 13)
        Me.L_MotorRoad_Stat.TabIndex = 5
        Me.L_MotorRoad_Stat.Text = ""
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "ece"
        Me.OpenFileDialog.Filter = "Карта учета (*.ece)|*.ece"
        Me.OpenFileDialog.Title = "Открыть карту учета"
        '
        'ofdImportCard
        '
        Me.ofdImportCard.DefaultExt = "xlsx"
        Me.ofdImportCard.Filter = "Книга Excel (*.xlsx)|*.xlsx"
        Me.ofdImportCard.Title = "Импорт из Excel"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Выберите папку для выгрузки карты учета"
        '
        'timerSaver
        '
        Me.timerSaver.Enabled = True
        Me.timerSaver.Interval = 600000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Карта учета имущества"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.tpLots.ResumeLayout(False)
        Me.tpLots.PerformLayout()
        Me.tbLotParts.ResumeLayout(False)
        Me.tbLotParts.PerformLayout()
        Me.tbUnderConstructions.ResumeLayout(False)
        Me.tbUnderConstructions.PerformLayout()
        Me.tpIntellectualPropertyItem.ResumeLayout(False)
        Me.tpIntellectualPropertyItem.PerformLayout()
        Me.tpMotorRoads.ResumeLayout(False)
        Me.tpMotorRoads.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DGV_Building, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Apartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Barn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Communication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Transport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Stuff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Lot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_LotPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_UnderConstruction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvIntellectualPropertyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMotorRoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_EstateCharacteristic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_EstateBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_EstateControlledBusiness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Funds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
