Partial Class Form_estimates
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_estimates))
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.ИТОГО_С_НДС = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.НДС = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ИТОГО_ПО = New System.Windows.Forms.TextBox()
        Me.ИТОГО_МО = New System.Windows.Forms.TextBox()
        Me.ИТОГО_ТО = New System.Windows.Forms.TextBox()
        Me.ИТОГО_ИО = New System.Windows.Forms.TextBox()
        Me.ИТОГО_ОО = New System.Windows.Forms.TextBox()
        Me.ИТОГО_ОР = New System.Windows.Forms.TextBox()
        Me.ИТОГО_ТЗ = New System.Windows.Forms.TextBox()
        Me.ИТОГО_Знач = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Кдог_з_ПО = New System.Windows.Forms.TextBox()
        Me.Кдог_з_МО = New System.Windows.Forms.TextBox()
        Me.Кдог_з_ТО = New System.Windows.Forms.TextBox()
        Me.Кдог_з_ИО = New System.Windows.Forms.TextBox()
        Me.Кдог_з_ОО = New System.Windows.Forms.TextBox()
        Me.Кдог_з_ОР = New System.Windows.Forms.TextBox()
        Me.Кдог_з_ТЗ = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ПО = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_МО = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ТО = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ИО = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ОО = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ОР = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_ТЗ = New System.Windows.Forms.TextBox()
        Me.Цдог_ст_Знач = New System.Windows.Forms.TextBox()
        Me.Кст_ПО = New System.Windows.Forms.TextBox()
        Me.Кст_МО = New System.Windows.Forms.TextBox()
        Me.Кст_ТО = New System.Windows.Forms.TextBox()
        Me.Кст_ИО = New System.Windows.Forms.TextBox()
        Me.Кст_ОО = New System.Windows.Forms.TextBox()
        Me.Кст_ОР = New System.Windows.Forms.TextBox()
        Me.Кст_ТЗ = New System.Windows.Forms.TextBox()
        Me.Кст_Знач = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ПО = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_МО = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ТО = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ИО = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ОО = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ОР = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Цдог_ч_Знач = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Кобч_ПО = New System.Windows.Forms.TextBox()
        Me.Кобч_МО = New System.Windows.Forms.TextBox()
        Me.Кобч_ТО = New System.Windows.Forms.TextBox()
        Me.Кобч_ИО = New System.Windows.Forms.TextBox()
        Me.Кобч_ОО = New System.Windows.Forms.TextBox()
        Me.Кобч_ОР = New System.Windows.Forms.TextBox()
        Me.Кобч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Цинф_ПО = New System.Windows.Forms.TextBox()
        Me.Цинф_МО = New System.Windows.Forms.TextBox()
        Me.Цинф_ТО = New System.Windows.Forms.TextBox()
        Me.Цинф_ИО = New System.Windows.Forms.TextBox()
        Me.Цинф_ОО = New System.Windows.Forms.TextBox()
        Me.Цинф_ОР = New System.Windows.Forms.TextBox()
        Me.Цинф_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Цинф_Знач = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Кинф_Знач = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Цкч_ПО = New System.Windows.Forms.TextBox()
        Me.Цкч_МО = New System.Windows.Forms.TextBox()
        Me.Цкч_ТО = New System.Windows.Forms.TextBox()
        Me.Цкч_ИО = New System.Windows.Forms.TextBox()
        Me.Цкч_ОО = New System.Windows.Forms.TextBox()
        Me.Цкч_ОР = New System.Windows.Forms.TextBox()
        Me.Цкч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Цкч_Знач = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Цбч_ПО = New System.Windows.Forms.TextBox()
        Me.Цбч_МО = New System.Windows.Forms.TextBox()
        Me.Цбч_ТО = New System.Windows.Forms.TextBox()
        Me.Цбч_ИО = New System.Windows.Forms.TextBox()
        Me.Цбч_ОО = New System.Windows.Forms.TextBox()
        Me.Цбч_ОР = New System.Windows.Forms.TextBox()
        Me.Цбч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Цбч_Знач = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Sч_ПО = New System.Windows.Forms.TextBox()
        Me.Sч_МО = New System.Windows.Forms.TextBox()
        Me.Sч_ТО = New System.Windows.Forms.TextBox()
        Me.Sч_ИО = New System.Windows.Forms.TextBox()
        Me.Sч_ОО = New System.Windows.Forms.TextBox()
        Me.Sч_ОР = New System.Windows.Forms.TextBox()
        Me.Sч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Кч_ПО = New System.Windows.Forms.TextBox()
        Me.Кч_МО = New System.Windows.Forms.TextBox()
        Me.Кч_ТО = New System.Windows.Forms.TextBox()
        Me.Кч_ИО = New System.Windows.Forms.TextBox()
        Me.Кч_ОО = New System.Windows.Forms.TextBox()
        Me.Кч_ОР = New System.Windows.Forms.TextBox()
        Me.Кч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Бч_ПО = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Бч_МО = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Бч_ТО = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Бч_ИО = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Бч_ОО = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Бч_ОР = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Бч_ТЗ = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Бч_Знач = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DG_6proekt = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Smeta_resurs_cena_res = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Smeta_resurs_ed_izm = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DG_cena_razrab = New System.Windows.Forms.DataGridView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.DG_stoimost_dok = New System.Windows.Forms.DataGridView()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Lab_proekt8 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Date_cen_koef_infl = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel_rezult = New System.Windows.Forms.Panel()
        Me.LinkLabel49 = New System.Windows.Forms.LinkLabel()
        Me.Btn_cancel = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DG_PK5_3 = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.LinkLabel38 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel39 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel40 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel41 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel42 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel43 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel44 = New System.Windows.Forms.LinkLabel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Lab_proekt7 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel46 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel47 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel48 = New System.Windows.Forms.LinkLabel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.DG_PK5_2 = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel19 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel29 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel30 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel31 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel32 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel33 = New System.Windows.Forms.LinkLabel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Lab_proekt6 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.LinkLabel34 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel35 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel36 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel37 = New System.Windows.Forms.LinkLabel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DG_PK5_1 = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel20 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel23 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Lab_proekt5 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel26 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel27 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel28 = New System.Windows.Forms.LinkLabel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DG_Fact4 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel17 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Lab_proekt4 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel22 = New System.Windows.Forms.LinkLabel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CB_3SelectAll = New System.Windows.Forms.CheckBox()
        Me.DG_3SP = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Kompl_dok_Smeta = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_MIPO = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_PMI = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_ZZI = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_MO = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_PO = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_TZ = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_Standart = New System.Windows.Forms.LinkLabel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Lab_proekt3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Kompl_dok_Pokazat_vibrannie = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_ALL = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_Base_pl = New System.Windows.Forms.LinkLabel()
        Me.Kompl_dok_Base = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.DG_2TOU = New System.Windows.Forms.DataGridView()
        Me.number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.naimenovanie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolvo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolvo_operacii = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolvo_peremennih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kolvo_upr_vozd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tou1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tou2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.popravoch_koef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab2_obekti_upr = New System.Windows.Forms.Label()
        Me.Lab_proekt2 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.dolya_povt_isp_resh = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.skidka_ot_tarifa = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Btn_select_date = New System.Windows.Forms.Button()
        Me.Btn_make_nomer_kp = New System.Windows.Forms.Button()
        Me.Кдог_з_Знач = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TB_data = New System.Windows.Forms.TextBox()
        Me.TB_number = New System.Windows.Forms.TextBox()
        Me.TB_meneger = New System.Windows.Forms.TextBox()
        Me.TB_Zakazchik = New System.Windows.Forms.TextBox()
        Me.TB_Projekt = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.stad_proektir = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btn_nazad = New System.Windows.Forms.LinkLabel()
        Me.btn_dalee = New System.Windows.Forms.LinkLabel()
        CType(Me.DG_6proekt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Smeta_resurs_cena_res, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.DG_cena_razrab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.DG_stoimost_dok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel_rezult.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DG_PK5_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.DG_PK5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.DG_PK5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DG_Fact4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DG_3SP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DG_2TOU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.dolya_povt_isp_resh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skidka_ot_tarifa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Кдог_з_Знач, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'ИТОГО_С_НДС
        '
        Me.ИТОГО_С_НДС.Location = New System.Drawing.Point(392, 549)
        Me.ИТОГО_С_НДС.Name = "ИТОГО_С_НДС"
        Me.ИТОГО_С_НДС.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_С_НДС.TabIndex = 143
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(63, 552)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(210, 13)
        Me.Label44.TabIndex = 142
        Me.Label44.Text = "ИТОГО в текущих ценах, с учетом НДС:"
        '
        'НДС
        '
        Me.НДС.Location = New System.Drawing.Point(392, 527)
        Me.НДС.Name = "НДС"
        Me.НДС.Size = New System.Drawing.Size(100, 20)
        Me.НДС.TabIndex = 141
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(63, 530)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 13)
        Me.Label43.TabIndex = 140
        Me.Label43.Text = "НДС 18%:"
        '
        'ИТОГО_ПО
        '
        Me.ИТОГО_ПО.Location = New System.Drawing.Point(1135, 505)
        Me.ИТОГО_ПО.Name = "ИТОГО_ПО"
        Me.ИТОГО_ПО.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ПО.TabIndex = 139
        '
        'ИТОГО_МО
        '
        Me.ИТОГО_МО.Location = New System.Drawing.Point(1029, 505)
        Me.ИТОГО_МО.Name = "ИТОГО_МО"
        Me.ИТОГО_МО.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_МО.TabIndex = 138
        '
        'ИТОГО_ТО
        '
        Me.ИТОГО_ТО.Location = New System.Drawing.Point(923, 505)
        Me.ИТОГО_ТО.Name = "ИТОГО_ТО"
        Me.ИТОГО_ТО.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ТО.TabIndex = 137
        '
        'ИТОГО_ИО
        '
        Me.ИТОГО_ИО.Location = New System.Drawing.Point(817, 505)
        Me.ИТОГО_ИО.Name = "ИТОГО_ИО"
        Me.ИТОГО_ИО.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ИО.TabIndex = 136
        '
        'ИТОГО_ОО
        '
        Me.ИТОГО_ОО.Location = New System.Drawing.Point(711, 505)
        Me.ИТОГО_ОО.Name = "ИТОГО_ОО"
        Me.ИТОГО_ОО.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ОО.TabIndex = 135
        '
        'ИТОГО_ОР
        '
        Me.ИТОГО_ОР.Location = New System.Drawing.Point(605, 505)
        Me.ИТОГО_ОР.Name = "ИТОГО_ОР"
        Me.ИТОГО_ОР.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ОР.TabIndex = 134
        '
        'ИТОГО_ТЗ
        '
        Me.ИТОГО_ТЗ.Location = New System.Drawing.Point(499, 505)
        Me.ИТОГО_ТЗ.Name = "ИТОГО_ТЗ"
        Me.ИТОГО_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_ТЗ.TabIndex = 133
        '
        'ИТОГО_Знач
        '
        Me.ИТОГО_Знач.Location = New System.Drawing.Point(392, 505)
        Me.ИТОГО_Знач.Name = "ИТОГО_Знач"
        Me.ИТОГО_Знач.Size = New System.Drawing.Size(100, 20)
        Me.ИТОГО_Знач.TabIndex = 132
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(63, 508)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(193, 13)
        Me.Label42.TabIndex = 131
        Me.Label42.Text = "ИТОГО в текущих ценах, с без НДС:"
        '
        'Кдог_з_ПО
        '
        Me.Кдог_з_ПО.Location = New System.Drawing.Point(1135, 471)
        Me.Кдог_з_ПО.Name = "Кдог_з_ПО"
        Me.Кдог_з_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ПО.TabIndex = 129
        '
        'Кдог_з_МО
        '
        Me.Кдог_з_МО.Location = New System.Drawing.Point(1029, 471)
        Me.Кдог_з_МО.Name = "Кдог_з_МО"
        Me.Кдог_з_МО.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_МО.TabIndex = 128
        '
        'Кдог_з_ТО
        '
        Me.Кдог_з_ТО.Location = New System.Drawing.Point(923, 471)
        Me.Кдог_з_ТО.Name = "Кдог_з_ТО"
        Me.Кдог_з_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ТО.TabIndex = 127
        '
        'Кдог_з_ИО
        '
        Me.Кдог_з_ИО.Location = New System.Drawing.Point(817, 471)
        Me.Кдог_з_ИО.Name = "Кдог_з_ИО"
        Me.Кдог_з_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ИО.TabIndex = 126
        '
        'Кдог_з_ОО
        '
        Me.Кдог_з_ОО.Location = New System.Drawing.Point(711, 471)
        Me.Кдог_з_ОО.Name = "Кдог_з_ОО"
        Me.Кдог_з_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ОО.TabIndex = 125
        '
        'Кдог_з_ОР
        '
        Me.Кдог_з_ОР.Location = New System.Drawing.Point(605, 471)
        Me.Кдог_з_ОР.Name = "Кдог_з_ОР"
        Me.Кдог_з_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ОР.TabIndex = 124
        '
        'Кдог_з_ТЗ
        '
        Me.Кдог_з_ТЗ.Location = New System.Drawing.Point(499, 471)
        Me.Кдог_з_ТЗ.Name = "Кдог_з_ТЗ"
        Me.Кдог_з_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Кдог_з_ТЗ.TabIndex = 123
        '
        'Цдог_ст_ПО
        '
        Me.Цдог_ст_ПО.Location = New System.Drawing.Point(1135, 436)
        Me.Цдог_ст_ПО.Name = "Цдог_ст_ПО"
        Me.Цдог_ст_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ПО.TabIndex = 121
        '
        'Цдог_ст_МО
        '
        Me.Цдог_ст_МО.Location = New System.Drawing.Point(1029, 436)
        Me.Цдог_ст_МО.Name = "Цдог_ст_МО"
        Me.Цдог_ст_МО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_МО.TabIndex = 120
        '
        'Цдог_ст_ТО
        '
        Me.Цдог_ст_ТО.Location = New System.Drawing.Point(923, 436)
        Me.Цдог_ст_ТО.Name = "Цдог_ст_ТО"
        Me.Цдог_ст_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ТО.TabIndex = 119
        '
        'Цдог_ст_ИО
        '
        Me.Цдог_ст_ИО.Location = New System.Drawing.Point(817, 436)
        Me.Цдог_ст_ИО.Name = "Цдог_ст_ИО"
        Me.Цдог_ст_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ИО.TabIndex = 118
        '
        'Цдог_ст_ОО
        '
        Me.Цдог_ст_ОО.Location = New System.Drawing.Point(711, 436)
        Me.Цдог_ст_ОО.Name = "Цдог_ст_ОО"
        Me.Цдог_ст_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ОО.TabIndex = 117
        '
        'Цдог_ст_ОР
        '
        Me.Цдог_ст_ОР.Location = New System.Drawing.Point(605, 436)
        Me.Цдог_ст_ОР.Name = "Цдог_ст_ОР"
        Me.Цдог_ст_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ОР.TabIndex = 116
        '
        'Цдог_ст_ТЗ
        '
        Me.Цдог_ст_ТЗ.Location = New System.Drawing.Point(499, 436)
        Me.Цдог_ст_ТЗ.Name = "Цдог_ст_ТЗ"
        Me.Цдог_ст_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_ТЗ.TabIndex = 115
        '
        'Цдог_ст_Знач
        '
        Me.Цдог_ст_Знач.Location = New System.Drawing.Point(392, 436)
        Me.Цдог_ст_Знач.Name = "Цдог_ст_Знач"
        Me.Цдог_ст_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ст_Знач.TabIndex = 114
        '
        'Кст_ПО
        '
        Me.Кст_ПО.Location = New System.Drawing.Point(1135, 413)
        Me.Кст_ПО.Name = "Кст_ПО"
        Me.Кст_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ПО.TabIndex = 113
        '
        'Кст_МО
        '
        Me.Кст_МО.Location = New System.Drawing.Point(1029, 413)
        Me.Кст_МО.Name = "Кст_МО"
        Me.Кст_МО.Size = New System.Drawing.Size(100, 20)
        Me.Кст_МО.TabIndex = 112
        '
        'Кст_ТО
        '
        Me.Кст_ТО.Location = New System.Drawing.Point(923, 413)
        Me.Кст_ТО.Name = "Кст_ТО"
        Me.Кст_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ТО.TabIndex = 111
        '
        'Кст_ИО
        '
        Me.Кст_ИО.Location = New System.Drawing.Point(817, 413)
        Me.Кст_ИО.Name = "Кст_ИО"
        Me.Кст_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ИО.TabIndex = 110
        '
        'Кст_ОО
        '
        Me.Кст_ОО.Location = New System.Drawing.Point(711, 413)
        Me.Кст_ОО.Name = "Кст_ОО"
        Me.Кст_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ОО.TabIndex = 109
        '
        'Кст_ОР
        '
        Me.Кст_ОР.Location = New System.Drawing.Point(605, 413)
        Me.Кст_ОР.Name = "Кст_ОР"
        Me.Кст_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ОР.TabIndex = 108
        '
        'Кст_ТЗ
        '
        Me.Кст_ТЗ.Location = New System.Drawing.Point(499, 413)
        Me.Кст_ТЗ.Name = "Кст_ТЗ"
        Me.Кст_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Кст_ТЗ.TabIndex = 107
        Me.Кст_ТЗ.Text = "1"
        '
        'Кст_Знач
        '
        Me.Кст_Знач.Location = New System.Drawing.Point(392, 413)
        Me.Кст_Знач.Name = "Кст_Знач"
        Me.Кст_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Кст_Знач.TabIndex = 106
        '
        'Цдог_ч_ПО
        '
        Me.Цдог_ч_ПО.Location = New System.Drawing.Point(1135, 391)
        Me.Цдог_ч_ПО.Name = "Цдог_ч_ПО"
        Me.Цдог_ч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ПО.TabIndex = 105
        '
        'Цдог_ч_МО
        '
        Me.Цдог_ч_МО.Location = New System.Drawing.Point(1029, 391)
        Me.Цдог_ч_МО.Name = "Цдог_ч_МО"
        Me.Цдог_ч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_МО.TabIndex = 104
        '
        'Цдог_ч_ТО
        '
        Me.Цдог_ч_ТО.Location = New System.Drawing.Point(923, 391)
        Me.Цдог_ч_ТО.Name = "Цдог_ч_ТО"
        Me.Цдог_ч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ТО.TabIndex = 103
        '
        'Цдог_ч_ИО
        '
        Me.Цдог_ч_ИО.Location = New System.Drawing.Point(817, 391)
        Me.Цдог_ч_ИО.Name = "Цдог_ч_ИО"
        Me.Цдог_ч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ИО.TabIndex = 102
        '
        'Цдог_ч_ОО
        '
        Me.Цдог_ч_ОО.Location = New System.Drawing.Point(711, 391)
        Me.Цдог_ч_ОО.Name = "Цдог_ч_ОО"
        Me.Цдог_ч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ОО.TabIndex = 101
        '
        'Цдог_ч_ОР
        '
        Me.Цдог_ч_ОР.Location = New System.Drawing.Point(605, 391)
        Me.Цдог_ч_ОР.Name = "Цдог_ч_ОР"
        Me.Цдог_ч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ОР.TabIndex = 100
        '
        'Цдог_ч_ТЗ
        '
        Me.Цдог_ч_ТЗ.Location = New System.Drawing.Point(499, 391)
        Me.Цдог_ч_ТЗ.Name = "Цдог_ч_ТЗ"
        Me.Цдог_ч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_ТЗ.TabIndex = 99
        '
        'Цдог_ч_Знач
        '
        Me.Цдог_ч_Знач.Location = New System.Drawing.Point(392, 391)
        Me.Цдог_ч_Знач.Name = "Цдог_ч_Знач"
        Me.Цдог_ч_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Цдог_ч_Знач.TabIndex = 98
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(63, 474)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(318, 13)
        Me.Label39.TabIndex = 97
        Me.Label39.Text = "Поправочный коэффициент (по согласованию с заказчиком)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 474)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 13)
        Me.Label40.TabIndex = 96
        Me.Label40.Text = "Кдог.з"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(63, 439)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(329, 30)
        Me.Label37.TabIndex = 95
        Me.Label37.Text = "Цена договорная разработки ТЗ и 2-х стадий ПД с учетом коэффициента стадийности, " & _
    "рублей:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 439)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(46, 13)
        Me.Label38.TabIndex = 94
        Me.Label38.Text = "Цдог.ст"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(63, 416)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(303, 13)
        Me.Label35.TabIndex = 93
        Me.Label35.Text = "Коэффициент учитывающий стадийность проектирования"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 416)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(25, 13)
        Me.Label36.TabIndex = 92
        Me.Label36.Text = "Кст"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(63, 394)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(302, 13)
        Me.Label33.TabIndex = 91
        Me.Label33.Text = "Цена договорная разработки ТЗ и 2-х стадий ПД, рублей:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 394)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 90
        Me.Label34.Text = "Цдог.ч"
        '
        'Кобч_ПО
        '
        Me.Кобч_ПО.Location = New System.Drawing.Point(1135, 369)
        Me.Кобч_ПО.Name = "Кобч_ПО"
        Me.Кобч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ПО.TabIndex = 89
        '
        'Кобч_МО
        '
        Me.Кобч_МО.Location = New System.Drawing.Point(1029, 369)
        Me.Кобч_МО.Name = "Кобч_МО"
        Me.Кобч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_МО.TabIndex = 88
        '
        'Кобч_ТО
        '
        Me.Кобч_ТО.Location = New System.Drawing.Point(923, 369)
        Me.Кобч_ТО.Name = "Кобч_ТО"
        Me.Кобч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ТО.TabIndex = 87
        '
        'Кобч_ИО
        '
        Me.Кобч_ИО.Location = New System.Drawing.Point(817, 369)
        Me.Кобч_ИО.Name = "Кобч_ИО"
        Me.Кобч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ИО.TabIndex = 86
        '
        'Кобч_ОО
        '
        Me.Кобч_ОО.Location = New System.Drawing.Point(711, 369)
        Me.Кобч_ОО.Name = "Кобч_ОО"
        Me.Кобч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ОО.TabIndex = 85
        '
        'Кобч_ОР
        '
        Me.Кобч_ОР.Location = New System.Drawing.Point(605, 369)
        Me.Кобч_ОР.Name = "Кобч_ОР"
        Me.Кобч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ОР.TabIndex = 84
        '
        'Кобч_ТЗ
        '
        Me.Кобч_ТЗ.Location = New System.Drawing.Point(499, 369)
        Me.Кобч_ТЗ.Name = "Кобч_ТЗ"
        Me.Кобч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Кобч_ТЗ.TabIndex = 83
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(63, 372)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(329, 13)
        Me.Label31.TabIndex = 82
        Me.Label31.Text = "Коэффициент объема разработки проектной документации, %:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 372)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 13)
        Me.Label32.TabIndex = 80
        Me.Label32.Text = "Кобч"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(389, 190)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 13)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "Значение"
        '
        'Цинф_ПО
        '
        Me.Цинф_ПО.Location = New System.Drawing.Point(1135, 343)
        Me.Цинф_ПО.Name = "Цинф_ПО"
        Me.Цинф_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ПО.TabIndex = 78
        '
        'Цинф_МО
        '
        Me.Цинф_МО.Location = New System.Drawing.Point(1029, 343)
        Me.Цинф_МО.Name = "Цинф_МО"
        Me.Цинф_МО.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_МО.TabIndex = 77
        '
        'Цинф_ТО
        '
        Me.Цинф_ТО.Location = New System.Drawing.Point(923, 343)
        Me.Цинф_ТО.Name = "Цинф_ТО"
        Me.Цинф_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ТО.TabIndex = 76
        '
        'Цинф_ИО
        '
        Me.Цинф_ИО.Location = New System.Drawing.Point(817, 343)
        Me.Цинф_ИО.Name = "Цинф_ИО"
        Me.Цинф_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ИО.TabIndex = 75
        '
        'Цинф_ОО
        '
        Me.Цинф_ОО.Location = New System.Drawing.Point(711, 343)
        Me.Цинф_ОО.Name = "Цинф_ОО"
        Me.Цинф_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ОО.TabIndex = 74
        '
        'Цинф_ОР
        '
        Me.Цинф_ОР.Location = New System.Drawing.Point(605, 343)
        Me.Цинф_ОР.Name = "Цинф_ОР"
        Me.Цинф_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ОР.TabIndex = 73
        '
        'Цинф_ТЗ
        '
        Me.Цинф_ТЗ.Location = New System.Drawing.Point(499, 343)
        Me.Цинф_ТЗ.Name = "Цинф_ТЗ"
        Me.Цинф_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_ТЗ.TabIndex = 72
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(63, 346)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(317, 13)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Цена разработки с учетом коэффициента инфляции, рублей:"
        '
        'Цинф_Знач
        '
        Me.Цинф_Знач.Location = New System.Drawing.Point(392, 343)
        Me.Цинф_Знач.Name = "Цинф_Знач"
        Me.Цинф_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Цинф_Знач.TabIndex = 70
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 346)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "Цинф. ч"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(63, 323)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(300, 13)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Коэф. инф. к ценам на 01.01.1995 на II квартал 2014 года"
        '
        'Кинф_Знач
        '
        Me.Кинф_Знач.Location = New System.Drawing.Point(392, 320)
        Me.Кинф_Знач.Name = "Кинф_Знач"
        Me.Кинф_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Кинф_Знач.TabIndex = 60
        Me.Кинф_Знач.Text = "28,05"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 323)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "Кинф."
        '
        'Цкч_ПО
        '
        Me.Цкч_ПО.Location = New System.Drawing.Point(1135, 297)
        Me.Цкч_ПО.Name = "Цкч_ПО"
        Me.Цкч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ПО.TabIndex = 58
        '
        'Цкч_МО
        '
        Me.Цкч_МО.Location = New System.Drawing.Point(1029, 297)
        Me.Цкч_МО.Name = "Цкч_МО"
        Me.Цкч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_МО.TabIndex = 57
        '
        'Цкч_ТО
        '
        Me.Цкч_ТО.Location = New System.Drawing.Point(923, 297)
        Me.Цкч_ТО.Name = "Цкч_ТО"
        Me.Цкч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ТО.TabIndex = 56
        '
        'Цкч_ИО
        '
        Me.Цкч_ИО.Location = New System.Drawing.Point(817, 297)
        Me.Цкч_ИО.Name = "Цкч_ИО"
        Me.Цкч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ИО.TabIndex = 55
        '
        'Цкч_ОО
        '
        Me.Цкч_ОО.Location = New System.Drawing.Point(711, 297)
        Me.Цкч_ОО.Name = "Цкч_ОО"
        Me.Цкч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ОО.TabIndex = 54
        '
        'Цкч_ОР
        '
        Me.Цкч_ОР.Location = New System.Drawing.Point(605, 297)
        Me.Цкч_ОР.Name = "Цкч_ОР"
        Me.Цкч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ОР.TabIndex = 53
        '
        'Цкч_ТЗ
        '
        Me.Цкч_ТЗ.Location = New System.Drawing.Point(499, 297)
        Me.Цкч_ТЗ.Name = "Цкч_ТЗ"
        Me.Цкч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_ТЗ.TabIndex = 52
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(63, 300)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(320, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Цена базовая с учетом поправочного коэффициента, рублей:"
        '
        'Цкч_Знач
        '
        Me.Цкч_Знач.Location = New System.Drawing.Point(392, 297)
        Me.Цкч_Знач.Name = "Цкч_Знач"
        Me.Цкч_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Цкч_Знач.TabIndex = 50
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 300)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Цкч"
        '
        'Цбч_ПО
        '
        Me.Цбч_ПО.Location = New System.Drawing.Point(1135, 274)
        Me.Цбч_ПО.Name = "Цбч_ПО"
        Me.Цбч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ПО.TabIndex = 48
        '
        'Цбч_МО
        '
        Me.Цбч_МО.Location = New System.Drawing.Point(1029, 274)
        Me.Цбч_МО.Name = "Цбч_МО"
        Me.Цбч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_МО.TabIndex = 47
        '
        'Цбч_ТО
        '
        Me.Цбч_ТО.Location = New System.Drawing.Point(923, 274)
        Me.Цбч_ТО.Name = "Цбч_ТО"
        Me.Цбч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ТО.TabIndex = 46
        '
        'Цбч_ИО
        '
        Me.Цбч_ИО.Location = New System.Drawing.Point(817, 274)
        Me.Цбч_ИО.Name = "Цбч_ИО"
        Me.Цбч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ИО.TabIndex = 45
        '
        'Цбч_ОО
        '
        Me.Цбч_ОО.Location = New System.Drawing.Point(711, 274)
        Me.Цбч_ОО.Name = "Цбч_ОО"
        Me.Цбч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ОО.TabIndex = 44
        '
        'Цбч_ОР
        '
        Me.Цбч_ОР.Location = New System.Drawing.Point(605, 274)
        Me.Цбч_ОР.Name = "Цбч_ОР"
        Me.Цбч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ОР.TabIndex = 43
        '
        'Цбч_ТЗ
        '
        Me.Цбч_ТЗ.Location = New System.Drawing.Point(499, 274)
        Me.Цбч_ТЗ.Name = "Цбч_ТЗ"
        Me.Цбч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_ТЗ.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(63, 277)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(270, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "Цена базовая  разработки ТЗ и частей ПД, рублей:"
        '
        'Цбч_Знач
        '
        Me.Цбч_Знач.Location = New System.Drawing.Point(392, 274)
        Me.Цбч_Знач.Name = "Цбч_Знач"
        Me.Цбч_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Цбч_Знач.TabIndex = 40
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 277)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 13)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "Цбч"
        '
        'Sч_ПО
        '
        Me.Sч_ПО.Location = New System.Drawing.Point(1135, 251)
        Me.Sч_ПО.Name = "Sч_ПО"
        Me.Sч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ПО.TabIndex = 38
        Me.Sч_ПО.Text = "6 000,00"
        '
        'Sч_МО
        '
        Me.Sч_МО.Location = New System.Drawing.Point(1029, 251)
        Me.Sч_МО.Name = "Sч_МО"
        Me.Sч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Sч_МО.TabIndex = 37
        Me.Sч_МО.Text = "4 920,00"
        '
        'Sч_ТО
        '
        Me.Sч_ТО.Location = New System.Drawing.Point(923, 251)
        Me.Sч_ТО.Name = "Sч_ТО"
        Me.Sч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ТО.TabIndex = 36
        Me.Sч_ТО.Text = "4 380,00"
        '
        'Sч_ИО
        '
        Me.Sч_ИО.Location = New System.Drawing.Point(817, 251)
        Me.Sч_ИО.Name = "Sч_ИО"
        Me.Sч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ИО.TabIndex = 35
        Me.Sч_ИО.Text = "1 830,00"
        '
        'Sч_ОО
        '
        Me.Sч_ОО.Location = New System.Drawing.Point(711, 251)
        Me.Sч_ОО.Name = "Sч_ОО"
        Me.Sч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ОО.TabIndex = 34
        Me.Sч_ОО.Text = "1 240,00"
        '
        'Sч_ОР
        '
        Me.Sч_ОР.Location = New System.Drawing.Point(605, 251)
        Me.Sч_ОР.Name = "Sч_ОР"
        Me.Sч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ОР.TabIndex = 33
        Me.Sч_ОР.Text = "2 040,00"
        '
        'Sч_ТЗ
        '
        Me.Sч_ТЗ.Location = New System.Drawing.Point(499, 251)
        Me.Sч_ТЗ.Name = "Sч_ТЗ"
        Me.Sч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Sч_ТЗ.TabIndex = 32
        Me.Sч_ТЗ.Text = "2 760,00"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(63, 254)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(192, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Базовая цена одного балла, рублей:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 254)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Sч"
        '
        'Кч_ПО
        '
        Me.Кч_ПО.Location = New System.Drawing.Point(1135, 228)
        Me.Кч_ПО.Name = "Кч_ПО"
        Me.Кч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ПО.TabIndex = 28
        '
        'Кч_МО
        '
        Me.Кч_МО.Location = New System.Drawing.Point(1029, 228)
        Me.Кч_МО.Name = "Кч_МО"
        Me.Кч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Кч_МО.TabIndex = 27
        '
        'Кч_ТО
        '
        Me.Кч_ТО.Location = New System.Drawing.Point(923, 228)
        Me.Кч_ТО.Name = "Кч_ТО"
        Me.Кч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ТО.TabIndex = 26
        '
        'Кч_ИО
        '
        Me.Кч_ИО.Location = New System.Drawing.Point(817, 228)
        Me.Кч_ИО.Name = "Кч_ИО"
        Me.Кч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ИО.TabIndex = 25
        '
        'Кч_ОО
        '
        Me.Кч_ОО.Location = New System.Drawing.Point(711, 228)
        Me.Кч_ОО.Name = "Кч_ОО"
        Me.Кч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ОО.TabIndex = 24
        '
        'Кч_ОР
        '
        Me.Кч_ОР.Location = New System.Drawing.Point(605, 228)
        Me.Кч_ОР.Name = "Кч_ОР"
        Me.Кч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ОР.TabIndex = 23
        '
        'Кч_ТЗ
        '
        Me.Кч_ТЗ.Location = New System.Drawing.Point(499, 228)
        Me.Кч_ТЗ.Name = "Кч_ТЗ"
        Me.Кч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Кч_ТЗ.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(63, 231)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(187, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Общий поправочный коэффициент:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 231)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Кч"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1132, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "ПО"
        '
        'Бч_ПО
        '
        Me.Бч_ПО.Location = New System.Drawing.Point(1135, 206)
        Me.Бч_ПО.Name = "Бч_ПО"
        Me.Бч_ПО.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ПО.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1026, 190)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "МО"
        '
        'Бч_МО
        '
        Me.Бч_МО.Location = New System.Drawing.Point(1029, 206)
        Me.Бч_МО.Name = "Бч_МО"
        Me.Бч_МО.Size = New System.Drawing.Size(100, 20)
        Me.Бч_МО.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(920, 190)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "ТО"
        '
        'Бч_ТО
        '
        Me.Бч_ТО.Location = New System.Drawing.Point(923, 206)
        Me.Бч_ТО.Name = "Бч_ТО"
        Me.Бч_ТО.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ТО.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(814, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "ИО"
        '
        'Бч_ИО
        '
        Me.Бч_ИО.Location = New System.Drawing.Point(817, 206)
        Me.Бч_ИО.Name = "Бч_ИО"
        Me.Бч_ИО.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ИО.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(708, 190)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "ОО"
        '
        'Бч_ОО
        '
        Me.Бч_ОО.Location = New System.Drawing.Point(711, 206)
        Me.Бч_ОО.Name = "Бч_ОО"
        Me.Бч_ОО.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ОО.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(602, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "ОР"
        '
        'Бч_ОР
        '
        Me.Бч_ОР.Location = New System.Drawing.Point(605, 206)
        Me.Бч_ОР.Name = "Бч_ОР"
        Me.Бч_ОР.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ОР.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(496, 190)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "ТЗ"
        '
        'Бч_ТЗ
        '
        Me.Бч_ТЗ.Location = New System.Drawing.Point(499, 206)
        Me.Бч_ТЗ.Name = "Бч_ТЗ"
        Me.Бч_ТЗ.Size = New System.Drawing.Size(100, 20)
        Me.Бч_ТЗ.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 209)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Сумма баллов:"
        '
        'Бч_Знач
        '
        Me.Бч_Знач.Location = New System.Drawing.Point(392, 206)
        Me.Бч_Знач.Name = "Бч_Знач"
        Me.Бч_Знач.Size = New System.Drawing.Size(100, 20)
        Me.Бч_Знач.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Бч"
        '
        'DG_6proekt
        '
        Me.DG_6proekt.AllowUserToAddRows = False
        Me.DG_6proekt.AllowUserToDeleteRows = False
        Me.DG_6proekt.AllowUserToResizeColumns = False
        Me.DG_6proekt.AllowUserToResizeRows = False
        Me.DG_6proekt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_6proekt.EnableHeadersVisualStyles = False
        Me.DG_6proekt.Location = New System.Drawing.Point(6, 7)
        Me.DG_6proekt.Name = "DG_6proekt"
        Me.DG_6proekt.ReadOnly = True
        Me.DG_6proekt.Size = New System.Drawing.Size(1177, 180)
        Me.DG_6proekt.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.DG_6proekt)
        Me.Panel7.Controls.Add(Me.ИТОГО_С_НДС)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.НДС)
        Me.Panel7.Controls.Add(Me.Бч_Знач)
        Me.Panel7.Controls.Add(Me.Label43)
        Me.Panel7.Controls.Add(Me.Бч_ТЗ)
        Me.Panel7.Controls.Add(Me.ИТОГО_ПО)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.ИТОГО_МО)
        Me.Panel7.Controls.Add(Me.Бч_ОР)
        Me.Panel7.Controls.Add(Me.ИТОГО_ТО)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.ИТОГО_ИО)
        Me.Panel7.Controls.Add(Me.Бч_ОО)
        Me.Panel7.Controls.Add(Me.ИТОГО_ОО)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.ИТОГО_ОР)
        Me.Panel7.Controls.Add(Me.Бч_ИО)
        Me.Panel7.Controls.Add(Me.ИТОГО_ТЗ)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.ИТОГО_Знач)
        Me.Panel7.Controls.Add(Me.Бч_ТО)
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Кдог_з_ПО)
        Me.Panel7.Controls.Add(Me.Бч_МО)
        Me.Panel7.Controls.Add(Me.Кдог_з_МО)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.Кдог_з_ТО)
        Me.Panel7.Controls.Add(Me.Бч_ПО)
        Me.Panel7.Controls.Add(Me.Кдог_з_ИО)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Кдог_з_ОО)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Кдог_з_ОР)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.Кдог_з_ТЗ)
        Me.Panel7.Controls.Add(Me.Кч_ТЗ)
        Me.Panel7.Controls.Add(Me.Кч_ОР)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ПО)
        Me.Panel7.Controls.Add(Me.Кч_ОО)
        Me.Panel7.Controls.Add(Me.Цдог_ст_МО)
        Me.Panel7.Controls.Add(Me.Кч_ИО)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ТО)
        Me.Panel7.Controls.Add(Me.Кч_ТО)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ИО)
        Me.Panel7.Controls.Add(Me.Кч_МО)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ОО)
        Me.Panel7.Controls.Add(Me.Кч_ПО)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ОР)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Цдог_ст_ТЗ)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Цдог_ст_Знач)
        Me.Panel7.Controls.Add(Me.Sч_ТЗ)
        Me.Panel7.Controls.Add(Me.Кст_ПО)
        Me.Panel7.Controls.Add(Me.Sч_ОР)
        Me.Panel7.Controls.Add(Me.Кст_МО)
        Me.Panel7.Controls.Add(Me.Sч_ОО)
        Me.Panel7.Controls.Add(Me.Кст_ТО)
        Me.Panel7.Controls.Add(Me.Sч_ИО)
        Me.Panel7.Controls.Add(Me.Кст_ИО)
        Me.Panel7.Controls.Add(Me.Sч_ТО)
        Me.Panel7.Controls.Add(Me.Кст_ОО)
        Me.Panel7.Controls.Add(Me.Sч_МО)
        Me.Panel7.Controls.Add(Me.Кст_ОР)
        Me.Panel7.Controls.Add(Me.Sч_ПО)
        Me.Panel7.Controls.Add(Me.Кст_ТЗ)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.Кст_Знач)
        Me.Panel7.Controls.Add(Me.Цбч_Знач)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ПО)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.Цдог_ч_МО)
        Me.Panel7.Controls.Add(Me.Цбч_ТЗ)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ТО)
        Me.Panel7.Controls.Add(Me.Цбч_ОР)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ИО)
        Me.Panel7.Controls.Add(Me.Цбч_ОО)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ОО)
        Me.Panel7.Controls.Add(Me.Цбч_ИО)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ОР)
        Me.Panel7.Controls.Add(Me.Цбч_ТО)
        Me.Panel7.Controls.Add(Me.Цдог_ч_ТЗ)
        Me.Panel7.Controls.Add(Me.Цбч_МО)
        Me.Panel7.Controls.Add(Me.Цдог_ч_Знач)
        Me.Panel7.Controls.Add(Me.Цбч_ПО)
        Me.Panel7.Controls.Add(Me.Label39)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.Цкч_Знач)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.Цкч_ТЗ)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.Цкч_ОР)
        Me.Panel7.Controls.Add(Me.Label36)
        Me.Panel7.Controls.Add(Me.Цкч_ОО)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.Цкч_ИО)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.Цкч_ТО)
        Me.Panel7.Controls.Add(Me.Кобч_ПО)
        Me.Panel7.Controls.Add(Me.Цкч_МО)
        Me.Panel7.Controls.Add(Me.Кобч_МО)
        Me.Panel7.Controls.Add(Me.Цкч_ПО)
        Me.Panel7.Controls.Add(Me.Кобч_ТО)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Кобч_ИО)
        Me.Panel7.Controls.Add(Me.Кинф_Знач)
        Me.Panel7.Controls.Add(Me.Кобч_ОО)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.Кобч_ОР)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.Кобч_ТЗ)
        Me.Panel7.Controls.Add(Me.Цинф_Знач)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Цинф_ТЗ)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.Цинф_ОР)
        Me.Panel7.Controls.Add(Me.Цинф_ПО)
        Me.Panel7.Controls.Add(Me.Цинф_ОО)
        Me.Panel7.Controls.Add(Me.Цинф_МО)
        Me.Panel7.Controls.Add(Me.Цинф_ИО)
        Me.Panel7.Controls.Add(Me.Цинф_ТО)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1189, 584)
        Me.Panel7.TabIndex = 144
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox1)
        Me.TabPage7.Controls.Add(Me.TabControl2)
        Me.TabPage7.Controls.Add(Me.Panel9)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage7.TabIndex = 10
        Me.TabPage7.Text = "Результат"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Smeta_resurs_cena_res)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.Smeta_resurs_ed_izm)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 576)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 51)
        Me.GroupBox1.TabIndex = 162
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Стоимость ресурса"
        '
        'Smeta_resurs_cena_res
        '
        Me.Smeta_resurs_cena_res.Location = New System.Drawing.Point(334, 22)
        Me.Smeta_resurs_cena_res.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.Smeta_resurs_cena_res.Name = "Smeta_resurs_cena_res"
        Me.Smeta_resurs_cena_res.Size = New System.Drawing.Size(108, 20)
        Me.Smeta_resurs_cena_res.TabIndex = 157
        Me.Smeta_resurs_cena_res.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(237, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 13)
        Me.Label60.TabIndex = 11
        Me.Label60.Text = "Цена ресурса"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(82, 13)
        Me.Label66.TabIndex = 9
        Me.Label66.Text = "Ед. измерения"
        '
        'Smeta_resurs_ed_izm
        '
        Me.Smeta_resurs_ed_izm.Location = New System.Drawing.Point(105, 21)
        Me.Smeta_resurs_ed_izm.Name = "Smeta_resurs_ed_izm"
        Me.Smeta_resurs_ed_izm.Size = New System.Drawing.Size(108, 20)
        Me.Smeta_resurs_ed_izm.TabIndex = 8
        Me.Smeta_resurs_ed_izm.Text = "чел*мес"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Controls.Add(Me.TabPage13)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl2.Location = New System.Drawing.Point(3, 73)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1185, 490)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label55)
        Me.TabPage11.Controls.Add(Me.Label54)
        Me.TabPage11.Controls.Add(Me.DG_cena_razrab)
        Me.TabPage11.Controls.Add(Me.Panel10)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(1177, 464)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Цена разработки"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label55.Location = New System.Drawing.Point(8, 442)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(419, 13)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "*При необходимости, вы можете корректировать значения выделенные цветом."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 573)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(371, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "*При необходимости, поля выделенные цветом можно корректировать"
        '
        'DG_cena_razrab
        '
        Me.DG_cena_razrab.AllowUserToAddRows = False
        Me.DG_cena_razrab.AllowUserToDeleteRows = False
        Me.DG_cena_razrab.AllowUserToResizeColumns = False
        Me.DG_cena_razrab.AllowUserToResizeRows = False
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.Gray
        Me.DG_cena_razrab.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle43
        Me.DG_cena_razrab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_cena_razrab.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_cena_razrab.EnableHeadersVisualStyles = False
        Me.DG_cena_razrab.Location = New System.Drawing.Point(3, 6)
        Me.DG_cena_razrab.Name = "DG_cena_razrab"
        Me.DG_cena_razrab.RowHeadersVisible = False
        Me.DG_cena_razrab.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_cena_razrab.Size = New System.Drawing.Size(1171, 428)
        Me.DG_cena_razrab.TabIndex = 0
        '
        'Panel10
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1171, 3)
        Me.Panel10.TabIndex = 1
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.DG_stoimost_dok)
        Me.TabPage12.Controls.Add(Me.Panel11)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1177, 464)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "Стоимость документов"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'DG_stoimost_dok
        '
        Me.DG_stoimost_dok.AllowUserToAddRows = False
        Me.DG_stoimost_dok.AllowUserToDeleteRows = False
        Me.DG_stoimost_dok.AllowUserToResizeColumns = False
        Me.DG_stoimost_dok.AllowUserToResizeRows = False
        Me.DG_stoimost_dok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_stoimost_dok.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_stoimost_dok.EnableHeadersVisualStyles = False
        Me.DG_stoimost_dok.Location = New System.Drawing.Point(3, 6)
        Me.DG_stoimost_dok.Name = "DG_stoimost_dok"
        Me.DG_stoimost_dok.ReadOnly = True
        Me.DG_stoimost_dok.RowHeadersVisible = False
        Me.DG_stoimost_dok.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_stoimost_dok.Size = New System.Drawing.Size(1171, 428)
        Me.DG_stoimost_dok.TabIndex = 4
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1171, 3)
        Me.Panel11.TabIndex = 1
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.RichTextBox1)
        Me.TabPage13.Controls.Add(Me.Panel12)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(1177, 464)
        Me.TabPage13.TabIndex = 2
        Me.TabPage13.Text = "Примечания"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RichTextBox1.Location = New System.Drawing.Point(7, 13)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(1165, 412)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Panel12
        '
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1171, 3)
        Me.Panel12.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Lab_proekt8)
        Me.Panel9.Controls.Add(Me.Panel25)
        Me.Panel9.Controls.Add(Me.Label75)
        Me.Panel9.Controls.Add(Me.Date_cen_koef_infl)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1185, 70)
        Me.Panel9.TabIndex = 0
        '
        'Lab_proekt8
        '
        Me.Lab_proekt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt8.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt8.Name = "Lab_proekt8"
        Me.Lab_proekt8.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt8.TabIndex = 60
        Me.Lab_proekt8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel25.ForeColor = System.Drawing.Color.Black
        Me.Panel25.Location = New System.Drawing.Point(3, 33)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1180, 2)
        Me.Panel25.TabIndex = 59
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(5, 5)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(205, 24)
        Me.Label75.TabIndex = 58
        Me.Label75.Text = "Результаты расчетов"
        '
        'Date_cen_koef_infl
        '
        Me.Date_cen_koef_infl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Date_cen_koef_infl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Date_cen_koef_infl.FormattingEnabled = True
        Me.Date_cen_koef_infl.Location = New System.Drawing.Point(165, 40)
        Me.Date_cen_koef_infl.Name = "Date_cen_koef_infl"
        Me.Date_cen_koef_infl.Size = New System.Drawing.Size(166, 21)
        Me.Date_cen_koef_infl.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(6, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Выполнить расчет в ценах:"
        '
        'Panel_rezult
        '
        Me.Panel_rezult.Controls.Add(Me.LinkLabel49)
        Me.Panel_rezult.Controls.Add(Me.Btn_cancel)
        Me.Panel_rezult.Controls.Add(Me.Button4)
        Me.Panel_rezult.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_rezult.Location = New System.Drawing.Point(0, 627)
        Me.Panel_rezult.Name = "Panel_rezult"
        Me.Panel_rezult.Size = New System.Drawing.Size(1199, 40)
        Me.Panel_rezult.TabIndex = 6
        Me.Panel_rezult.Visible = False
        '
        'LinkLabel49
        '
        Me.LinkLabel49.AutoSize = True
        Me.LinkLabel49.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel49.Location = New System.Drawing.Point(10, 15)
        Me.LinkLabel49.Name = "LinkLabel49"
        Me.LinkLabel49.Size = New System.Drawing.Size(51, 13)
        Me.LinkLabel49.TabIndex = 6
        Me.LinkLabel49.TabStop = True
        Me.LinkLabel49.Text = "<<Назад"
        '
        'Btn_cancel
        '
        Me.Btn_cancel.Location = New System.Drawing.Point(1071, 8)
        Me.Btn_cancel.Name = "Btn_cancel"
        Me.Btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_cancel.TabIndex = 5
        Me.Btn_cancel.Text = "Выход"
        Me.Btn_cancel.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(932, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Создать смету"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DG_PK5_3)
        Me.TabPage6.Controls.Add(Me.Panel6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "7"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DG_PK5_3
        '
        Me.DG_PK5_3.AllowUserToAddRows = False
        Me.DG_PK5_3.AllowUserToDeleteRows = False
        Me.DG_PK5_3.AllowUserToResizeColumns = False
        Me.DG_PK5_3.AllowUserToResizeRows = False
        Me.DG_PK5_3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PK5_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_PK5_3.EnableHeadersVisualStyles = False
        Me.DG_PK5_3.Location = New System.Drawing.Point(3, 117)
        Me.DG_PK5_3.MultiSelect = False
        Me.DG_PK5_3.Name = "DG_PK5_3"
        Me.DG_PK5_3.RowHeadersVisible = False
        Me.DG_PK5_3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PK5_3.Size = New System.Drawing.Size(1185, 468)
        Me.DG_PK5_3.TabIndex = 8
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label69)
        Me.Panel6.Controls.Add(Me.Label70)
        Me.Panel6.Controls.Add(Me.LinkLabel38)
        Me.Panel6.Controls.Add(Me.LinkLabel39)
        Me.Panel6.Controls.Add(Me.LinkLabel40)
        Me.Panel6.Controls.Add(Me.LinkLabel41)
        Me.Panel6.Controls.Add(Me.LinkLabel42)
        Me.Panel6.Controls.Add(Me.LinkLabel43)
        Me.Panel6.Controls.Add(Me.LinkLabel44)
        Me.Panel6.Controls.Add(Me.Panel21)
        Me.Panel6.Controls.Add(Me.Lab_proekt7)
        Me.Panel6.Controls.Add(Me.Panel22)
        Me.Panel6.Controls.Add(Me.Label72)
        Me.Panel6.Controls.Add(Me.LinkLabel45)
        Me.Panel6.Controls.Add(Me.LinkLabel46)
        Me.Panel6.Controls.Add(Me.LinkLabel47)
        Me.Panel6.Controls.Add(Me.LinkLabel48)
        Me.Panel6.Controls.Add(Me.Label73)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1185, 114)
        Me.Panel6.TabIndex = 7
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label69.Location = New System.Drawing.Point(6, 62)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(364, 13)
        Me.Label69.TabIndex = 67
        Me.Label69.Text = "Отметьте ниже пункты, характеризующие разрабатываемую систему"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label70.Location = New System.Drawing.Point(166, 89)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(12, 13)
        Me.Label70.TabIndex = 66
        Me.Label70.Text = "/"
        Me.Label70.Visible = False
        '
        'LinkLabel38
        '
        Me.LinkLabel38.AutoSize = True
        Me.LinkLabel38.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel38.Location = New System.Drawing.Point(95, 89)
        Me.LinkLabel38.Name = "LinkLabel38"
        Me.LinkLabel38.Size = New System.Drawing.Size(72, 13)
        Me.LinkLabel38.TabIndex = 65
        Me.LinkLabel38.TabStop = True
        Me.LinkLabel38.Text = "Выбрать всё"
        Me.LinkLabel38.Visible = False
        '
        'LinkLabel39
        '
        Me.LinkLabel39.AutoSize = True
        Me.LinkLabel39.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel39.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel39.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel39.Location = New System.Drawing.Point(983, 89)
        Me.LinkLabel39.Name = "LinkLabel39"
        Me.LinkLabel39.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel39.TabIndex = 64
        Me.LinkLabel39.TabStop = True
        Me.LinkLabel39.Text = "Популярный"
        Me.LinkLabel39.Visible = False
        '
        'LinkLabel40
        '
        Me.LinkLabel40.AutoSize = True
        Me.LinkLabel40.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel40.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel40.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel40.Location = New System.Drawing.Point(931, 89)
        Me.LinkLabel40.Name = "LinkLabel40"
        Me.LinkLabel40.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel40.TabIndex = 63
        Me.LinkLabel40.TabStop = True
        Me.LinkLabel40.Text = "ВОС"
        Me.LinkLabel40.Visible = False
        '
        'LinkLabel41
        '
        Me.LinkLabel41.AutoSize = True
        Me.LinkLabel41.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel41.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel41.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel41.Location = New System.Drawing.Point(864, 89)
        Me.LinkLabel41.Name = "LinkLabel41"
        Me.LinkLabel41.Size = New System.Drawing.Size(61, 13)
        Me.LinkLabel41.TabIndex = 62
        Me.LinkLabel41.TabStop = True
        Me.LinkLabel41.Text = "Транспорт"
        Me.LinkLabel41.Visible = False
        '
        'LinkLabel42
        '
        Me.LinkLabel42.AutoSize = True
        Me.LinkLabel42.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel42.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel42.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel42.Location = New System.Drawing.Point(805, 89)
        Me.LinkLabel42.Name = "LinkLabel42"
        Me.LinkLabel42.Size = New System.Drawing.Size(53, 13)
        Me.LinkLabel42.TabIndex = 61
        Me.LinkLabel42.TabStop = True
        Me.LinkLabel42.Text = "СЕЙСМО"
        Me.LinkLabel42.Visible = False
        '
        'LinkLabel43
        '
        Me.LinkLabel43.AutoSize = True
        Me.LinkLabel43.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel43.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel43.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel43.Location = New System.Drawing.Point(763, 89)
        Me.LinkLabel43.Name = "LinkLabel43"
        Me.LinkLabel43.Size = New System.Drawing.Size(36, 13)
        Me.LinkLabel43.TabIndex = 60
        Me.LinkLabel43.TabStop = True
        Me.LinkLabel43.Text = "ТЕЛЕ"
        Me.LinkLabel43.Visible = False
        '
        'LinkLabel44
        '
        Me.LinkLabel44.AutoSize = True
        Me.LinkLabel44.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel44.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel44.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel44.Location = New System.Drawing.Point(720, 89)
        Me.LinkLabel44.Name = "LinkLabel44"
        Me.LinkLabel44.Size = New System.Drawing.Size(37, 13)
        Me.LinkLabel44.TabIndex = 59
        Me.LinkLabel44.TabStop = True
        Me.LinkLabel44.Text = "ОПО+"
        Me.LinkLabel44.Visible = False
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel21.Location = New System.Drawing.Point(610, 80)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(450, 2)
        Me.Panel21.TabIndex = 58
        Me.Panel21.Visible = False
        '
        'Lab_proekt7
        '
        Me.Lab_proekt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt7.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt7.Name = "Lab_proekt7"
        Me.Lab_proekt7.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt7.TabIndex = 57
        Me.Lab_proekt7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel22.ForeColor = System.Drawing.Color.Black
        Me.Panel22.Location = New System.Drawing.Point(3, 33)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1180, 2)
        Me.Panel22.TabIndex = 56
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label72.Location = New System.Drawing.Point(683, 62)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(290, 13)
        Me.Label72.TabIndex = 55
        Me.Label72.Text = "Выберите один из стандартных наборов характеристик"
        Me.Label72.Visible = False
        '
        'LinkLabel45
        '
        Me.LinkLabel45.AutoSize = True
        Me.LinkLabel45.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel45.Location = New System.Drawing.Point(177, 89)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(117, 13)
        Me.LinkLabel45.TabIndex = 54
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "Показать выбранные"
        Me.LinkLabel45.Visible = False
        '
        'LinkLabel46
        '
        Me.LinkLabel46.AutoSize = True
        Me.LinkLabel46.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel46.Location = New System.Drawing.Point(6, 89)
        Me.LinkLabel46.Name = "LinkLabel46"
        Me.LinkLabel46.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel46.TabIndex = 53
        Me.LinkLabel46.TabStop = True
        Me.LinkLabel46.Text = "Показать всё"
        Me.LinkLabel46.Visible = False
        '
        'LinkLabel47
        '
        Me.LinkLabel47.AutoSize = True
        Me.LinkLabel47.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel47.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel47.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel47.Location = New System.Drawing.Point(683, 89)
        Me.LinkLabel47.Name = "LinkLabel47"
        Me.LinkLabel47.Size = New System.Drawing.Size(31, 13)
        Me.LinkLabel47.TabIndex = 52
        Me.LinkLabel47.TabStop = True
        Me.LinkLabel47.Text = "ОПО"
        Me.LinkLabel47.Visible = False
        '
        'LinkLabel48
        '
        Me.LinkLabel48.AutoSize = True
        Me.LinkLabel48.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel48.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel48.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel48.Location = New System.Drawing.Point(623, 89)
        Me.LinkLabel48.Name = "LinkLabel48"
        Me.LinkLabel48.Size = New System.Drawing.Size(54, 13)
        Me.LinkLabel48.TabIndex = 51
        Me.LinkLabel48.TabStop = True
        Me.LinkLabel48.Text = "Стандарт"
        Me.LinkLabel48.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(5, 5)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(376, 24)
        Me.Label73.TabIndex = 50
        Me.Label73.Text = "Эксплуатация АСУТП в особых условиях"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DG_PK5_2)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "6"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DG_PK5_2
        '
        Me.DG_PK5_2.AllowUserToAddRows = False
        Me.DG_PK5_2.AllowUserToDeleteRows = False
        Me.DG_PK5_2.AllowUserToResizeColumns = False
        Me.DG_PK5_2.AllowUserToResizeRows = False
        Me.DG_PK5_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PK5_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_PK5_2.EnableHeadersVisualStyles = False
        Me.DG_PK5_2.Location = New System.Drawing.Point(3, 117)
        Me.DG_PK5_2.MultiSelect = False
        Me.DG_PK5_2.Name = "DG_PK5_2"
        Me.DG_PK5_2.RowHeadersVisible = False
        Me.DG_PK5_2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PK5_2.Size = New System.Drawing.Size(1185, 565)
        Me.DG_PK5_2.TabIndex = 8
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.Label65)
        Me.Panel5.Controls.Add(Me.LinkLabel14)
        Me.Panel5.Controls.Add(Me.LinkLabel19)
        Me.Panel5.Controls.Add(Me.LinkLabel29)
        Me.Panel5.Controls.Add(Me.LinkLabel30)
        Me.Panel5.Controls.Add(Me.LinkLabel31)
        Me.Panel5.Controls.Add(Me.LinkLabel32)
        Me.Panel5.Controls.Add(Me.LinkLabel33)
        Me.Panel5.Controls.Add(Me.Panel19)
        Me.Panel5.Controls.Add(Me.Lab_proekt6)
        Me.Panel5.Controls.Add(Me.Panel20)
        Me.Panel5.Controls.Add(Me.Label67)
        Me.Panel5.Controls.Add(Me.LinkLabel34)
        Me.Panel5.Controls.Add(Me.LinkLabel35)
        Me.Panel5.Controls.Add(Me.LinkLabel36)
        Me.Panel5.Controls.Add(Me.LinkLabel37)
        Me.Panel5.Controls.Add(Me.Label68)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1185, 114)
        Me.Panel5.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label64.Location = New System.Drawing.Point(6, 62)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(364, 13)
        Me.Label64.TabIndex = 67
        Me.Label64.Text = "Отметьте ниже пункты, характеризующие разрабатываемую систему"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label65.Location = New System.Drawing.Point(166, 89)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(12, 13)
        Me.Label65.TabIndex = 66
        Me.Label65.Text = "/"
        Me.Label65.Visible = False
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel14.Location = New System.Drawing.Point(95, 89)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(72, 13)
        Me.LinkLabel14.TabIndex = 65
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Выбрать всё"
        Me.LinkLabel14.Visible = False
        '
        'LinkLabel19
        '
        Me.LinkLabel19.AutoSize = True
        Me.LinkLabel19.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel19.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel19.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel19.Location = New System.Drawing.Point(983, 89)
        Me.LinkLabel19.Name = "LinkLabel19"
        Me.LinkLabel19.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel19.TabIndex = 64
        Me.LinkLabel19.TabStop = True
        Me.LinkLabel19.Text = "Популярный"
        Me.LinkLabel19.Visible = False
        '
        'LinkLabel29
        '
        Me.LinkLabel29.AutoSize = True
        Me.LinkLabel29.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel29.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel29.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel29.Location = New System.Drawing.Point(931, 89)
        Me.LinkLabel29.Name = "LinkLabel29"
        Me.LinkLabel29.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel29.TabIndex = 63
        Me.LinkLabel29.TabStop = True
        Me.LinkLabel29.Text = "ВОС"
        Me.LinkLabel29.Visible = False
        '
        'LinkLabel30
        '
        Me.LinkLabel30.AutoSize = True
        Me.LinkLabel30.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel30.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel30.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel30.Location = New System.Drawing.Point(864, 89)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(61, 13)
        Me.LinkLabel30.TabIndex = 62
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "Транспорт"
        Me.LinkLabel30.Visible = False
        '
        'LinkLabel31
        '
        Me.LinkLabel31.AutoSize = True
        Me.LinkLabel31.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel31.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel31.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel31.Location = New System.Drawing.Point(805, 89)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(53, 13)
        Me.LinkLabel31.TabIndex = 61
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "СЕЙСМО"
        Me.LinkLabel31.Visible = False
        '
        'LinkLabel32
        '
        Me.LinkLabel32.AutoSize = True
        Me.LinkLabel32.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel32.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel32.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel32.Location = New System.Drawing.Point(763, 89)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(36, 13)
        Me.LinkLabel32.TabIndex = 60
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "ТЕЛЕ"
        Me.LinkLabel32.Visible = False
        '
        'LinkLabel33
        '
        Me.LinkLabel33.AutoSize = True
        Me.LinkLabel33.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel33.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel33.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel33.Location = New System.Drawing.Point(720, 89)
        Me.LinkLabel33.Name = "LinkLabel33"
        Me.LinkLabel33.Size = New System.Drawing.Size(37, 13)
        Me.LinkLabel33.TabIndex = 59
        Me.LinkLabel33.TabStop = True
        Me.LinkLabel33.Text = "ОПО+"
        Me.LinkLabel33.Visible = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel19.Location = New System.Drawing.Point(610, 80)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(450, 2)
        Me.Panel19.TabIndex = 58
        Me.Panel19.Visible = False
        '
        'Lab_proekt6
        '
        Me.Lab_proekt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt6.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt6.Name = "Lab_proekt6"
        Me.Lab_proekt6.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt6.TabIndex = 57
        Me.Lab_proekt6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel20.ForeColor = System.Drawing.Color.Black
        Me.Panel20.Location = New System.Drawing.Point(3, 33)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(1180, 2)
        Me.Panel20.TabIndex = 56
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label67.Location = New System.Drawing.Point(683, 62)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(290, 13)
        Me.Label67.TabIndex = 55
        Me.Label67.Text = "Выберите один из стандартных наборов характеристик"
        Me.Label67.Visible = False
        '
        'LinkLabel34
        '
        Me.LinkLabel34.AutoSize = True
        Me.LinkLabel34.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel34.Location = New System.Drawing.Point(177, 89)
        Me.LinkLabel34.Name = "LinkLabel34"
        Me.LinkLabel34.Size = New System.Drawing.Size(117, 13)
        Me.LinkLabel34.TabIndex = 54
        Me.LinkLabel34.TabStop = True
        Me.LinkLabel34.Text = "Показать выбранные"
        Me.LinkLabel34.Visible = False
        '
        'LinkLabel35
        '
        Me.LinkLabel35.AutoSize = True
        Me.LinkLabel35.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel35.Location = New System.Drawing.Point(6, 89)
        Me.LinkLabel35.Name = "LinkLabel35"
        Me.LinkLabel35.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel35.TabIndex = 53
        Me.LinkLabel35.TabStop = True
        Me.LinkLabel35.Text = "Показать всё"
        Me.LinkLabel35.Visible = False
        '
        'LinkLabel36
        '
        Me.LinkLabel36.AutoSize = True
        Me.LinkLabel36.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel36.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel36.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel36.Location = New System.Drawing.Point(683, 89)
        Me.LinkLabel36.Name = "LinkLabel36"
        Me.LinkLabel36.Size = New System.Drawing.Size(31, 13)
        Me.LinkLabel36.TabIndex = 52
        Me.LinkLabel36.TabStop = True
        Me.LinkLabel36.Text = "ОПО"
        Me.LinkLabel36.Visible = False
        '
        'LinkLabel37
        '
        Me.LinkLabel37.AutoSize = True
        Me.LinkLabel37.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel37.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel37.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel37.Location = New System.Drawing.Point(623, 89)
        Me.LinkLabel37.Name = "LinkLabel37"
        Me.LinkLabel37.Size = New System.Drawing.Size(54, 13)
        Me.LinkLabel37.TabIndex = 51
        Me.LinkLabel37.TabStop = True
        Me.LinkLabel37.Text = "Стандарт"
        Me.LinkLabel37.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(5, 5)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(282, 24)
        Me.Label68.TabIndex = 50
        Me.Label68.Text = "Создание АСУТП за границей"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DG_PK5_1)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "5"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DG_PK5_1
        '
        Me.DG_PK5_1.AllowUserToAddRows = False
        Me.DG_PK5_1.AllowUserToDeleteRows = False
        Me.DG_PK5_1.AllowUserToResizeColumns = False
        Me.DG_PK5_1.AllowUserToResizeRows = False
        Me.DG_PK5_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PK5_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_PK5_1.EnableHeadersVisualStyles = False
        Me.DG_PK5_1.Location = New System.Drawing.Point(3, 117)
        Me.DG_PK5_1.MultiSelect = False
        Me.DG_PK5_1.Name = "DG_PK5_1"
        Me.DG_PK5_1.RowHeadersVisible = False
        Me.DG_PK5_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PK5_1.Size = New System.Drawing.Size(1185, 475)
        Me.DG_PK5_1.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.LinkLabel10)
        Me.Panel4.Controls.Add(Me.LinkLabel12)
        Me.Panel4.Controls.Add(Me.LinkLabel13)
        Me.Panel4.Controls.Add(Me.LinkLabel16)
        Me.Panel4.Controls.Add(Me.LinkLabel20)
        Me.Panel4.Controls.Add(Me.LinkLabel23)
        Me.Panel4.Controls.Add(Me.LinkLabel24)
        Me.Panel4.Controls.Add(Me.Panel17)
        Me.Panel4.Controls.Add(Me.Lab_proekt5)
        Me.Panel4.Controls.Add(Me.Panel18)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Me.LinkLabel25)
        Me.Panel4.Controls.Add(Me.LinkLabel26)
        Me.Panel4.Controls.Add(Me.LinkLabel27)
        Me.Panel4.Controls.Add(Me.LinkLabel28)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1185, 114)
        Me.Panel4.TabIndex = 7
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label63.Location = New System.Drawing.Point(6, 62)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(364, 13)
        Me.Label63.TabIndex = 49
        Me.Label63.Text = "Отметьте ниже пункты, характеризующие разрабатываемую систему"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(166, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "/"
        Me.Label4.Visible = False
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel10.Location = New System.Drawing.Point(95, 89)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(72, 13)
        Me.LinkLabel10.TabIndex = 47
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Выбрать всё"
        Me.LinkLabel10.Visible = False
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel12.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel12.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel12.Location = New System.Drawing.Point(983, 89)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel12.TabIndex = 46
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Популярный"
        Me.LinkLabel12.Visible = False
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel13.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel13.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel13.Location = New System.Drawing.Point(931, 89)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel13.TabIndex = 45
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "ВОС"
        Me.LinkLabel13.Visible = False
        '
        'LinkLabel16
        '
        Me.LinkLabel16.AutoSize = True
        Me.LinkLabel16.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel16.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel16.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel16.Location = New System.Drawing.Point(864, 89)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(61, 13)
        Me.LinkLabel16.TabIndex = 43
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Транспорт"
        Me.LinkLabel16.Visible = False
        '
        'LinkLabel20
        '
        Me.LinkLabel20.AutoSize = True
        Me.LinkLabel20.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel20.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel20.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel20.Location = New System.Drawing.Point(805, 89)
        Me.LinkLabel20.Name = "LinkLabel20"
        Me.LinkLabel20.Size = New System.Drawing.Size(53, 13)
        Me.LinkLabel20.TabIndex = 41
        Me.LinkLabel20.TabStop = True
        Me.LinkLabel20.Text = "СЕЙСМО"
        Me.LinkLabel20.Visible = False
        '
        'LinkLabel23
        '
        Me.LinkLabel23.AutoSize = True
        Me.LinkLabel23.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel23.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel23.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel23.Location = New System.Drawing.Point(763, 89)
        Me.LinkLabel23.Name = "LinkLabel23"
        Me.LinkLabel23.Size = New System.Drawing.Size(36, 13)
        Me.LinkLabel23.TabIndex = 40
        Me.LinkLabel23.TabStop = True
        Me.LinkLabel23.Text = "ТЕЛЕ"
        Me.LinkLabel23.Visible = False
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel24.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel24.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel24.Location = New System.Drawing.Point(720, 89)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(37, 13)
        Me.LinkLabel24.TabIndex = 39
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "ОПО+"
        Me.LinkLabel24.Visible = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.Location = New System.Drawing.Point(610, 80)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(450, 2)
        Me.Panel17.TabIndex = 38
        Me.Panel17.Visible = False
        '
        'Lab_proekt5
        '
        Me.Lab_proekt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt5.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt5.Name = "Lab_proekt5"
        Me.Lab_proekt5.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt5.TabIndex = 37
        Me.Lab_proekt5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel18.ForeColor = System.Drawing.Color.Black
        Me.Panel18.Location = New System.Drawing.Point(3, 33)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1180, 2)
        Me.Panel18.TabIndex = 36
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label61.Location = New System.Drawing.Point(683, 62)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(290, 13)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "Выберите один из стандартных наборов характеристик"
        Me.Label61.Visible = False
        '
        'LinkLabel25
        '
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel25.Location = New System.Drawing.Point(177, 89)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(117, 13)
        Me.LinkLabel25.TabIndex = 34
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "Показать выбранные"
        Me.LinkLabel25.Visible = False
        '
        'LinkLabel26
        '
        Me.LinkLabel26.AutoSize = True
        Me.LinkLabel26.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel26.Location = New System.Drawing.Point(6, 89)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel26.TabIndex = 33
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = "Показать всё"
        Me.LinkLabel26.Visible = False
        '
        'LinkLabel27
        '
        Me.LinkLabel27.AutoSize = True
        Me.LinkLabel27.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel27.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel27.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel27.Location = New System.Drawing.Point(683, 89)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(31, 13)
        Me.LinkLabel27.TabIndex = 32
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = "ОПО"
        Me.LinkLabel27.Visible = False
        '
        'LinkLabel28
        '
        Me.LinkLabel28.AutoSize = True
        Me.LinkLabel28.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel28.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel28.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel28.Location = New System.Drawing.Point(623, 89)
        Me.LinkLabel28.Name = "LinkLabel28"
        Me.LinkLabel28.Size = New System.Drawing.Size(54, 13)
        Me.LinkLabel28.TabIndex = 31
        Me.LinkLabel28.TabStop = True
        Me.LinkLabel28.Text = "Стандарт"
        Me.LinkLabel28.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(5, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(305, 24)
        Me.Label62.TabIndex = 30
        Me.Label62.Text = "Цели и условия создания АСУТП"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DG_Fact4)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "4"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DG_Fact4
        '
        Me.DG_Fact4.AllowUserToAddRows = False
        Me.DG_Fact4.AllowUserToDeleteRows = False
        Me.DG_Fact4.AllowUserToResizeColumns = False
        Me.DG_Fact4.AllowUserToResizeRows = False
        Me.DG_Fact4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Fact4.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_Fact4.EnableHeadersVisualStyles = False
        Me.DG_Fact4.Location = New System.Drawing.Point(3, 117)
        Me.DG_Fact4.MultiSelect = False
        Me.DG_Fact4.Name = "DG_Fact4"
        Me.DG_Fact4.RowHeadersVisible = False
        Me.DG_Fact4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Fact4.Size = New System.Drawing.Size(1185, 462)
        Me.DG_Fact4.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.LinkLabel11)
        Me.Panel3.Controls.Add(Me.LinkLabel15)
        Me.Panel3.Controls.Add(Me.LinkLabel17)
        Me.Panel3.Controls.Add(Me.LinkLabel18)
        Me.Panel3.Controls.Add(Me.Panel15)
        Me.Panel3.Controls.Add(Me.Lab_proekt4)
        Me.Panel3.Controls.Add(Me.Panel16)
        Me.Panel3.Controls.Add(Me.Label58)
        Me.Panel3.Controls.Add(Me.LinkLabel21)
        Me.Panel3.Controls.Add(Me.LinkLabel22)
        Me.Panel3.Controls.Add(Me.Label59)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1185, 114)
        Me.Panel3.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(6, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(395, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Выберите параметры характеризующие вашу систему и объект управления"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel11.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel11.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel11.Location = New System.Drawing.Point(983, 89)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel11.TabIndex = 46
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Популярный"
        Me.LinkLabel11.Visible = False
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel15.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel15.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel15.Location = New System.Drawing.Point(840, 89)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(50, 13)
        Me.LinkLabel15.TabIndex = 42
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Конвеер"
        Me.LinkLabel15.Visible = False
        '
        'LinkLabel17
        '
        Me.LinkLabel17.AutoSize = True
        Me.LinkLabel17.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel17.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel17.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel17.Location = New System.Drawing.Point(791, 89)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(43, 13)
        Me.LinkLabel17.TabIndex = 40
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "Станок"
        Me.LinkLabel17.Visible = False
        '
        'LinkLabel18
        '
        Me.LinkLabel18.AutoSize = True
        Me.LinkLabel18.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel18.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel18.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel18.Location = New System.Drawing.Point(753, 89)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(32, 13)
        Me.LinkLabel18.TabIndex = 39
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "Кран"
        Me.LinkLabel18.Visible = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.Location = New System.Drawing.Point(610, 80)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(450, 2)
        Me.Panel15.TabIndex = 38
        Me.Panel15.Visible = False
        '
        'Lab_proekt4
        '
        Me.Lab_proekt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt4.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt4.Name = "Lab_proekt4"
        Me.Lab_proekt4.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt4.TabIndex = 37
        Me.Lab_proekt4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel16.ForeColor = System.Drawing.Color.Black
        Me.Panel16.Location = New System.Drawing.Point(3, 33)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1180, 2)
        Me.Panel16.TabIndex = 36
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label58.Location = New System.Drawing.Point(637, 62)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(397, 13)
        Me.Label58.TabIndex = 35
        Me.Label58.Text = "Выберите один из стандартных наборов характиристик объекта управления"
        Me.Label58.Visible = False
        '
        'LinkLabel21
        '
        Me.LinkLabel21.AutoSize = True
        Me.LinkLabel21.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel21.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel21.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel21.Location = New System.Drawing.Point(690, 89)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(57, 13)
        Me.LinkLabel21.TabIndex = 32
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "Насосная"
        Me.LinkLabel21.Visible = False
        '
        'LinkLabel22
        '
        Me.LinkLabel22.AutoSize = True
        Me.LinkLabel22.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel22.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel22.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel22.Location = New System.Drawing.Point(623, 89)
        Me.LinkLabel22.Name = "LinkLabel22"
        Me.LinkLabel22.Size = New System.Drawing.Size(61, 13)
        Me.LinkLabel22.TabIndex = 31
        Me.LinkLabel22.TabStop = True
        Me.LinkLabel22.Text = "Котельная"
        Me.LinkLabel22.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(5, 5)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(368, 24)
        Me.Label59.TabIndex = 30
        Me.Label59.Text = "Характеристика проектируемой АСУТП"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CB_3SelectAll)
        Me.TabPage2.Controls.Add(Me.DG_3SP)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "3"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CB_3SelectAll
        '
        Me.CB_3SelectAll.AutoSize = True
        Me.CB_3SelectAll.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_3SelectAll.Checked = True
        Me.CB_3SelectAll.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CB_3SelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CB_3SelectAll.Location = New System.Drawing.Point(17, 128)
        Me.CB_3SelectAll.Name = "CB_3SelectAll"
        Me.CB_3SelectAll.Size = New System.Drawing.Size(15, 14)
        Me.CB_3SelectAll.TabIndex = 30
        Me.CB_3SelectAll.UseVisualStyleBackColor = True
        '
        'DG_3SP
        '
        Me.DG_3SP.AllowUserToAddRows = False
        Me.DG_3SP.AllowUserToDeleteRows = False
        Me.DG_3SP.AllowUserToResizeColumns = False
        Me.DG_3SP.AllowUserToResizeRows = False
        Me.DG_3SP.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DG_3SP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_3SP.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_3SP.EnableHeadersVisualStyles = False
        Me.DG_3SP.Location = New System.Drawing.Point(3, 117)
        Me.DG_3SP.MultiSelect = False
        Me.DG_3SP.Name = "DG_3SP"
        Me.DG_3SP.RowHeadersVisible = False
        Me.DG_3SP.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_3SP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_3SP.Size = New System.Drawing.Size(1185, 469)
        Me.DG_3SP.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Kompl_dok_Smeta)
        Me.Panel2.Controls.Add(Me.Kompl_dok_MIPO)
        Me.Panel2.Controls.Add(Me.Kompl_dok_PMI)
        Me.Panel2.Controls.Add(Me.Kompl_dok_ZZI)
        Me.Panel2.Controls.Add(Me.Kompl_dok_MO)
        Me.Panel2.Controls.Add(Me.Kompl_dok_PO)
        Me.Panel2.Controls.Add(Me.Kompl_dok_TZ)
        Me.Panel2.Controls.Add(Me.Kompl_dok_Standart)
        Me.Panel2.Controls.Add(Me.Panel14)
        Me.Panel2.Controls.Add(Me.Lab_proekt3)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Kompl_dok_Pokazat_vibrannie)
        Me.Panel2.Controls.Add(Me.Kompl_dok_ALL)
        Me.Panel2.Controls.Add(Me.Kompl_dok_Base_pl)
        Me.Panel2.Controls.Add(Me.Kompl_dok_Base)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1185, 114)
        Me.Panel2.TabIndex = 6
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label56.Location = New System.Drawing.Point(94, 89)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(12, 13)
        Me.Label56.TabIndex = 29
        Me.Label56.Text = "/"
        '
        'Kompl_dok_Smeta
        '
        Me.Kompl_dok_Smeta.AutoSize = True
        Me.Kompl_dok_Smeta.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_Smeta.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_Smeta.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_Smeta.Location = New System.Drawing.Point(1010, 89)
        Me.Kompl_dok_Smeta.Name = "Kompl_dok_Smeta"
        Me.Kompl_dok_Smeta.Size = New System.Drawing.Size(39, 13)
        Me.Kompl_dok_Smeta.TabIndex = 26
        Me.Kompl_dok_Smeta.TabStop = True
        Me.Kompl_dok_Smeta.Text = "Смета"
        '
        'Kompl_dok_MIPO
        '
        Me.Kompl_dok_MIPO.AutoSize = True
        Me.Kompl_dok_MIPO.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_MIPO.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_MIPO.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_MIPO.Location = New System.Drawing.Point(831, 89)
        Me.Kompl_dok_MIPO.Name = "Kompl_dok_MIPO"
        Me.Kompl_dok_MIPO.Size = New System.Drawing.Size(40, 13)
        Me.Kompl_dok_MIPO.TabIndex = 25
        Me.Kompl_dok_MIPO.TabStop = True
        Me.Kompl_dok_MIPO.Text = "МИПО"
        '
        'Kompl_dok_PMI
        '
        Me.Kompl_dok_PMI.AutoSize = True
        Me.Kompl_dok_PMI.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_PMI.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_PMI.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_PMI.Location = New System.Drawing.Point(937, 89)
        Me.Kompl_dok_PMI.Name = "Kompl_dok_PMI"
        Me.Kompl_dok_PMI.Size = New System.Drawing.Size(32, 13)
        Me.Kompl_dok_PMI.TabIndex = 24
        Me.Kompl_dok_PMI.TabStop = True
        Me.Kompl_dok_PMI.Text = "ПМИ"
        '
        'Kompl_dok_ZZI
        '
        Me.Kompl_dok_ZZI.AutoSize = True
        Me.Kompl_dok_ZZI.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_ZZI.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_ZZI.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_ZZI.Location = New System.Drawing.Point(975, 89)
        Me.Kompl_dok_ZZI.Name = "Kompl_dok_ZZI"
        Me.Kompl_dok_ZZI.Size = New System.Drawing.Size(29, 13)
        Me.Kompl_dok_ZZI.TabIndex = 23
        Me.Kompl_dok_ZZI.TabStop = True
        Me.Kompl_dok_ZZI.Text = "ЗЗИ"
        '
        'Kompl_dok_MO
        '
        Me.Kompl_dok_MO.AutoSize = True
        Me.Kompl_dok_MO.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_MO.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_MO.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_MO.Location = New System.Drawing.Point(772, 89)
        Me.Kompl_dok_MO.Name = "Kompl_dok_MO"
        Me.Kompl_dok_MO.Size = New System.Drawing.Size(24, 13)
        Me.Kompl_dok_MO.TabIndex = 22
        Me.Kompl_dok_MO.TabStop = True
        Me.Kompl_dok_MO.Text = "МО"
        '
        'Kompl_dok_PO
        '
        Me.Kompl_dok_PO.AutoSize = True
        Me.Kompl_dok_PO.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_PO.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_PO.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_PO.Location = New System.Drawing.Point(802, 89)
        Me.Kompl_dok_PO.Name = "Kompl_dok_PO"
        Me.Kompl_dok_PO.Size = New System.Drawing.Size(23, 13)
        Me.Kompl_dok_PO.TabIndex = 21
        Me.Kompl_dok_PO.TabStop = True
        Me.Kompl_dok_PO.Text = "ПО"
        '
        'Kompl_dok_TZ
        '
        Me.Kompl_dok_TZ.AutoSize = True
        Me.Kompl_dok_TZ.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_TZ.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_TZ.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_TZ.Location = New System.Drawing.Point(745, 89)
        Me.Kompl_dok_TZ.Name = "Kompl_dok_TZ"
        Me.Kompl_dok_TZ.Size = New System.Drawing.Size(21, 13)
        Me.Kompl_dok_TZ.TabIndex = 20
        Me.Kompl_dok_TZ.TabStop = True
        Me.Kompl_dok_TZ.Text = "ТЗ"
        '
        'Kompl_dok_Standart
        '
        Me.Kompl_dok_Standart.AutoSize = True
        Me.Kompl_dok_Standart.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_Standart.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_Standart.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_Standart.Location = New System.Drawing.Point(877, 89)
        Me.Kompl_dok_Standart.Name = "Kompl_dok_Standart"
        Me.Kompl_dok_Standart.Size = New System.Drawing.Size(54, 13)
        Me.Kompl_dok_Standart.TabIndex = 19
        Me.Kompl_dok_Standart.TabStop = True
        Me.Kompl_dok_Standart.Text = "Стандарт"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.Location = New System.Drawing.Point(610, 80)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(450, 2)
        Me.Panel14.TabIndex = 18
        '
        'Lab_proekt3
        '
        Me.Lab_proekt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt3.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt3.Name = "Lab_proekt3"
        Me.Lab_proekt3.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt3.TabIndex = 17
        Me.Lab_proekt3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel8.ForeColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(3, 33)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1180, 2)
        Me.Panel8.TabIndex = 16
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label53.Location = New System.Drawing.Point(683, 62)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(294, 13)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Выберите один из стандартных комплектов документов"
        '
        'Kompl_dok_Pokazat_vibrannie
        '
        Me.Kompl_dok_Pokazat_vibrannie.AutoSize = True
        Me.Kompl_dok_Pokazat_vibrannie.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_Pokazat_vibrannie.Location = New System.Drawing.Point(105, 89)
        Me.Kompl_dok_Pokazat_vibrannie.Name = "Kompl_dok_Pokazat_vibrannie"
        Me.Kompl_dok_Pokazat_vibrannie.Size = New System.Drawing.Size(117, 13)
        Me.Kompl_dok_Pokazat_vibrannie.TabIndex = 14
        Me.Kompl_dok_Pokazat_vibrannie.TabStop = True
        Me.Kompl_dok_Pokazat_vibrannie.Text = "Показать выбранные"
        '
        'Kompl_dok_ALL
        '
        Me.Kompl_dok_ALL.AutoSize = True
        Me.Kompl_dok_ALL.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_ALL.Location = New System.Drawing.Point(11, 89)
        Me.Kompl_dok_ALL.Name = "Kompl_dok_ALL"
        Me.Kompl_dok_ALL.Size = New System.Drawing.Size(77, 13)
        Me.Kompl_dok_ALL.TabIndex = 13
        Me.Kompl_dok_ALL.TabStop = True
        Me.Kompl_dok_ALL.Text = "Показать всё"
        '
        'Kompl_dok_Base_pl
        '
        Me.Kompl_dok_Base_pl.AutoSize = True
        Me.Kompl_dok_Base_pl.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_Base_pl.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_Base_pl.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_Base_pl.Location = New System.Drawing.Point(681, 89)
        Me.Kompl_dok_Base_pl.Name = "Kompl_dok_Base_pl"
        Me.Kompl_dok_Base_pl.Size = New System.Drawing.Size(58, 13)
        Me.Kompl_dok_Base_pl.TabIndex = 10
        Me.Kompl_dok_Base_pl.TabStop = True
        Me.Kompl_dok_Base_pl.Text = "Базовый+"
        '
        'Kompl_dok_Base
        '
        Me.Kompl_dok_Base.AutoSize = True
        Me.Kompl_dok_Base.ForeColor = System.Drawing.Color.Transparent
        Me.Kompl_dok_Base.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Kompl_dok_Base.LinkColor = System.Drawing.Color.DimGray
        Me.Kompl_dok_Base.Location = New System.Drawing.Point(623, 89)
        Me.Kompl_dok_Base.Name = "Kompl_dok_Base"
        Me.Kompl_dok_Base.Size = New System.Drawing.Size(52, 13)
        Me.Kompl_dok_Base.TabIndex = 9
        Me.Kompl_dok_Base.TabStop = True
        Me.Kompl_dok_Base.Text = "Базовый"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(478, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Состав разрабатываемой проектной документации"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LinkLabel4)
        Me.TabPage1.Controls.Add(Me.LinkLabel3)
        Me.TabPage1.Controls.Add(Me.LinkLabel2)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.DG_2TOU)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "2"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.BackColor = System.Drawing.Color.GhostWhite
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(579, 155)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(13, 13)
        Me.LinkLabel4.TabIndex = 52
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "?"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.Color.GhostWhite
        Me.LinkLabel3.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel3.Location = New System.Drawing.Point(1030, 155)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(13, 13)
        Me.LinkLabel3.TabIndex = 51
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "?"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.GhostWhite
        Me.LinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel2.Location = New System.Drawing.Point(879, 155)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(13, 13)
        Me.LinkLabel2.TabIndex = 50
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "?"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.GhostWhite
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(729, 155)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(13, 13)
        Me.LinkLabel1.TabIndex = 49
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "?"
        '
        'DG_2TOU
        '
        Me.DG_2TOU.AllowUserToAddRows = False
        Me.DG_2TOU.AllowUserToDeleteRows = False
        Me.DG_2TOU.AllowUserToResizeColumns = False
        Me.DG_2TOU.AllowUserToResizeRows = False
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_2TOU.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.DG_2TOU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_2TOU.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.number, Me.naimenovanie, Me.kolvo, Me.kolvo_operacii, Me.kolvo_peremennih, Me.kolvo_upr_vozd, Me.tou1, Me.tou2, Me.Column1, Me.Column2, Me.Column3, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.popravoch_koef})
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_2TOU.DefaultCellStyle = DataGridViewCellStyle41
        Me.DG_2TOU.Dock = System.Windows.Forms.DockStyle.Top
        Me.DG_2TOU.Location = New System.Drawing.Point(3, 143)
        Me.DG_2TOU.Name = "DG_2TOU"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_2TOU.RowHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.DG_2TOU.RowHeadersVisible = False
        Me.DG_2TOU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_2TOU.Size = New System.Drawing.Size(1185, 471)
        Me.DG_2TOU.TabIndex = 5
        '
        'number
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.number.DefaultCellStyle = DataGridViewCellStyle45
        Me.number.HeaderText = "№"
        Me.number.Name = "number"
        Me.number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.number.Width = 40
        '
        'naimenovanie
        '
        Me.naimenovanie.HeaderText = "Наименовани ТОУ"
        Me.naimenovanie.Name = "naimenovanie"
        Me.naimenovanie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.naimenovanie.Width = 400
        '
        'kolvo
        '
        DataGridViewCellStyle46.Format = "N0"
        DataGridViewCellStyle46.NullValue = "0"
        Me.kolvo.DefaultCellStyle = DataGridViewCellStyle46
        Me.kolvo.HeaderText = "Кол-во"
        Me.kolvo.Name = "kolvo"
        Me.kolvo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kolvo.Width = 150
        '
        'kolvo_operacii
        '
        DataGridViewCellStyle47.Format = "N0"
        DataGridViewCellStyle47.NullValue = "0"
        Me.kolvo_operacii.DefaultCellStyle = DataGridViewCellStyle47
        Me.kolvo_operacii.HeaderText = "Кол-во операций"
        Me.kolvo_operacii.Name = "kolvo_operacii"
        Me.kolvo_operacii.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kolvo_operacii.Width = 150
        '
        'kolvo_peremennih
        '
        DataGridViewCellStyle48.Format = "N0"
        DataGridViewCellStyle48.NullValue = "0"
        Me.kolvo_peremennih.DefaultCellStyle = DataGridViewCellStyle48
        Me.kolvo_peremennih.HeaderText = "Кол-во переменных"
        Me.kolvo_peremennih.Name = "kolvo_peremennih"
        Me.kolvo_peremennih.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kolvo_peremennih.Width = 150
        '
        'kolvo_upr_vozd
        '
        DataGridViewCellStyle49.Format = "N0"
        DataGridViewCellStyle49.NullValue = "0"
        Me.kolvo_upr_vozd.DefaultCellStyle = DataGridViewCellStyle49
        Me.kolvo_upr_vozd.HeaderText = "Кол-во управляющих воздействий"
        Me.kolvo_upr_vozd.Name = "kolvo_upr_vozd"
        Me.kolvo_upr_vozd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kolvo_upr_vozd.Width = 150
        '
        'tou1
        '
        DataGridViewCellStyle50.Format = "N1"
        DataGridViewCellStyle50.NullValue = "0"
        Me.tou1.DefaultCellStyle = DataGridViewCellStyle50
        Me.tou1.HeaderText = "ТОУ №1"
        Me.tou1.Name = "tou1"
        Me.tou1.ReadOnly = True
        Me.tou1.Visible = False
        '
        'tou2
        '
        DataGridViewCellStyle1.Format = "N1"
        DataGridViewCellStyle1.NullValue = "0"
        Me.tou2.DefaultCellStyle = DataGridViewCellStyle1
        Me.tou2.HeaderText = "ТОУ №2"
        Me.tou2.Name = "tou2"
        Me.tou2.ReadOnly = True
        Me.tou2.Visible = False
        '
        'Column1
        '
        DataGridViewCellStyle2.Format = "N1"
        DataGridViewCellStyle2.NullValue = "0"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "ТОУ №3"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        DataGridViewCellStyle3.Format = "N1"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.HeaderText = "ТОУ №4"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        DataGridViewCellStyle4.Format = "N1"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.HeaderText = "ТОУ №5"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column9
        '
        DataGridViewCellStyle5.Format = "N1"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column9.HeaderText = "ТОУ №6"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'Column10
        '
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column10.HeaderText = "ТОУ №7"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        '
        'Column11
        '
        DataGridViewCellStyle7.Format = "N1"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column11.HeaderText = "ТОУ №8"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Visible = False
        '
        'Column12
        '
        DataGridViewCellStyle8.Format = "N1"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column12.HeaderText = "ТОУ №9"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        '
        'Column13
        '
        DataGridViewCellStyle9.Format = "N1"
        DataGridViewCellStyle9.NullValue = "0"
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column13.HeaderText = "ТОУ №10"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        '
        'popravoch_koef
        '
        DataGridViewCellStyle10.Format = "N1"
        DataGridViewCellStyle10.NullValue = "0"
        Me.popravoch_koef.DefaultCellStyle = DataGridViewCellStyle10
        Me.popravoch_koef.HeaderText = "Поправочный коэф."
        Me.popravoch_koef.Name = "popravoch_koef"
        Me.popravoch_koef.ReadOnly = True
        Me.popravoch_koef.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Lab2_obekti_upr)
        Me.Panel1.Controls.Add(Me.Lab_proekt2)
        Me.Panel1.Controls.Add(Me.Panel23)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1185, 140)
        Me.Panel1.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(3, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(619, 44)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Lab2_obekti_upr
        '
        Me.Lab2_obekti_upr.AutoSize = True
        Me.Lab2_obekti_upr.ForeColor = System.Drawing.Color.Red
        Me.Lab2_obekti_upr.Location = New System.Drawing.Point(620, 97)
        Me.Lab2_obekti_upr.Name = "Lab2_obekti_upr"
        Me.Lab2_obekti_upr.Size = New System.Drawing.Size(435, 13)
        Me.Lab2_obekti_upr.TabIndex = 21
        Me.Lab2_obekti_upr.Text = "Сумма кол-ва переменных и управляющих воздействий не может быть равна нулю."
        Me.Lab2_obekti_upr.Visible = False
        '
        'Lab_proekt2
        '
        Me.Lab_proekt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_proekt2.Location = New System.Drawing.Point(353, 38)
        Me.Lab_proekt2.Name = "Lab_proekt2"
        Me.Lab_proekt2.Size = New System.Drawing.Size(826, 19)
        Me.Lab_proekt2.TabIndex = 20
        Me.Lab_proekt2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel23.ForeColor = System.Drawing.Color.Black
        Me.Panel23.Location = New System.Drawing.Point(3, 33)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(1180, 2)
        Me.Panel23.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(470, 24)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Параметры технологического объекта управления"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(158, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 29)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Удалить ТОУ"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(13, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 29)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Добавить ТОУ"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel24)
        Me.TabPage8.Controls.Add(Me.Label1)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.dolya_povt_isp_resh)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.skidka_ot_tarifa)
        Me.TabPage8.Controls.Add(Me.Label7)
        Me.TabPage8.Controls.Add(Me.Btn_select_date)
        Me.TabPage8.Controls.Add(Me.Btn_make_nomer_kp)
        Me.TabPage8.Controls.Add(Me.Кдог_з_Знач)
        Me.TabPage8.Controls.Add(Me.Label50)
        Me.TabPage8.Controls.Add(Me.TB_data)
        Me.TabPage8.Controls.Add(Me.TB_number)
        Me.TabPage8.Controls.Add(Me.TB_meneger)
        Me.TabPage8.Controls.Add(Me.TB_Zakazchik)
        Me.TabPage8.Controls.Add(Me.TB_Projekt)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.Label47)
        Me.TabPage8.Controls.Add(Me.Label46)
        Me.TabPage8.Controls.Add(Me.Label45)
        Me.TabPage8.Controls.Add(Me.Label41)
        Me.TabPage8.Controls.Add(Me.stad_proektir)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "1"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel24.ForeColor = System.Drawing.Color.Black
        Me.Panel24.Location = New System.Drawing.Point(3, 33)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(1180, 2)
        Me.Panel24.TabIndex = 155
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 154
        Me.Label1.Text = "О проекте"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(304, 291)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 18)
        Me.Label52.TabIndex = 153
        Me.Label52.Text = "%"
        '
        'dolya_povt_isp_resh
        '
        Me.dolya_povt_isp_resh.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dolya_povt_isp_resh.Location = New System.Drawing.Point(211, 291)
        Me.dolya_povt_isp_resh.Maximum = New Decimal(New Integer() {95, 0, 0, 0})
        Me.dolya_povt_isp_resh.Name = "dolya_povt_isp_resh"
        Me.dolya_povt_isp_resh.Size = New System.Drawing.Size(87, 20)
        Me.dolya_povt_isp_resh.TabIndex = 152
        Me.dolya_povt_isp_resh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label51.Location = New System.Drawing.Point(17, 293)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(177, 30)
        Me.Label51.TabIndex = 151
        Me.Label51.Text = "Доля повторно используемых проектных решений"
        '
        'skidka_ot_tarifa
        '
        Me.skidka_ot_tarifa.DecimalPlaces = 2
        Me.skidka_ot_tarifa.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.skidka_ot_tarifa.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.skidka_ot_tarifa.Location = New System.Drawing.Point(211, 450)
        Me.skidka_ot_tarifa.Maximum = New Decimal(New Integer() {95, 0, 0, 131072})
        Me.skidka_ot_tarifa.Name = "skidka_ot_tarifa"
        Me.skidka_ot_tarifa.Size = New System.Drawing.Size(120, 20)
        Me.skidka_ot_tarifa.TabIndex = 150
        Me.skidka_ot_tarifa.Value = New Decimal(New Integer() {3, 0, 0, 65536})
        Me.skidka_ot_tarifa.Visible = False
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(17, 452)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(177, 18)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "Скидка от тарифа"
        Me.Label7.Visible = False
        '
        'Btn_select_date
        '
        Me.Btn_select_date.Image = CType(resources.GetObject("Btn_select_date.Image"), System.Drawing.Image)
        Me.Btn_select_date.Location = New System.Drawing.Point(240, 191)
        Me.Btn_select_date.Name = "Btn_select_date"
        Me.Btn_select_date.Size = New System.Drawing.Size(24, 23)
        Me.Btn_select_date.TabIndex = 148
        Me.Btn_select_date.UseVisualStyleBackColor = True
        '
        'Btn_make_nomer_kp
        '
        Me.Btn_make_nomer_kp.Image = CType(resources.GetObject("Btn_make_nomer_kp.Image"), System.Drawing.Image)
        Me.Btn_make_nomer_kp.Location = New System.Drawing.Point(241, 220)
        Me.Btn_make_nomer_kp.Name = "Btn_make_nomer_kp"
        Me.Btn_make_nomer_kp.Size = New System.Drawing.Size(24, 23)
        Me.Btn_make_nomer_kp.TabIndex = 147
        Me.Btn_make_nomer_kp.UseVisualStyleBackColor = True
        '
        'Кдог_з_Знач
        '
        Me.Кдог_з_Знач.DecimalPlaces = 5
        Me.Кдог_з_Знач.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Кдог_з_Знач.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Кдог_з_Знач.Location = New System.Drawing.Point(211, 393)
        Me.Кдог_з_Знач.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Кдог_з_Знач.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Кдог_з_Знач.Name = "Кдог_з_Знач"
        Me.Кдог_з_Знач.Size = New System.Drawing.Size(120, 20)
        Me.Кдог_з_Знач.TabIndex = 146
        Me.Кдог_з_Знач.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        Me.Кдог_з_Знач.Visible = False
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label50.Location = New System.Drawing.Point(17, 395)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(177, 43)
        Me.Label50.TabIndex = 145
        Me.Label50.Text = "Поправочный коэффициент     (по согласованию с заказчиком)"
        Me.Label50.Visible = False
        '
        'TB_data
        '
        Me.TB_data.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TB_data.Location = New System.Drawing.Point(104, 193)
        Me.TB_data.Name = "TB_data"
        Me.TB_data.Size = New System.Drawing.Size(131, 20)
        Me.TB_data.TabIndex = 11
        '
        'TB_number
        '
        Me.TB_number.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TB_number.Location = New System.Drawing.Point(104, 222)
        Me.TB_number.Name = "TB_number"
        Me.TB_number.Size = New System.Drawing.Size(131, 20)
        Me.TB_number.TabIndex = 9
        '
        'TB_meneger
        '
        Me.TB_meneger.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TB_meneger.Location = New System.Drawing.Point(104, 148)
        Me.TB_meneger.Name = "TB_meneger"
        Me.TB_meneger.Size = New System.Drawing.Size(301, 20)
        Me.TB_meneger.TabIndex = 7
        '
        'TB_Zakazchik
        '
        Me.TB_Zakazchik.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TB_Zakazchik.Location = New System.Drawing.Point(104, 103)
        Me.TB_Zakazchik.Name = "TB_Zakazchik"
        Me.TB_Zakazchik.Size = New System.Drawing.Size(301, 20)
        Me.TB_Zakazchik.TabIndex = 5
        '
        'TB_Projekt
        '
        Me.TB_Projekt.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TB_Projekt.Location = New System.Drawing.Point(104, 48)
        Me.TB_Projekt.Multiline = True
        Me.TB_Projekt.Name = "TB_Projekt"
        Me.TB_Projekt.Size = New System.Drawing.Size(301, 48)
        Me.TB_Projekt.TabIndex = 3
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label49.Location = New System.Drawing.Point(17, 196)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 13)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "Дата:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label48.Location = New System.Drawing.Point(17, 225)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 13)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "№:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label47.Location = New System.Drawing.Point(17, 151)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "Сметчик:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label46.Location = New System.Drawing.Point(17, 106)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(58, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Заказчик:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label45.Location = New System.Drawing.Point(17, 51)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Проект:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label41.Location = New System.Drawing.Point(17, 342)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(161, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Стадийность проектирования:"
        '
        'stad_proektir
        '
        Me.stad_proektir.DisplayMember = "0"
        Me.stad_proektir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stad_proektir.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.stad_proektir.FormattingEnabled = True
        Me.stad_proektir.Items.AddRange(New Object() {"Одностадийное", "Двухстадийное"})
        Me.stad_proektir.Location = New System.Drawing.Point(211, 339)
        Me.stad_proektir.Name = "stad_proektir"
        Me.stad_proektir.Size = New System.Drawing.Size(194, 21)
        Me.stad_proektir.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1199, 659)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel7)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1191, 633)
        Me.TabPage9.TabIndex = 11
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.btn_nazad)
        Me.Panel13.Controls.Add(Me.btn_dalee)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel13.Location = New System.Drawing.Point(0, 667)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1199, 40)
        Me.Panel13.TabIndex = 144
        '
        'btn_nazad
        '
        Me.btn_nazad.AutoSize = True
        Me.btn_nazad.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_nazad.Location = New System.Drawing.Point(10, 15)
        Me.btn_nazad.Name = "btn_nazad"
        Me.btn_nazad.Size = New System.Drawing.Size(51, 13)
        Me.btn_nazad.TabIndex = 2
        Me.btn_nazad.TabStop = True
        Me.btn_nazad.Text = "<<Назад"
        Me.btn_nazad.Visible = False
        '
        'btn_dalee
        '
        Me.btn_dalee.AutoSize = True
        Me.btn_dalee.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_dalee.Location = New System.Drawing.Point(1135, 15)
        Me.btn_dalee.Name = "btn_dalee"
        Me.btn_dalee.Size = New System.Drawing.Size(52, 13)
        Me.btn_dalee.TabIndex = 1
        Me.btn_dalee.TabStop = True
        Me.btn_dalee.Text = "Далее>>"
        '
        'Form_estimates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1199, 707)
        Me.Controls.Add(Me.Panel_rezult)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_estimates"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GREENSMETA: Разработка технической документации на АСУТП"
        CType(Me.DG_6proekt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Smeta_resurs_cena_res, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.DG_cena_razrab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        CType(Me.DG_stoimost_dok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel_rezult.ResumeLayout(False)
        Me.Panel_rezult.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DG_PK5_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DG_PK5_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DG_PK5_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DG_Fact4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DG_3SP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DG_2TOU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.dolya_povt_isp_resh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skidka_ot_tarifa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Кдог_з_Знач, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
