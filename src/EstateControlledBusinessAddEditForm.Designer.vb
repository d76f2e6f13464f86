Partial Class EstateControlledBusinessAddEditForm
	Inherits System.Windows.Forms.Form

	'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
	'Для ее изменения используйте конструктор форм Windows Form.  
	'Не изменяйте ее в редакторе исходного кода.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EstateControlledBusinessAddEditForm))
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
		Me.Button3 = New System.Windows.Forms.Button()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.mtbFinancialEnclosureCosts4F = New System.Windows.Forms.MaskedTextBox()
		Me.mtbFinancialEnclosureCosts4P = New System.Windows.Forms.MaskedTextBox()
		Me.Label96 = New System.Windows.Forms.Label()
		Me.mtbAsset3F = New System.Windows.Forms.MaskedTextBox()
		Me.mtbAsset3P = New System.Windows.Forms.MaskedTextBox()
		Me.Label95 = New System.Windows.Forms.Label()
		Me.mtbProfitF = New System.Windows.Forms.MaskedTextBox()
		Me.mtbProfitP = New System.Windows.Forms.MaskedTextBox()
		Me.Label94 = New System.Windows.Forms.Label()
		Me.mtbProfitNettoF = New System.Windows.Forms.MaskedTextBox()
		Me.mtbProfitNettoP = New System.Windows.Forms.MaskedTextBox()
		Me.Label93 = New System.Windows.Forms.Label()
		Me.MTB_Issue31F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue31P = New System.Windows.Forms.MaskedTextBox()
		Me.Label86 = New System.Windows.Forms.Label()
		Me.MTB_Issue30F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue30P = New System.Windows.Forms.MaskedTextBox()
		Me.Label35 = New System.Windows.Forms.Label()
		Me.MTB_Issue29F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue29P = New System.Windows.Forms.MaskedTextBox()
		Me.Label34 = New System.Windows.Forms.Label()
		Me.MTB_Issue28F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue28P = New System.Windows.Forms.MaskedTextBox()
		Me.Label33 = New System.Windows.Forms.Label()
		Me.MTB_Issue27F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue27P = New System.Windows.Forms.MaskedTextBox()
		Me.Label32 = New System.Windows.Forms.Label()
		Me.MTB_Issue26F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue26P = New System.Windows.Forms.MaskedTextBox()
		Me.Label31 = New System.Windows.Forms.Label()
		Me.MTB_Issue25F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue25P = New System.Windows.Forms.MaskedTextBox()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.MTB_Issue24F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue24P = New System.Windows.Forms.MaskedTextBox()
		Me.Label29 = New System.Windows.Forms.Label()
		Me.MTB_Issue23F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue23P = New System.Windows.Forms.MaskedTextBox()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.MTB_Issue22F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue22P = New System.Windows.Forms.MaskedTextBox()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.MTB_Issue21F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue21P = New System.Windows.Forms.MaskedTextBox()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.MTB_Issue20F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue20P = New System.Windows.Forms.MaskedTextBox()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.MTB_Issue19F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue19P = New System.Windows.Forms.MaskedTextBox()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.MTB_Issue18F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue18P = New System.Windows.Forms.MaskedTextBox()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.MTB_Issue17F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue17P = New System.Windows.Forms.MaskedTextBox()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.MTB_Issue16F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue16P = New System.Windows.Forms.MaskedTextBox()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.MTB_Issue15F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue15P = New System.Windows.Forms.MaskedTextBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.MTB_Issue14F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue14P = New System.Windows.Forms.MaskedTextBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.MTB_Issue13F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue13P = New System.Windows.Forms.MaskedTextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.MTB_Issue12F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue12P = New System.Windows.Forms.MaskedTextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.MTB_Issue11F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue11P = New System.Windows.Forms.MaskedTextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.MTB_Issue10F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue10P = New System.Windows.Forms.MaskedTextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.MTB_Issue09F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue09P = New System.Windows.Forms.MaskedTextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.MTB_Issue08F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue08P = New System.Windows.Forms.MaskedTextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.MTB_Issue07F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue07P = New System.Windows.Forms.MaskedTextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.MTB_Issue06F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue06P = New System.Windows.Forms.MaskedTextBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.MTB_Issue05F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue05P = New System.Windows.Forms.MaskedTextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.MTB_Issue04F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue04P = New System.Windows.Forms.MaskedTextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.MTB_Issue03F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue03P = New System.Windows.Forms.MaskedTextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.MTB_Issue02F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue02P = New System.Windows.Forms.MaskedTextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.MTB_Issue01F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Issue01P = New System.Windows.Forms.MaskedTextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.mtbFinancialEnclosureCosts2F = New System.Windows.Forms.MaskedTextBox()
		Me.mtbFinancialEnclosureCosts2P = New System.Windows.Forms.MaskedTextBox()
		Me.Label92 = New System.Windows.Forms.Label()
		Me.mtbFinancialEnclosureCosts1F = New System.Windows.Forms.MaskedTextBox()
		Me.mtbFinancialEnclosureCosts1P = New System.Windows.Forms.MaskedTextBox()
		Me.Label91 = New System.Windows.Forms.Label()
		Me.Label50 = New System.Windows.Forms.Label()
		Me.Label49 = New System.Windows.Forms.Label()
		Me.MTB_Debit48F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit48P = New System.Windows.Forms.MaskedTextBox()
		Me.Label48 = New System.Windows.Forms.Label()
		Me.MTB_Debit47F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit47P = New System.Windows.Forms.MaskedTextBox()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.MTB_Debit46F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit46P = New System.Windows.Forms.MaskedTextBox()
		Me.Label37 = New System.Windows.Forms.Label()
		Me.MTB_Debit45F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit45P = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit44F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit44P = New System.Windows.Forms.MaskedTextBox()
		Me.Label38 = New System.Windows.Forms.Label()
		Me.MTB_Debit43F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit43P = New System.Windows.Forms.MaskedTextBox()
		Me.Label39 = New System.Windows.Forms.Label()
		Me.MTB_Debit42F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit42P = New System.Windows.Forms.MaskedTextBox()
		Me.Label40 = New System.Windows.Forms.Label()
		Me.MTB_Debit41F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit41P = New System.Windows.Forms.MaskedTextBox()
		Me.Label41 = New System.Windows.Forms.Label()
		Me.MTB_Debit40F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit40P = New System.Windows.Forms.MaskedTextBox()
		Me.Label42 = New System.Windows.Forms.Label()
		Me.MTB_Debit39F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit39P = New System.Windows.Forms.MaskedTextBox()
		Me.Label43 = New System.Windows.Forms.Label()
		Me.MTB_Debit38F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit38P = New System.Windows.Forms.MaskedTextBox()
		Me.Label44 = New System.Windows.Forms.Label()
		Me.MTB_Debit37F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit37P = New System.Windows.Forms.MaskedTextBox()
		Me.Label45 = New System.Windows.Forms.Label()
		Me.MTB_Debit36F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit36P = New System.Windows.Forms.MaskedTextBox()
		Me.Label46 = New System.Windows.Forms.Label()
		Me.MTB_Debit35F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit35P = New System.Windows.Forms.MaskedTextBox()
		Me.Label47 = New System.Windows.Forms.Label()
		Me.MTB_Debit34F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit34P = New System.Windows.Forms.MaskedTextBox()
		Me.Label51 = New System.Windows.Forms.Label()
		Me.MTB_Debit33F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit33P = New System.Windows.Forms.MaskedTextBox()
		Me.Label52 = New System.Windows.Forms.Label()
		Me.MTB_Debit32F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit32P = New System.Windows.Forms.MaskedTextBox()
		Me.Label53 = New System.Windows.Forms.Label()
		Me.MTB_Debit31F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit31P = New System.Windows.Forms.MaskedTextBox()
		Me.Label54 = New System.Windows.Forms.Label()
		Me.MTB_Debit30F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit30P = New System.Windows.Forms.MaskedTextBox()
		Me.Label55 = New System.Windows.Forms.Label()
		Me.MTB_Debit29F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit29P = New System.Windows.Forms.MaskedTextBox()
		Me.Label56 = New System.Windows.Forms.Label()
		Me.MTB_Debit28F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit28P = New System.Windows.Forms.MaskedTextBox()
		Me.Label57 = New System.Windows.Forms.Label()
		Me.MTB_Debit27F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit27P = New System.Windows.Forms.MaskedTextBox()
		Me.Label58 = New System.Windows.Forms.Label()
		Me.MTB_Debit26F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit26P = New System.Windows.Forms.MaskedTextBox()
		Me.Label59 = New System.Windows.Forms.Label()
		Me.MTB_Debit25F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit25P = New System.Windows.Forms.MaskedTextBox()
		Me.Label60 = New System.Windows.Forms.Label()
		Me.MTB_Debit24F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit24P = New System.Windows.Forms.MaskedTextBox()
		Me.Label61 = New System.Windows.Forms.Label()
		Me.MTB_Debit23F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit23P = New System.Windows.Forms.MaskedTextBox()
		Me.Label62 = New System.Windows.Forms.Label()
		Me.MTB_Debit22F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit22P = New System.Windows.Forms.MaskedTextBox()
		Me.Label63 = New System.Windows.Forms.Label()
		Me.MTB_Debit21F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit21P = New System.Windows.Forms.MaskedTextBox()
		Me.Label64 = New System.Windows.Forms.Label()
		Me.MTB_Debit20F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit20P = New System.Windows.Forms.MaskedTextBox()
		Me.Label65 = New System.Windows.Forms.Label()
		Me.MTB_Debit19F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit19P = New System.Windows.Forms.MaskedTextBox()
		Me.Label66 = New System.Windows.Forms.Label()
		Me.MTB_Debit18F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit18P = New System.Windows.Forms.MaskedTextBox()
		Me.Label67 = New System.Windows.Forms.Label()
		Me.MTB_Debit17F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit17P = New System.Windows.Forms.MaskedTextBox()
		Me.Label68 = New System.Windows.Forms.Label()
		Me.MTB_Debit16F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit16P = New System.Windows.Forms.MaskedTextBox()
		Me.Label69 = New System.Windows.Forms.Label()
		Me.MTB_Debit15F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit15P = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit14F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit14P = New System.Windows.Forms.MaskedTextBox()
		Me.Label70 = New System.Windows.Forms.Label()
		Me.MTB_Debit13F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit13P = New System.Windows.Forms.MaskedTextBox()
		Me.Label71 = New System.Windows.Forms.Label()
		Me.MTB_Debit12F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit12P = New System.Windows.Forms.MaskedTextBox()
		Me.Label72 = New System.Windows.Forms.Label()
		Me.MTB_Debit11F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit11P = New System.Windows.Forms.MaskedTextBox()
		Me.Label73 = New System.Windows.Forms.Label()
		Me.MTB_Debit10F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit10P = New System.Windows.Forms.MaskedTextBox()
		Me.Label74 = New System.Windows.Forms.Label()
		Me.MTB_Debit09F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit09P = New System.Windows.Forms.MaskedTextBox()
		Me.Label75 = New System.Windows.Forms.Label()
		Me.MTB_Debit08F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit08P = New System.Windows.Forms.MaskedTextBox()
		Me.Label76 = New System.Windows.Forms.Label()
		Me.MTB_Debit07F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit07P = New System.Windows.Forms.MaskedTextBox()
		Me.Label77 = New System.Windows.Forms.Label()
		Me.MTB_Debit06F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit06P = New System.Windows.Forms.MaskedTextBox()
		Me.Label78 = New System.Windows.Forms.Label()
		Me.MTB_Debit05F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit05P = New System.Windows.Forms.MaskedTextBox()
		Me.Label79 = New System.Windows.Forms.Label()
		Me.MTB_Debit04F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit04P = New System.Windows.Forms.MaskedTextBox()
		Me.Label80 = New System.Windows.Forms.Label()
		Me.MTB_Debit03F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit03P = New System.Windows.Forms.MaskedTextBox()
		Me.Label81 = New System.Windows.Forms.Label()
		Me.MTB_Debit02F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit02P = New System.Windows.Forms.MaskedTextBox()
		Me.Label82 = New System.Windows.Forms.Label()
		Me.MTB_Debit01F = New System.Windows.Forms.MaskedTextBox()
		Me.MTB_Debit01P = New System.Windows.Forms.MaskedTextBox()
		Me.Label83 = New System.Windows.Forms.Label()
		Me.Label84 = New System.Windows.Forms.Label()
		Me.Label85 = New System.Windows.Forms.Label()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.DGV_EstateProductionVolume = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Button15 = New System.Windows.Forms.Button()
		Me.Button14 = New System.Windows.Forms.Button()
		Me.Button13 = New System.Windows.Forms.Button()
		Me.mtbFinancialEnclosureCosts3F = New System.Windows.Forms.MaskedTextBox()
		Me.mtbFinancialEnclosureCosts3P = New System.Windows.Forms.MaskedTextBox()
		Me.Label87 = New System.Windows.Forms.Label()
		Me.Label88 = New System.Windows.Forms.Label()
		Me.mtbAvgEmployeeCountP = New System.Windows.Forms.MaskedTextBox()
		Me.mtbAvgEmployeeCountF = New System.Windows.Forms.MaskedTextBox()
		Me.Label89 = New System.Windows.Forms.Label()
		Me.Label90 = New System.Windows.Forms.Label()
		Me.Label98 = New System.Windows.Forms.Label()
		Me.Label99 = New System.Windows.Forms.Label()
		Me.Label100 = New System.Windows.Forms.Label()
		Me.Label101 = New System.Windows.Forms.Label()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.Label97 = New System.Windows.Forms.Label()
		Me.Label102 = New System.Windows.Forms.Label()
		Me.mtbYear = New System.Windows.Forms.MaskedTextBox()
		Me.Label103 = New System.Windows.Forms.Label()
		Me.Label104 = New System.Windows.Forms.Label()
		Me.mtbFirstYear = New System.Windows.Forms.MaskedTextBox()
		Me.mtbFirstIssue04 = New System.Windows.Forms.MaskedTextBox()
		Me.Label105 = New System.Windows.Forms.Label()
		Me.Label106 = New System.Windows.Forms.Label()
		Me.Label107 = New System.Windows.Forms.Label()
		Me.mtbFirstProfit = New System.Windows.Forms.MaskedTextBox()
		Me.Label108 = New System.Windows.Forms.Label()
		Me.Label109 = New System.Windows.Forms.Label()
		Me.mtbFirstAsset3 = New System.Windows.Forms.MaskedTextBox()
		Me.Label110 = New System.Windows.Forms.Label()
		Me.Label111 = New System.Windows.Forms.Label()
		Me.mtbFirstFinancialEnclosureCosts4 = New System.Windows.Forms.MaskedTextBox()
		Me.Label112 = New System.Windows.Forms.Label()
		Me.Label113 = New System.Windows.Forms.Label()
		Me.mtbSecondFinancialEnclosureCosts4 = New System.Windows.Forms.MaskedTextBox()
		Me.Label114 = New System.Windows.Forms.Label()
		Me.Label115 = New System.Windows.Forms.Label()
		Me.mtbSecondAsset3 = New System.Windows.Forms.MaskedTextBox()
		Me.Label116 = New System.Windows.Forms.Label()
		Me.Label117 = New System.Windows.Forms.Label()
		Me.mtbSecondProfit = New System.Windows.Forms.MaskedTextBox()
		Me.Label118 = New System.Windows.Forms.Label()
		Me.Label119 = New System.Windows.Forms.Label()
		Me.mtbSecondIssue04 = New System.Windows.Forms.MaskedTextBox()
		Me.Label120 = New System.Windows.Forms.Label()
		Me.Label121 = New System.Windows.Forms.Label()
		Me.Label122 = New System.Windows.Forms.Label()
		Me.mtbSecondYear = New System.Windows.Forms.MaskedTextBox()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.Panel2.SuspendLayout()
		CType(Me.DGV_EstateProductionVolume, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel4.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(173, 327)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(19, 13)
		Me.Label2.TabIndex = 139
		Me.Label2.Text = "----"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(11, 327)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 13)
		Me.Label1.TabIndex = 138
		Me.Label1.Text = "Данные на дату"
		'
		'DateTimePicker1
		'
		Me.DateTimePicker1.Location = New System.Drawing.Point(199, 323)
		Me.DateTimePicker1.Name = "DateTimePicker1"
		Me.DateTimePicker1.Size = New System.Drawing.Size(170, 20)
		Me.DateTimePicker1.TabIndex = 137
		'
		'Button3
		'
		Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button3.Enabled = False
		Me.Button3.Location = New System.Drawing.Point(844, 133)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(75, 23)
		Me.Button3.TabIndex = 142
		Me.Button3.Text = "Применить"
		Me.Button3.UseVisualStyleBackColor = True
		'
		'Button2
		'
		Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button2.Location = New System.Drawing.Point(763, 133)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(75, 23)
		Me.Button2.TabIndex = 141
		Me.Button2.Text = "Отмена"
		Me.Button2.UseVisualStyleBackColor = True
		'
		'Button1
		'
		Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button1.Location = New System.Drawing.Point(682, 133)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(75, 23)
		Me.Button1.TabIndex = 140
		Me.Button1.Text = "OK"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'TabControl1
		'
		Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.Location = New System.Drawing.Point(1, 162)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(919, 300)
		Me.TabControl1.TabIndex = 143
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.Panel1)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(911, 274)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Доходы"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'Panel1
		'
		Me.Panel1.AutoScroll = True
		Me.Panel1.AutoSize = True
		Me.Panel1.BackColor = System.Drawing.Color.Beige
		Me.Panel1.Controls.Add(Me.mtbFinancialEnclosureCosts4F)
		Me.Panel1.Controls.Add(Me.mtbFinancialEnclosureCosts4P)
		Me.Panel1.Controls.Add(Me.Label96)
		Me.Panel1.Controls.Add(Me.mtbAsset3F)
		Me.Panel1.Controls.Add(Me.mtbAsset3P)
		Me.Panel1.Controls.Add(Me.Label95)
		Me.Panel1.Controls.Add(Me.mtbProfitF)
		Me.Panel1.Controls.Add(Me.mtbProfitP)
		Me.Panel1.Controls.Add(Me.Label94)
		Me.Panel1.Controls.Add(Me.mtbProfitNettoF)
		Me.Panel1.Controls.Add(Me.mtbProfitNettoP)
		Me.Panel1.Controls.Add(Me.Label93)
		Me.Panel1.Controls.Add(Me.MTB_Issue31F)
		Me.Panel1.Controls.Add(Me.MTB_Issue31P)
		Me.Panel1.Controls.Add(Me.Label86)
		Me.Panel1.Controls.Add(Me.MTB_Issue30F)
		Me.Panel1.Controls.Add(Me.MTB_Issue30P)
		Me.Panel1.Controls.Add(Me.Label35)
		Me.Panel1.Controls.Add(Me.MTB_Issue29F)
		Me.Panel1.Controls.Add(Me.MTB_Issue29P)
		Me.Panel1.Controls.Add(Me.Label34)
		Me.Panel1.Controls.Add(Me.MTB_Issue28F)
		Me.Panel1.Controls.Add(Me.MTB_Issue28P)
		Me.Panel1.Controls.Add(Me.Label33)
		Me.Panel1.Controls.Add(Me.MTB_Issue27F)
		Me.Panel1.Controls.Add(Me.MTB_Issue27P)
		Me.Panel1.Controls.Add(Me.Label32)
		Me.Panel1.Controls.Add(Me.MTB_Issue26F)
		Me.Panel1.Controls.Add(Me.MTB_Issue26P)
		Me.Panel1.Controls.Add(Me.Label31)
		Me.Panel1.Controls.Add(Me.MTB_Issue25F)
		Me.Panel1.Controls.Add(Me.MTB_Issue25P)
		Me.Panel1.Controls.Add(Me.Label30)
		Me.Panel1.Controls.Add(Me.MTB_Issue24F)
		Me.Panel1.Controls.Add(Me.MTB_Issue24P)
		Me.Panel1.Controls.Add(Me.Label29)
		Me.Panel1.Controls.Add(Me.MTB_Issue23F)
		Me.Panel1.Controls.Add(Me.MTB_Issue23P)
		Me.Panel1.Controls.Add(Me.Label28)
		Me.Panel1.Controls.Add(Me.MTB_Issue22F)
		Me.Panel1.Controls.Add(Me.MTB_Issue22P)
		Me.Panel1.Controls.Add(Me.Label27)
		Me.Panel1.Controls.Add(Me.MTB_Issue21F)
		Me.Panel1.Controls.Add(Me.MTB_Issue21P)
		Me.Panel1.Controls.Add(Me.Label26)
		Me.Panel1.Controls.Add(Me.MTB_Issue20F)
		Me.Panel1.Controls.Add(Me.MTB_Issue20P)
		Me.Panel1.Controls.Add(Me.Label25)
		Me.Panel1.Controls.Add(Me.MTB_Issue19F)
		Me.Panel1.Controls.Add(Me.MTB_Issue19P)
		Me.Panel1.Controls.Add(Me.Label24)
		Me.Panel1.Controls.Add(Me.MTB_Issue18F)
		Me.Panel1.Controls.Add(Me.MTB_Issue18P)
		Me.Panel1.Controls.Add(Me.Label23)
		Me.Panel1.Controls.Add(Me.MTB_Issue17F)
		Me.Panel1.Controls.Add(Me.MTB_Issue17P)
		Me.Panel1.Controls.Add(Me.Label22)
		Me.Panel1.Controls.Add(Me.MTB_Issue16F)
		Me.Panel1.Controls.Add(Me.MTB_Issue16P)
		Me.Panel1.Controls.Add(Me.Label21)
		Me.Panel1.Controls.Add(Me.Label20)
		Me.Panel1.Controls.Add(Me.MTB_Issue15F)
		Me.Panel1.Controls.Add(Me.MTB_Issue15P)
		Me.Panel1.Controls.Add(Me.Label19)
		Me.Panel1.Controls.Add(Me.MTB_Issue14F)
		Me.Panel1.Controls.Add(Me.MTB_Issue14P)
		Me.Panel1.Controls.Add(Me.Label18)
		Me.Panel1.Controls.Add(Me.MTB_Issue13F)
		Me.Panel1.Controls.Add(Me.MTB_Issue13P)
		Me.Panel1.Controls.Add(Me.Label17)
		Me.Panel1.Controls.Add(Me.MTB_Issue12F)
		Me.Panel1.Controls.Add(Me.MTB_Issue12P)
		Me.Panel1.Controls.Add(Me.Label16)
		Me.Panel1.Controls.Add(Me.MTB_Issue11F)
		Me.Panel1.Controls.Add(Me.MTB_Issue11P)
		Me.Panel1.Controls.Add(Me.Label15)
		Me.Panel1.Controls.Add(Me.MTB_Issue10F)
		Me.Panel1.Controls.Add(Me.MTB_Issue10P)
		Me.Panel1.Controls.Add(Me.Label14)
		Me.Panel1.Controls.Add(Me.MTB_Issue09F)
		Me.Panel1.Controls.Add(Me.MTB_Issue09P)
		Me.Panel1.Controls.Add(Me.Label13)
		Me.Panel1.Controls.Add(Me.MTB_Issue08F)
		Me.Panel1.Controls.Add(Me.MTB_Issue08P)
		Me.Panel1.Controls.Add(Me.Label12)
		Me.Panel1.Controls.Add(Me.MTB_Issue07F)
		Me.Panel1.Controls.Add(Me.MTB_Issue07P)
		Me.Panel1.Controls.Add(Me.Label11)
		Me.Panel1.Controls.Add(Me.MTB_Issue06F)
		Me.Panel1.Controls.Add(Me.MTB_Issue06P)
		Me.Panel1.Controls.Add(Me.Label10)
		Me.Panel1.Controls.Add(Me.MTB_Issue05F)
		Me.Panel1.Controls.Add(Me.MTB_Issue05P)
		Me.Panel1.Controls.Add(Me.Label9)
		Me.Panel1.Controls.Add(Me.MTB_Issue04F)
		Me.Panel1.Controls.Add(Me.MTB_Issue04P)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.MTB_Issue03F)
		Me.Panel1.Controls.Add(Me.MTB_Issue03P)
		Me.Panel1.Controls.Add(Me.Label7)
		Me.Panel1.Controls.Add(Me.MTB_Issue02F)
		Me.Panel1.Controls.Add(Me.MTB_Issue02P)
		Me.Panel1.Controls.Add(Me.Label6)
		Me.Panel1.Controls.Add(Me.MTB_Issue01F)
		Me.Panel1.Controls.Add(Me.MTB_Issue01P)
		Me.Panel1.Controls.Add(Me.Label5)
		Me.Panel1.Controls.Add(Me.Label4)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(3, 3)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(905, 268)
		Me.Panel1.TabIndex = 0
		'
		'mtbFinancialEnclosureCosts4F
		'
		Me.mtbFinancialEnclosureCosts4F.Location = New System.Drawing.Point(752, 914)
		Me.mtbFinancialEnclosureCosts4F.Name = "mtbFinancialEnclosureCosts4F"
		Me.mtbFinancialEnclosureCosts4F.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts4F.TabIndex = 200
		'
		'mtbFinancialEnclosureCosts4P
		'
		Me.mtbFinancialEnclosureCosts4P.Location = New System.Drawing.Point(615, 914)
		Me.mtbFinancialEnclosureCosts4P.Name = "mtbFinancialEnclosureCosts4P"
		Me.mtbFinancialEnclosureCosts4P.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts4P.TabIndex = 199
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.Location = New System.Drawing.Point(16, 918)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(388, 13)
		Me.Label96.TabIndex = 198
		Me.Label96.Text = "Часть прибыли, подлежащая перечислению в республиканский бюджет (*)"
		'
		'mtbAsset3F
		'
		Me.mtbAsset3F.Location = New System.Drawing.Point(752, 891)
		Me.mtbAsset3F.Name = "mtbAsset3F"
		Me.mtbAsset3F.Size = New System.Drawing.Size(120, 20)
		Me.mtbAsset3F.TabIndex = 197
		'
		'mtbAsset3P
		'
		Me.mtbAsset3P.Location = New System.Drawing.Point(615, 891)
		Me.mtbAsset3P.Name = "mtbAsset3P"
		Me.mtbAsset3P.Size = New System.Drawing.Size(120, 20)
		Me.mtbAsset3P.TabIndex = 196
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.Location = New System.Drawing.Point(16, 895)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(137, 13)
		Me.Label95.TabIndex = 195
		Me.Label95.Text = "Чистые активы (тыс.руб.)"
		'
		'mtbProfitF
		'
		Me.mtbProfitF.Location = New System.Drawing.Point(752, 868)
		Me.mtbProfitF.Name = "mtbProfitF"
		Me.mtbProfitF.Size = New System.Drawing.Size(120, 20)
		Me.mtbProfitF.TabIndex = 194
		'
		'mtbProfitP
		'
		Me.mtbProfitP.Location = New System.Drawing.Point(615, 868)
		Me.mtbProfitP.Name = "mtbProfitP"
		Me.mtbProfitP.Size = New System.Drawing.Size(120, 20)
		Me.mtbProfitP.TabIndex = 193
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.Location = New System.Drawing.Point(16, 871)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(190, 13)
		Me.Label94.TabIndex = 192
		Me.Label94.Text = "Чистая прибыль (убыток) (тыс.руб.) "
		'
		'mtbProfitNettoF
		'
		Me.mtbProfitNettoF.Location = New System.Drawing.Point(752, 845)
		Me.mtbProfitNettoF.Name = "mtbProfitNettoF"
		Me.mtbProfitNettoF.Size = New System.Drawing.Size(120, 20)
		Me.mtbProfitNettoF.TabIndex = 191
		'
		'mtbProfitNettoP
		'
		Me.mtbProfitNettoP.Location = New System.Drawing.Point(615, 845)
		Me.mtbProfitNettoP.Name = "mtbProfitNettoP"
		Me.mtbProfitNettoP.Size = New System.Drawing.Size(120, 20)
		Me.mtbProfitNettoP.TabIndex = 190
		'
		'Label93
		'
		Me.Label93.AutoSize = True
		Me.Label93.Location = New System.Drawing.Point(16, 843)
		Me.Label93.Name = "Label93"
		Me.Label93.Size = New System.Drawing.Size(523, 26)
		Me.Label93.TabIndex = 189
		Me.Label93.Text = "Выручка от продажи товаров, продукции, работ, услуг " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(за вычетом налога н" & _
			"а добавленную стоимость, акцизов и других обязательных платежей) (тыс.руб.)"
		'
		'MTB_Issue31F
		'
		Me.MTB_Issue31F.Location = New System.Drawing.Point(752, 613)
		Me.MTB_Issue31F.Name = "MTB_Issue31F"
		Me.MTB_Issue31F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue31F.TabIndex = 188
		'
		'MTB_Issue31P
		'
		Me.MTB_Issue31P.Location = New System.Drawing.Point(615, 613)
		Me.MTB_Issue31P.Name = "MTB_Issue31P"
		Me.MTB_Issue31P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue31P.TabIndex = 187
		'
		'Label86
		'
		Me.Label86.AutoSize = True
		Me.Label86.Location = New System.Drawing.Point(16, 616)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(189, 13)
		Me.Label86.TabIndex = 186
		Me.Label86.Text = "прочие внереализационные доходы"
		'
		'MTB_Issue30F
		'
		Me.MTB_Issue30F.Location = New System.Drawing.Point(752, 821)
		Me.MTB_Issue30F.Name = "MTB_Issue30F"
		Me.MTB_Issue30F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue30F.TabIndex = 185
		'
		'MTB_Issue30P
		'
		Me.MTB_Issue30P.Location = New System.Drawing.Point(615, 821)
		Me.MTB_Issue30P.Name = "MTB_Issue30P"
		Me.MTB_Issue30P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue30P.TabIndex = 184
		'
		'Label35
		'
		Me.Label35.AutoSize = True
		Me.Label35.Location = New System.Drawing.Point(16, 824)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(346, 13)
		Me.Label35.TabIndex = 183
		Me.Label35.Text = "за счет средств местного бюджета (данные бухгалтерского учета)"
		'
		'MTB_Issue29F
		'
		Me.MTB_Issue29F.Location = New System.Drawing.Point(752, 795)
		Me.MTB_Issue29F.Name = "MTB_Issue29F"
		Me.MTB_Issue29F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue29F.TabIndex = 182
		'
		'MTB_Issue29P
		'
		Me.MTB_Issue29P.Location = New System.Drawing.Point(615, 795)
		Me.MTB_Issue29P.Name = "MTB_Issue29P"
		Me.MTB_Issue29P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue29P.TabIndex = 181
		'
		'Label34
		'
		Me.Label34.AutoSize = True
		Me.Label34.Location = New System.Drawing.Point(16, 798)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(471, 13)
		Me.Label34.TabIndex = 180
		Me.Label34.Text = "за счет средств бюджета субъекта Российской Федерации (данные бухгалтерского учет" & _
			"а)"
		'
		'MTB_Issue28F
		'
		Me.MTB_Issue28F.Location = New System.Drawing.Point(752, 769)
		Me.MTB_Issue28F.Name = "MTB_Issue28F"
		Me.MTB_Issue28F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue28F.TabIndex = 179
		'
		'MTB_Issue28P
		'
		Me.MTB_Issue28P.Location = New System.Drawing.Point(615, 769)
		Me.MTB_Issue28P.Name = "MTB_Issue28P"
		Me.MTB_Issue28P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue28P.TabIndex = 178
		'
		'Label33
		'
		Me.Label33.AutoSize = True
		Me.Label33.Location = New System.Drawing.Point(16, 772)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(371, 13)
		Me.Label33.TabIndex = 177
		Me.Label33.Text = "за счет средств федерального бюджета (данные бухгалтерского учета)"
		'
		'MTB_Issue27F
		'
		Me.MTB_Issue27F.Location = New System.Drawing.Point(752, 743)
		Me.MTB_Issue27F.Name = "MTB_Issue27F"
		Me.MTB_Issue27F.ReadOnly = True
		Me.MTB_Issue27F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue27F.TabIndex = 176
		'
		'MTB_Issue27P
		'
		Me.MTB_Issue27P.Location = New System.Drawing.Point(615, 743)
		Me.MTB_Issue27P.Name = "MTB_Issue27P"
		Me.MTB_Issue27P.ReadOnly = True
		Me.MTB_Issue27P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue27P.TabIndex = 175
		'
		'Label32
		'
		Me.Label32.AutoSize = True
		Me.Label32.Location = New System.Drawing.Point(16, 746)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(470, 13)
		Me.Label32.TabIndex = 174
		Me.Label32.Text = "Бюджетные ассигнования и иное целевое финансирование (данные бухгалтерского учета" & _
			")"
		'
		'MTB_Issue26F
		'
		Me.MTB_Issue26F.Location = New System.Drawing.Point(752, 717)
		Me.MTB_Issue26F.Name = "MTB_Issue26F"
		Me.MTB_Issue26F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue26F.TabIndex = 173
		'
		'MTB_Issue26P
		'
		Me.MTB_Issue26P.Location = New System.Drawing.Point(615, 717)
		Me.MTB_Issue26P.Name = "MTB_Issue26P"
		Me.MTB_Issue26P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue26P.TabIndex = 172
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.Location = New System.Drawing.Point(16, 720)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(418, 13)
		Me.Label31.TabIndex = 171
		Me.Label31.Text = "Кредиты и займы (кредитные договоры) (стр.1410 ф.№1 'Бухгалтерский баланс')"
		'
		'MTB_Issue25F
		'
		Me.MTB_Issue25F.Location = New System.Drawing.Point(752, 691)
		Me.MTB_Issue25F.Name = "MTB_Issue25F"
		Me.MTB_Issue25F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue25F.TabIndex = 170
		'
		'MTB_Issue25P
		'
		Me.MTB_Issue25P.Location = New System.Drawing.Point(615, 691)
		Me.MTB_Issue25P.Name = "MTB_Issue25P"
		Me.MTB_Issue25P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue25P.TabIndex = 169
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.Location = New System.Drawing.Point(16, 688)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(575, 26)
		Me.Label30.TabIndex = 168
		Me.Label30.Text = "стоимость материальных ценностей, остающихся от списания непригодных к восстанов" & _
			"лению и дальнейшему" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "использованию активов(данные бухгалтерского учета)"
		'
		'MTB_Issue24F
		'
		Me.MTB_Issue24F.Location = New System.Drawing.Point(752, 665)
		Me.MTB_Issue24F.Name = "MTB_Issue24F"
		Me.MTB_Issue24F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue24F.TabIndex = 167
		'
		'MTB_Issue24P
		'
		Me.MTB_Issue24P.Location = New System.Drawing.Point(615, 665)
		Me.MTB_Issue24P.Name = "MTB_Issue24P"
		Me.MTB_Issue24P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue24P.TabIndex = 166
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.Location = New System.Drawing.Point(16, 668)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(503, 13)
		Me.Label29.TabIndex = 165
		Me.Label29.Text = "Суммы страхового возмещения и покрытия из других источников (данные бухгалтерско" & _
			"го учета)"
		'
		'MTB_Issue23F
		'
		Me.MTB_Issue23F.Location = New System.Drawing.Point(752, 639)
		Me.MTB_Issue23F.Name = "MTB_Issue23F"
		Me.MTB_Issue23F.ReadOnly = True
		Me.MTB_Issue23F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue23F.TabIndex = 164
		'
		'MTB_Issue23P
		'
		Me.MTB_Issue23P.Location = New System.Drawing.Point(615, 639)
		Me.MTB_Issue23P.Name = "MTB_Issue23P"
		Me.MTB_Issue23P.ReadOnly = True
		Me.MTB_Issue23P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue23P.TabIndex = 163
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.Location = New System.Drawing.Point(16, 642)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(283, 13)
		Me.Label28.TabIndex = 162
		Me.Label28.Text = "Чрезвычайные доходы (данные бухгалтерского учета)"
		'
		'MTB_Issue22F
		'
		Me.MTB_Issue22F.Location = New System.Drawing.Point(752, 587)
		Me.MTB_Issue22F.Name = "MTB_Issue22F"
		Me.MTB_Issue22F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue22F.TabIndex = 161
		'
		'MTB_Issue22P
		'
		Me.MTB_Issue22P.Location = New System.Drawing.Point(615, 587)
		Me.MTB_Issue22P.Name = "MTB_Issue22P"
		Me.MTB_Issue22P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue22P.TabIndex = 160
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.Location = New System.Drawing.Point(16, 590)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(345, 13)
		Me.Label27.TabIndex = 159
		Me.Label27.Text = "безвозмездное получение активов (данные бухгалтерского учета)"
		'
		'MTB_Issue21F
		'
		Me.MTB_Issue21F.Location = New System.Drawing.Point(752, 561)
		Me.MTB_Issue21F.Name = "MTB_Issue21F"
		Me.MTB_Issue21F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue21F.TabIndex = 158
		'
		'MTB_Issue21P
		'
		Me.MTB_Issue21P.Location = New System.Drawing.Point(615, 561)
		Me.MTB_Issue21P.Name = "MTB_Issue21P"
		Me.MTB_Issue21P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue21P.TabIndex = 157
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.Location = New System.Drawing.Point(16, 564)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(451, 13)
		Me.Label26.TabIndex = 156
		Me.Label26.Text = "курсовые разницы, суммы дооценки активов, принятие к учету излишнего имущества "
		'
		'MTB_Issue20F
		'
		Me.MTB_Issue20F.Location = New System.Drawing.Point(752, 535)
		Me.MTB_Issue20F.Name = "MTB_Issue20F"
		Me.MTB_Issue20F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue20F.TabIndex = 155
		'
		'MTB_Issue20P
		'
		Me.MTB_Issue20P.Location = New System.Drawing.Point(615, 535)
		Me.MTB_Issue20P.Name = "MTB_Issue20P"
		Me.MTB_Issue20P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue20P.TabIndex = 154
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.Location = New System.Drawing.Point(16, 538)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(501, 13)
		Me.Label25.TabIndex = 153
		Me.Label25.Text = "суммы кредиторской и депонентской задолженности, по которым истек срок исковой да" & _
			"вности"
		'
		'MTB_Issue19F
		'
		Me.MTB_Issue19F.Location = New System.Drawing.Point(752, 509)
		Me.MTB_Issue19F.Name = "MTB_Issue19F"
		Me.MTB_Issue19F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue19F.TabIndex = 152
		'
		'MTB_Issue19P
		'
		Me.MTB_Issue19P.Location = New System.Drawing.Point(615, 509)
		Me.MTB_Issue19P.Name = "MTB_Issue19P"
		Me.MTB_Issue19P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue19P.TabIndex = 151
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.Location = New System.Drawing.Point(16, 512)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(450, 13)
		Me.Label24.TabIndex = 150
		Me.Label24.Text = "выявленная в плановом периоде прибыль прошлых лет (данные бухгалтерского учета)"
		'
		'MTB_Issue18F
		'
		Me.MTB_Issue18F.Location = New System.Drawing.Point(752, 483)
		Me.MTB_Issue18F.Name = "MTB_Issue18F"
		Me.MTB_Issue18F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue18F.TabIndex = 149
		'
		'MTB_Issue18P
		'
		Me.MTB_Issue18P.Location = New System.Drawing.Point(615, 483)
		Me.MTB_Issue18P.Name = "MTB_Issue18P"
		Me.MTB_Issue18P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue18P.TabIndex = 148
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.Location = New System.Drawing.Point(16, 486)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(523, 13)
		Me.Label23.TabIndex = 147
		Me.Label23.Text = "штрафные санкции и возмещение причиненных организации убытков (данные бухгалтерск" & _
			"ого учета)"
		'
		'MTB_Issue17F
		'
		Me.MTB_Issue17F.Location = New System.Drawing.Point(752, 457)
		Me.MTB_Issue17F.Name = "MTB_Issue17F"
		Me.MTB_Issue17F.ReadOnly = True
		Me.MTB_Issue17F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue17F.TabIndex = 146
		'
		'MTB_Issue17P
		'
		Me.MTB_Issue17P.Location = New System.Drawing.Point(615, 457)
		Me.MTB_Issue17P.Name = "MTB_Issue17P"
		Me.MTB_Issue17P.ReadOnly = True
		Me.MTB_Issue17P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue17P.TabIndex = 145
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Location = New System.Drawing.Point(16, 460)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(339, 13)
		Me.Label22.TabIndex = 144
		Me.Label22.Text = "Внереализационные доходы (ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue16F
		'
		Me.MTB_Issue16F.Location = New System.Drawing.Point(752, 431)
		Me.MTB_Issue16F.Name = "MTB_Issue16F"
		Me.MTB_Issue16F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue16F.TabIndex = 143
		'
		'MTB_Issue16P
		'
		Me.MTB_Issue16P.Location = New System.Drawing.Point(615, 431)
		Me.MTB_Issue16P.Name = "MTB_Issue16P"
		Me.MTB_Issue16P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue16P.TabIndex = 142
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Location = New System.Drawing.Point(16, 434)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(161, 13)
		Me.Label21.TabIndex = 141
		Me.Label21.Text = "Прочие операционные доходы"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Location = New System.Drawing.Point(471, 853)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(0, 13)
		Me.Label20.TabIndex = 140
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'MTB_Issue15F
		'
		Me.MTB_Issue15F.Location = New System.Drawing.Point(752, 405)
		Me.MTB_Issue15F.Name = "MTB_Issue15F"
		Me.MTB_Issue15F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue15F.TabIndex = 134
		'
		'MTB_Issue15P
		'
		Me.MTB_Issue15P.Location = New System.Drawing.Point(615, 405)
		Me.MTB_Issue15P.Name = "MTB_Issue15P"
		Me.MTB_Issue15P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue15P.TabIndex = 133
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Location = New System.Drawing.Point(16, 402)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(572, 26)
		Me.Label19.TabIndex = 132
		Me.Label19.Text = "сумма дохода, определенная к получению в соответствии с условиями договора продаж" & _
			"и основных средств и" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "иных активов (данные бухгалтерского учета)"
		'
		'MTB_Issue14F
		'
		Me.MTB_Issue14F.Location = New System.Drawing.Point(752, 379)
		Me.MTB_Issue14F.Name = "MTB_Issue14F"
		Me.MTB_Issue14F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue14F.TabIndex = 131
		'
		'MTB_Issue14P
		'
		Me.MTB_Issue14P.Location = New System.Drawing.Point(615, 379)
		Me.MTB_Issue14P.Name = "MTB_Issue14P"
		Me.MTB_Issue14P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue14P.TabIndex = 130
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Location = New System.Drawing.Point(16, 376)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(600, 26)
		Me.Label18.TabIndex = 129
		Me.Label18.Text = "сумма вознаграждения за переданное в общее владение и (или) пользование имуществ" & _
			"ом или возврат имущества" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при его разделе сверх величины вклада (в части денежных " & _
			"средств) (данные бухгалтерского учета)"
		'
		'MTB_Issue13F
		'
		Me.MTB_Issue13F.Location = New System.Drawing.Point(752, 353)
		Me.MTB_Issue13F.Name = "MTB_Issue13F"
		Me.MTB_Issue13F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue13F.TabIndex = 128
		'
		'MTB_Issue13P
		'
		Me.MTB_Issue13P.Location = New System.Drawing.Point(615, 353)
		Me.MTB_Issue13P.Name = "MTB_Issue13P"
		Me.MTB_Issue13P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue13P.TabIndex = 127
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(16, 350)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(568, 26)
		Me.Label17.TabIndex = 126
		Me.Label17.Text = "прибыль, полученная (подлежащая получению) в результате совместной деятельности (" & _
			"по договору простого" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "товарищества) (данные бухгалтерского учета)"
		'
		'MTB_Issue12F
		'
		Me.MTB_Issue12F.Location = New System.Drawing.Point(752, 327)
		Me.MTB_Issue12F.Name = "MTB_Issue12F"
		Me.MTB_Issue12F.ReadOnly = True
		Me.MTB_Issue12F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue12F.TabIndex = 125
		'
		'MTB_Issue12P
		'
		Me.MTB_Issue12P.Location = New System.Drawing.Point(615, 327)
		Me.MTB_Issue12P.Name = "MTB_Issue12P"
		Me.MTB_Issue12P.ReadOnly = True
		Me.MTB_Issue12P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue12P.TabIndex = 124
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(16, 330)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(348, 13)
		Me.Label16.TabIndex = 123
		Me.Label16.Text = "Прочие операционные доходы (ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue11F
		'
		Me.MTB_Issue11F.Location = New System.Drawing.Point(752, 301)
		Me.MTB_Issue11F.Name = "MTB_Issue11F"
		Me.MTB_Issue11F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue11F.TabIndex = 122
		'
		'MTB_Issue11P
		'
		Me.MTB_Issue11P.Location = New System.Drawing.Point(615, 301)
		Me.MTB_Issue11P.Name = "MTB_Issue11P"
		Me.MTB_Issue11P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue11P.TabIndex = 121
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(16, 296)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(535, 26)
		Me.Label15.TabIndex = 120
		Me.Label15.Text = "Доходы от участия в других организациях (доходы, связанные с участием в уставных " & _
			"капиталах других" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "организаций) (стр.2310 ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue10F
		'
		Me.MTB_Issue10F.Location = New System.Drawing.Point(752, 275)
		Me.MTB_Issue10F.Name = "MTB_Issue10F"
		Me.MTB_Issue10F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue10F.TabIndex = 119
		'
		'MTB_Issue10P
		'
		Me.MTB_Issue10P.Location = New System.Drawing.Point(615, 275)
		Me.MTB_Issue10P.Name = "MTB_Issue10P"
		Me.MTB_Issue10P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue10P.TabIndex = 118
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(16, 270)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(518, 26)
		Me.Label14.TabIndex = 117
		Me.Label14.Text = "за использование кредитной организацией денежных средств, находящихся на счете ор" & _
			"ганизации " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в этой кредитной организации (данные бухгалтерского учета)"
		'
		'MTB_Issue09F
		'
		Me.MTB_Issue09F.Location = New System.Drawing.Point(752, 249)
		Me.MTB_Issue09F.Name = "MTB_Issue09F"
		Me.MTB_Issue09F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue09F.TabIndex = 116
		'
		'MTB_Issue09P
		'
		Me.MTB_Issue09P.Location = New System.Drawing.Point(615, 249)
		Me.MTB_Issue09P.Name = "MTB_Issue09P"
		Me.MTB_Issue09P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue09P.TabIndex = 115
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(16, 252)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(440, 13)
		Me.Label13.TabIndex = 114
		Me.Label13.Text = "за предоставление в пользование денежных средств (данные бухгалтерского учета)"
		'
		'MTB_Issue08F
		'
		Me.MTB_Issue08F.Location = New System.Drawing.Point(752, 223)
		Me.MTB_Issue08F.Name = "MTB_Issue08F"
		Me.MTB_Issue08F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue08F.TabIndex = 113
		'
		'MTB_Issue08P
		'
		Me.MTB_Issue08P.Location = New System.Drawing.Point(615, 223)
		Me.MTB_Issue08P.Name = "MTB_Issue08P"
		Me.MTB_Issue08P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue08P.TabIndex = 112
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(16, 226)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(490, 13)
		Me.Label12.TabIndex = 111
		Me.Label12.Text = "по облигациям, депозитам, государственным ценным бумагам (данные бухгалтерского уч" & _
			"ета)"
		'
		'MTB_Issue07F
		'
		Me.MTB_Issue07F.Location = New System.Drawing.Point(752, 197)
		Me.MTB_Issue07F.Name = "MTB_Issue07F"
		Me.MTB_Issue07F.ReadOnly = True
		Me.MTB_Issue07F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue07F.TabIndex = 110
		'
		'MTB_Issue07P
		'
		Me.MTB_Issue07P.Location = New System.Drawing.Point(615, 197)
		Me.MTB_Issue07P.Name = "MTB_Issue07P"
		Me.MTB_Issue07P.ReadOnly = True
		Me.MTB_Issue07P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue07P.TabIndex = 109
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(16, 200)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(358, 13)
		Me.Label11.TabIndex = 108
		Me.Label11.Text = "Проценты к получению (стр.2320 ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue06F
		'
		Me.MTB_Issue06F.Location = New System.Drawing.Point(752, 171)
		Me.MTB_Issue06F.Name = "MTB_Issue06F"
		Me.MTB_Issue06F.ReadOnly = True
		Me.MTB_Issue06F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue06F.TabIndex = 107
		'
		'MTB_Issue06P
		'
		Me.MTB_Issue06P.Location = New System.Drawing.Point(615, 171)
		Me.MTB_Issue06P.Name = "MTB_Issue06P"
		Me.MTB_Issue06P.ReadOnly = True
		Me.MTB_Issue06P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue06P.TabIndex = 106
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(16, 174)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(310, 13)
		Me.Label10.TabIndex = 105
		Me.Label10.Text = "Операционные доходы (ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue05F
		'
		Me.MTB_Issue05F.Location = New System.Drawing.Point(752, 145)
		Me.MTB_Issue05F.Name = "MTB_Issue05F"
		Me.MTB_Issue05F.ReadOnly = True
		Me.MTB_Issue05F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue05F.TabIndex = 104
		'
		'MTB_Issue05P
		'
		Me.MTB_Issue05P.Location = New System.Drawing.Point(615, 145)
		Me.MTB_Issue05P.Name = "MTB_Issue05P"
		Me.MTB_Issue05P.ReadOnly = True
		Me.MTB_Issue05P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue05P.TabIndex = 103
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(16, 148)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(297, 13)
		Me.Label9.TabIndex = 102
		Me.Label9.Text = "ПРОЧИЕ ДОХОДЫ ( ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue04F
		'
		Me.MTB_Issue04F.Location = New System.Drawing.Point(752, 119)
		Me.MTB_Issue04F.Name = "MTB_Issue04F"
		Me.MTB_Issue04F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue04F.TabIndex = 101
		'
		'MTB_Issue04P
		'
		Me.MTB_Issue04P.Location = New System.Drawing.Point(615, 119)
		Me.MTB_Issue04P.Name = "MTB_Issue04P"
		Me.MTB_Issue04P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue04P.TabIndex = 100
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(16, 122)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(525, 13)
		Me.Label8.TabIndex = 99
		Me.Label8.Text = "Выручка (нетто) от реализации продукции (работ, услуг) (стр.2110 ф.№2 'Отчет о пр" & _
			"ибылях и убытках')"
		'
		'MTB_Issue03F
		'
		Me.MTB_Issue03F.Location = New System.Drawing.Point(752, 93)
		Me.MTB_Issue03F.Name = "MTB_Issue03F"
		Me.MTB_Issue03F.ReadOnly = True
		Me.MTB_Issue03F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue03F.TabIndex = 98
		'
		'MTB_Issue03P
		'
		Me.MTB_Issue03P.Location = New System.Drawing.Point(615, 93)
		Me.MTB_Issue03P.Name = "MTB_Issue03P"
		Me.MTB_Issue03P.ReadOnly = True
		Me.MTB_Issue03P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue03P.TabIndex = 97
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(16, 96)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(511, 13)
		Me.Label7.TabIndex = 96
		Me.Label7.Text = "ДОХОДЫ ПО ОБЫЧНЫМ ВИДАМ ДЕЯТЕЛЬНОСТИ (стр.2110 ф.№2 'Отчет о прибылях и убытках')"
		'
		'MTB_Issue02F
		'
		Me.MTB_Issue02F.Location = New System.Drawing.Point(752, 67)
		Me.MTB_Issue02F.Name = "MTB_Issue02F"
		Me.MTB_Issue02F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue02F.TabIndex = 95
		'
		'MTB_Issue02P
		'
		Me.MTB_Issue02P.Location = New System.Drawing.Point(615, 67)
		Me.MTB_Issue02P.Name = "MTB_Issue02P"
		Me.MTB_Issue02P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue02P.TabIndex = 94
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(16, 70)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(447, 13)
		Me.Label6.TabIndex = 93
		Me.Label6.Text = "Остатки средств на счетах на начало периода (стр.1250 ф.№1 'Бухгалтерский баланс')"
		'
		'MTB_Issue01F
		'
		Me.MTB_Issue01F.Location = New System.Drawing.Point(752, 41)
		Me.MTB_Issue01F.Name = "MTB_Issue01F"
		Me.MTB_Issue01F.ReadOnly = True
		Me.MTB_Issue01F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue01F.TabIndex = 92
		'
		'MTB_Issue01P
		'
		Me.MTB_Issue01P.Location = New System.Drawing.Point(615, 41)
		Me.MTB_Issue01P.Name = "MTB_Issue01P"
		Me.MTB_Issue01P.ReadOnly = True
		Me.MTB_Issue01P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Issue01P.TabIndex = 91
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(612, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(78, 13)
		Me.Label5.TabIndex = 90
		Me.Label5.Text = "Планируемые"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(749, 16)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(76, 13)
		Me.Label4.TabIndex = 89
		Me.Label4.Text = "Фактические"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(16, 44)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(345, 13)
		Me.Label3.TabIndex = 88
		Me.Label3.Text = "ДОХОДЫ ГОСУДАРСТВЕННОГО УНИТАРНОГО ПРЕДПРИЯТИЯ"
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.Panel3)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(911, 274)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Расходы"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'Panel3
		'
		Me.Panel3.AutoScroll = True
		Me.Panel3.AutoSize = True
		Me.Panel3.BackColor = System.Drawing.Color.Beige
		Me.Panel3.Controls.Add(Me.mtbFinancialEnclosureCosts2F)
		Me.Panel3.Controls.Add(Me.mtbFinancialEnclosureCosts2P)
		Me.Panel3.Controls.Add(Me.Label92)
		Me.Panel3.Controls.Add(Me.mtbFinancialEnclosureCosts1F)
		Me.Panel3.Controls.Add(Me.mtbFinancialEnclosureCosts1P)
		Me.Panel3.Controls.Add(Me.Label91)
		Me.Panel3.Controls.Add(Me.Label50)
		Me.Panel3.Controls.Add(Me.Label49)
		Me.Panel3.Controls.Add(Me.MTB_Debit48F)
		Me.Panel3.Controls.Add(Me.MTB_Debit48P)
		Me.Panel3.Controls.Add(Me.Label48)
		Me.Panel3.Controls.Add(Me.MTB_Debit47F)
		Me.Panel3.Controls.Add(Me.MTB_Debit47P)
		Me.Panel3.Controls.Add(Me.Label36)
		Me.Panel3.Controls.Add(Me.MTB_Debit46F)
		Me.Panel3.Controls.Add(Me.MTB_Debit46P)
		Me.Panel3.Controls.Add(Me.Label37)
		Me.Panel3.Controls.Add(Me.MTB_Debit45F)
		Me.Panel3.Controls.Add(Me.MTB_Debit45P)
		Me.Panel3.Controls.Add(Me.MTB_Debit44F)
		Me.Panel3.Controls.Add(Me.MTB_Debit44P)
		Me.Panel3.Controls.Add(Me.Label38)
		Me.Panel3.Controls.Add(Me.MTB_Debit43F)
		Me.Panel3.Controls.Add(Me.MTB_Debit43P)
		Me.Panel3.Controls.Add(Me.Label39)
		Me.Panel3.Controls.Add(Me.MTB_Debit42F)
		Me.Panel3.Controls.Add(Me.MTB_Debit42P)
		Me.Panel3.Controls.Add(Me.Label40)
		Me.Panel3.Controls.Add(Me.MTB_Debit41F)
		Me.Panel3.Controls.Add(Me.MTB_Debit41P)
		Me.Panel3.Controls.Add(Me.Label41)
		Me.Panel3.Controls.Add(Me.MTB_Debit40F)
		Me.Panel3.Controls.Add(Me.MTB_Debit40P)
		Me.Panel3.Controls.Add(Me.Label42)
		Me.Panel3.Controls.Add(Me.MTB_Debit39F)
		Me.Panel3.Controls.Add(Me.MTB_Debit39P)
		Me.Panel3.Controls.Add(Me.Label43)
		Me.Panel3.Controls.Add(Me.MTB_Debit38F)
		Me.Panel3.Controls.Add(Me.MTB_Debit38P)
		Me.Panel3.Controls.Add(Me.Label44)
		Me.Panel3.Controls.Add(Me.MTB_Debit37F)
		Me.Panel3.Controls.Add(Me.MTB_Debit37P)
		Me.Panel3.Controls.Add(Me.Label45)
		Me.Panel3.Controls.Add(Me.MTB_Debit36F)
		Me.Panel3.Controls.Add(Me.MTB_Debit36P)
		Me.Panel3.Controls.Add(Me.Label46)
		Me.Panel3.Controls.Add(Me.MTB_Debit35F)
		Me.Panel3.Controls.Add(Me.MTB_Debit35P)
		Me.Panel3.Controls.Add(Me.Label47)
		Me.Panel3.Controls.Add(Me.MTB_Debit34F)
		Me.Panel3.Controls.Add(Me.MTB_Debit34P)
		Me.Panel3.Controls.Add(Me.Label51)
		Me.Panel3.Controls.Add(Me.MTB_Debit33F)
		Me.Panel3.Controls.Add(Me.MTB_Debit33P)
		Me.Panel3.Controls.Add(Me.Label52)
		Me.Panel3.Controls.Add(Me.MTB_Debit32F)
		Me.Panel3.Controls.Add(Me.MTB_Debit32P)
		Me.Panel3.Controls.Add(Me.Label53)
		Me.Panel3.Controls.Add(Me.MTB_Debit31F)
		Me.Panel3.Controls.Add(Me.MTB_Debit31P)
		Me.Panel3.Controls.Add(Me.Label54)
		Me.Panel3.Controls.Add(Me.MTB_Debit30F)
		Me.Panel3.Controls.Add(Me.MTB_Debit30P)
		Me.Panel3.Controls.Add(Me.Label55)
		Me.Panel3.Controls.Add(Me.MTB_Debit29F)
		Me.Panel3.Controls.Add(Me.MTB_Debit29P)
		Me.Panel3.Controls.Add(Me.Label56)
		Me.Panel3.Controls.Add(Me.MTB_Debit28F)
		Me.Panel3.Controls.Add(Me.MTB_Debit28P)
		Me.Panel3.Controls.Add(Me.Label57)
		Me.Panel3.Controls.Add(Me.MTB_Debit27F)
		Me.Panel3.Controls.Add(Me.MTB_Debit27P)
		Me.Panel3.Controls.Add(Me.Label58)
		Me.Panel3.Controls.Add(Me.MTB_Debit26F)
		Me.Panel3.Controls.Add(Me.MTB_Debit26P)
		Me.Panel3.Controls.Add(Me.Label59)
		Me.Panel3.Controls.Add(Me.MTB_Debit25F)
		Me.Panel3.Controls.Add(Me.MTB_Debit25P)
		Me.Panel3.Controls.Add(Me.Label60)
		Me.Panel3.Controls.Add(Me.MTB_Debit24F)
		Me.Panel3.Controls.Add(Me.MTB_Debit24P)
		Me.Panel3.Controls.Add(Me.Label61)
		Me.Panel3.Controls.Add(Me.MTB_Debit23F)
		Me.Panel3.Controls.Add(Me.MTB_Debit23P)
		Me.Panel3.Controls.Add(Me.Label62)
		Me.Panel3.Controls.Add(Me.MTB_Debit22F)
		Me.Panel3.Controls.Add(Me.MTB_Debit22P)
		Me.Panel3.Controls.Add(Me.Label63)
		Me.Panel3.Controls.Add(Me.MTB_Debit21F)
		Me.Panel3.Controls.Add(Me.MTB_Debit21P)
		Me.Panel3.Controls.Add(Me.Label64)
		Me.Panel3.Controls.Add(Me.MTB_Debit20F)
		Me.Panel3.Controls.Add(Me.MTB_Debit20P)
		Me.Panel3.Controls.Add(Me.Label65)
		Me.Panel3.Controls.Add(Me.MTB_Debit19F)
		Me.Panel3.Controls.Add(Me.MTB_Debit19P)
		Me.Panel3.Controls.Add(Me.Label66)
		Me.Panel3.Controls.Add(Me.MTB_Debit18F)
		Me.Panel3.Controls.Add(Me.MTB_Debit18P)
		Me.Panel3.Controls.Add(Me.Label67)
		Me.Panel3.Controls.Add(Me.MTB_Debit17F)
		Me.Panel3.Controls.Add(Me.MTB_Debit17P)
		Me.Panel3.Controls.Add(Me.Label68)
		Me.Panel3.Controls.Add(Me.MTB_Debit16F)
		Me.Panel3.Controls.Add(Me.MTB_Debit16P)
		Me.Panel3.Controls.Add(Me.Label69)
		Me.Panel3.Controls.Add(Me.MTB_Debit15F)
		Me.Panel3.Controls.Add(Me.MTB_Debit15P)
		Me.Panel3.Controls.Add(Me.MTB_Debit14F)
		Me.Panel3.Controls.Add(Me.MTB_Debit14P)
		Me.Panel3.Controls.Add(Me.Label70)
		Me.Panel3.Controls.Add(Me.MTB_Debit13F)
		Me.Panel3.Controls.Add(Me.MTB_Debit13P)
		Me.Panel3.Controls.Add(Me.Label71)
		Me.Panel3.Controls.Add(Me.MTB_Debit12F)
		Me.Panel3.Controls.Add(Me.MTB_Debit12P)
		Me.Panel3.Controls.Add(Me.Label72)
		Me.Panel3.Controls.Add(Me.MTB_Debit11F)
		Me.Panel3.Controls.Add(Me.MTB_Debit11P)
		Me.Panel3.Controls.Add(Me.Label73)
		Me.Panel3.Controls.Add(Me.MTB_Debit10F)
		Me.Panel3.Controls.Add(Me.MTB_Debit10P)
		Me.Panel3.Controls.Add(Me.Label74)
		Me.Panel3.Controls.Add(Me.MTB_Debit09F)
		Me.Panel3.Controls.Add(Me.MTB_Debit09P)
		Me.Panel3.Controls.Add(Me.Label75)
		Me.Panel3.Controls.Add(Me.MTB_Debit08F)
		Me.Panel3.Controls.Add(Me.MTB_Debit08P)
		Me.Panel3.Controls.Add(Me.Label76)
		Me.Panel3.Controls.Add(Me.MTB_Debit07F)
		Me.Panel3.Controls.Add(Me.MTB_Debit07P)
		Me.Panel3.Controls.Add(Me.Label77)
		Me.Panel3.Controls.Add(Me.MTB_Debit06F)
		Me.Panel3.Controls.Add(Me.MTB_Debit06P)
		Me.Panel3.Controls.Add(Me.Label78)
		Me.Panel3.Controls.Add(Me.MTB_Debit05F)
		Me.Panel3.Controls.Add(Me.MTB_Debit05P)
		Me.Panel3.Controls.Add(Me.Label79)
		Me.Panel3.Controls.Add(Me.MTB_Debit04F)
		Me.Panel3.Controls.Add(Me.MTB_Debit04P)
		Me.Panel3.Controls.Add(Me.Label80)
		Me.Panel3.Controls.Add(Me.MTB_Debit03F)
		Me.Panel3.Controls.Add(Me.MTB_Debit03P)
		Me.Panel3.Controls.Add(Me.Label81)
		Me.Panel3.Controls.Add(Me.MTB_Debit02F)
		Me.Panel3.Controls.Add(Me.MTB_Debit02P)
		Me.Panel3.Controls.Add(Me.Label82)
		Me.Panel3.Controls.Add(Me.MTB_Debit01F)
		Me.Panel3.Controls.Add(Me.MTB_Debit01P)
		Me.Panel3.Controls.Add(Me.Label83)
		Me.Panel3.Controls.Add(Me.Label84)
		Me.Panel3.Controls.Add(Me.Label85)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel3.Location = New System.Drawing.Point(3, 3)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(905, 268)
		Me.Panel3.TabIndex = 1
		'
		'mtbFinancialEnclosureCosts2F
		'
		Me.mtbFinancialEnclosureCosts2F.Location = New System.Drawing.Point(753, 1306)
		Me.mtbFinancialEnclosureCosts2F.Name = "mtbFinancialEnclosureCosts2F"
		Me.mtbFinancialEnclosureCosts2F.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts2F.TabIndex = 485
		'
		'mtbFinancialEnclosureCosts2P
		'
		Me.mtbFinancialEnclosureCosts2P.Location = New System.Drawing.Point(616, 1306)
		Me.mtbFinancialEnclosureCosts2P.Name = "mtbFinancialEnclosureCosts2P"
		Me.mtbFinancialEnclosureCosts2P.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts2P.TabIndex = 484
		'
		'Label92
		'
		Me.Label92.AutoSize = True
		Me.Label92.Location = New System.Drawing.Point(17, 1309)
		Me.Label92.Name = "Label92"
		Me.Label92.Size = New System.Drawing.Size(316, 13)
		Me.Label92.TabIndex = 483
		Me.Label92.Text = "Затраты на реализацию экологических программ (тыс. руб.)"
		'
		'mtbFinancialEnclosureCosts1F
		'
		Me.mtbFinancialEnclosureCosts1F.Location = New System.Drawing.Point(753, 1280)
		Me.mtbFinancialEnclosureCosts1F.Name = "mtbFinancialEnclosureCosts1F"
		Me.mtbFinancialEnclosureCosts1F.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts1F.TabIndex = 482
		'
		'mtbFinancialEnclosureCosts1P
		'
		Me.mtbFinancialEnclosureCosts1P.Location = New System.Drawing.Point(616, 1280)
		Me.mtbFinancialEnclosureCosts1P.Name = "mtbFinancialEnclosureCosts1P"
		Me.mtbFinancialEnclosureCosts1P.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts1P.TabIndex = 481
		'
		'Label91
		'
		Me.Label91.AutoSize = True
		Me.Label91.Location = New System.Drawing.Point(17, 1284)
		Me.Label91.Name = "Label91"
		Me.Label91.Size = New System.Drawing.Size(351, 13)
		Me.Label91.TabIndex = 480
		Me.Label91.Text = "Затраты на социальное обеспечение и здравоохранение (тыс. руб.)"
		'
		'Label50
		'
		Me.Label50.AutoSize = True
		Me.Label50.Location = New System.Drawing.Point(17, 1206)
		Me.Label50.Name = "Label50"
		Me.Label50.Size = New System.Drawing.Size(172, 13)
		Me.Label50.TabIndex = 477
		Me.Label50.Text = "Выплаты по кредитам и займам"
		'
		'Label49
		'
		Me.Label49.AutoSize = True
		Me.Label49.Location = New System.Drawing.Point(17, 426)
		Me.Label49.Name = "Label49"
		Me.Label49.Size = New System.Drawing.Size(102, 13)
		Me.Label49.TabIndex = 476
		Me.Label49.Text = "социальной сфере"
		'
		'MTB_Debit48F
		'
		Me.MTB_Debit48F.Location = New System.Drawing.Point(753, 33)
		Me.MTB_Debit48F.Name = "MTB_Debit48F"
		Me.MTB_Debit48F.ReadOnly = True
		Me.MTB_Debit48F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit48F.TabIndex = 475
		'
		'MTB_Debit48P
		'
		Me.MTB_Debit48P.Location = New System.Drawing.Point(616, 33)
		Me.MTB_Debit48P.Name = "MTB_Debit48P"
		Me.MTB_Debit48P.ReadOnly = True
		Me.MTB_Debit48P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit48P.TabIndex = 474
		'
		'Label48
		'
		Me.Label48.AutoSize = True
		Me.Label48.Location = New System.Drawing.Point(17, 36)
		Me.Label48.Name = "Label48"
		Me.Label48.Size = New System.Drawing.Size(352, 13)
		Me.Label48.TabIndex = 473
		Me.Label48.Text = " РАСХОДЫ ГОСУДАРСТВЕННОГО УНИТАРНОГО ПРЕДПРИЯТИЯ"
		'
		'MTB_Debit47F
		'
		Me.MTB_Debit47F.Location = New System.Drawing.Point(753, 1255)
		Me.MTB_Debit47F.Name = "MTB_Debit47F"
		Me.MTB_Debit47F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit47F.TabIndex = 472
		'
		'MTB_Debit47P
		'
		Me.MTB_Debit47P.Location = New System.Drawing.Point(616, 1255)
		Me.MTB_Debit47P.Name = "MTB_Debit47P"
		Me.MTB_Debit47P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit47P.TabIndex = 471
		'
		'Label36
		'
		Me.Label36.AutoSize = True
		Me.Label36.Location = New System.Drawing.Point(17, 1259)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(237, 13)
		Me.Label36.TabIndex = 470
		Me.Label36.Text = "Остатки средств на счетах на конец периода"
		'
		'MTB_Debit46F
		'
		Me.MTB_Debit46F.Location = New System.Drawing.Point(753, 1229)
		Me.MTB_Debit46F.Name = "MTB_Debit46F"
		Me.MTB_Debit46F.ReadOnly = True
		Me.MTB_Debit46F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit46F.TabIndex = 469
		'
		'MTB_Debit46P
		'
		Me.MTB_Debit46P.Location = New System.Drawing.Point(616, 1229)
		Me.MTB_Debit46P.Name = "MTB_Debit46P"
		Me.MTB_Debit46P.ReadOnly = True
		Me.MTB_Debit46P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit46P.TabIndex = 468
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.Location = New System.Drawing.Point(17, 1232)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(202, 13)
		Me.Label37.TabIndex = 467
		Me.Label37.Text = " ПРОФИЦИТ (ДЕФИЦИТ) БЮДЖЕТА"
		'
		'MTB_Debit45F
		'
		Me.MTB_Debit45F.Location = New System.Drawing.Point(753, 1203)
		Me.MTB_Debit45F.Name = "MTB_Debit45F"
		Me.MTB_Debit45F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit45F.TabIndex = 466
		'
		'MTB_Debit45P
		'
		Me.MTB_Debit45P.Location = New System.Drawing.Point(616, 1203)
		Me.MTB_Debit45P.Name = "MTB_Debit45P"
		Me.MTB_Debit45P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit45P.TabIndex = 465
		'
		'MTB_Debit44F
		'
		Me.MTB_Debit44F.Location = New System.Drawing.Point(753, 1177)
		Me.MTB_Debit44F.Name = "MTB_Debit44F"
		Me.MTB_Debit44F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit44F.TabIndex = 464
		'
		'MTB_Debit44P
		'
		Me.MTB_Debit44P.Location = New System.Drawing.Point(616, 1177)
		Me.MTB_Debit44P.Name = "MTB_Debit44P"
		Me.MTB_Debit44P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit44P.TabIndex = 463
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.Location = New System.Drawing.Point(17, 1180)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(332, 13)
		Me.Label38.TabIndex = 462
		Me.Label38.Text = "в том числе отчисления от прибыли в республиканский бюджет"
		'
		'MTB_Debit43F
		'
		Me.MTB_Debit43F.Location = New System.Drawing.Point(753, 1151)
		Me.MTB_Debit43F.Name = "MTB_Debit43F"
		Me.MTB_Debit43F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit43F.TabIndex = 461
		'
		'MTB_Debit43P
		'
		Me.MTB_Debit43P.Location = New System.Drawing.Point(616, 1151)
		Me.MTB_Debit43P.Name = "MTB_Debit43P"
		Me.MTB_Debit43P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit43P.TabIndex = 460
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.Location = New System.Drawing.Point(17, 1154)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(115, 13)
		Me.Label39.TabIndex = 459
		Me.Label39.Text = "Расчеты с бюджетом"
		'
		'MTB_Debit42F
		'
		Me.MTB_Debit42F.Location = New System.Drawing.Point(753, 1125)
		Me.MTB_Debit42F.Name = "MTB_Debit42F"
		Me.MTB_Debit42F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit42F.TabIndex = 458
		'
		'MTB_Debit42P
		'
		Me.MTB_Debit42P.Location = New System.Drawing.Point(616, 1125)
		Me.MTB_Debit42P.Name = "MTB_Debit42P"
		Me.MTB_Debit42P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit42P.TabIndex = 457
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.Location = New System.Drawing.Point(17, 1128)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(103, 13)
		Me.Label40.TabIndex = 456
		Me.Label40.Text = "Страховые взносы"
		'
		'MTB_Debit41F
		'
		Me.MTB_Debit41F.Location = New System.Drawing.Point(753, 1099)
		Me.MTB_Debit41F.Name = "MTB_Debit41F"
		Me.MTB_Debit41F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit41F.TabIndex = 455
		'
		'MTB_Debit41P
		'
		Me.MTB_Debit41P.Location = New System.Drawing.Point(616, 1099)
		Me.MTB_Debit41P.Name = "MTB_Debit41P"
		Me.MTB_Debit41P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit41P.TabIndex = 454
		'
		'Label41
		'
		Me.Label41.AutoSize = True
		Me.Label41.Location = New System.Drawing.Point(17, 1100)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(133, 13)
		Me.Label41.TabIndex = 453
		Me.Label41.Text = "Затраты на оплату труда"
		'
		'MTB_Debit40F
		'
		Me.MTB_Debit40F.Location = New System.Drawing.Point(753, 1073)
		Me.MTB_Debit40F.Name = "MTB_Debit40F"
		Me.MTB_Debit40F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit40F.TabIndex = 452
		'
		'MTB_Debit40P
		'
		Me.MTB_Debit40P.Location = New System.Drawing.Point(616, 1073)
		Me.MTB_Debit40P.Name = "MTB_Debit40P"
		Me.MTB_Debit40P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit40P.TabIndex = 451
		'
		'Label42
		'
		Me.Label42.AutoSize = True
		Me.Label42.Location = New System.Drawing.Point(17, 1074)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(141, 13)
		Me.Label42.TabIndex = 450
		Me.Label42.Text = "Непредвиденные расходы"
		'
		'MTB_Debit39F
		'
		Me.MTB_Debit39F.Location = New System.Drawing.Point(753, 1047)
		Me.MTB_Debit39F.Name = "MTB_Debit39F"
		Me.MTB_Debit39F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit39F.TabIndex = 449
		'
		'MTB_Debit39P
		'
		Me.MTB_Debit39P.Location = New System.Drawing.Point(616, 1047)
		Me.MTB_Debit39P.Name = "MTB_Debit39P"
		Me.MTB_Debit39P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit39P.TabIndex = 448
		'
		'Label43
		'
		Me.Label43.AutoSize = True
		Me.Label43.Location = New System.Drawing.Point(17, 1050)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(195, 13)
		Me.Label43.TabIndex = 447
		Me.Label43.Text = "прочие внереализационные расходы"
		'
		'MTB_Debit38F
		'
		Me.MTB_Debit38F.Location = New System.Drawing.Point(753, 1021)
		Me.MTB_Debit38F.Name = "MTB_Debit38F"
		Me.MTB_Debit38F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit38F.TabIndex = 446
		'
		'MTB_Debit38P
		'
		Me.MTB_Debit38P.Location = New System.Drawing.Point(616, 1021)
		Me.MTB_Debit38P.Name = "MTB_Debit38P"
		Me.MTB_Debit38P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit38P.TabIndex = 445
		'
		'Label44
		'
		Me.Label44.AutoSize = True
		Me.Label44.Location = New System.Drawing.Point(17, 1024)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(539, 13)
		Me.Label44.TabIndex = 444
		Me.Label44.Text = "суммы дебиторской задолженности, в отношении которой истек срок исковой давности " & _
			"и прочие долги"
		'
		'MTB_Debit37F
		'
		Me.MTB_Debit37F.Location = New System.Drawing.Point(753, 995)
		Me.MTB_Debit37F.Name = "MTB_Debit37F"
		Me.MTB_Debit37F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit37F.TabIndex = 443
		'
		'MTB_Debit37P
		'
		Me.MTB_Debit37P.Location = New System.Drawing.Point(616, 995)
		Me.MTB_Debit37P.Name = "MTB_Debit37P"
		Me.MTB_Debit37P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit37P.TabIndex = 442
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.Location = New System.Drawing.Point(17, 998)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(178, 13)
		Me.Label45.TabIndex = 441
		Me.Label45.Text = "выявленные убытки прошлых лет"
		'
		'MTB_Debit36F
		'
		Me.MTB_Debit36F.Location = New System.Drawing.Point(753, 969)
		Me.MTB_Debit36F.Name = "MTB_Debit36F"
		Me.MTB_Debit36F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit36F.TabIndex = 440
		'
		'MTB_Debit36P
		'
		Me.MTB_Debit36P.Location = New System.Drawing.Point(616, 969)
		Me.MTB_Debit36P.Name = "MTB_Debit36P"
		Me.MTB_Debit36P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit36P.TabIndex = 439
		'
		'Label46
		'
		Me.Label46.AutoSize = True
		Me.Label46.Location = New System.Drawing.Point(17, 972)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(568, 13)
		Me.Label46.TabIndex = 438
		Me.Label46.Text = "штрафы, пени, неустойки за нарушение условий договоров, возмещение причиненных ор" & _
			"ганизацией убытков"
		'
		'MTB_Debit35F
		'
		Me.MTB_Debit35F.Location = New System.Drawing.Point(753, 943)
		Me.MTB_Debit35F.Name = "MTB_Debit35F"
		Me.MTB_Debit35F.ReadOnly = True
		Me.MTB_Debit35F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit35F.TabIndex = 437
		'
		'MTB_Debit35P
		'
		Me.MTB_Debit35P.Location = New System.Drawing.Point(616, 943)
		Me.MTB_Debit35P.Name = "MTB_Debit35P"
		Me.MTB_Debit35P.ReadOnly = True
		Me.MTB_Debit35P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit35P.TabIndex = 436
		'
		'Label47
		'
		Me.Label47.AutoSize = True
		Me.Label47.Location = New System.Drawing.Point(17, 946)
		Me.Label47.Name = "Label47"
		Me.Label47.Size = New System.Drawing.Size(158, 13)
		Me.Label47.TabIndex = 435
		Me.Label47.Text = "Внереализационные расходы"
		'
		'MTB_Debit34F
		'
		Me.MTB_Debit34F.Location = New System.Drawing.Point(753, 917)
		Me.MTB_Debit34F.Name = "MTB_Debit34F"
		Me.MTB_Debit34F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit34F.TabIndex = 434
		'
		'MTB_Debit34P
		'
		Me.MTB_Debit34P.Location = New System.Drawing.Point(616, 917)
		Me.MTB_Debit34P.Name = "MTB_Debit34P"
		Me.MTB_Debit34P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit34P.TabIndex = 433
		'
		'Label51
		'
		Me.Label51.AutoSize = True
		Me.Label51.Location = New System.Drawing.Point(17, 920)
		Me.Label51.Name = "Label51"
		Me.Label51.Size = New System.Drawing.Size(167, 13)
		Me.Label51.TabIndex = 432
		Me.Label51.Text = "Прочие операционные расходы"
		'
		'MTB_Debit33F
		'
		Me.MTB_Debit33F.Location = New System.Drawing.Point(753, 891)
		Me.MTB_Debit33F.Name = "MTB_Debit33F"
		Me.MTB_Debit33F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit33F.TabIndex = 431
		'
		'MTB_Debit33P
		'
		Me.MTB_Debit33P.Location = New System.Drawing.Point(616, 891)
		Me.MTB_Debit33P.Name = "MTB_Debit33P"
		Me.MTB_Debit33P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit33P.TabIndex = 430
		'
		'Label52
		'
		Me.Label52.AutoSize = True
		Me.Label52.Location = New System.Drawing.Point(17, 894)
		Me.Label52.Name = "Label52"
		Me.Label52.Size = New System.Drawing.Size(104, 13)
		Me.Label52.TabIndex = 429
		Me.Label52.Text = "Проценты к уплате"
		'
		'MTB_Debit32F
		'
		Me.MTB_Debit32F.Location = New System.Drawing.Point(753, 865)
		Me.MTB_Debit32F.Name = "MTB_Debit32F"
		Me.MTB_Debit32F.ReadOnly = True
		Me.MTB_Debit32F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit32F.TabIndex = 428
		'
		'MTB_Debit32P
		'
		Me.MTB_Debit32P.Location = New System.Drawing.Point(616, 865)
		Me.MTB_Debit32P.Name = "MTB_Debit32P"
		Me.MTB_Debit32P.ReadOnly = True
		Me.MTB_Debit32P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit32P.TabIndex = 427
		'
		'Label53
		'
		Me.Label53.AutoSize = True
		Me.Label53.Location = New System.Drawing.Point(17, 868)
		Me.Label53.Name = "Label53"
		Me.Label53.Size = New System.Drawing.Size(129, 13)
		Me.Label53.TabIndex = 426
		Me.Label53.Text = "Операционные расходы"
		'
		'MTB_Debit31F
		'
		Me.MTB_Debit31F.Location = New System.Drawing.Point(753, 839)
		Me.MTB_Debit31F.Name = "MTB_Debit31F"
		Me.MTB_Debit31F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit31F.TabIndex = 425
		'
		'MTB_Debit31P
		'
		Me.MTB_Debit31P.Location = New System.Drawing.Point(616, 839)
		Me.MTB_Debit31P.Name = "MTB_Debit31P"
		Me.MTB_Debit31P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit31P.TabIndex = 424
		'
		'Label54
		'
		Me.Label54.AutoSize = True
		Me.Label54.Location = New System.Drawing.Point(17, 842)
		Me.Label54.Name = "Label54"
		Me.Label54.Size = New System.Drawing.Size(138, 13)
		Me.Label54.TabIndex = 423
		Me.Label54.Text = "Управленческие расходы"
		'
		'MTB_Debit30F
		'
		Me.MTB_Debit30F.Location = New System.Drawing.Point(753, 813)
		Me.MTB_Debit30F.Name = "MTB_Debit30F"
		Me.MTB_Debit30F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit30F.TabIndex = 422
		'
		'MTB_Debit30P
		'
		Me.MTB_Debit30P.Location = New System.Drawing.Point(616, 813)
		Me.MTB_Debit30P.Name = "MTB_Debit30P"
		Me.MTB_Debit30P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit30P.TabIndex = 421
		'
		'Label55
		'
		Me.Label55.AutoSize = True
		Me.Label55.Location = New System.Drawing.Point(17, 816)
		Me.Label55.Name = "Label55"
		Me.Label55.Size = New System.Drawing.Size(129, 13)
		Me.Label55.TabIndex = 420
		Me.Label55.Text = "Коммерческие расходы"
		'
		'MTB_Debit29F
		'
		Me.MTB_Debit29F.Location = New System.Drawing.Point(753, 787)
		Me.MTB_Debit29F.Name = "MTB_Debit29F"
		Me.MTB_Debit29F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit29F.TabIndex = 419
		'
		'MTB_Debit29P
		'
		Me.MTB_Debit29P.Location = New System.Drawing.Point(616, 787)
		Me.MTB_Debit29P.Name = "MTB_Debit29P"
		Me.MTB_Debit29P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit29P.TabIndex = 418
		'
		'Label56
		'
		Me.Label56.AutoSize = True
		Me.Label56.Location = New System.Drawing.Point(17, 790)
		Me.Label56.Name = "Label56"
		Me.Label56.Size = New System.Drawing.Size(264, 13)
		Me.Label56.TabIndex = 417
		Me.Label56.Text = "Расходы на производство продукции, работ, услуг"
		'
		'MTB_Debit28F
		'
		Me.MTB_Debit28F.Location = New System.Drawing.Point(753, 761)
		Me.MTB_Debit28F.Name = "MTB_Debit28F"
		Me.MTB_Debit28F.ReadOnly = True
		Me.MTB_Debit28F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit28F.TabIndex = 416
		'
		'MTB_Debit28P
		'
		Me.MTB_Debit28P.Location = New System.Drawing.Point(616, 761)
		Me.MTB_Debit28P.Name = "MTB_Debit28P"
		Me.MTB_Debit28P.ReadOnly = True
		Me.MTB_Debit28P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit28P.TabIndex = 415
		'
		'Label57
		'
		Me.Label57.AutoSize = True
		Me.Label57.Location = New System.Drawing.Point(17, 759)
		Me.Label57.Name = "Label57"
		Me.Label57.Size = New System.Drawing.Size(119, 26)
		Me.Label57.TabIndex = 414
		Me.Label57.Text = "ТЕКУЩИЕ РАСХОДЫ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе:"
		'
		'MTB_Debit27F
		'
		Me.MTB_Debit27F.Location = New System.Drawing.Point(753, 735)
		Me.MTB_Debit27F.Name = "MTB_Debit27F"
		Me.MTB_Debit27F.ReadOnly = True
		Me.MTB_Debit27F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit27F.TabIndex = 413
		Me.MTB_Debit27F.Visible = False
		'
		'MTB_Debit27P
		'
		Me.MTB_Debit27P.Location = New System.Drawing.Point(616, 735)
		Me.MTB_Debit27P.Name = "MTB_Debit27P"
		Me.MTB_Debit27P.ReadOnly = True
		Me.MTB_Debit27P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit27P.TabIndex = 412
		Me.MTB_Debit27P.Visible = False
		'
		'Label58
		'
		Me.Label58.AutoSize = True
		Me.Label58.Location = New System.Drawing.Point(17, 738)
		Me.Label58.Name = "Label58"
		Me.Label58.Size = New System.Drawing.Size(98, 13)
		Me.Label58.TabIndex = 411
		Me.Label58.Text = "Текущие расходы"
		Me.Label58.Visible = False
		'
		'MTB_Debit26F
		'
		Me.MTB_Debit26F.Location = New System.Drawing.Point(753, 709)
		Me.MTB_Debit26F.Name = "MTB_Debit26F"
		Me.MTB_Debit26F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit26F.TabIndex = 410
		'
		'MTB_Debit26P
		'
		Me.MTB_Debit26P.Location = New System.Drawing.Point(616, 709)
		Me.MTB_Debit26P.Name = "MTB_Debit26P"
		Me.MTB_Debit26P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit26P.TabIndex = 409
		'
		'Label59
		'
		Me.Label59.AutoSize = True
		Me.Label59.Location = New System.Drawing.Point(17, 712)
		Me.Label59.Name = "Label59"
		Me.Label59.Size = New System.Drawing.Size(102, 13)
		Me.Label59.TabIndex = 408
		Me.Label59.Text = "прочих источников"
		'
		'MTB_Debit25F
		'
		Me.MTB_Debit25F.Location = New System.Drawing.Point(753, 683)
		Me.MTB_Debit25F.Name = "MTB_Debit25F"
		Me.MTB_Debit25F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit25F.TabIndex = 407
		'
		'MTB_Debit25P
		'
		Me.MTB_Debit25P.Location = New System.Drawing.Point(616, 683)
		Me.MTB_Debit25P.Name = "MTB_Debit25P"
		Me.MTB_Debit25P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit25P.TabIndex = 406
		'
		'Label60
		'
		Me.Label60.AutoSize = True
		Me.Label60.Location = New System.Drawing.Point(17, 686)
		Me.Label60.Name = "Label60"
		Me.Label60.Size = New System.Drawing.Size(101, 13)
		Me.Label60.TabIndex = 405
		Me.Label60.Text = "займов (кредитов)"
		'
		'MTB_Debit24F
		'
		Me.MTB_Debit24F.Location = New System.Drawing.Point(753, 657)
		Me.MTB_Debit24F.Name = "MTB_Debit24F"
		Me.MTB_Debit24F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit24F.TabIndex = 404
		'
		'MTB_Debit24P
		'
		Me.MTB_Debit24P.Location = New System.Drawing.Point(616, 657)
		Me.MTB_Debit24P.Name = "MTB_Debit24P"
		Me.MTB_Debit24P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit24P.TabIndex = 403
		'
		'Label61
		'
		Me.Label61.AutoSize = True
		Me.Label61.Location = New System.Drawing.Point(17, 660)
		Me.Label61.Name = "Label61"
		Me.Label61.Size = New System.Drawing.Size(149, 13)
		Me.Label61.TabIndex = 402
		Me.Label61.Text = "республиканского бюджета"
		'
		'MTB_Debit23F
		'
		Me.MTB_Debit23F.Location = New System.Drawing.Point(753, 631)
		Me.MTB_Debit23F.Name = "MTB_Debit23F"
		Me.MTB_Debit23F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit23F.TabIndex = 401
		'
		'MTB_Debit23P
		'
		Me.MTB_Debit23P.Location = New System.Drawing.Point(616, 631)
		Me.MTB_Debit23P.Name = "MTB_Debit23P"
		Me.MTB_Debit23P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit23P.TabIndex = 400
		'
		'Label62
		'
		Me.Label62.AutoSize = True
		Me.Label62.Location = New System.Drawing.Point(17, 634)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(74, 13)
		Me.Label62.TabIndex = 399
		Me.Label62.Text = "амортизации"
		'
		'MTB_Debit22F
		'
		Me.MTB_Debit22F.Location = New System.Drawing.Point(753, 605)
		Me.MTB_Debit22F.Name = "MTB_Debit22F"
		Me.MTB_Debit22F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit22F.TabIndex = 398
		'
		'MTB_Debit22P
		'
		Me.MTB_Debit22P.Location = New System.Drawing.Point(616, 605)
		Me.MTB_Debit22P.Name = "MTB_Debit22P"
		Me.MTB_Debit22P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit22P.TabIndex = 397
		'
		'Label63
		'
		Me.Label63.AutoSize = True
		Me.Label63.Location = New System.Drawing.Point(17, 608)
		Me.Label63.Name = "Label63"
		Me.Label63.Size = New System.Drawing.Size(88, 13)
		Me.Label63.TabIndex = 396
		Me.Label63.Text = "чистой прибыли"
		'
		'MTB_Debit21F
		'
		Me.MTB_Debit21F.Location = New System.Drawing.Point(753, 579)
		Me.MTB_Debit21F.Name = "MTB_Debit21F"
		Me.MTB_Debit21F.ReadOnly = True
		Me.MTB_Debit21F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit21F.TabIndex = 395
		'
		'MTB_Debit21P
		'
		Me.MTB_Debit21P.Location = New System.Drawing.Point(616, 579)
		Me.MTB_Debit21P.Name = "MTB_Debit21P"
		Me.MTB_Debit21P.ReadOnly = True
		Me.MTB_Debit21P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit21P.TabIndex = 394
		'
		'Label64
		'
		Me.Label64.AutoSize = True
		Me.Label64.Location = New System.Drawing.Point(17, 577)
		Me.Label64.Name = "Label64"
		Me.Label64.Size = New System.Drawing.Size(202, 26)
		Me.Label64.TabIndex = 393
		Me.Label64.Text = "КАПИТАЛЬНЫЕ РАСХОДЫ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе осуществляемые з" & _
			"а счет:"
		'
		'MTB_Debit20F
		'
		Me.MTB_Debit20F.Location = New System.Drawing.Point(753, 553)
		Me.MTB_Debit20F.Name = "MTB_Debit20F"
		Me.MTB_Debit20F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit20F.TabIndex = 392
		'
		'MTB_Debit20P
		'
		Me.MTB_Debit20P.Location = New System.Drawing.Point(616, 553)
		Me.MTB_Debit20P.Name = "MTB_Debit20P"
		Me.MTB_Debit20P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit20P.TabIndex = 391
		'
		'Label65
		'
		Me.Label65.AutoSize = True
		Me.Label65.Location = New System.Drawing.Point(17, 556)
		Me.Label65.Name = "Label65"
		Me.Label65.Size = New System.Drawing.Size(105, 13)
		Me.Label65.TabIndex = 390
		Me.Label65.Text = " социальной сфере"
		'
		'MTB_Debit19F
		'
		Me.MTB_Debit19F.Location = New System.Drawing.Point(753, 527)
		Me.MTB_Debit19F.Name = "MTB_Debit19F"
		Me.MTB_Debit19F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit19F.TabIndex = 389
		'
		'MTB_Debit19P
		'
		Me.MTB_Debit19P.Location = New System.Drawing.Point(616, 527)
		Me.MTB_Debit19P.Name = "MTB_Debit19P"
		Me.MTB_Debit19P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit19P.TabIndex = 388
		'
		'Label66
		'
		Me.Label66.AutoSize = True
		Me.Label66.Location = New System.Drawing.Point(17, 530)
		Me.Label66.Name = "Label66"
		Me.Label66.Size = New System.Drawing.Size(184, 13)
		Me.Label66.TabIndex = 387
		Me.Label66.Text = "финансово-инвестиционной сфере"
		'
		'MTB_Debit18F
		'
		Me.MTB_Debit18F.Location = New System.Drawing.Point(753, 501)
		Me.MTB_Debit18F.Name = "MTB_Debit18F"
		Me.MTB_Debit18F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit18F.TabIndex = 386
		'
		'MTB_Debit18P
		'
		Me.MTB_Debit18P.Location = New System.Drawing.Point(616, 501)
		Me.MTB_Debit18P.Name = "MTB_Debit18P"
		Me.MTB_Debit18P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit18P.TabIndex = 385
		'
		'Label67
		'
		Me.Label67.AutoSize = True
		Me.Label67.Location = New System.Drawing.Point(17, 504)
		Me.Label67.Name = "Label67"
		Me.Label67.Size = New System.Drawing.Size(137, 13)
		Me.Label67.TabIndex = 384
		Me.Label67.Text = "производственной сфере"
		'
		'MTB_Debit17F
		'
		Me.MTB_Debit17F.Location = New System.Drawing.Point(753, 475)
		Me.MTB_Debit17F.Name = "MTB_Debit17F"
		Me.MTB_Debit17F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit17F.TabIndex = 383
		'
		'MTB_Debit17P
		'
		Me.MTB_Debit17P.Location = New System.Drawing.Point(616, 475)
		Me.MTB_Debit17P.Name = "MTB_Debit17P"
		Me.MTB_Debit17P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit17P.TabIndex = 382
		'
		'Label68
		'
		Me.Label68.AutoSize = True
		Me.Label68.Location = New System.Drawing.Point(17, 478)
		Me.Label68.Name = "Label68"
		Me.Label68.Size = New System.Drawing.Size(167, 13)
		Me.Label68.TabIndex = 381
		Me.Label68.Text = "снабженческо-сбытовой сфере"
		'
		'MTB_Debit16F
		'
		Me.MTB_Debit16F.Location = New System.Drawing.Point(753, 449)
		Me.MTB_Debit16F.Name = "MTB_Debit16F"
		Me.MTB_Debit16F.ReadOnly = True
		Me.MTB_Debit16F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit16F.TabIndex = 380
		'
		'MTB_Debit16P
		'
		Me.MTB_Debit16P.Location = New System.Drawing.Point(616, 449)
		Me.MTB_Debit16P.Name = "MTB_Debit16P"
		Me.MTB_Debit16P.ReadOnly = True
		Me.MTB_Debit16P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit16P.TabIndex = 379
		'
		'Label69
		'
		Me.Label69.AutoSize = True
		Me.Label69.Location = New System.Drawing.Point(17, 448)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(127, 26)
		Me.Label69.TabIndex = 378
		Me.Label69.Text = "Финансовые вложения" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе в:"
		'
		'MTB_Debit15F
		'
		Me.MTB_Debit15F.Location = New System.Drawing.Point(753, 423)
		Me.MTB_Debit15F.Name = "MTB_Debit15F"
		Me.MTB_Debit15F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit15F.TabIndex = 377
		'
		'MTB_Debit15P
		'
		Me.MTB_Debit15P.Location = New System.Drawing.Point(616, 423)
		Me.MTB_Debit15P.Name = "MTB_Debit15P"
		Me.MTB_Debit15P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit15P.TabIndex = 376
		'
		'MTB_Debit14F
		'
		Me.MTB_Debit14F.Location = New System.Drawing.Point(753, 397)
		Me.MTB_Debit14F.Name = "MTB_Debit14F"
		Me.MTB_Debit14F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit14F.TabIndex = 375
		'
		'MTB_Debit14P
		'
		Me.MTB_Debit14P.Location = New System.Drawing.Point(616, 397)
		Me.MTB_Debit14P.Name = "MTB_Debit14P"
		Me.MTB_Debit14P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit14P.TabIndex = 374
		'
		'Label70
		'
		Me.Label70.AutoSize = True
		Me.Label70.Location = New System.Drawing.Point(17, 399)
		Me.Label70.Name = "Label70"
		Me.Label70.Size = New System.Drawing.Size(184, 13)
		Me.Label70.TabIndex = 373
		Me.Label70.Text = "финансово-инвестиционной сфере"
		'
		'MTB_Debit13F
		'
		Me.MTB_Debit13F.Location = New System.Drawing.Point(753, 371)
		Me.MTB_Debit13F.Name = "MTB_Debit13F"
		Me.MTB_Debit13F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit13F.TabIndex = 372
		'
		'MTB_Debit13P
		'
		Me.MTB_Debit13P.Location = New System.Drawing.Point(616, 371)
		Me.MTB_Debit13P.Name = "MTB_Debit13P"
		Me.MTB_Debit13P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit13P.TabIndex = 371
		'
		'Label71
		'
		Me.Label71.AutoSize = True
		Me.Label71.Location = New System.Drawing.Point(17, 373)
		Me.Label71.Name = "Label71"
		Me.Label71.Size = New System.Drawing.Size(137, 13)
		Me.Label71.TabIndex = 370
		Me.Label71.Text = "производственной сфере"
		'
		'MTB_Debit12F
		'
		Me.MTB_Debit12F.Location = New System.Drawing.Point(753, 345)
		Me.MTB_Debit12F.Name = "MTB_Debit12F"
		Me.MTB_Debit12F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit12F.TabIndex = 369
		'
		'MTB_Debit12P
		'
		Me.MTB_Debit12P.Location = New System.Drawing.Point(616, 345)
		Me.MTB_Debit12P.Name = "MTB_Debit12P"
		Me.MTB_Debit12P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit12P.TabIndex = 368
		'
		'Label72
		'
		Me.Label72.AutoSize = True
		Me.Label72.Location = New System.Drawing.Point(17, 348)
		Me.Label72.Name = "Label72"
		Me.Label72.Size = New System.Drawing.Size(167, 13)
		Me.Label72.TabIndex = 367
		Me.Label72.Text = "снабженческо-сбытовой сфере"
		'
		'MTB_Debit11F
		'
		Me.MTB_Debit11F.Location = New System.Drawing.Point(753, 319)
		Me.MTB_Debit11F.Name = "MTB_Debit11F"
		Me.MTB_Debit11F.ReadOnly = True
		Me.MTB_Debit11F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit11F.TabIndex = 366
		'
		'MTB_Debit11P
		'
		Me.MTB_Debit11P.Location = New System.Drawing.Point(616, 319)
		Me.MTB_Debit11P.Name = "MTB_Debit11P"
		Me.MTB_Debit11P.ReadOnly = True
		Me.MTB_Debit11P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit11P.TabIndex = 365
		'
		'Label73
		'
		Me.Label73.AutoSize = True
		Me.Label73.Location = New System.Drawing.Point(17, 314)
		Me.Label73.Name = "Label73"
		Me.Label73.Size = New System.Drawing.Size(294, 26)
		Me.Label73.TabIndex = 364
		Me.Label73.Text = "Расходы на проведение реконструкции и модернизации" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе в:"
		'
		'MTB_Debit10F
		'
		Me.MTB_Debit10F.Location = New System.Drawing.Point(753, 293)
		Me.MTB_Debit10F.Name = "MTB_Debit10F"
		Me.MTB_Debit10F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit10F.TabIndex = 363
		'
		'MTB_Debit10P
		'
		Me.MTB_Debit10P.Location = New System.Drawing.Point(616, 293)
		Me.MTB_Debit10P.Name = "MTB_Debit10P"
		Me.MTB_Debit10P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit10P.TabIndex = 362
		'
		'Label74
		'
		Me.Label74.AutoSize = True
		Me.Label74.Location = New System.Drawing.Point(17, 295)
		Me.Label74.Name = "Label74"
		Me.Label74.Size = New System.Drawing.Size(102, 13)
		Me.Label74.TabIndex = 361
		Me.Label74.Text = "социальной сфере"
		'
		'MTB_Debit09F
		'
		Me.MTB_Debit09F.Location = New System.Drawing.Point(753, 267)
		Me.MTB_Debit09F.Name = "MTB_Debit09F"
		Me.MTB_Debit09F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit09F.TabIndex = 360
		'
		'MTB_Debit09P
		'
		Me.MTB_Debit09P.Location = New System.Drawing.Point(616, 267)
		Me.MTB_Debit09P.Name = "MTB_Debit09P"
		Me.MTB_Debit09P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit09P.TabIndex = 359
		'
		'Label75
		'
		Me.Label75.AutoSize = True
		Me.Label75.Location = New System.Drawing.Point(17, 270)
		Me.Label75.Name = "Label75"
		Me.Label75.Size = New System.Drawing.Size(184, 13)
		Me.Label75.TabIndex = 358
		Me.Label75.Text = "финансово-инвестиционной сфере"
		'
		'MTB_Debit08F
		'
		Me.MTB_Debit08F.Location = New System.Drawing.Point(753, 241)
		Me.MTB_Debit08F.Name = "MTB_Debit08F"
		Me.MTB_Debit08F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit08F.TabIndex = 357
		'
		'MTB_Debit08P
		'
		Me.MTB_Debit08P.Location = New System.Drawing.Point(616, 241)
		Me.MTB_Debit08P.Name = "MTB_Debit08P"
		Me.MTB_Debit08P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit08P.TabIndex = 356
		'
		'Label76
		'
		Me.Label76.AutoSize = True
		Me.Label76.Location = New System.Drawing.Point(17, 244)
		Me.Label76.Name = "Label76"
		Me.Label76.Size = New System.Drawing.Size(137, 13)
		Me.Label76.TabIndex = 355
		Me.Label76.Text = "производственной сфере"
		'
		'MTB_Debit07F
		'
		Me.MTB_Debit07F.Location = New System.Drawing.Point(753, 215)
		Me.MTB_Debit07F.Name = "MTB_Debit07F"
		Me.MTB_Debit07F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit07F.TabIndex = 354
		'
		'MTB_Debit07P
		'
		Me.MTB_Debit07P.Location = New System.Drawing.Point(616, 215)
		Me.MTB_Debit07P.Name = "MTB_Debit07P"
		Me.MTB_Debit07P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit07P.TabIndex = 353
		'
		'Label77
		'
		Me.Label77.AutoSize = True
		Me.Label77.Location = New System.Drawing.Point(17, 218)
		Me.Label77.Name = "Label77"
		Me.Label77.Size = New System.Drawing.Size(167, 13)
		Me.Label77.TabIndex = 352
		Me.Label77.Text = "снабженческо-сбытовой сфере"
		'
		'MTB_Debit06F
		'
		Me.MTB_Debit06F.Location = New System.Drawing.Point(753, 189)
		Me.MTB_Debit06F.Name = "MTB_Debit06F"
		Me.MTB_Debit06F.ReadOnly = True
		Me.MTB_Debit06F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit06F.TabIndex = 351
		'
		'MTB_Debit06P
		'
		Me.MTB_Debit06P.Location = New System.Drawing.Point(616, 189)
		Me.MTB_Debit06P.Name = "MTB_Debit06P"
		Me.MTB_Debit06P.ReadOnly = True
		Me.MTB_Debit06P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit06P.TabIndex = 350
		'
		'Label78
		'
		Me.Label78.AutoSize = True
		Me.Label78.Location = New System.Drawing.Point(17, 189)
		Me.Label78.Name = "Label78"
		Me.Label78.Size = New System.Drawing.Size(278, 26)
		Me.Label78.TabIndex = 349
		Me.Label78.Text = "Расходы на создание либо приобретение имущества" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе в:"
		'
		'MTB_Debit05F
		'
		Me.MTB_Debit05F.Location = New System.Drawing.Point(753, 163)
		Me.MTB_Debit05F.Name = "MTB_Debit05F"
		Me.MTB_Debit05F.ReadOnly = True
		Me.MTB_Debit05F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit05F.TabIndex = 348
		'
		'MTB_Debit05P
		'
		Me.MTB_Debit05P.Location = New System.Drawing.Point(616, 163)
		Me.MTB_Debit05P.Name = "MTB_Debit05P"
		Me.MTB_Debit05P.ReadOnly = True
		Me.MTB_Debit05P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit05P.TabIndex = 347
		'
		'Label79
		'
		Me.Label79.AutoSize = True
		Me.Label79.Location = New System.Drawing.Point(17, 166)
		Me.Label79.Name = "Label79"
		Me.Label79.Size = New System.Drawing.Size(102, 13)
		Me.Label79.TabIndex = 346
		Me.Label79.Text = "социальной сфере"
		'
		'MTB_Debit04F
		'
		Me.MTB_Debit04F.Location = New System.Drawing.Point(753, 137)
		Me.MTB_Debit04F.Name = "MTB_Debit04F"
		Me.MTB_Debit04F.ReadOnly = True
		Me.MTB_Debit04F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit04F.TabIndex = 345
		'
		'MTB_Debit04P
		'
		Me.MTB_Debit04P.Location = New System.Drawing.Point(616, 137)
		Me.MTB_Debit04P.Name = "MTB_Debit04P"
		Me.MTB_Debit04P.ReadOnly = True
		Me.MTB_Debit04P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit04P.TabIndex = 344
		'
		'Label80
		'
		Me.Label80.AutoSize = True
		Me.Label80.Location = New System.Drawing.Point(17, 140)
		Me.Label80.Name = "Label80"
		Me.Label80.Size = New System.Drawing.Size(184, 13)
		Me.Label80.TabIndex = 343
		Me.Label80.Text = "финансово-инвестиционной сфере"
		'
		'MTB_Debit03F
		'
		Me.MTB_Debit03F.Location = New System.Drawing.Point(753, 111)
		Me.MTB_Debit03F.Name = "MTB_Debit03F"
		Me.MTB_Debit03F.ReadOnly = True
		Me.MTB_Debit03F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit03F.TabIndex = 342
		'
		'MTB_Debit03P
		'
		Me.MTB_Debit03P.Location = New System.Drawing.Point(616, 111)
		Me.MTB_Debit03P.Name = "MTB_Debit03P"
		Me.MTB_Debit03P.ReadOnly = True
		Me.MTB_Debit03P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit03P.TabIndex = 341
		'
		'Label81
		'
		Me.Label81.AutoSize = True
		Me.Label81.Location = New System.Drawing.Point(17, 114)
		Me.Label81.Name = "Label81"
		Me.Label81.Size = New System.Drawing.Size(137, 13)
		Me.Label81.TabIndex = 340
		Me.Label81.Text = "производственной сфере"
		'
		'MTB_Debit02F
		'
		Me.MTB_Debit02F.Location = New System.Drawing.Point(753, 85)
		Me.MTB_Debit02F.Name = "MTB_Debit02F"
		Me.MTB_Debit02F.ReadOnly = True
		Me.MTB_Debit02F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit02F.TabIndex = 339
		'
		'MTB_Debit02P
		'
		Me.MTB_Debit02P.Location = New System.Drawing.Point(616, 85)
		Me.MTB_Debit02P.Name = "MTB_Debit02P"
		Me.MTB_Debit02P.ReadOnly = True
		Me.MTB_Debit02P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit02P.TabIndex = 338
		'
		'Label82
		'
		Me.Label82.AutoSize = True
		Me.Label82.Location = New System.Drawing.Point(17, 88)
		Me.Label82.Name = "Label82"
		Me.Label82.Size = New System.Drawing.Size(167, 13)
		Me.Label82.TabIndex = 337
		Me.Label82.Text = "снабженческо-сбытовой сфере"
		'
		'MTB_Debit01F
		'
		Me.MTB_Debit01F.Location = New System.Drawing.Point(753, 59)
		Me.MTB_Debit01F.Name = "MTB_Debit01F"
		Me.MTB_Debit01F.ReadOnly = True
		Me.MTB_Debit01F.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit01F.TabIndex = 336
		'
		'MTB_Debit01P
		'
		Me.MTB_Debit01P.Location = New System.Drawing.Point(616, 59)
		Me.MTB_Debit01P.Name = "MTB_Debit01P"
		Me.MTB_Debit01P.ReadOnly = True
		Me.MTB_Debit01P.Size = New System.Drawing.Size(120, 20)
		Me.MTB_Debit01P.TabIndex = 335
		'
		'Label83
		'
		Me.Label83.AutoSize = True
		Me.Label83.Location = New System.Drawing.Point(613, 13)
		Me.Label83.Name = "Label83"
		Me.Label83.Size = New System.Drawing.Size(78, 13)
		Me.Label83.TabIndex = 334
		Me.Label83.Text = "Планируемые"
		'
		'Label84
		'
		Me.Label84.AutoSize = True
		Me.Label84.Location = New System.Drawing.Point(750, 13)
		Me.Label84.Name = "Label84"
		Me.Label84.Size = New System.Drawing.Size(76, 13)
		Me.Label84.TabIndex = 333
		Me.Label84.Text = "Фактические"
		'
		'Label85
		'
		Me.Label85.AutoSize = True
		Me.Label85.Location = New System.Drawing.Point(17, 58)
		Me.Label85.Name = "Label85"
		Me.Label85.Size = New System.Drawing.Size(149, 26)
		Me.Label85.TabIndex = 332
		Me.Label85.Text = "КАПИТАЛЬНЫЕ РАСХОДЫ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в том числе в:"
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.Panel2)
		Me.TabPage3.Location = New System.Drawing.Point(4, 22)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage3.Size = New System.Drawing.Size(911, 274)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "Объемы производства "
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'Panel2
		'
		Me.Panel2.AutoScroll = True
		Me.Panel2.AutoSize = True
		Me.Panel2.BackColor = System.Drawing.Color.Beige
		Me.Panel2.Controls.Add(Me.DGV_EstateProductionVolume)
		Me.Panel2.Controls.Add(Me.Button15)
		Me.Panel2.Controls.Add(Me.Button14)
		Me.Panel2.Controls.Add(Me.Button13)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Location = New System.Drawing.Point(3, 3)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(905, 268)
		Me.Panel2.TabIndex = 0
		'
		'DGV_EstateProductionVolume
		'
		Me.DGV_EstateProductionVolume.AllowUserToAddRows = False
		Me.DGV_EstateProductionVolume.AllowUserToDeleteRows = False
		Me.DGV_EstateProductionVolume.AllowUserToOrderColumns = True
		Me.DGV_EstateProductionVolume.AllowUserToResizeRows = False
		Me.DGV_EstateProductionVolume.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DGV_EstateProductionVolume.BackgroundColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DGV_EstateProductionVolume.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
		Me.DGV_EstateProductionVolume.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DGV_EstateProductionVolume.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.Column1})
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DGV_EstateProductionVolume.DefaultCellStyle = DataGridViewCellStyle14
		Me.DGV_EstateProductionVolume.Location = New System.Drawing.Point(3, 39)
		Me.DGV_EstateProductionVolume.MultiSelect = False
		Me.DGV_EstateProductionVolume.Name = "DGV_EstateProductionVolume"
		Me.DGV_EstateProductionVolume.ReadOnly = True
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle15.NullValue = "1"
		DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DGV_EstateProductionVolume.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
		Me.DGV_EstateProductionVolume.Size = New System.Drawing.Size(899, 624)
		Me.DGV_EstateProductionVolume.TabIndex = 11
		'
		'DataGridViewTextBoxColumn17
		'
		Me.DataGridViewTextBoxColumn17.FillWeight = 200.0!
		Me.DataGridViewTextBoxColumn17.HeaderText = "Вид деятельности"
		Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
		Me.DataGridViewTextBoxColumn17.ReadOnly = True
		Me.DataGridViewTextBoxColumn17.Width = 300
		'
		'DataGridViewTextBoxColumn18
		'
		Me.DataGridViewTextBoxColumn18.FillWeight = 120.0!
		Me.DataGridViewTextBoxColumn18.HeaderText = "Объем производства (план)"
		Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
		Me.DataGridViewTextBoxColumn18.ReadOnly = True
		Me.DataGridViewTextBoxColumn18.Width = 200
		'
		'Column1
		'
		Me.Column1.HeaderText = "Объем производства (факт)"
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.Width = 200
		'
		'Button15
		'
		Me.Button15.Location = New System.Drawing.Point(154, 10)
		Me.Button15.Name = "Button15"
		Me.Button15.Size = New System.Drawing.Size(75, 23)
		Me.Button15.TabIndex = 10
		Me.Button15.Text = "Удалить"
		Me.Button15.UseVisualStyleBackColor = True
		'
		'Button14
		'
		Me.Button14.Location = New System.Drawing.Point(79, 10)
		Me.Button14.Name = "Button14"
		Me.Button14.Size = New System.Drawing.Size(75, 23)
		Me.Button14.TabIndex = 9
		Me.Button14.Text = "Изменить"
		Me.Button14.UseVisualStyleBackColor = True
		'
		'Button13
		'
		Me.Button13.Location = New System.Drawing.Point(3, 10)
		Me.Button13.Name = "Button13"
		Me.Button13.Size = New System.Drawing.Size(75, 23)
		Me.Button13.TabIndex = 8
		Me.Button13.Text = "Добавить"
		Me.Button13.UseVisualStyleBackColor = True
		'
		'mtbFinancialEnclosureCosts3F
		'
		Me.mtbFinancialEnclosureCosts3F.Location = New System.Drawing.Point(199, 430)
		Me.mtbFinancialEnclosureCosts3F.Name = "mtbFinancialEnclosureCosts3F"
		Me.mtbFinancialEnclosureCosts3F.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts3F.TabIndex = 488
		'
		'mtbFinancialEnclosureCosts3P
		'
		Me.mtbFinancialEnclosureCosts3P.Location = New System.Drawing.Point(199, 404)
		Me.mtbFinancialEnclosureCosts3P.Name = "mtbFinancialEnclosureCosts3P"
		Me.mtbFinancialEnclosureCosts3P.Size = New System.Drawing.Size(120, 20)
		Me.mtbFinancialEnclosureCosts3P.TabIndex = 487
		'
		'Label87
		'
		Me.Label87.AutoSize = True
		Me.Label87.Location = New System.Drawing.Point(173, 352)
		Me.Label87.Name = "Label87"
		Me.Label87.Size = New System.Drawing.Size(19, 13)
		Me.Label87.TabIndex = 145
		Me.Label87.Text = "----"
		Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label88
		'
		Me.Label88.AutoSize = True
		Me.Label88.Location = New System.Drawing.Point(11, 346)
		Me.Label88.Name = "Label88"
		Me.Label88.Size = New System.Drawing.Size(117, 26)
		Me.Label88.TabIndex = 144
		Me.Label88.Text = "Среднесписоч. числ., " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "чел. (план)"
		'
		'mtbAvgEmployeeCountP
		'
		Me.mtbAvgEmployeeCountP.Location = New System.Drawing.Point(199, 349)
		Me.mtbAvgEmployeeCountP.Name = "mtbAvgEmployeeCountP"
		Me.mtbAvgEmployeeCountP.Size = New System.Drawing.Size(120, 20)
		Me.mtbAvgEmployeeCountP.TabIndex = 146
		'
		'mtbAvgEmployeeCountF
		'
		Me.mtbAvgEmployeeCountF.Location = New System.Drawing.Point(199, 375)
		Me.mtbAvgEmployeeCountF.Name = "mtbAvgEmployeeCountF"
		Me.mtbAvgEmployeeCountF.Size = New System.Drawing.Size(120, 20)
		Me.mtbAvgEmployeeCountF.TabIndex = 149
		'
		'Label89
		'
		Me.Label89.AutoSize = True
		Me.Label89.Location = New System.Drawing.Point(173, 379)
		Me.Label89.Name = "Label89"
		Me.Label89.Size = New System.Drawing.Size(19, 13)
		Me.Label89.TabIndex = 148
		Me.Label89.Text = "----"
		Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label90
		'
		Me.Label90.AutoSize = True
		Me.Label90.Location = New System.Drawing.Point(11, 374)
		Me.Label90.Name = "Label90"
		Me.Label90.Size = New System.Drawing.Size(117, 26)
		Me.Label90.TabIndex = 147
		Me.Label90.Text = "Среднесписоч. числ., " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "чел. (факт)"
		'
		'Label98
		'
		Me.Label98.AutoSize = True
		Me.Label98.Location = New System.Drawing.Point(173, 433)
		Me.Label98.Name = "Label98"
		Me.Label98.Size = New System.Drawing.Size(19, 13)
		Me.Label98.TabIndex = 154
		Me.Label98.Text = "----"
		Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label99
		'
		Me.Label99.AutoSize = True
		Me.Label99.Location = New System.Drawing.Point(11, 429)
		Me.Label99.Name = "Label99"
		Me.Label99.Size = New System.Drawing.Size(158, 26)
		Me.Label99.TabIndex = 153
		Me.Label99.Text = "Среднемесячная заработная " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "плата (руб.) (факт)"
		'
		'Label100
		'
		Me.Label100.AutoSize = True
		Me.Label100.Location = New System.Drawing.Point(173, 407)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(19, 13)
		Me.Label100.TabIndex = 151
		Me.Label100.Text = "----"
		Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label101
		'
		Me.Label101.AutoSize = True
		Me.Label101.Location = New System.Drawing.Point(11, 401)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(158, 26)
		Me.Label101.TabIndex = 150
		Me.Label101.Text = "Среднемесячная заработная " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "плата (руб.) (план)"
		'
		'Panel4
		'
		Me.Panel4.AutoScroll = True
		Me.Panel4.Controls.Add(Me.Label113)
		Me.Panel4.Controls.Add(Me.mtbSecondFinancialEnclosureCosts4)
		Me.Panel4.Controls.Add(Me.Label114)
		Me.Panel4.Controls.Add(Me.Label115)
		Me.Panel4.Controls.Add(Me.mtbSecondAsset3)
		Me.Panel4.Controls.Add(Me.Label116)
		Me.Panel4.Controls.Add(Me.Label117)
		Me.Panel4.Controls.Add(Me.mtbSecondProfit)
		Me.Panel4.Controls.Add(Me.Label118)
		Me.Panel4.Controls.Add(Me.Label119)
		Me.Panel4.Controls.Add(Me.mtbSecondIssue04)
		Me.Panel4.Controls.Add(Me.Label120)
		Me.Panel4.Controls.Add(Me.Label121)
		Me.Panel4.Controls.Add(Me.Label122)
		Me.Panel4.Controls.Add(Me.mtbSecondYear)
		Me.Panel4.Controls.Add(Me.Label111)
		Me.Panel4.Controls.Add(Me.mtbFirstFinancialEnclosureCosts4)
		Me.Panel4.Controls.Add(Me.Label112)
		Me.Panel4.Controls.Add(Me.Label109)
		Me.Panel4.Controls.Add(Me.mtbFirstAsset3)
		Me.Panel4.Controls.Add(Me.Label110)
		Me.Panel4.Controls.Add(Me.Label107)
		Me.Panel4.Controls.Add(Me.mtbFirstProfit)
		Me.Panel4.Controls.Add(Me.Label108)
		Me.Panel4.Controls.Add(Me.Label106)
		Me.Panel4.Controls.Add(Me.mtbFirstIssue04)
		Me.Panel4.Controls.Add(Me.Label105)
		Me.Panel4.Controls.Add(Me.Label103)
		Me.Panel4.Controls.Add(Me.Label104)
		Me.Panel4.Controls.Add(Me.mtbFirstYear)
		Me.Panel4.Controls.Add(Me.Label97)
		Me.Panel4.Controls.Add(Me.Label102)
		Me.Panel4.Controls.Add(Me.mtbYear)
		Me.Panel4.Controls.Add(Me.Label1)
		Me.Panel4.Controls.Add(Me.mtbFinancialEnclosureCosts3F)
		Me.Panel4.Controls.Add(Me.DateTimePicker1)
		Me.Panel4.Controls.Add(Me.Label98)
		Me.Panel4.Controls.Add(Me.Label2)
		Me.Panel4.Controls.Add(Me.mtbFinancialEnclosureCosts3P)
		Me.Panel4.Controls.Add(Me.Label88)
		Me.Panel4.Controls.Add(Me.Label99)
		Me.Panel4.Controls.Add(Me.Label87)
		Me.Panel4.Controls.Add(Me.Label100)
		Me.Panel4.Controls.Add(Me.mtbAvgEmployeeCountP)
		Me.Panel4.Controls.Add(Me.Label101)
		Me.Panel4.Controls.Add(Me.Label90)
		Me.Panel4.Controls.Add(Me.mtbAvgEmployeeCountF)
		Me.Panel4.Controls.Add(Me.Label89)
		Me.Panel4.Location = New System.Drawing.Point(5, 5)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(671, 151)
		Me.Panel4.TabIndex = 489
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.Location = New System.Drawing.Point(11, 8)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(76, 13)
		Me.Label97.TabIndex = 489
		Me.Label97.Text = "Отчетный год"
		'
		'Label102
		'
		Me.Label102.AutoSize = True
		Me.Label102.Location = New System.Drawing.Point(498, 8)
		Me.Label102.Name = "Label102"
		Me.Label102.Size = New System.Drawing.Size(19, 13)
		Me.Label102.TabIndex = 490
		Me.Label102.Text = "----"
		Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbYear
		'
		Me.mtbYear.Location = New System.Drawing.Point(524, 5)
		Me.mtbYear.Mask = "0000"
		Me.mtbYear.Name = "mtbYear"
		Me.mtbYear.Size = New System.Drawing.Size(120, 20)
		Me.mtbYear.TabIndex = 491
		'
		'Label103
		'
		Me.Label103.AutoSize = True
		Me.Label103.Location = New System.Drawing.Point(11, 44)
		Me.Label103.Name = "Label103"
		Me.Label103.Size = New System.Drawing.Size(65, 13)
		Me.Label103.TabIndex = 492
		Me.Label103.Text = "Прогноз на"
		'
		'Label104
		'
		Me.Label104.AutoSize = True
		Me.Label104.Location = New System.Drawing.Point(498, 44)
		Me.Label104.Name = "Label104"
		Me.Label104.Size = New System.Drawing.Size(19, 13)
		Me.Label104.TabIndex = 493
		Me.Label104.Text = "----"
		Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbFirstYear
		'
		Me.mtbFirstYear.Location = New System.Drawing.Point(524, 41)
		Me.mtbFirstYear.Mask = "0000"
		Me.mtbFirstYear.Name = "mtbFirstYear"
		Me.mtbFirstYear.Size = New System.Drawing.Size(120, 20)
		Me.mtbFirstYear.TabIndex = 494
		'
		'mtbFirstIssue04
		'
		Me.mtbFirstIssue04.Location = New System.Drawing.Point(524, 67)
		Me.mtbFirstIssue04.Name = "mtbFirstIssue04"
		Me.mtbFirstIssue04.Size = New System.Drawing.Size(120, 20)
		Me.mtbFirstIssue04.TabIndex = 496
		'
		'Label105
		'
		Me.Label105.AutoSize = True
		Me.Label105.Location = New System.Drawing.Point(12, 64)
		Me.Label105.Name = "Label105"
		Me.Label105.Size = New System.Drawing.Size(472, 26)
		Me.Label105.TabIndex = 495
		Me.Label105.Text = "Выручка (нетто) от продажи товаров, продукции, работ, услуг " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(за вычетом" & _
			" налога на добавленную стоимость, акцизов и других обязательных платежей)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Label106
		'
		Me.Label106.AutoSize = True
		Me.Label106.Location = New System.Drawing.Point(498, 70)
		Me.Label106.Name = "Label106"
		Me.Label106.Size = New System.Drawing.Size(19, 13)
		Me.Label106.TabIndex = 497
		Me.Label106.Text = "----"
		Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label107
		'
		Me.Label107.AutoSize = True
		Me.Label107.Location = New System.Drawing.Point(498, 99)
		Me.Label107.Name = "Label107"
		Me.Label107.Size = New System.Drawing.Size(19, 13)
		Me.Label107.TabIndex = 500
		Me.Label107.Text = "----"
		Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbFirstProfit
		'
		Me.mtbFirstProfit.Location = New System.Drawing.Point(524, 96)
		Me.mtbFirstProfit.Name = "mtbFirstProfit"
		Me.mtbFirstProfit.Size = New System.Drawing.Size(120, 20)
		Me.mtbFirstProfit.TabIndex = 499
		'
		'Label108
		'
		Me.Label108.AutoSize = True
		Me.Label108.Location = New System.Drawing.Point(12, 99)
		Me.Label108.Name = "Label108"
		Me.Label108.Size = New System.Drawing.Size(136, 13)
		Me.Label108.TabIndex = 498
		Me.Label108.Text = "Чистая прибыль (убыток)"
		'
		'Label109
		'
		Me.Label109.AutoSize = True
		Me.Label109.Location = New System.Drawing.Point(498, 124)
		Me.Label109.Name = "Label109"
		Me.Label109.Size = New System.Drawing.Size(19, 13)
		Me.Label109.TabIndex = 503
		Me.Label109.Text = "----"
		Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbFirstAsset3
		'
		Me.mtbFirstAsset3.Location = New System.Drawing.Point(524, 121)
		Me.mtbFirstAsset3.Name = "mtbFirstAsset3"
		Me.mtbFirstAsset3.Size = New System.Drawing.Size(120, 20)
		Me.mtbFirstAsset3.TabIndex = 502
		'
		'Label110
		'
		Me.Label110.AutoSize = True
		Me.Label110.Location = New System.Drawing.Point(12, 124)
		Me.Label110.Name = "Label110"
		Me.Label110.Size = New System.Drawing.Size(86, 13)
		Me.Label110.TabIndex = 501
		Me.Label110.Text = "Чистые активы"
		'
		'Label111
		'
		Me.Label111.AutoSize = True
		Me.Label111.Location = New System.Drawing.Point(498, 150)
		Me.Label111.Name = "Label111"
		Me.Label111.Size = New System.Drawing.Size(19, 13)
		Me.Label111.TabIndex = 506
		Me.Label111.Text = "----"
		Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbFirstFinancialEnclosureCosts4
		'
		Me.mtbFirstFinancialEnclosureCosts4.Location = New System.Drawing.Point(524, 147)
		Me.mtbFirstFinancialEnclosureCosts4.Name = "mtbFirstFinancialEnclosureCosts4"
		Me.mtbFirstFinancialEnclosureCosts4.Size = New System.Drawing.Size(120, 20)
		Me.mtbFirstFinancialEnclosureCosts4.TabIndex = 505
		'
		'Label112
		'
		Me.Label112.AutoSize = True
		Me.Label112.Location = New System.Drawing.Point(12, 150)
		Me.Label112.Name = "Label112"
		Me.Label112.Size = New System.Drawing.Size(388, 13)
		Me.Label112.TabIndex = 504
		Me.Label112.Text = "Часть прибыли, подлежащая перечислению в республиканский бюджет (*)"
		'
		'Label113
		'
		Me.Label113.AutoSize = True
		Me.Label113.Location = New System.Drawing.Point(498, 293)
		Me.Label113.Name = "Label113"
		Me.Label113.Size = New System.Drawing.Size(19, 13)
		Me.Label113.TabIndex = 521
		Me.Label113.Text = "----"
		Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbSecondFinancialEnclosureCosts4
		'
		Me.mtbSecondFinancialEnclosureCosts4.Location = New System.Drawing.Point(524, 290)
		Me.mtbSecondFinancialEnclosureCosts4.Name = "mtbSecondFinancialEnclosureCosts4"
		Me.mtbSecondFinancialEnclosureCosts4.Size = New System.Drawing.Size(120, 20)
		Me.mtbSecondFinancialEnclosureCosts4.TabIndex = 520
		'
		'Label114
		'
		Me.Label114.AutoSize = True
		Me.Label114.Location = New System.Drawing.Point(12, 293)
		Me.Label114.Name = "Label114"
		Me.Label114.Size = New System.Drawing.Size(388, 13)
		Me.Label114.TabIndex = 519
		Me.Label114.Text = "Часть прибыли, подлежащая перечислению в республиканский бюджет (*)"
		'
		'Label115
		'
		Me.Label115.AutoSize = True
		Me.Label115.Location = New System.Drawing.Point(498, 267)
		Me.Label115.Name = "Label115"
		Me.Label115.Size = New System.Drawing.Size(19, 13)
		Me.Label115.TabIndex = 518
		Me.Label115.Text = "----"
		Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbSecondAsset3
		'
		Me.mtbSecondAsset3.Location = New System.Drawing.Point(524, 264)
		Me.mtbSecondAsset3.Name = "mtbSecondAsset3"
		Me.mtbSecondAsset3.Size = New System.Drawing.Size(120, 20)
		Me.mtbSecondAsset3.TabIndex = 517
		'
		'Label116
		'
		Me.Label116.AutoSize = True
		Me.Label116.Location = New System.Drawing.Point(12, 267)
		Me.Label116.Name = "Label116"
		Me.Label116.Size = New System.Drawing.Size(86, 13)
		Me.Label116.TabIndex = 516
		Me.Label116.Text = "Чистые активы"
		'
		'Label117
		'
		Me.Label117.AutoSize = True
		Me.Label117.Location = New System.Drawing.Point(498, 242)
		Me.Label117.Name = "Label117"
		Me.Label117.Size = New System.Drawing.Size(19, 13)
		Me.Label117.TabIndex = 515
		Me.Label117.Text = "----"
		Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbSecondProfit
		'
		Me.mtbSecondProfit.Location = New System.Drawing.Point(524, 239)
		Me.mtbSecondProfit.Name = "mtbSecondProfit"
		Me.mtbSecondProfit.Size = New System.Drawing.Size(120, 20)
		Me.mtbSecondProfit.TabIndex = 514
		'
		'Label118
		'
		Me.Label118.AutoSize = True
		Me.Label118.Location = New System.Drawing.Point(12, 242)
		Me.Label118.Name = "Label118"
		Me.Label118.Size = New System.Drawing.Size(136, 13)
		Me.Label118.TabIndex = 513
		Me.Label118.Text = "Чистая прибыль (убыток)"
		'
		'Label119
		'
		Me.Label119.AutoSize = True
		Me.Label119.Location = New System.Drawing.Point(498, 213)
		Me.Label119.Name = "Label119"
		Me.Label119.Size = New System.Drawing.Size(19, 13)
		Me.Label119.TabIndex = 512
		Me.Label119.Text = "----"
		Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbSecondIssue04
		'
		Me.mtbSecondIssue04.Location = New System.Drawing.Point(524, 210)
		Me.mtbSecondIssue04.Name = "mtbSecondIssue04"
		Me.mtbSecondIssue04.Size = New System.Drawing.Size(120, 20)
		Me.mtbSecondIssue04.TabIndex = 511
		'
		'Label120
		'
		Me.Label120.AutoSize = True
		Me.Label120.Location = New System.Drawing.Point(12, 207)
		Me.Label120.Name = "Label120"
		Me.Label120.Size = New System.Drawing.Size(472, 26)
		Me.Label120.TabIndex = 510
		Me.Label120.Text = "Выручка (нетто) от продажи товаров, продукции, работ, услуг " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(за вычетом" & _
			" налога на добавленную стоимость, акцизов и других обязательных платежей)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Label121
		'
		Me.Label121.AutoSize = True
		Me.Label121.Location = New System.Drawing.Point(11, 187)
		Me.Label121.Name = "Label121"
		Me.Label121.Size = New System.Drawing.Size(65, 13)
		Me.Label121.TabIndex = 507
		Me.Label121.Text = "Прогноз на"
		'
		'Label122
		'
		Me.Label122.AutoSize = True
		Me.Label122.Location = New System.Drawing.Point(498, 187)
		Me.Label122.Name = "Label122"
		Me.Label122.Size = New System.Drawing.Size(19, 13)
		Me.Label122.TabIndex = 508
		Me.Label122.Text = "----"
		Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mtbSecondYear
		'
		Me.mtbSecondYear.Location = New System.Drawing.Point(524, 184)
		Me.mtbSecondYear.Mask = "0000"
		Me.mtbSecondYear.Name = "mtbSecondYear"
		Me.mtbSecondYear.Size = New System.Drawing.Size(120, 20)
		Me.mtbSecondYear.TabIndex = 509
		'
		'EstateControlledBusinessAddEditForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.Color.Beige
		Me.ClientSize = New System.Drawing.Size(923, 462)
		Me.Controls.Add(Me.Panel4)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.Button1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "EstateControlledBusinessAddEditForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Показатели хозяйственной деятельности "
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage2.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.TabPage3.ResumeLayout(False)
		Me.TabPage3.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		CType(Me.DGV_EstateProductionVolume, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
End Class
