<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarnAddEditForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarnAddEditForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxCadNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxInventaryNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MaskedTextBox18 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MaskedTextBox17 = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MaskedTextBox16 = New System.Windows.Forms.MaskedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MaskedTextBox19 = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MaskedTextBox15 = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MaskedTextBox22 = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_OKOF = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MaskedTextBox14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_PostAddr_House = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox_PostAddr_Building = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox_PostAddr_Corpus = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_PostAddr_Flat = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox_PostAddr_Description = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CB_Move = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dtpOnBalanceDate = New System.Windows.Forms.DateTimePicker()
        Me.btnOnBalanceDate = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox_RegistryGround_PetitionNo = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DTP_PetitionDate = New System.Windows.Forms.DateTimePicker()
        Me.B_Petition = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RTB_Reason = New System.Windows.Forms.RichTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.rtbChangeReason = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnRemoveLaw = New System.Windows.Forms.Button()
        Me.btnEditLaw = New System.Windows.Forms.Button()
        Me.btnAddLaw = New System.Windows.Forms.Button()
        Me.tpLaw = New System.Windows.Forms.TabPage()
        Me.btnDeleteTechPassport = New System.Windows.Forms.Button()
        Me.btnEditTechPassport = New System.Windows.Forms.Button()
        Me.btnAddTechPassport = New System.Windows.Forms.Button()
        Me.tpTechPassport = New System.Windows.Forms.TabPage()
        Me.btnDeleteCadPassport = New System.Windows.Forms.Button()
        Me.btnEditCadPassport = New System.Windows.Forms.Button()
        Me.btnAddCadPassport = New System.Windows.Forms.Button()
        Me.tpCadPassport = New System.Windows.Forms.TabPage()
        Me.btnRemoveAttachment = New System.Windows.Forms.Button()
        Me.btnEditAttachment = New System.Windows.Forms.Button()
        Me.btnAddAttachment = New System.Windows.Forms.Button()
        Me.tpAttachments = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpLaw.SuspendLayout()
        Me.tpTechPassport.SuspendLayout()
        Me.tpCadPassport.SuspendLayout()
        Me.tpAttachments.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Наименование"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(175, 12)
        Me.TextBoxName.MaxLength = 500
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Реестровый номер"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Enabled = False
        Me.MaskedTextBox3.Location = New System.Drawing.Point(175, 34)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox3.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Кадастровый номер"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxCadNo
        '
        Me.TextBoxCadNo.Location = New System.Drawing.Point(175, 56)
        Me.TextBoxCadNo.MaxLength = 100
        Me.TextBoxCadNo.Name = "TextBoxCadNo"
        Me.TextBoxCadNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxCadNo.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(9, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Инвентарный номер"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxInventaryNo
        '
        Me.TextBoxInventaryNo.Location = New System.Drawing.Point(175, 78)
        Me.TextBoxInventaryNo.MaxLength = 100
        Me.TextBoxInventaryNo.Name = "TextBoxInventaryNo"
        Me.TextBoxInventaryNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxInventaryNo.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Год ввода в экспл."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(175, 100)
        Me.MaskedTextBox6.Mask = "0000"
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox6.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(9, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Этажность"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox18
        '
        Me.MaskedTextBox18.Location = New System.Drawing.Point(175, 122)
        Me.MaskedTextBox18.Mask = "9999"
        Me.MaskedTextBox18.Name = "MaskedTextBox18"
        Me.MaskedTextBox18.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox18.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Протяженность (м)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(175, 144)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox2.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(9, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Общая площадь (кв.м.)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(175, 166)
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox17.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(9, 191)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Жилая площадь (кв.м.)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(175, 188)
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox16.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(9, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Объем (куб.м)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox19
        '
        Me.MaskedTextBox19.Location = New System.Drawing.Point(175, 210)
        Me.MaskedTextBox19.Name = "MaskedTextBox19"
        Me.MaskedTextBox19.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox19.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(9, 235)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Процент износа (физ.),%"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox15
        '
        Me.MaskedTextBox15.Location = New System.Drawing.Point(175, 232)
        Me.MaskedTextBox15.Name = "MaskedTextBox15"
        Me.MaskedTextBox15.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox15.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(9, 257)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Норма амортизации,%"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox22
        '
        Me.MaskedTextBox22.Location = New System.Drawing.Point(175, 254)
        Me.MaskedTextBox22.Name = "MaskedTextBox22"
        Me.MaskedTextBox22.Size = New System.Drawing.Size(252, 20)
        Me.MaskedTextBox22.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "ОКОФ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB_OKOF
        '
        Me.CB_OKOF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_OKOF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_OKOF.FormattingEnabled = True
        Me.CB_OKOF.Location = New System.Drawing.Point(175, 276)
        Me.CB_OKOF.Name = "CB_OKOF"
        Me.CB_OKOF.Size = New System.Drawing.Size(252, 21)
        Me.CB_OKOF.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Индекс"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox14
        '
        Me.MaskedTextBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox14.Location = New System.Drawing.Point(148, 14)
        Me.MaskedTextBox14.Mask = "999999"
        Me.MaskedTextBox14.Name = "MaskedTextBox14"
        Me.MaskedTextBox14.Size = New System.Drawing.Size(253, 20)
        Me.MaskedTextBox14.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Страна"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(148, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(253, 21)
        Me.ComboBox1.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Субъект Федерации"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(148, 57)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(253, 21)
        Me.ComboBox2.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Район\Город"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(148, 79)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(253, 21)
        Me.ComboBox3.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(3, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Населенный пункт"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox4
        '
        Me.ComboBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(148, 101)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(253, 21)
        Me.ComboBox4.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Улица"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox5
        '
        Me.ComboBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(148, 123)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(253, 21)
        Me.ComboBox5.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Дом"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_PostAddr_House
        '
        Me.TextBox_PostAddr_House.Location = New System.Drawing.Point(148, 145)
        Me.TextBox_PostAddr_House.MaxLength = 64
        Me.TextBox_PostAddr_House.Name = "TextBox_PostAddr_House"
        Me.TextBox_PostAddr_House.Size = New System.Drawing.Size(141, 20)
        Me.TextBox_PostAddr_House.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, 169)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(140, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Строение"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_PostAddr_Building
        '
        Me.TextBox_PostAddr_Building.Location = New System.Drawing.Point(148, 166)
        Me.TextBox_PostAddr_Building.MaxLength = 64
        Me.TextBox_PostAddr_Building.Name = "TextBox_PostAddr_Building"
        Me.TextBox_PostAddr_Building.Size = New System.Drawing.Size(141, 20)
        Me.TextBox_PostAddr_Building.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(3, 190)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(140, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Корпус"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_PostAddr_Corpus
        '
        Me.TextBox_PostAddr_Corpus.Location = New System.Drawing.Point(148, 187)
        Me.TextBox_PostAddr_Corpus.MaxLength = 64
        Me.TextBox_PostAddr_Corpus.Name = "TextBox_PostAddr_Corpus"
        Me.TextBox_PostAddr_Corpus.Size = New System.Drawing.Size(141, 20)
        Me.TextBox_PostAddr_Corpus.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 211)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Квартира"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_PostAddr_Flat
        '
        Me.TextBox_PostAddr_Flat.Location = New System.Drawing.Point(148, 208)
        Me.TextBox_PostAddr_Flat.MaxLength = 64
        Me.TextBox_PostAddr_Flat.Name = "TextBox_PostAddr_Flat"
        Me.TextBox_PostAddr_Flat.Size = New System.Drawing.Size(141, 20)
        Me.TextBox_PostAddr_Flat.TabIndex = 23
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(3, 226)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(140, 26)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Уточнение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "расположения"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_PostAddr_Description
        '
        Me.TextBox_PostAddr_Description.Location = New System.Drawing.Point(148, 229)
        Me.TextBox_PostAddr_Description.MaxLength = 600
        Me.TextBox_PostAddr_Description.Name = "TextBox_PostAddr_Description"
        Me.TextBox_PostAddr_Description.Size = New System.Drawing.Size(141, 20)
        Me.TextBox_PostAddr_Description.TabIndex = 24
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_House)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Building)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Corpus)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Flat)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.TextBox_PostAddr_Description)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 304)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 260)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Адрес сооружения"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(18, 572)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Движение имущества"
        '
        'CB_Move
        '
        Me.CB_Move.FormattingEnabled = True
        Me.CB_Move.Location = New System.Drawing.Point(21, 589)
        Me.CB_Move.Name = "CB_Move"
        Me.CB_Move.Size = New System.Drawing.Size(406, 21)
        Me.CB_Move.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(9, 620)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Поступление на баланс"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpOnBalanceDate
        '
        Me.dtpOnBalanceDate.CustomFormat = " "
        Me.dtpOnBalanceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOnBalanceDate.Location = New System.Drawing.Point(175, 617)
        Me.dtpOnBalanceDate.Name = "dtpOnBalanceDate"
        Me.dtpOnBalanceDate.Size = New System.Drawing.Size(230, 20)
        Me.dtpOnBalanceDate.TabIndex = 26
        '
        'btnOnBalanceDate
        '
        Me.btnOnBalanceDate.Image = CType(resources.GetObject("btnOnBalanceDate.Image"), System.Drawing.Image)
        Me.btnOnBalanceDate.Location = New System.Drawing.Point(406, 616)
        Me.btnOnBalanceDate.Name = "btnOnBalanceDate"
        Me.btnOnBalanceDate.Size = New System.Drawing.Size(22, 22)
        Me.btnOnBalanceDate.TabIndex = 27
        Me.btnOnBalanceDate.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(9, 646)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Номер ходатайства"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_RegistryGround_PetitionNo
        '
        Me.TextBox_RegistryGround_PetitionNo.Location = New System.Drawing.Point(175, 643)
        Me.TextBox_RegistryGround_PetitionNo.MaxLength = 100
        Me.TextBox_RegistryGround_PetitionNo.Name = "TextBox_RegistryGround_PetitionNo"
        Me.TextBox_RegistryGround_PetitionNo.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_RegistryGround_PetitionNo.TabIndex = 28
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(9, 670)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Дата ходатайства"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTP_PetitionDate
        '
        Me.DTP_PetitionDate.CustomFormat = " "
        Me.DTP_PetitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_PetitionDate.Location = New System.Drawing.Point(175, 667)
        Me.DTP_PetitionDate.Name = "DTP_PetitionDate"
        Me.DTP_PetitionDate.Size = New System.Drawing.Size(230, 20)
        Me.DTP_PetitionDate.TabIndex = 29
        '
        'B_Petition
        '
        Me.B_Petition.Image = CType(resources.GetObject("B_Petition.Image"), System.Drawing.Image)
        Me.B_Petition.Location = New System.Drawing.Point(406, 666)
        Me.B_Petition.Name = "B_Petition"
        Me.B_Petition.Size = New System.Drawing.Size(22, 22)
        Me.B_Petition.TabIndex = 30
        Me.B_Petition.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(18, 695)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Основание"
        '
        'RTB_Reason
        '
        Me.RTB_Reason.Location = New System.Drawing.Point(21, 711)
        Me.RTB_Reason.Name = "RTB_Reason"
        Me.RTB_Reason.Size = New System.Drawing.Size(406, 80)
        Me.RTB_Reason.TabIndex = 31
        Me.RTB_Reason.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(18, 797)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Основание изменения"
        '
        'rtbChangeReason
        '
        Me.rtbChangeReason.Location = New System.Drawing.Point(21, 813)
        Me.rtbChangeReason.Name = "rtbChangeReason"
        Me.rtbChangeReason.Size = New System.Drawing.Size(406, 80)
        Me.rtbChangeReason.TabIndex = 32
        Me.rtbChangeReason.Text = ""
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBoxName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.MaskedTextBox3)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBoxCadNo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBoxInventaryNo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.MaskedTextBox6)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.MaskedTextBox18)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.MaskedTextBox2)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.MaskedTextBox17)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.MaskedTextBox16)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.MaskedTextBox19)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.MaskedTextBox15)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.MaskedTextBox22)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.CB_OKOF)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.CB_Move)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.dtpOnBalanceDate)
        Me.Panel1.Controls.Add(Me.btnOnBalanceDate)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.TextBox_RegistryGround_PetitionNo)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.DTP_PetitionDate)
        Me.Panel1.Controls.Add(Me.B_Petition)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.RTB_Reason)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.rtbChangeReason)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(514, 250)
        Me.Panel1.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button7.Location = New System.Drawing.Point(437, 61)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(25, 25)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "-"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(437, 32)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(25, 25)
        Me.Button8.TabIndex = 2
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button9.Location = New System.Drawing.Point(437, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(25, 25)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "+"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(506, 170)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Коструктивные элементы"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button6.Location = New System.Drawing.Point(437, 61)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(25, 25)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "-"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(437, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 25)
        Me.Button5.TabIndex = 2
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button4.Location = New System.Drawing.Point(437, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "+"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(506, 170)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Стоимости на дату"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnRemoveLaw
        '
        Me.btnRemoveLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveLaw.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveLaw.Name = "btnRemoveLaw"
        Me.btnRemoveLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveLaw.TabIndex = 3
        Me.btnRemoveLaw.Text = "-"
        Me.btnRemoveLaw.UseVisualStyleBackColor = True
        '
        'btnEditLaw
        '
        Me.btnEditLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditLaw.Image = CType(resources.GetObject("btnEditLaw.Image"), System.Drawing.Image)
        Me.btnEditLaw.Location = New System.Drawing.Point(437, 32)
        Me.btnEditLaw.Name = "btnEditLaw"
        Me.btnEditLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnEditLaw.TabIndex = 2
        Me.btnEditLaw.UseVisualStyleBackColor = True
        '
        'btnAddLaw
        '
        Me.btnAddLaw.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddLaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddLaw.Location = New System.Drawing.Point(437, 3)
        Me.btnAddLaw.Name = "btnAddLaw"
        Me.btnAddLaw.Size = New System.Drawing.Size(25, 25)
        Me.btnAddLaw.TabIndex = 1
        Me.btnAddLaw.Text = "+"
        Me.btnAddLaw.UseVisualStyleBackColor = True
        '
        'tpLaw
        '
        Me.tpLaw.Controls.Add(Me.btnRemoveLaw)
        Me.tpLaw.Controls.Add(Me.btnEditLaw)
        Me.tpLaw.Controls.Add(Me.btnAddLaw)
        Me.tpLaw.Location = New System.Drawing.Point(4, 4)
        Me.tpLaw.Name = "tpLaw"
        Me.tpLaw.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLaw.Size = New System.Drawing.Size(506, 170)
        Me.tpLaw.TabIndex = 2
        Me.tpLaw.Text = "Права/обременения"
        Me.tpLaw.UseVisualStyleBackColor = True
        '
        'btnDeleteTechPassport
        '
        Me.btnDeleteTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteTechPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteTechPassport.Name = "btnDeleteTechPassport"
        Me.btnDeleteTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteTechPassport.TabIndex = 3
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
        Me.btnEditTechPassport.TabIndex = 2
        Me.btnEditTechPassport.UseVisualStyleBackColor = True
        '
        'btnAddTechPassport
        '
        Me.btnAddTechPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddTechPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddTechPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddTechPassport.Name = "btnAddTechPassport"
        Me.btnAddTechPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddTechPassport.TabIndex = 1
        Me.btnAddTechPassport.Text = "+"
        Me.btnAddTechPassport.UseVisualStyleBackColor = True
        '
        'tpTechPassport
        '
        Me.tpTechPassport.Controls.Add(Me.btnDeleteTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnEditTechPassport)
        Me.tpTechPassport.Controls.Add(Me.btnAddTechPassport)
        Me.tpTechPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpTechPassport.Name = "tpTechPassport"
        Me.tpTechPassport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTechPassport.Size = New System.Drawing.Size(506, 170)
        Me.tpTechPassport.TabIndex = 3
        Me.tpTechPassport.Text = "Тех. паспорта"
        Me.tpTechPassport.UseVisualStyleBackColor = True
        '
        'btnDeleteCadPassport
        '
        Me.btnDeleteCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteCadPassport.Location = New System.Drawing.Point(437, 61)
        Me.btnDeleteCadPassport.Name = "btnDeleteCadPassport"
        Me.btnDeleteCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnDeleteCadPassport.TabIndex = 3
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
        Me.btnEditCadPassport.TabIndex = 2
        Me.btnEditCadPassport.UseVisualStyleBackColor = True
        '
        'btnAddCadPassport
        '
        Me.btnAddCadPassport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddCadPassport.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddCadPassport.Location = New System.Drawing.Point(437, 3)
        Me.btnAddCadPassport.Name = "btnAddCadPassport"
        Me.btnAddCadPassport.Size = New System.Drawing.Size(25, 25)
        Me.btnAddCadPassport.TabIndex = 1
        Me.btnAddCadPassport.Text = "+"
        Me.btnAddCadPassport.UseVisualStyleBackColor = True
        '
        'tpCadPassport
        '
        Me.tpCadPassport.Controls.Add(Me.btnDeleteCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnEditCadPassport)
        Me.tpCadPassport.Controls.Add(Me.btnAddCadPassport)
        Me.tpCadPassport.Location = New System.Drawing.Point(4, 4)
        Me.tpCadPassport.Name = "tpCadPassport"
        Me.tpCadPassport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCadPassport.Size = New System.Drawing.Size(506, 170)
        Me.tpCadPassport.TabIndex = 4
        Me.tpCadPassport.Text = "Кад. паспорта"
        Me.tpCadPassport.UseVisualStyleBackColor = True
        '
        'btnRemoveAttachment
        '
        Me.btnRemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveAttachment.Location = New System.Drawing.Point(437, 61)
        Me.btnRemoveAttachment.Name = "btnRemoveAttachment"
        Me.btnRemoveAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnRemoveAttachment.TabIndex = 3
        Me.btnRemoveAttachment.Text = "-"
        Me.btnRemoveAttachment.UseVisualStyleBackColor = True
        '
        'btnEditAttachment
        '
        Me.btnEditAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditAttachment.Image = CType(resources.GetObject("btnEditAttachment.Image"), System.Drawing.Image)
        Me.btnEditAttachment.Location = New System.Drawing.Point(437, 32)
        Me.btnEditAttachment.Name = "btnEditAttachment"
        Me.btnEditAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnEditAttachment.TabIndex = 2
        Me.btnEditAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAttachment
        '
        Me.btnAddAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddAttachment.Location = New System.Drawing.Point(437, 3)
        Me.btnAddAttachment.Name = "btnAddAttachment"
        Me.btnAddAttachment.Size = New System.Drawing.Size(25, 25)
        Me.btnAddAttachment.TabIndex = 1
        Me.btnAddAttachment.Text = "+"
        Me.btnAddAttachment.UseVisualStyleBackColor = True
        '
        'tpAttachments
        '
        Me.tpAttachments.Controls.Add(Me.btnRemoveAttachment)
        Me.tpAttachments.Controls.Add(Me.btnEditAttachment)
        Me.tpAttachments.Controls.Add(Me.btnAddAttachment)
        Me.tpAttachments.Location = New System.Drawing.Point(4, 4)
        Me.tpAttachments.Name = "tpAttachments"
        Me.tpAttachments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAttachments.Size = New System.Drawing.Size(506, 170)
        Me.tpAttachments.TabIndex = 5
        Me.tpAttachments.Text = "Электронные документы"
        Me.tpAttachments.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpLaw)
        Me.TabControl1.Controls.Add(Me.tpTechPassport)
        Me.TabControl1.Controls.Add(Me.tpCadPassport)
        Me.TabControl1.Controls.Add(Me.tpAttachments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(514, 196)
        Me.TabControl1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(514, 450)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(514, 5)
        Me.Panel3.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(428, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Применить"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(346, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(266, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(514, 46)
        Me.Panel2.TabIndex = 1
        '
        'BarnAddEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(514, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BarnAddEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Сооружение"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tpLaw.ResumeLayout(False)
        Me.tpTechPassport.ResumeLayout(False)
        Me.tpCadPassport.ResumeLayout(False)
        Me.tpAttachments.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCadNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInventaryNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox18 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox17 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox19 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox22 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CB_OKOF As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PostAddr_House As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PostAddr_Building As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PostAddr_Corpus As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PostAddr_Flat As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PostAddr_Description As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CB_Move As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dtpOnBalanceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOnBalanceDate As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox_RegistryGround_PetitionNo As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DTP_PetitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents B_Petition As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RTB_Reason As System.Windows.Forms.RichTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents rtbChangeReason As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveLaw As System.Windows.Forms.Button
    Friend WithEvents btnEditLaw As System.Windows.Forms.Button
    Friend WithEvents btnAddLaw As System.Windows.Forms.Button
    Friend WithEvents tpLaw As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnEditTechPassport As System.Windows.Forms.Button
    Friend WithEvents btnAddTechPassport As System.Windows.Forms.Button
    Friend WithEvents tpTechPassport As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteCadPassport As System.Windows.Forms.Button
    Friend WithEvents btnEditCadPassport As System.Windows.Forms.Button
    Friend WithEvents btnAddCadPassport As System.Windows.Forms.Button
    Friend WithEvents tpCadPassport As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveAttachment As System.Windows.Forms.Button
    Friend WithEvents btnAddAttachment As System.Windows.Forms.Button
    Friend WithEvents tpAttachments As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
