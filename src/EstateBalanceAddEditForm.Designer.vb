Partial Class EstateBalanceAddEditForm
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.mtbBalItog = New System.Windows.Forms.MaskedTextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.mtbNDS = New System.Windows.Forms.MaskedTextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.mtbLiabilityShort = New System.Windows.Forms.MaskedTextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.mtbLiabilityLong = New System.Windows.Forms.MaskedTextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.mtbMoney = New System.Windows.Forms.MaskedTextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.mtbAsset4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.mtbAsset3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.mtbAsset2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.mtbAsset1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.MTB_MadeVolume = New System.Windows.Forms.MaskedTextBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.MTB_ProfitToBudjet2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.MTB_Comment = New System.Windows.Forms.RichTextBox()
        Me.CB_IsDebts = New System.Windows.Forms.CheckBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.MTB_ProfitBeforeRate = New System.Windows.Forms.MaskedTextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.MTB_ProfitMoneyProc = New System.Windows.Forms.MaskedTextBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.MTB_Debts2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.MTB_ProfitNetto = New System.Windows.Forms.MaskedTextBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.MTB_Debts1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.MTB_ProfitCost = New System.Windows.Forms.MaskedTextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.MTB_DirectorPay = New System.Windows.Forms.MaskedTextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.MTB_ZaimKredit = New System.Windows.Forms.MaskedTextBox()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.MTB_WorkerPay = New System.Windows.Forms.MaskedTextBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.MTB_ReserveCapital = New System.Windows.Forms.MaskedTextBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.MTB_NonMoney = New System.Windows.Forms.MaskedTextBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.MTB_AddCapital = New System.Windows.Forms.MaskedTextBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.MTB_Profit5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.MTB_Capital2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.MTB_Profit4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.MTB_ZapasCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.MTB_Profit3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.MTB_MobCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.MTB_Profit2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.MTB_EstateNZPCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.MTB_Profit1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.MTB_IznValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.MTB_ProfitToBudjet1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.MTB_DolValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.MTB_ProfitToBudjet = New System.Windows.Forms.MaskedTextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.MTB_BaseCostValue = New System.Windows.Forms.MaskedTextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.MTB_Profit = New System.Windows.Forms.MaskedTextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.MTB_RealizationVolume = New System.Windows.Forms.MaskedTextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable28 = New System.Windows.Forms.MaskedTextBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable27 = New System.Windows.Forms.MaskedTextBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable26 = New System.Windows.Forms.MaskedTextBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable25 = New System.Windows.Forms.MaskedTextBox()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable24 = New System.Windows.Forms.MaskedTextBox()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable23 = New System.Windows.Forms.MaskedTextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable22 = New System.Windows.Forms.MaskedTextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable21 = New System.Windows.Forms.MaskedTextBox()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable20 = New System.Windows.Forms.MaskedTextBox()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable19 = New System.Windows.Forms.MaskedTextBox()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable18 = New System.Windows.Forms.MaskedTextBox()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable17 = New System.Windows.Forms.MaskedTextBox()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable16 = New System.Windows.Forms.MaskedTextBox()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable15 = New System.Windows.Forms.MaskedTextBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable13 = New System.Windows.Forms.MaskedTextBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable12 = New System.Windows.Forms.MaskedTextBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable11 = New System.Windows.Forms.MaskedTextBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable10 = New System.Windows.Forms.MaskedTextBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable9 = New System.Windows.Forms.MaskedTextBox()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable8 = New System.Windows.Forms.MaskedTextBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable7 = New System.Windows.Forms.MaskedTextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable6M = New System.Windows.Forms.MaskedTextBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable6 = New System.Windows.Forms.MaskedTextBox()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.MTB_BillsPayable = New System.Windows.Forms.MaskedTextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.MTB__Debts14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.MTB__Debts13 = New System.Windows.Forms.MaskedTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MTB__Debts12 = New System.Windows.Forms.MaskedTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MTB__Debts11 = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.MTB__Debts10 = New System.Windows.Forms.MaskedTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.MTB__Debts9 = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MTB__Debts8 = New System.Windows.Forms.MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MTB__Debts7 = New System.Windows.Forms.MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MTB__Debts6 = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MTB__Debts5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MTB__Debts4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MTB__Debts3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MTB__Debts2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MTB__Debts1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MTB__Debts = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.MTB_Activiy2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MTB_Activiy1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.MTB_Stability5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.MTB_Stability4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.MTB_Stability3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MTB_Stability2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.MTB_Stability1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.MTB_Liquidity1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MTB_Profitability5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.MTB_Profitability4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.MTB_Profitability3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.MTB_Profitability2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.MTB_Profitability1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MTB_Enclosure22 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure11 = New System.Windows.Forms.MaskedTextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure36 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure18 = New System.Windows.Forms.MaskedTextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure35 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure17 = New System.Windows.Forms.MaskedTextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure34 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure16 = New System.Windows.Forms.MaskedTextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure33 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure15 = New System.Windows.Forms.MaskedTextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure32 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure31 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure13 = New System.Windows.Forms.MaskedTextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure30 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure12 = New System.Windows.Forms.MaskedTextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure29 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure10 = New System.Windows.Forms.MaskedTextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure25 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure09 = New System.Windows.Forms.MaskedTextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure28 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure08 = New System.Windows.Forms.MaskedTextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure27 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure07 = New System.Windows.Forms.MaskedTextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure26 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure06 = New System.Windows.Forms.MaskedTextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure24 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure05 = New System.Windows.Forms.MaskedTextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure23 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure04 = New System.Windows.Forms.MaskedTextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure21 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure03 = New System.Windows.Forms.MaskedTextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure20 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure02 = New System.Windows.Forms.MaskedTextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.MTB_Enclosure19 = New System.Windows.Forms.MaskedTextBox()
        Me.MTB_Enclosure01 = New System.Windows.Forms.MaskedTextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(972, 818)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(964, 792)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Финансовые показатели"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.AutoSize = True
        Me.Panel5.BackColor = System.Drawing.Color.Beige
        Me.Panel5.Controls.Add(Me.Label108)
        Me.Panel5.Controls.Add(Me.mtbBalItog)
        Me.Panel5.Controls.Add(Me.Label109)
        Me.Panel5.Controls.Add(Me.Label106)
        Me.Panel5.Controls.Add(Me.mtbNDS)
        Me.Panel5.Controls.Add(Me.Label107)
        Me.Panel5.Controls.Add(Me.Label104)
        Me.Panel5.Controls.Add(Me.mtbLiabilityShort)
        Me.Panel5.Controls.Add(Me.Label105)
        Me.Panel5.Controls.Add(Me.Label102)
        Me.Panel5.Controls.Add(Me.mtbLiabilityLong)
        Me.Panel5.Controls.Add(Me.Label103)
        Me.Panel5.Controls.Add(Me.Label100)
        Me.Panel5.Controls.Add(Me.mtbMoney)
        Me.Panel5.Controls.Add(Me.Label101)
        Me.Panel5.Controls.Add(Me.Label98)
        Me.Panel5.Controls.Add(Me.mtbAsset4)
        Me.Panel5.Controls.Add(Me.Label99)
        Me.Panel5.Controls.Add(Me.Label96)
        Me.Panel5.Controls.Add(Me.mtbAsset3)
        Me.Panel5.Controls.Add(Me.Label97)
        Me.Panel5.Controls.Add(Me.Label94)
        Me.Panel5.Controls.Add(Me.mtbAsset2)
        Me.Panel5.Controls.Add(Me.Label95)
        Me.Panel5.Controls.Add(Me.Label92)
        Me.Panel5.Controls.Add(Me.mtbAsset1)
        Me.Panel5.Controls.Add(Me.Label93)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.DateTimePicker1)
        Me.Panel5.Controls.Add(Me.Button3)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.Label167)
        Me.Panel5.Controls.Add(Me.MTB_MadeVolume)
        Me.Panel5.Controls.Add(Me.Label168)
        Me.Panel5.Controls.Add(Me.Label165)
        Me.Panel5.Controls.Add(Me.MTB_ProfitToBudjet2)
        Me.Panel5.Controls.Add(Me.Label166)
        Me.Panel5.Controls.Add(Me.Label164)
        Me.Panel5.Controls.Add(Me.MTB_Comment)
        Me.Panel5.Controls.Add(Me.CB_IsDebts)
        Me.Panel5.Controls.Add(Me.Label170)
        Me.Panel5.Controls.Add(Me.MTB_ProfitBeforeRate)
        Me.Panel5.Controls.Add(Me.Label171)
        Me.Panel5.Controls.Add(Me.Label174)
        Me.Panel5.Controls.Add(Me.MTB_ProfitMoneyProc)
        Me.Panel5.Controls.Add(Me.Label175)
        Me.Panel5.Controls.Add(Me.Label176)
        Me.Panel5.Controls.Add(Me.MTB_Debts2)
        Me.Panel5.Controls.Add(Me.Label177)
        Me.Panel5.Controls.Add(Me.Label178)
        Me.Panel5.Controls.Add(Me.MTB_ProfitNetto)
        Me.Panel5.Controls.Add(Me.Label179)
        Me.Panel5.Controls.Add(Me.Label180)
        Me.Panel5.Controls.Add(Me.MTB_Debts1)
        Me.Panel5.Controls.Add(Me.Label181)
        Me.Panel5.Controls.Add(Me.Label182)
        Me.Panel5.Controls.Add(Me.MTB_ProfitCost)
        Me.Panel5.Controls.Add(Me.Label183)
        Me.Panel5.Controls.Add(Me.Label184)
        Me.Panel5.Controls.Add(Me.MTB_DirectorPay)
        Me.Panel5.Controls.Add(Me.Label185)
        Me.Panel5.Controls.Add(Me.Label186)
        Me.Panel5.Controls.Add(Me.MTB_ZaimKredit)
        Me.Panel5.Controls.Add(Me.Label187)
        Me.Panel5.Controls.Add(Me.Label188)
        Me.Panel5.Controls.Add(Me.MTB_WorkerPay)
        Me.Panel5.Controls.Add(Me.Label189)
        Me.Panel5.Controls.Add(Me.Label190)
        Me.Panel5.Controls.Add(Me.MTB_ReserveCapital)
        Me.Panel5.Controls.Add(Me.Label191)
        Me.Panel5.Controls.Add(Me.Label192)
        Me.Panel5.Controls.Add(Me.MTB_NonMoney)
        Me.Panel5.Controls.Add(Me.Label193)
        Me.Panel5.Controls.Add(Me.Label194)
        Me.Panel5.Controls.Add(Me.MTB_AddCapital)
        Me.Panel5.Controls.Add(Me.Label195)
        Me.Panel5.Controls.Add(Me.Label148)
        Me.Panel5.Controls.Add(Me.MTB_Profit5)
        Me.Panel5.Controls.Add(Me.Label149)
        Me.Panel5.Controls.Add(Me.Label150)
        Me.Panel5.Controls.Add(Me.MTB_Capital2)
        Me.Panel5.Controls.Add(Me.Label151)
        Me.Panel5.Controls.Add(Me.Label152)
        Me.Panel5.Controls.Add(Me.MTB_Profit4)
        Me.Panel5.Controls.Add(Me.Label153)
        Me.Panel5.Controls.Add(Me.Label154)
        Me.Panel5.Controls.Add(Me.MTB_ZapasCostValue)
        Me.Panel5.Controls.Add(Me.Label155)
        Me.Panel5.Controls.Add(Me.Label156)
        Me.Panel5.Controls.Add(Me.MTB_Profit3)
        Me.Panel5.Controls.Add(Me.Label157)
        Me.Panel5.Controls.Add(Me.Label158)
        Me.Panel5.Controls.Add(Me.MTB_MobCostValue)
        Me.Panel5.Controls.Add(Me.Label159)
        Me.Panel5.Controls.Add(Me.Label160)
        Me.Panel5.Controls.Add(Me.MTB_Profit2)
        Me.Panel5.Controls.Add(Me.Label161)
        Me.Panel5.Controls.Add(Me.Label162)
        Me.Panel5.Controls.Add(Me.MTB_EstateNZPCostValue)
        Me.Panel5.Controls.Add(Me.Label163)
        Me.Panel5.Controls.Add(Me.Label140)
        Me.Panel5.Controls.Add(Me.MTB_Profit1)
        Me.Panel5.Controls.Add(Me.Label141)
        Me.Panel5.Controls.Add(Me.Label142)
        Me.Panel5.Controls.Add(Me.MTB_IznValue)
        Me.Panel5.Controls.Add(Me.Label143)
        Me.Panel5.Controls.Add(Me.Label144)
        Me.Panel5.Controls.Add(Me.MTB_ProfitToBudjet1)
        Me.Panel5.Controls.Add(Me.Label145)
        Me.Panel5.Controls.Add(Me.Label146)
        Me.Panel5.Controls.Add(Me.MTB_DolValue)
        Me.Panel5.Controls.Add(Me.Label147)
        Me.Panel5.Controls.Add(Me.Label136)
        Me.Panel5.Controls.Add(Me.MTB_ProfitToBudjet)
        Me.Panel5.Controls.Add(Me.Label137)
        Me.Panel5.Controls.Add(Me.Label138)
        Me.Panel5.Controls.Add(Me.MTB_BaseCostValue)
        Me.Panel5.Controls.Add(Me.Label139)
        Me.Panel5.Controls.Add(Me.Label134)
        Me.Panel5.Controls.Add(Me.MTB_Profit)
        Me.Panel5.Controls.Add(Me.Label135)
        Me.Panel5.Controls.Add(Me.Label132)
        Me.Panel5.Controls.Add(Me.MTB_RealizationVolume)
        Me.Panel5.Controls.Add(Me.Label133)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(958, 786)
        Me.Panel5.TabIndex = 1
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(723, 423)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(19, 13)
        Me.Label108.TabIndex = 163
        Me.Label108.Text = "----"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbBalItog
        '
        Me.mtbBalItog.Location = New System.Drawing.Point(748, 420)
        Me.mtbBalItog.Name = "mtbBalItog"
        Me.mtbBalItog.Size = New System.Drawing.Size(170, 20)
        Me.mtbBalItog.TabIndex = 162
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(519, 422)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(127, 13)
        Me.Label109.TabIndex = 161
        Me.Label109.Text = "Итог баланса (тыс.руб.)"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(723, 396)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(19, 13)
        Me.Label106.TabIndex = 160
        Me.Label106.Text = "----"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbNDS
        '
        Me.mtbNDS.Location = New System.Drawing.Point(748, 393)
        Me.mtbNDS.Name = "mtbNDS"
        Me.mtbNDS.Size = New System.Drawing.Size(170, 20)
        Me.mtbNDS.TabIndex = 159
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(519, 398)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(82, 13)
        Me.Label107.TabIndex = 158
        Me.Label107.Text = "НДС (тыс.руб.)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(261, 609)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(19, 13)
        Me.Label104.TabIndex = 157
        Me.Label104.Text = "----"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbLiabilityShort
        '
        Me.mtbLiabilityShort.Location = New System.Drawing.Point(286, 603)
        Me.mtbLiabilityShort.Name = "mtbLiabilityShort"
        Me.mtbLiabilityShort.Size = New System.Drawing.Size(170, 20)
        Me.mtbLiabilityShort.TabIndex = 156
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(22, 606)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(216, 13)
        Me.Label105.TabIndex = 155
        Me.Label105.Text = "Краткосрочные обязательства (тыс.руб.)"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(261, 582)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(19, 13)
        Me.Label102.TabIndex = 154
        Me.Label102.Text = "----"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbLiabilityLong
        '
        Me.mtbLiabilityLong.Location = New System.Drawing.Point(286, 576)
        Me.mtbLiabilityLong.Name = "mtbLiabilityLong"
        Me.mtbLiabilityLong.Size = New System.Drawing.Size(170, 20)
        Me.mtbLiabilityLong.TabIndex = 153
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(22, 579)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(212, 13)
        Me.Label103.TabIndex = 152
        Me.Label103.Text = "Долгосрочные обязательства (тыс.руб.)"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(261, 555)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(19, 13)
        Me.Label100.TabIndex = 151
        Me.Label100.Text = "----"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbMoney
        '
        Me.mtbMoney.Location = New System.Drawing.Point(286, 549)
        Me.mtbMoney.Name = "mtbMoney"
        Me.mtbMoney.Size = New System.Drawing.Size(170, 20)
        Me.mtbMoney.TabIndex = 150
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(22, 552)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(163, 13)
        Me.Label101.TabIndex = 149
        Me.Label101.Text = "Денежные средства (тыс.руб.)"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(261, 529)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(19, 13)
        Me.Label98.TabIndex = 148
        Me.Label98.Text = "----"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbAsset4
        '
        Me.mtbAsset4.Location = New System.Drawing.Point(286, 522)
        Me.mtbAsset4.Name = "mtbAsset4"
        Me.mtbAsset4.Size = New System.Drawing.Size(170, 20)
        Me.mtbAsset4.TabIndex = 147
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(22, 525)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(201, 13)
        Me.Label99.TabIndex = 146
        Me.Label99.Text = "Внешние оборотные активы (тыс.руб.)"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(261, 503)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(19, 13)
        Me.Label96.TabIndex = 145
        Me.Label96.Text = "----"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbAsset3
        '
        Me.mtbAsset3.Location = New System.Drawing.Point(286, 496)
        Me.mtbAsset3.Name = "mtbAsset3"
        Me.mtbAsset3.Size = New System.Drawing.Size(170, 20)
        Me.mtbAsset3.TabIndex = 144
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(22, 499)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(137, 13)
        Me.Label97.TabIndex = 143
        Me.Label97.Text = "Чистые активы (тыс.руб.)"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(261, 477)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(19, 13)
        Me.Label94.TabIndex = 142
        Me.Label94.Text = "----"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbAsset2
        '
        Me.mtbAsset2.Location = New System.Drawing.Point(286, 470)
        Me.mtbAsset2.Name = "mtbAsset2"
        Me.mtbAsset2.Size = New System.Drawing.Size(170, 20)
        Me.mtbAsset2.TabIndex = 141
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(22, 474)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(155, 13)
        Me.Label95.TabIndex = 140
        Me.Label95.Text = "Оборотные активы (тыс.руб.)"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(261, 451)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(19, 13)
        Me.Label92.TabIndex = 139
        Me.Label92.Text = "----"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mtbAsset1
        '
        Me.mtbAsset1.Location = New System.Drawing.Point(286, 444)
        Me.mtbAsset1.Name = "mtbAsset1"
        Me.mtbAsset1.Size = New System.Drawing.Size(170, 20)
        Me.mtbAsset1.TabIndex = 138
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(22, 452)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(96, 13)
        Me.Label93.TabIndex = 137
        Me.Label93.Text = "Активы (тыс.руб.)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(261, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "----"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "Данные на дату"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(286, 5)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker1.TabIndex = 134
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(748, 709)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 133
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(748, 679)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 132
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(748, 648)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(261, 37)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(19, 13)
        Me.Label167.TabIndex = 124
        Me.Label167.Text = "----"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_MadeVolume
        '
        Me.MTB_MadeVolume.Location = New System.Drawing.Point(286, 30)
        Me.MTB_MadeVolume.Name = "MTB_MadeVolume"
        Me.MTB_MadeVolume.Size = New System.Drawing.Size(170, 20)
        Me.MTB_MadeVolume.TabIndex = 123
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(21, 37)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(116, 13)
        Me.Label168.TabIndex = 122
        Me.Label168.Text = "Объем производства"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(723, 110)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(19, 13)
        Me.Label165.TabIndex = 121
        Me.Label165.Text = "----"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_ProfitToBudjet2
        '
        Me.MTB_ProfitToBudjet2.Location = New System.Drawing.Point(748, 107)
        Me.MTB_ProfitToBudjet2.Name = "MTB_ProfitToBudjet2"
        Me.MTB_ProfitToBudjet2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitToBudjet2.TabIndex = 120
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(519, 107)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(220, 26)
        Me.Label166.TabIndex = 119
        Me.Label166.Text = "Задолженность по прибыли, подле-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "жащей пер" & _
            "ечислению в бюджет (тыс.руб.)"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(21, 631)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(426, 13)
        Me.Label164.TabIndex = 118
        Me.Label164.Text = "Меры, принятые руководителем в целях финансового оздоровления предприятия"
        '
        'MTB_Comment
        '
        Me.MTB_Comment.Location = New System.Drawing.Point(24, 647)
        Me.MTB_Comment.Name = "MTB_Comment"
        Me.MTB_Comment.Size = New System.Drawing.Size(710, 138)
        Me.MTB_Comment.TabIndex = 117
        Me.MTB_Comment.Text = ""
        '
        'CB_IsDebts
        '
        Me.CB_IsDebts.AutoSize = True
        Me.CB_IsDebts.Location = New System.Drawing.Point(522, 8)
        Me.CB_IsDebts.Name = "CB_IsDebts"
        Me.CB_IsDebts.Size = New System.Drawing.Size(193, 17)
        Me.CB_IsDebts.TabIndex = 116
        Me.CB_IsDebts.Text = "Наличие признаков банкротства"
        Me.CB_IsDebts.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(261, 425)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(19, 13)
        Me.Label170.TabIndex = 112
        Me.Label170.Text = "----"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_ProfitBeforeRate
        '
        Me.MTB_ProfitBeforeRate.Location = New System.Drawing.Point(286, 418)
        Me.MTB_ProfitBeforeRate.Name = "MTB_ProfitBeforeRate"
        Me.MTB_ProfitBeforeRate.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitBeforeRate.TabIndex = 111
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(21, 420)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(207, 26)
        Me.Label171.TabIndex = 110
        Me.Label171.Text = "Прибыль (убыток) до налогообложения" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(тыс.руб.)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(261, 400)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(19, 13)
        Me.Label174.TabIndex = 106
        Me.Label174.Text = "----"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_ProfitMoneyProc
        '
        Me.MTB_ProfitMoneyProc.Location = New System.Drawing.Point(286, 393)
        Me.MTB_ProfitMoneyProc.Name = "MTB_ProfitMoneyProc"
        Me.MTB_ProfitMoneyProc.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitMoneyProc.TabIndex = 105
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(21, 400)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(237, 13)
        Me.Label175.TabIndex = 104
        Me.Label175.Text = "Доля денежной составляющей в выручке (%)"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(723, 369)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(19, 13)
        Me.Label176.TabIndex = 103
        Me.Label176.Text = "----"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Debts2
        '
        Me.MTB_Debts2.Location = New System.Drawing.Point(748, 366)
        Me.MTB_Debts2.Name = "MTB_Debts2"
        Me.MTB_Debts2.Size = New System.Drawing.Size(170, 20)
        Me.MTB_Debts2.TabIndex = 102
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(519, 366)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(180, 26)
        Me.Label177.TabIndex = 101
        Me.Label177.Text = "Просроченная задолженность по " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "обязательным платежам"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(261, 374)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(19, 13)
        Me.Label178.TabIndex = 100
        Me.Label178.Text = "----"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_ProfitNetto
        '
        Me.MTB_ProfitNetto.Location = New System.Drawing.Point(286, 367)
        Me.MTB_ProfitNetto.Name = "MTB_ProfitNetto"
        Me.MTB_ProfitNetto.Size = New System.Drawing.Size(170, 20)
        Me.MTB_ProfitNetto.TabIndex = 99
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(21, 371)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(220, 26)
        Me.Label179.TabIndex = 98
        Me.Label179.Text = "Выручка от продажи товаров, продукции, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "работ, услуг (тыс.руб.)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(723, 342)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(19, 13)
        Me.Label180.TabIndex = 97
        Me.Label180.Text = "----"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MTB_Debts1
        '
        Me.MTB_Debts1.Location = New System.Drawing.Point(748, 339)
        Me.MTB_Debts1.Name = "MTB_Debts1"
        Me.MTB_Debts1.Size = New System.Drawing.Size(170, 20)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
