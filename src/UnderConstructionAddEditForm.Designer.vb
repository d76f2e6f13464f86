Partial Class UnderConstructionAddEditForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UnderConstructionAddEditForm))
        Me.btnDeleteElem = New System.Windows.Forms.Button()
        Me.btnEditElem = New System.Windows.Forms.Button()
        Me.btnAddElem = New System.Windows.Forms.Button()
        Me.tbConstrElem = New System.Windows.Forms.TabPage()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnDeleteCost = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbCostOnDate = New System.Windows.Forms.TabPage()
        Me.btnEditCost = New System.Windows.Forms.Button()
        Me.btnAddCost = New System.Windows.Forms.Button()
        Me.tpLaw = New System.Windows.Forms.TabPage()
        Me.btnDeleteLaw = New System.Windows.Forms.Button()
        Me.btnEditLaw = New System.Windows.Forms.Button()
        Me.btnAddLaw = New System.Windows.Forms.Button()
        Me.tpTechPassport = New System.Windows.Forms.TabPage()
        Me.btnDeleteTechPassport = New System.Windows.Forms.Button()
        Me.btnEditTechPassport = New System.Windows.Forms.Button()
        Me.btnAddTechPassport = New System.Windows.Forms.Button()
        Me.tpCadPassport = New System.Windows.Forms.TabPage()
        Me.btnDeleteCadPassport = New System.Windows.Forms.Button()
        Me.btnEditCadPassport = New System.Windows.Forms.Button()
        Me.btnAddCadPassport = New System.Windows.Forms.Button()
        Me.tbProjectCostOnDate = New System.Windows.Forms.TabPage()
        Me.btnDeleteProjectCost = New System.Windows.Forms.Button()
        Me.btnEditProjectCost = New System.Windows.Forms.Button()
        Me.btnAddProjectCost = New System.Windows.Forms.Button()
        Me.dgvProjectCostOnDate = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbBudgetOrRealCosts = New System.Windows.Forms.TabPage()
        Me.btnDeleteBoRCost = New System.Windows.Forms.Button()
        Me.btnEditBoRCost = New System.Windows.Forms.Button()
        Me.btnAddBoRCost = New System.Windows.Forms.Button()
        Me.dgvBudgetOrRealCost = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpAttachments = New System.Windows.Forms.TabPage()
        Me.btnEditAttachment = New System.Windows.Forms.Button()
        Me.btnRemoveAttachment = New System.Windows.Forms.Button()
        Me.btnAddAttachment = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.mtbIndex = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.mtbAmortNorma = New System.Windows.Forms.MaskedTextBox()
        Me.mtbExh = New System.Windows.Forms.MaskedTextBox()
        Me.mtbUsefulSpace = New System.Windows.Forms.MaskedTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbRegion = New System.Windows.Forms.ComboBox()
        Me.cbLocality = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.cbObjectKind = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mtbPower = New System.Windows.Forms.MaskedTextBox()
        Me.btnSelectStartConstructionDate = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpStartConstructionDate = New System.Windows.Forms.DateTimePicker()
        Me.tbPetitionNo = New System.Windows.Forms.TextBox()
        Me.tbInventaryNo = New System.Windows.Forms.TextBox()
        Me.tbCadNo = New System.Windows.Forms.TextBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.B_Petition = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.dtbPetitionDate = New System.Windows.Forms.DateTimePicker()
        Me.cbOKOF = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbReason = New System.Windows.Forms.RichTextBox()
        Me.lblReason = New System.Windows.Forms.Label()
        Me.cbMove = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.mtbVolume = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mtbLength = New System.Windows.Forms.MaskedTextBox()
        Me.mtbDeclareSpace = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gbPostAddr = New System.Windows.Forms.GroupBox()
        Me.tbDescription = New System.Windows.Forms.TextBox()
        Me.tbFlat = New System.Windows.Forms.TextBox()
        Me.tbCorpus = New System.Windows.Forms.TextBox()
        Me.tbBuilding = New System.Windows.Forms.TextBox()
        Me.tbHouse = New System.Windows.Forms.TextBox()
        Me.cbProvince = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbStreet = New System.Windows.Forms.ComboBox()
        Me.cbCountry = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.mtbBuildYear = New System.Windows.Forms.MaskedTextBox()
        Me.mtbRegisterNo = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCadNo = New System.Windows.Forms.Label()
        Me.lblRegisterNo = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tbConstrElem.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tbCostOnDate.SuspendLayout()
        Me.tpLaw.SuspendLayout()
        Me.tpTechPassport.SuspendLayout()
        Me.tpCadPassport.SuspendLayout()
        Me.tbProjectCostOnDate.SuspendLayout()
        CType(Me.dgvProjectCostOnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbBudgetOrRealCosts.SuspendLayout()
        CType(Me.dgvBudgetOrRealCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAttachments.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbPostAddr.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDeleteElem
        '
        Me.btnDeleteElem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteElem.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteElem.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteElem.Name = "btnDeleteElem"
        Me.btnDeleteElem.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteElem.TabIndex = 8
        Me.btnDeleteElem.Text = "-"
        Me.btnDeleteElem.UseVisualStyleBackColor = True
        '
        'btnEditElem
        '
        Me.btnEditElem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditElem.Image = CType(resources.GetObject("btnEditElem.Image"), System.Drawing.Image)
        Me.btnEditElem.Location = New System.Drawing.Point(437, 32)
        Me.btnEditElem.Name = "btnEditElem"
        Me.btnEditElem.Size = New System.Drawing.Size(25, 25)
        Me.btnEditElem.TabIndex = 7
        Me.btnEditElem.UseVisualStyleBackColor = True
        '
        'btnAddElem
        '
        Me.btnAddElem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddElem.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddElem.Location = New System.Drawing.Point(437, 3)
        Me.btnAddElem.Name = "btnAddElem"
        Me.btnAddElem.Size = New System.Drawing.Size(25, 25)
        Me.btnAddElem.TabIndex = 6
        Me.btnAddElem.Text = "+"
        Me.btnAddElem.UseVisualStyleBackColor = True
        '
        'tbConstrElem
        '
        Me.tbConstrElem.Controls.Add(Me.btnDeleteElem)
        Me.tbConstrElem.Controls.Add(Me.btnEditElem)
        Me.tbConstrElem.Controls.Add(Me.btnAddElem)
        Me.tbConstrElem.Location = New System.Drawing.Point(4, 4)
        Me.tbConstrElem.Name = "tbConstrElem"
        Me.tbConstrElem.Padding = New System.Windows.Forms.Padding(3)
        Me.tbConstrElem.Size = New System.Drawing.Size(507, 134)
        Me.tbConstrElem.TabIndex = 0
        Me.tbConstrElem.Text = "Коструктивные элементы"
        Me.tbConstrElem.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(266, 11)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnDeleteCost
        '
        Me.btnDeleteCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteCost.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteCost.Name = "btnDeleteCost"
        Me.btnDeleteCost.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteCost.TabIndex = 4
        Me.btnDeleteCost.Text = "-"
        Me.btnDeleteCost.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tbConstrElem)
        Me.TabControl1.Controls.Add(Me.tbCostOnDate)
        Me.TabControl1.Controls.Add(Me.tpLaw)
        Me.TabControl1.Controls.Add(Me.tpTechPassport)
        Me.TabControl1.Controls.Add(Me.tpCadPassport)
        Me.TabControl1.Controls.Add(Me.tbProjectCostOnDate)
        Me.TabControl1.Controls.Add(Me.tbBudgetOrRealCosts)
        Me.TabControl1.Controls.Add(Me.tpAttachments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(515, 196)
        Me.TabControl1.TabIndex = 8
        '
        'tbCostOnDate
        '
        Me.tbCostOnDate.Controls.Add(Me.btnDeleteCost)
        Me.tbCostOnDate.Controls.Add(Me.btnEditCost)
        Me.tbCostOnDate.Controls.Add(Me.btnAddCost)
        Me.tbCostOnDate.Location = New System.Drawing.Point(4, 4)
        Me.tbCostOnDate.Name = "tbCostOnDate"
        Me.tbCostOnDate.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCostOnDate.Size = New System.Drawing.Size(507, 134)
        Me.tbCostOnDate.TabIndex = 1
        Me.tbCostOnDate.Text = "Стоимости на дату"
        Me.tbCostOnDate.UseVisualStyleBackColor = True
        '
        'btnEditCost
        '
        Me.btnEditCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditCost.Image = CType(resources.GetObject("btnEditCost.Image"), System.Drawing.Image)
        Me.btnEditCost.Location = New System.Drawing.Point(437, 32)
        Me.btnEditCost.Name = "btnEditCost"
        Me.btnEditCost.Size = New System.Drawing.Size(25, 25)
        Me.btnEditCost.TabIndex = 3
        Me.btnEditCost.UseVisualStyleBackColor = True
        '
        'btnAddCost
        '
        Me.btnAddCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddCost.Location = New System.Drawing.Point(437, 3)
        Me.btnAddCost.Name = "btnAddCost"
        Me.btnAddCost.Size = New System.Drawing.Size(25, 25)
        Me.btnAddCost.TabIndex = 2
        Me.btnAddCost.Text = "+"
        Me.btnAddCost.UseVisualStyleBackColor = True
        '
        'tpLaw
        '
        Me.tpLaw.Controls.Add(Me.btnDeleteLaw)
        Me.tpLaw.Controls.Add(Me.btnEditLaw)
        Me.tpLaw.Controls.Add(Me.btnAddLaw)
        Me.tpLaw.Location = New System.Drawing.Point(4, 4)
        Me.tpLaw.Margin = New System.Windows.Forms.Padding(2)
        Me.tpLaw.Name = "tpLaw"
        Me.tpLaw.Padding = New System.Windows.Forms.Padding(2)
        Me.tpLaw.Size = New System.Drawing.Size(507, 134)
        Me.tpLaw.TabIndex = 2
        Me.tpLaw.Text = "Права/обременения"
        Me.tpLaw.UseVisualStyleBackColor = True
        '
        'btnDeleteLaw
        '
        Me.btnDeleteLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteLaw.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteLaw.Name = "btnDeleteLaw"
        Me.btnDeleteLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteLaw.TabIndex = 11
        Me.btnDeleteLaw.Text = "-"
        Me.btnDeleteLaw.UseVisualStyleBackColor = True
        '
        'btnEditLaw
        '
        Me.btnEditLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditLaw.Image = CType(resources.GetObject("btnEditLaw.Image"), System.Drawing.Image)
        Me.btnEditLaw.Location = New System.Drawing.Point(437, 32)
        Me.btnEditLaw.Name = "btnEditLaw"
        Me.btnEditLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnEditLaw.TabIndex = 10
        Me.btnEditLaw.UseVisualStyleBackColor = True
        '
        'btnAddLaw
        '
        Me.btnAddLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddLaw.Location = New System.Drawing.Point(437, 3)
        Me.btnAddLaw.Name = "btnAddLaw"
        Me.btnAddLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnAddLaw.TabIndex = 9
        Me.btnAddLaw.Text = "+"
        Me.btnAddLaw.UseVisualStyleBackColor = True
        '
        'tpTechPassport
        '
        Me.tpTechPassport.Controls.Add(Me.btnDeleteTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnEditTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnAddTechPassport)
        Me.tpTechPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpTechPassport.Margin = New System.Windows.Forms.Padding(2)
        Me.tpTechPassport.Name = "tpTechPassport"
        Me.tpTechPassport.Padding = New System.Windows.Forms.Padding(2)
        Me.tpTechPassport.Size = New System.Drawing.Size(507, 134)
        Me.tpTechPassport.TabIndex = 4
        Me.tpTechPassport.Text = "Тех. паспорта"
        Me.tpTechPassport.UseVisualStyleBackColor = True
        '
        'btnDeleteTechPassport
        '
        Me.btnDeleteTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteTechPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteTechPassport.Name = "btnDeleteTechPassport"
        Me.btnDeleteTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteTechPassport.TabIndex = 10
        Me.btnDeleteTechPassport.Text = "-"
        Me.btnDeleteTechPassport.UseVisualStyleBackColor = True
        '
        'btnEditTechPassport
        '
        Me.btnEditTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditTechPassport.Image = CType(resources.GetObject("btnEditTechPassport.Image"), System.Drawing.Image)
        Me.btnEditTechPassport.Location = New System.Drawing.Point(437, 32)
        Me.btnEditTechPassport.Name = "btnEditTechPassport"
        Me.btnEditTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnEditTechPassport.TabIndex = 9
        Me.btnEditTechPassport.UseVisualStyleBackColor = True
        '
        'btnAddTechPassport
        '
        Me.btnAddTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddTechPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddTechPassport.Name = "btnAddTechPassport"
        Me.btnAddTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddTechPassport.TabIndex = 8
        Me.btnAddTechPassport.Text = "+"
        Me.btnAddTechPassport.UseVisualStyleBackColor = True
        '
        'tpCadPassport
        '
        Me.tpCadPassport.Controls.Add(Me.btnDeleteCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnEditCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnAddCadPassport)
        Me.tpCadPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpCadPassport.Margin = New System.Windows.Forms.Padding(2)
        Me.tpCadPassport.Name = "tpCadPassport"
        Me.tpCadPassport.Padding = New System.Windows.Forms.Padding(2)
        Me.tpCadPassport.Size = New System.Drawing.Size(507, 134)
        Me.tpCadPassport.TabIndex = 5
        Me.tpCadPassport.Text = "Кад. паспорта"
        Me.tpCadPassport.UseVisualStyleBackColor = True
        '
        'btnDeleteCadPassport
        '
        Me.btnDeleteCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteCadPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteCadPassport.Name = "btnDeleteCadPassport"
        Me.btnDeleteCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteCadPassport.TabIndex = 14
        Me.btnDeleteCadPassport.Text = "-"
        Me.btnDeleteCadPassport.UseVisualStyleBackColor = True
        '
        'btnEditCadPassport
        '
        Me.btnEditCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditCadPassport.Image = CType(resources.GetObject("btnEditCadPassport.Image"), System.Drawing.Image)
        Me.btnEditCadPassport.Location = New System.Drawing.Point(437, 32)
        Me.btnEditCadPassport.Name = "btnEditCadPassport"
        Me.btnEditCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnEditCadPassport.TabIndex = 13
        Me.btnEditCadPassport.UseVisualStyleBackColor = True
        '
        'btnAddCadPassport
        '
        Me.btnAddCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddCadPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddCadPassport.Name = "btnAddCadPassport"
        Me.btnAddCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddCadPassport.TabIndex = 12
        Me.btnAddCadPassport.Text = "+"
        Me.btnAddCadPassport.UseVisualStyleBackColor = True
        '
        'tbProjectCostOnDate
        '
        Me.tbProjectCostOnDate.Controls.Add(Me.btnDeleteProjectCost)
        Me.tbProjectCostOnDate.Controls.Add(Me.btnEditProjectCost)
        Me.tbProjectCostOnDate.Controls.Add(Me.btnAddProjectCost)
        Me.tbProjectCostOnDate.Controls.Add(Me.dgvProjectCostOnDate)
        Me.tbProjectCostOnDate.Location = New System.Drawing.Point(4, 4)
        Me.tbProjectCostOnDate.Name = "tbProjectCostOnDate"
        Me.tbProjectCostOnDate.Size = New System.Drawing.Size(507, 134)
        Me.tbProjectCostOnDate.TabIndex = 6
        Me.tbProjectCostOnDate.Text = "Проектные стоимости"
        Me.tbProjectCostOnDate.UseVisualStyleBackColor = True
        '
        'btnDeleteProjectCost
        '
        Me.btnDeleteProjectCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteProjectCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteProjectCost.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteProjectCost.Name = "btnDeleteProjectCost"
        Me.btnDeleteProjectCost.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteProjectCost.TabIndex = 16
        Me.btnDeleteProjectCost.Text = "-"
        Me.btnDeleteProjectCost.UseVisualStyleBackColor = True
        '
        'btnEditProjectCost
        '
        Me.btnEditProjectCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditProjectCost.Image = CType(resources.GetObject("btnEditProjectCost.Image"), System.Drawing.Image)
        Me.btnEditProjectCost.Location = New System.Drawing.Point(437, 32)
        Me.btnEditProjectCost.Name = "btnEditProjectCost"
        Me.btnEditProjectCost.Size = New System.Drawing.Size(25, 25)
        Me.btnEditProjectCost.TabIndex = 15
        Me.btnEditProjectCost.UseVisualStyleBackColor = True
        '
        'btnAddProjectCost
        '
        Me.btnAddProjectCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddProjectCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddProjectCost.Location = New System.Drawing.Point(437, 3)
        Me.btnAddProjectCost.Name = "btnAddProjectCost"
        Me.btnAddProjectCost.Size = New System.Drawing.Size(25, 25)
        Me.btnAddProjectCost.TabIndex = 13
        Me.btnAddProjectCost.Text = "+"
        Me.btnAddProjectCost.UseVisualStyleBackColor = True
        '
        'dgvProjectCostOnDate
        '
        Me.dgvProjectCostOnDate.AllowUserToAddRows = False
        Me.dgvProjectCostOnDate.AllowUserToDeleteRows = False
        Me.dgvProjectCostOnDate.AllowUserToOrderColumns = True
        Me.dgvProjectCostOnDate.AllowUserToResizeRows = False
        Me.dgvProjectCostOnDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvProjectCostOnDate.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvProjectCostOnDate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProjectCostOnDate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgvProjectCostOnDate.Location = New System.Drawing.Point(4, 2)
        Me.dgvProjectCostOnDate.Name = "dgvProjectCostOnDate"
        Me.dgvProjectCostOnDate.ReadOnly = True
        Me.dgvProjectCostOnDate.Size = New System.Drawing.Size(426, 132)
        Me.dgvProjectCostOnDate.TabIndex = 12
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Стоимость"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Дата"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'tbBudgetOrRealCosts
        '
        Me.tbBudgetOrRealCosts.Controls.Add(Me.btnDeleteBoRCost)
        Me.tbBudgetOrRealCosts.Controls.Add(Me.btnEditBoRCost)
        Me.tbBudgetOrRealCosts.Controls.Add(Me.btnAddBoRCost)
        Me.tbBudgetOrRealCosts.Controls.Add(Me.dgvBudgetOrRealCost)
        Me.tbBudgetOrRealCosts.Location = New System.Drawing.Point(4, 4)
        Me.tbBudgetOrRealCosts.Name = "tbBudgetOrRealCosts"
        Me.tbBudgetOrRealCosts.Size = New System.Drawing.Size(507, 134)
        Me.tbBudgetOrRealCosts.TabIndex = 7
        Me.tbBudgetOrRealCosts.Text = "Выделенные и освоенные суммы"
        Me.tbBudgetOrRealCosts.UseVisualStyleBackColor = True
        '
        'btnDeleteBoRCost
        '
        Me.btnDeleteBoRCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteBoRCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteBoRCost.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteBoRCost.Name = "btnDeleteBoRCost"
        Me.btnDeleteBoRCost.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteBoRCost.TabIndex = 17
        Me.btnDeleteBoRCost.Text = "-"
        Me.btnDeleteBoRCost.UseVisualStyleBackColor = True
        '
        'btnEditBoRCost
        '
        Me.btnEditBoRCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditBoRCost.Image = CType(resources.GetObject("btnEditBoRCost.Image"), System.Drawing.Image)
        Me.btnEditBoRCost.Location = New System.Drawing.Point(437, 32)
        Me.btnEditBoRCost.Name = "btnEditBoRCost"
        Me.btnEditBoRCost.Size = New System.Drawing.Size(25, 25)
        Me.btnEditBoRCost.TabIndex = 16
        Me.btnEditBoRCost.UseVisualStyleBackColor = True
        '
        'btnAddBoRCost
        '
        Me.btnAddBoRCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBoRCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddBoRCost.Location = New System.Drawing.Point(437, 3)
        Me.btnAddBoRCost.Name = "btnAddBoRCost"
        Me.btnAddBoRCost.Size = New System.Drawing.Size(25, 25)
        Me.btnAddBoRCost.TabIndex = 15
        Me.btnAddBoRCost.Text = "+"
        Me.btnAddBoRCost.UseVisualStyleBackColor = True
        '
        'dgvBudgetOrRealCost
        '
        Me.dgvBudgetOrRealCost.AllowUserToAddRows = False
        Me.dgvBudgetOrRealCost.AllowUserToDeleteRows = False
        Me.dgvBudgetOrRealCost.AllowUserToOrderColumns = True
        Me.dgvBudgetOrRealCost.AllowUserToResizeRows = False
        Me.dgvBudgetOrRealCost.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBudgetOrRealCost.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBudgetOrRealCost.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBudgetOrRealCost.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgvBudgetOrRealCost.Location = New System.Drawing.Point(4, 2)
        Me.dgvBudgetOrRealCost.Name = "dgvBudgetOrRealCost"
        Me.dgvBudgetOrRealCost.ReadOnly = True
        Me.dgvBudgetOrRealCost.Size = New System.Drawing.Size(426, 132)
        Me.dgvBudgetOrRealCost.TabIndex = 12
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Примечание"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Выделенные суммы"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Освоенные суммы"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'tpAttachments
        '
        Me.tpAttachments.Controls.Add(Me.btnEditAttachment)
        Me.tpAttachments.Controls.Add(Me.btnRemoveAttachment)
        Me.tpAttachments.Controls.Add(Me.btnAddAttachment)
        Me.tpAttachments.Location = New System.Drawing.Point(4, 4)
        Me.tpAttachments.Name = "tpAttachments"
        Me.tpAttachments.Size = New System.Drawing.Size(507, 134)
        Me.tpAttachments.TabIndex = 8
        Me.tpAttachments.Text = "Электронные документы"
        Me.tpAttachments.UseVisualStyleBackColor = True
        '
        'btnEditAttachment
        '
        Me.btnEditAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditAttachment.Image = CType(resources.GetObject("btnEditAttachment.Image"), System.Drawing.Image)
        Me.btnEditAttachment.Location = New System.Drawing.Point(437, 32)
        Me.btnEditAttachment.Name = "btnEditAttachment"
        Me.btnEditAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnEditAttachment.TabIndex = 36
        Me.btnEditAttachment.UseVisualStyleBackColor = True
        '
        'btnRemoveAttachment
        '
        Me.btnRemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveAttachment.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveAttachment.Name = "btnRemoveAttachment"
        Me.btnRemoveAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveAttachment.TabIndex = 35
        Me.btnRemoveAttachment.Text = "-"
        Me.btnRemoveAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAttachment
        '
        Me.btnAddAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddAttachment.Location = New System.Drawing.Point(437, 3)
        Me.btnAddAttachment.Name = "btnAddAttachment"
        Me.btnAddAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnAddAttachment.TabIndex = 34
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(347, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'mtbIndex
        '
        Me.mtbIndex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mtbIndex.Location = New System.Drawing.Point(148, 14)
        Me.mtbIndex.Mask = "999999"
        Me.mtbIndex.Name = "mtbIndex"
        Me.mtbIndex.Size = New System.Drawing.Size(261, 20)
        Me.mtbIndex.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(92, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Улица"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(88, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Корпус"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(50, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 26)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Уточнение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "расположения"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(88, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Страна"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(515, 5)
        Me.Panel3.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(76, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Квартира"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(76, 169)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Строение"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel2.Size = New System.Drawing.Size(515, 46)
        Me.Panel2.TabIndex = 7
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(428, 11)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "Применить"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(101, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Дом"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(127, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "----"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(127, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "----"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(86, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Индекс"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(154, 188)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 49
        Me.Label49.Text = "----"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label54.Location = New System.Drawing.Point(34, 296)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(122, 13)
        Me.Label54.TabIndex = 44
        Me.Label54.Text = "Норма амортизации,%"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(24, 274)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(132, 13)
        Me.Label55.TabIndex = 43
        Me.Label55.Text = "Процент износа (физ.),%"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(154, 296)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 13)
        Me.Label46.TabIndex = 52
        Me.Label46.Text = "----"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(154, 274)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 13)
        Me.Label47.TabIndex = 51
        Me.Label47.Text = "----"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(154, 211)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "----"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(31, 211)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(125, 13)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "Жилая площадь (кв.м.)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(31, 190)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(125, 13)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "Общая площадь (кв.м.)"
        '
        'mtbAmortNorma
        '
        Me.mtbAmortNorma.Location = New System.Drawing.Point(175, 292)
        Me.mtbAmortNorma.Name = "mtbAmortNorma"
        Me.mtbAmortNorma.Size = New System.Drawing.Size(252, 20)
        Me.mtbAmortNorma.TabIndex = 15
        '
        'mtbExh
        '
        Me.mtbExh.Location = New System.Drawing.Point(175, 271)
        Me.mtbExh.Name = "mtbExh"
        Me.mtbExh.Size = New System.Drawing.Size(252, 20)
        Me.mtbExh.TabIndex = 14
        '
        'mtbUsefulSpace
        '
        Me.mtbUsefulSpace.Location = New System.Drawing.Point(175, 209)
        Me.mtbUsefulSpace.Name = "mtbUsefulSpace"
        Me.mtbUsefulSpace.Size = New System.Drawing.Size(252, 20)
        Me.mtbUsefulSpace.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(127, 233)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "----"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(127, 211)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "----"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(127, 190)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "----"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(127, 169)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "----"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(127, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "----"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(127, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "----"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(127, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "----"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(127, 82)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "----"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(127, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "----"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRegion
        '
        Me.cbRegion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbRegion.FormattingEnabled = True
        Me.cbRegion.Location = New System.Drawing.Point(148, 79)
        Me.cbRegion.Name = "cbRegion"
        Me.cbRegion.Size = New System.Drawing.Size(261, 21)
        Me.cbRegion.TabIndex = 3
        '
        'cbLocality
        '
        Me.cbLocality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbLocality.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLocality.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLocality.FormattingEnabled = True
        Me.cbLocality.Location = New System.Drawing.Point(148, 101)
        Me.cbLocality.Name = "cbLocality"
        Me.cbLocality.Size = New System.Drawing.Size(261, 21)
        Me.cbLocality.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Controls.Add(Me.cbObjectKind)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.mtbPower)
        Me.Panel1.Controls.Add(Me.btnSelectStartConstructionDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtpStartConstructionDate)
        Me.Panel1.Controls.Add(Me.tbPetitionNo)
        Me.Panel1.Controls.Add(Me.tbInventaryNo)
        Me.Panel1.Controls.Add(Me.tbCadNo)
        Me.Panel1.Controls.Add(Me.tbName)
        Me.Panel1.Controls.Add(Me.B_Petition)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.dtbPetitionDate)
        Me.Panel1.Controls.Add(Me.cbOKOF)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.rtbReason)
        Me.Panel1.Controls.Add(Me.lblReason)
        Me.Panel1.Controls.Add(Me.cbMove)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.mtbVolume)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.mtbLength)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.mtbAmortNorma)
        Me.Panel1.Controls.Add(Me.mtbExh)
        Me.Panel1.Controls.Add(Me.mtbUsefulSpace)
        Me.Panel1.Controls.Add(Me.mtbDeclareSpace)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.gbPostAddr)
        Me.Panel1.Controls.Add(Me.mtbBuildYear)
        Me.Panel1.Controls.Add(Me.mtbRegisterNo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblCadNo)
        Me.Panel1.Controls.Add(Me.lblRegisterNo)
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(515, 250)
        Me.Panel1.TabIndex = 6
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(408, 638)
        Me.btnOnBalanceDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 111
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(129, 642)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 110
        Me.Label44.Text = "----"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 640)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(76, 26)
        Me.Label45.TabIndex = 109
        Me.Label45.Text = "Поступление " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на баланс"
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(151, 639)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(256, 20)
        Me.dtpOnBalanceDate.TabIndex = 108
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(18, 831)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(122, 13)
        Me.Label43.TabIndex = 107
        Me.Label43.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(21, 847)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(289, 96)
        Me.rtbChangeReason.TabIndex = 106
        Me.rtbChangeReason.Text = ""
        '
        'cbObjectKind
        '
        Me.cbObjectKind.FormattingEnabled = True
        Me.cbObjectKind.Location = New System.Drawing.Point(175, 36)
        Me.cbObjectKind.Name = "cbObjectKind"
        Me.cbObjectKind.Size = New System.Drawing.Size(252, 21)
        Me.cbObjectKind.TabIndex = 105
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(153, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 104
        Me.Label32.Text = "----"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.Location = New System.Drawing.Point(74, 39)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 103
        Me.Label33.Text = "Тип объекта"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(154, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "----"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(93, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "Мощность "
        '
        'mtbPower
        '
        Me.mtbPower.Location = New System.Drawing.Point(175, 166)
        Me.mtbPower.Name = "mtbPower"
        Me.mtbPower.Size = New System.Drawing.Size(252, 20)
        Me.mtbPower.TabIndex = 100
        '
        'btnSelectStartConstructionDate
        '
        Me.btnSelectStartConstructionDate.Image = CType(resources.GetObject("btnSelectStartConstructionDate.Image"), System.Drawing.Image)
        Me.btnSelectStartConstructionDate.Location = New System.Drawing.Point(405, 144)
        Me.btnSelectStartConstructionDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelectStartConstructionDate.Name = "btnSelectStartConstructionDate"
        Me.btnSelectStartConstructionDate.Size = New System.Drawing.Size(22, 22)
        Me.btnSelectStartConstructionDate.TabIndex = 99
        Me.btnSelectStartConstructionDate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(154, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "----"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Дата начала строительства"
        '
        'dtpStartConstructionDate
        '
        Me.dtpStartConstructionDate.CustomFormat = " "
        Me.dtpStartConstructionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartConstructionDate.Location = New System.Drawing.Point(175, 145)
        Me.dtpStartConstructionDate.Name = "dtpStartConstructionDate"
        Me.dtpStartConstructionDate.Size = New System.Drawing.Size(227, 20)
        Me.dtpStartConstructionDate.TabIndex = 96
        '
        'tbPetitionNo
        '
        Me.tbPetitionNo.Location = New System.Drawing.Point(152, 672)
        Me.tbPetitionNo.MaxLength = 64
        Me.tbPetitionNo.Name = "tbPetitionNo"
        Me.tbPetitionNo.Size = New System.Drawing.Size(278, 20)
        Me.tbPetitionNo.TabIndex = 95
        '
        'tbInventaryNo
        '
        Me.tbInventaryNo.Location = New System.Drawing.Point(175, 103)
        Me.tbInventaryNo.MaxLength = 50
        Me.tbInventaryNo.Name = "tbInventaryNo"
        Me.tbInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.tbInventaryNo.TabIndex = 89
        '
        'tbCadNo
        '
        Me.tbCadNo.Location = New System.Drawing.Point(175, 80)
        Me.tbCadNo.MaxLength = 64
        Me.tbCadNo.Name = "tbCadNo"
        Me.tbCadNo.Size = New System.Drawing.Size(252, 20)
        Me.tbCadNo.TabIndex = 88
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(175, 13)
        Me.tbName.MaxLength = 500
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(253, 20)
        Me.tbName.TabIndex = 87
        '
        'B_Petition
        '
        Me.B_Petition.Image = CType(resources.GetObject("B_Petition.Image"), System.Drawing.Image)
        Me.B_Petition.Location = New System.Drawing.Point(409, 693)
        Me.B_Petition.Margin = New System.Windows.Forms.Padding(0)
        Me.B_Petition.Name = "B_Petition"
        Me.B_Petition.Size = New System.Drawing.Size(22, 22)
        Me.B_Petition.TabIndex = 86
        Me.B_Petition.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(130, 696)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 13)
        Me.Label68.TabIndex = 85
        Me.Label68.Text = "----"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(130, 676)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 13)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "----"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(18, 696)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(99, 13)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "Дата ходатайства"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 676)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 82
        Me.Label71.Text = "Номер ходатайства"
        '
        'dtbPetitionDate
        '
        Me.dtbPetitionDate.CustomFormat = " "
        Me.dtbPetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtbPetitionDate.Location = New System.Drawing.Point(152, 694)
        Me.dtbPetitionDate.Name = "dtbPetitionDate"
        Me.dtbPetitionDate.Size = New System.Drawing.Size(256, 20)
        Me.dtbPetitionDate.TabIndex = 81
        '
        'cbOKOF
        '
        Me.cbOKOF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbOKOF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbOKOF.FormattingEnabled = True
        Me.cbOKOF.Location = New System.Drawing.Point(175, 314)
        Me.cbOKOF.Name = "cbOKOF"
        Me.cbOKOF.Size = New System.Drawing.Size(252, 21)
        Me.cbOKOF.TabIndex = 77
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(115, 317)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 13)
        Me.Label66.TabIndex = 76
        Me.Label66.Text = "ОКОФ"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(154, 317)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 13)
        Me.Label67.TabIndex = 75
        Me.Label67.Text = "----"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(410, 767)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 74
        '
        'rtbReason
        '
        Me.rtbReason.Location = New System.Drawing.Point(21, 733)
        Me.rtbReason.Name = "rtbReason"
        Me.rtbReason.Size = New System.Drawing.Size(289, 96)
        Me.rtbReason.TabIndex = 73
        Me.rtbReason.Text = ""
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Location = New System.Drawing.Point(18, 715)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(63, 13)
        Me.lblReason.TabIndex = 72
        Me.lblReason.Text = "Основание"
        '
        'cbMove
        '
        Me.cbMove.FormattingEnabled = True
        Me.cbMove.Items.AddRange(New Object() {"предполагается принятие на баланс", "предполагается снятие с баланса", "предполагается передача на баланс в другую организацию", "предполагается к списанию"})
        Me.cbMove.Location = New System.Drawing.Point(21, 616)
        Me.cbMove.Name = "cbMove"
        Me.cbMove.Size = New System.Drawing.Size(408, 21)
        Me.cbMove.TabIndex = 71
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(18, 599)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 13)
        Me.Label64.TabIndex = 70
        Me.Label64.Text = "Движение имущества"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(154, 253)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 13)
        Me.Label61.TabIndex = 69
        Me.Label61.Text = "----"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(77, 253)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 13)
        Me.Label62.TabIndex = 68
        Me.Label62.Text = "Объем (куб.м)"
        '
        'mtbVolume
        '
        Me.mtbVolume.Location = New System.Drawing.Point(175, 250)
        Me.mtbVolume.Name = "mtbVolume"
        Me.mtbVolume.Size = New System.Drawing.Size(252, 20)
        Me.mtbVolume.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(154, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 231)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Общая протяженность (м.)"
        '
        'mtbLength
        '
        Me.mtbLength.Location = New System.Drawing.Point(175, 229)
        Me.mtbLength.Name = "mtbLength"
        Me.mtbLength.Size = New System.Drawing.Size(252, 20)
        Me.mtbLength.TabIndex = 64
        '
        'mtbDeclareSpace
        '
        Me.mtbDeclareSpace.Location = New System.Drawing.Point(175, 187)
        Me.mtbDeclareSpace.Name = "mtbDeclareSpace"
        Me.mtbDeclareSpace.Size = New System.Drawing.Size(252, 20)
        Me.mtbDeclareSpace.TabIndex = 12
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(154, 128)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "----"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(154, 106)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "----"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(154, 83)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "----"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "----"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(154, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 13)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "----"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPostAddr
        '
        Me.gbPostAddr.Controls.Add(Me.tbDescription)
        Me.gbPostAddr.Controls.Add(Me.tbFlat)
        Me.gbPostAddr.Controls.Add(Me.tbCorpus)
        Me.gbPostAddr.Controls.Add(Me.tbBuilding)
        Me.gbPostAddr.Controls.Add(Me.tbHouse)
        Me.gbPostAddr.Controls.Add(Me.Label27)
        Me.gbPostAddr.Controls.Add(Me.Label26)
        Me.gbPostAddr.Controls.Add(Me.Label25)
        Me.gbPostAddr.Controls.Add(Me.Label24)
        Me.gbPostAddr.Controls.Add(Me.Label23)
        Me.gbPostAddr.Controls.Add(Me.Label22)
        Me.gbPostAddr.Controls.Add(Me.Label21)
        Me.gbPostAddr.Controls.Add(Me.Label20)
        Me.gbPostAddr.Controls.Add(Me.Label19)
        Me.gbPostAddr.Controls.Add(Me.cbRegion)
        Me.gbPostAddr.Controls.Add(Me.cbLocality)
        Me.gbPostAddr.Controls.Add(Me.cbProvince)
        Me.gbPostAddr.Controls.Add(Me.Label9)
        Me.gbPostAddr.Controls.Add(Me.Label10)
        Me.gbPostAddr.Controls.Add(Me.cbStreet)
        Me.gbPostAddr.Controls.Add(Me.cbCountry)
        Me.gbPostAddr.Controls.Add(Me.Label11)
        Me.gbPostAddr.Controls.Add(Me.mtbIndex)
        Me.gbPostAddr.Controls.Add(Me.Label12)
        Me.gbPostAddr.Controls.Add(Me.Label14)
        Me.gbPostAddr.Controls.Add(Me.Label15)
        Me.gbPostAddr.Controls.Add(Me.Label16)
        Me.gbPostAddr.Controls.Add(Me.Label13)
        Me.gbPostAddr.Controls.Add(Me.Label17)
        Me.gbPostAddr.Controls.Add(Me.Label18)
        Me.gbPostAddr.Controls.Add(Me.Label28)
        Me.gbPostAddr.Controls.Add(Me.Label29)
        Me.gbPostAddr.Controls.Add(Me.Label30)
        Me.gbPostAddr.Location = New System.Drawing.Point(20, 336)
        Me.gbPostAddr.Name = "gbPostAddr"
        Me.gbPostAddr.Size = New System.Drawing.Size(415, 257)
        Me.gbPostAddr.TabIndex = 19
        Me.gbPostAddr.TabStop = False
        Me.gbPostAddr.Text = "Адрес здания"
        '
        'tbDescription
        '
        Me.tbDescription.Location = New System.Drawing.Point(148, 230)
        Me.tbDescription.MaxLength = 600
        Me.tbDescription.Name = "tbDescription"
        Me.tbDescription.Size = New System.Drawing.Size(260, 20)
        Me.tbDescription.TabIndex = 91
        '
        'tbFlat
        '
        Me.tbFlat.Location = New System.Drawing.Point(148, 208)
        Me.tbFlat.MaxLength = 64
        Me.tbFlat.Name = "tbFlat"
        Me.tbFlat.Size = New System.Drawing.Size(260, 20)
        Me.tbFlat.TabIndex = 90
        '
        'tbCorpus
        '
        Me.tbCorpus.Location = New System.Drawing.Point(148, 187)
        Me.tbCorpus.MaxLength = 64
        Me.tbCorpus.Name = "tbCorpus"
        Me.tbCorpus.Size = New System.Drawing.Size(260, 20)
        Me.tbCorpus.TabIndex = 89
        '
        'tbBuilding
        '
        Me.tbBuilding.Location = New System.Drawing.Point(148, 166)
        Me.tbBuilding.MaxLength = 64
        Me.tbBuilding.Name = "tbBuilding"
        Me.tbBuilding.Size = New System.Drawing.Size(260, 20)
        Me.tbBuilding.TabIndex = 88
        '
        'tbHouse
        '
        Me.tbHouse.Location = New System.Drawing.Point(148, 145)
        Me.tbHouse.MaxLength = 64
        Me.tbHouse.Name = "tbHouse"
        Me.tbHouse.Size = New System.Drawing.Size(260, 20)
        Me.tbHouse.TabIndex = 87
        '
        'cbProvince
        '
        Me.cbProvince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbProvince.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbProvince.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvince.FormattingEnabled = True
        Me.cbProvince.Location = New System.Drawing.Point(148, 57)
        Me.cbProvince.Name = "cbProvince"
        Me.cbProvince.Size = New System.Drawing.Size(261, 21)
        Me.cbProvince.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(58, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Район\Город"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(29, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Населенный пункт"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbStreet
        '
        Me.cbStreet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbStreet.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStreet.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStreet.FormattingEnabled = True
        Me.cbStreet.Location = New System.Drawing.Point(148, 123)
        Me.cbStreet.Name = "cbStreet"
        Me.cbStreet.Size = New System.Drawing.Size(261, 21)
        Me.cbStreet.TabIndex = 5
        '
        'cbCountry
        '
        Me.cbCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCountry.FormattingEnabled = True
        Me.cbCountry.Location = New System.Drawing.Point(148, 35)
        Me.cbCountry.Name = "cbCountry"
        Me.cbCountry.Size = New System.Drawing.Size(261, 21)
        Me.cbCountry.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Субъект Федерации"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbBuildYear
        '
        Me.mtbBuildYear.Location = New System.Drawing.Point(175, 124)
        Me.mtbBuildYear.Mask = "0000"
        Me.mtbBuildYear.Name = "mtbBuildYear"
        Me.mtbBuildYear.Size = New System.Drawing.Size(252, 20)
        Me.mtbBuildYear.TabIndex = 8
        '
        'mtbRegisterNo
        '
        Me.mtbRegisterNo.Enabled = False
        Me.mtbRegisterNo.Location = New System.Drawing.Point(175, 59)
        Me.mtbRegisterNo.Name = "mtbRegisterNo"
        Me.mtbRegisterNo.Size = New System.Drawing.Size(252, 20)
        Me.mtbRegisterNo.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Год ввода в экспл."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Инвентарный номер"
        '
        'lblCadNo
        '
        Me.lblCadNo.AutoSize = True
        Me.lblCadNo.Location = New System.Drawing.Point(46, 83)
        Me.lblCadNo.Name = "lblCadNo"
        Me.lblCadNo.Size = New System.Drawing.Size(110, 13)
        Me.lblCadNo.TabIndex = 5
        Me.lblCadNo.Text = "Кадастровый номер"
        '
        'lblRegisterNo
        '
        Me.lblRegisterNo.AutoSize = True
        Me.lblRegisterNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRegisterNo.Location = New System.Drawing.Point(52, 62)
        Me.lblRegisterNo.Name = "lblRegisterNo"
        Me.lblRegisterNo.Size = New System.Drawing.Size(104, 13)
        Me.lblRegisterNo.TabIndex = 4
        Me.lblRegisterNo.Text = "Реестровый номер"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblName.Location = New System.Drawing.Point(61, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(95, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Наименование"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(515, 450)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 9
        '
        'UnderConstructionAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(515, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UnderConstructionAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "UnderConstructionAddEditForm"
        Me.tbConstrElem.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tbCostOnDate.ResumeLayout(False)
        Me.tpLaw.ResumeLayout(False)
        Me.tpTechPassport.ResumeLayout(False)
        Me.tpCadPassport.ResumeLayout(False)
        Me.tbProjectCostOnDate.ResumeLayout(False)
        CType(Me.dgvProjectCostOnDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbBudgetOrRealCosts.ResumeLayout(False)
        CType(Me.dgvBudgetOrRealCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAttachments.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbPostAddr.ResumeLayout(False)
        Me.gbPostAddr.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
