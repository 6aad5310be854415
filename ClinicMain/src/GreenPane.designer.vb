Partial Class GreenPane
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.txt_n_f_max_hba1c = New System.Windows.Forms.TextBox()
        Me.txt_n_f_min_hba1c = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_hba1c = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_hba1c = New System.Windows.Forms.TextBox()
        Me.txt_p_hba1c = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.txt_n_f_max_glucose = New System.Windows.Forms.TextBox()
        Me.txt_n_f_min_glucose = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_glucose = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_glucose = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_p_glucose = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.txt_n_max_hbc_ab = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hbc_ab = New System.Windows.Forms.TextBox()
        Me.txt_p_hbc_ab = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.txt_n_max_anti_hiv = New System.Windows.Forms.TextBox()
        Me.txt_n_min_anti_hiv = New System.Windows.Forms.TextBox()
        Me.txt_p_anti_hiv = New System.Windows.Forms.TextBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.txt_n_max_hbs_ab = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hbs_ab = New System.Windows.Forms.TextBox()
        Me.txt_p_hbs_ab = New System.Windows.Forms.TextBox()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt_n_max_syphilis = New System.Windows.Forms.TextBox()
        Me.txt_n_min_syphilis = New System.Windows.Forms.TextBox()
        Me.txt_p_syphilis = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_hbs_ag = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hbs_ag = New System.Windows.Forms.TextBox()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.txt_p_hbs_ag = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_hbe_ag = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hbe_ag = New System.Windows.Forms.TextBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.txt_p_hbe_ag = New System.Windows.Forms.TextBox()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_vdrl_rpr = New System.Windows.Forms.TextBox()
        Me.txt_n_min_vdrl_rpr = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_p_vdrl_rpr = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txt_p_ca_125 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_n_max_ca_125 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txt_n_min_ca_125 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_t3 = New System.Windows.Forms.TextBox()
        Me.txt_n_min_t3 = New System.Windows.Forms.TextBox()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.txt_p_t3 = New System.Windows.Forms.TextBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.GroupBox111 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_hcv_ab = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hcv_ab = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.txt_p_hcv_ab = New System.Windows.Forms.TextBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_hav_ab = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hav_ab = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txt_p_hav_ab = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.txt_p_t4 = New System.Windows.Forms.TextBox()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.txt_n_max_t4 = New System.Windows.Forms.TextBox()
        Me.txt_n_min_t4 = New System.Windows.Forms.TextBox()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_p_rhumatoid_factor = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txt_n_max_rhumatoid_factor = New System.Windows.Forms.TextBox()
        Me.txt_n_min_rhumatoid_factor = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txt_n_max_hbe_ab = New System.Windows.Forms.TextBox()
        Me.txt_n_min_hbe_ab = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txt_p_hbe_ab = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.txt_n_max_gamma_gt = New System.Windows.Forms.TextBox()
        Me.txt_n_min_gamma_gt = New System.Windows.Forms.TextBox()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.txt_p_gamma_gt = New System.Windows.Forms.TextBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txt_n_max_afp = New System.Windows.Forms.TextBox()
        Me.txt_n_min_afp = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.txt_p_afp = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.txt_n_max_psa = New System.Windows.Forms.TextBox()
        Me.txt_n_min_psa = New System.Windows.Forms.TextBox()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.txt_p_psa = New System.Windows.Forms.TextBox()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.txt_n_max_tsh = New System.Windows.Forms.TextBox()
        Me.txt_n_min_tsh = New System.Windows.Forms.TextBox()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.txt_p_tsh = New System.Windows.Forms.TextBox()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.txt_n_max_cea = New System.Windows.Forms.TextBox()
        Me.txt_n_min_cea = New System.Windows.Forms.TextBox()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.txt_p_cea = New System.Windows.Forms.TextBox()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_n_max_ft4 = New System.Windows.Forms.TextBox()
        Me.txt_n_min_ft4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.txt_p_ft4 = New System.Windows.Forms.TextBox()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.txt_n_max_ft3 = New System.Windows.Forms.TextBox()
        Me.txt_n_min_ft3 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txt_p_ft3 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox111.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.txt_n_f_max_hba1c)
        Me.GroupBox22.Controls.Add(Me.txt_n_f_min_hba1c)
        Me.GroupBox22.Controls.Add(Me.Label64)
        Me.GroupBox22.Controls.Add(Me.Label60)
        Me.GroupBox22.Controls.Add(Me.Label61)
        Me.GroupBox22.Controls.Add(Me.Label62)
        Me.GroupBox22.Controls.Add(Me.Label59)
        Me.GroupBox22.Controls.Add(Me.Label63)
        Me.GroupBox22.Controls.Add(Me.Label58)
        Me.GroupBox22.Controls.Add(Me.Label57)
        Me.GroupBox22.Controls.Add(Me.txt_n_m_max_hba1c)
        Me.GroupBox22.Controls.Add(Me.txt_n_m_min_hba1c)
        Me.GroupBox22.Controls.Add(Me.txt_p_hba1c)
        Me.GroupBox22.Controls.Add(Me.Label22)
        Me.GroupBox22.Controls.Add(Me.Label56)
        Me.GroupBox22.Location = New System.Drawing.Point(357, 15)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(323, 174)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "HbA1C"
        '
        'txt_n_f_max_hba1c
        '
        Me.txt_n_f_max_hba1c.Location = New System.Drawing.Point(152, 140)
        Me.txt_n_f_max_hba1c.Name = "txt_n_f_max_hba1c"
        Me.txt_n_f_max_hba1c.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_f_max_hba1c.TabIndex = 1
        '
        'txt_n_f_min_hba1c
        '
        Me.txt_n_f_min_hba1c.Location = New System.Drawing.Point(152, 115)
        Me.txt_n_f_min_hba1c.Name = "txt_n_f_min_hba1c"
        Me.txt_n_f_min_hba1c.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_f_min_hba1c.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(25, 143)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(119, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Normal Range Max (F) :"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(265, 143)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "%"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(21, 66)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(119, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Normal Range Min (M) :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(28, 118)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(116, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Normal Range Min (F) :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(265, 117)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(15, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "%"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(24, 92)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(122, 13)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Normal Range Max (M) :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(265, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(15, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "%"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(265, 66)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(15, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "%"
        '
        'txt_n_m_max_hba1c
        '
        Me.txt_n_m_max_hba1c.Location = New System.Drawing.Point(153, 89)
        Me.txt_n_m_max_hba1c.Name = "txt_n_m_max_hba1c"
        Me.txt_n_m_max_hba1c.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_m_max_hba1c.TabIndex = 1
        '
        'txt_n_m_min_hba1c
        '
        Me.txt_n_m_min_hba1c.Location = New System.Drawing.Point(152, 63)
        Me.txt_n_m_min_hba1c.Name = "txt_n_m_min_hba1c"
        Me.txt_n_m_min_hba1c.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_m_min_hba1c.TabIndex = 1
        '
        'txt_p_hba1c
        '
        Me.txt_p_hba1c.Location = New System.Drawing.Point(153, 37)
        Me.txt_p_hba1c.Name = "txt_p_hba1c"
        Me.txt_p_hba1c.Size = New System.Drawing.Size(106, 20)
        Me.txt_p_hba1c.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(107, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "ราคา :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(265, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(26, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "บาท"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txt_n_f_max_glucose)
        Me.GroupBox23.Controls.Add(Me.txt_n_f_min_glucose)
        Me.GroupBox23.Controls.Add(Me.txt_n_m_min_glucose)
        Me.GroupBox23.Controls.Add(Me.Label47)
        Me.GroupBox23.Controls.Add(Me.txt_n_m_max_glucose)
        Me.GroupBox23.Controls.Add(Me.Label45)
        Me.GroupBox23.Controls.Add(Me.Label46)
        Me.GroupBox23.Controls.Add(Me.txt_p_glucose)
        Me.GroupBox23.Controls.Add(Me.Label54)
        Me.GroupBox23.Controls.Add(Me.Label53)
        Me.GroupBox23.Controls.Add(Me.Label52)
        Me.GroupBox23.Controls.Add(Me.Label55)
        Me.GroupBox23.Controls.Add(Me.Label51)
        Me.GroupBox23.Controls.Add(Me.Label23)
        Me.GroupBox23.Controls.Add(Me.Label24)
        Me.GroupBox23.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(323, 174)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Glucose(FBS)"
        '
        'txt_n_f_max_glucose
        '
        Me.txt_n_f_max_glucose.Location = New System.Drawing.Point(150, 140)
        Me.txt_n_f_max_glucose.Name = "txt_n_f_max_glucose"
        Me.txt_n_f_max_glucose.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_f_max_glucose.TabIndex = 1
        Me.txt_n_f_max_glucose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_n_f_min_glucose
        '
        Me.txt_n_f_min_glucose.Location = New System.Drawing.Point(150, 114)
        Me.txt_n_f_min_glucose.Name = "txt_n_f_min_glucose"
        Me.txt_n_f_min_glucose.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_f_min_glucose.TabIndex = 1
        Me.txt_n_f_min_glucose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_n_m_min_glucose
        '
        Me.txt_n_m_min_glucose.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_m_min_glucose.Name = "txt_n_m_min_glucose"
        Me.txt_n_m_min_glucose.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_m_min_glucose.TabIndex = 1
        Me.txt_n_m_min_glucose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(22, 143)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(119, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Normal Range Max (F) :"
        '
        'txt_n_m_max_glucose
        '
        Me.txt_n_m_max_glucose.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_m_max_glucose.Name = "txt_n_m_max_glucose"
        Me.txt_n_m_max_glucose.Size = New System.Drawing.Size(107, 20)
        Me.txt_n_m_max_glucose.TabIndex = 1
        Me.txt_n_m_max_glucose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(25, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(122, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Normal Range Max (M) :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(29, 118)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(116, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Normal Range Min (F) :"
        '
        'txt_p_glucose
        '
        Me.txt_p_glucose.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_glucose.Name = "txt_p_glucose"
        Me.txt_p_glucose.Size = New System.Drawing.Size(106, 20)
        Me.txt_p_glucose.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(268, 143)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "mg/dl"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(268, 117)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "mg/dl"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(268, 92)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(34, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "mg/dl"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(268, 40)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(26, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "บาท"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(268, 66)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(34, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "mg/dl"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(22, 66)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(119, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Normal Range Min (M) :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(102, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "ราคา :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(3, 44)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1262, 593)
        Me.TabControl1.TabIndex = 23
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox49)
        Me.TabPage1.Controls.Add(Me.GroupBox46)
        Me.TabPage1.Controls.Add(Me.GroupBox48)
        Me.TabPage1.Controls.Add(Me.GroupBox24)
        Me.TabPage1.Controls.Add(Me.GroupBox47)
        Me.TabPage1.Controls.Add(Me.GroupBox50)
        Me.TabPage1.Controls.Add(Me.GroupBox25)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(1254, 564)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "หน้า 1"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Label294)
        Me.GroupBox49.Controls.Add(Me.Label297)
        Me.GroupBox49.Controls.Add(Me.Label298)
        Me.GroupBox49.Controls.Add(Me.Label299)
        Me.GroupBox49.Controls.Add(Me.txt_n_max_hbc_ab)
        Me.GroupBox49.Controls.Add(Me.txt_n_min_hbc_ab)
        Me.GroupBox49.Controls.Add(Me.txt_p_hbc_ab)
        Me.GroupBox49.Controls.Add(Me.Label300)
        Me.GroupBox49.Controls.Add(Me.Label301)
        Me.GroupBox49.Location = New System.Drawing.Point(347, 234)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox49.TabIndex = 0
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "HBc AB"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(3, 52)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(133, 17)
        Me.Label294.TabIndex = 0
        Me.Label294.Text = "Normal Range Min :"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(6, 78)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(136, 17)
        Me.Label297.TabIndex = 0
        Me.Label297.Text = "Normal Range Max :"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(264, 78)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(20, 17)
        Me.Label298.TabIndex = 0
        Me.Label298.Text = "%"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(264, 52)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(20, 17)
        Me.Label299.TabIndex = 0
        Me.Label299.Text = "%"
        '
        'txt_n_max_hbc_ab
        '
        Me.txt_n_max_hbc_ab.Location = New System.Drawing.Point(152, 75)
        Me.txt_n_max_hbc_ab.Name = "txt_n_max_hbc_ab"
        Me.txt_n_max_hbc_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hbc_ab.TabIndex = 2
        '
        'txt_n_min_hbc_ab
        '
        Me.txt_n_min_hbc_ab.Location = New System.Drawing.Point(151, 49)
        Me.txt_n_min_hbc_ab.Name = "txt_n_min_hbc_ab"
        Me.txt_n_min_hbc_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hbc_ab.TabIndex = 1
        '
        'txt_p_hbc_ab
        '
        Me.txt_p_hbc_ab.Location = New System.Drawing.Point(152, 23)
        Me.txt_p_hbc_ab.Name = "txt_p_hbc_ab"
        Me.txt_p_hbc_ab.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hbc_ab.TabIndex = 0
        Me.txt_p_hbc_ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(89, 26)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(43, 17)
        Me.Label300.TabIndex = 0
        Me.Label300.Text = "ราคา :"
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(264, 26)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(30, 17)
        Me.Label301.TabIndex = 0
        Me.Label301.Text = "บาท"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label264)
        Me.GroupBox46.Controls.Add(Me.Label267)
        Me.GroupBox46.Controls.Add(Me.Label268)
        Me.GroupBox46.Controls.Add(Me.Label269)
        Me.GroupBox46.Controls.Add(Me.txt_n_max_anti_hiv)
        Me.GroupBox46.Controls.Add(Me.txt_n_min_anti_hiv)
        Me.GroupBox46.Controls.Add(Me.txt_p_anti_hiv)
        Me.GroupBox46.Controls.Add(Me.Label270)
        Me.GroupBox46.Controls.Add(Me.Label271)
        Me.GroupBox46.Location = New System.Drawing.Point(18, 234)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox46.TabIndex = 0
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "ANTI-HIV"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(4, 49)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(133, 17)
        Me.Label264.TabIndex = 0
        Me.Label264.Text = "Normal Range Min :"
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(7, 75)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(136, 17)
        Me.Label267.TabIndex = 0
        Me.Label267.Text = "Normal Range Max :"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(265, 75)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(20, 17)
        Me.Label268.TabIndex = 0
        Me.Label268.Text = "%"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(265, 49)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(20, 17)
        Me.Label269.TabIndex = 0
        Me.Label269.Text = "%"
        '
        'txt_n_max_anti_hiv
        '
        Me.txt_n_max_anti_hiv.Location = New System.Drawing.Point(153, 72)
        Me.txt_n_max_anti_hiv.Name = "txt_n_max_anti_hiv"
        Me.txt_n_max_anti_hiv.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_anti_hiv.TabIndex = 2
        '
        'txt_n_min_anti_hiv
        '
        Me.txt_n_min_anti_hiv.Location = New System.Drawing.Point(152, 46)
        Me.txt_n_min_anti_hiv.Name = "txt_n_min_anti_hiv"
        Me.txt_n_min_anti_hiv.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_anti_hiv.TabIndex = 1
        '
        'txt_p_anti_hiv
        '
        Me.txt_p_anti_hiv.Location = New System.Drawing.Point(153, 20)
        Me.txt_p_anti_hiv.Name = "txt_p_anti_hiv"
        Me.txt_p_anti_hiv.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_anti_hiv.TabIndex = 0
        Me.txt_p_anti_hiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(90, 23)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(43, 17)
        Me.Label270.TabIndex = 0
        Me.Label270.Text = "ราคา :"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(265, 23)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(30, 17)
        Me.Label271.TabIndex = 0
        Me.Label271.Text = "บาท"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.Label284)
        Me.GroupBox48.Controls.Add(Me.Label287)
        Me.GroupBox48.Controls.Add(Me.Label288)
        Me.GroupBox48.Controls.Add(Me.Label289)
        Me.GroupBox48.Controls.Add(Me.txt_n_max_hbs_ab)
        Me.GroupBox48.Controls.Add(Me.txt_n_min_hbs_ab)
        Me.GroupBox48.Controls.Add(Me.txt_p_hbs_ab)
        Me.GroupBox48.Controls.Add(Me.Label290)
        Me.GroupBox48.Controls.Add(Me.Label291)
        Me.GroupBox48.Location = New System.Drawing.Point(347, 124)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox48.TabIndex = 0
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "HBs Ab"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(4, 48)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(133, 17)
        Me.Label284.TabIndex = 0
        Me.Label284.Text = "Normal Range Min :"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(7, 74)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(136, 17)
        Me.Label287.TabIndex = 0
        Me.Label287.Text = "Normal Range Max :"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(265, 74)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(20, 17)
        Me.Label288.TabIndex = 0
        Me.Label288.Text = "%"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(265, 48)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(20, 17)
        Me.Label289.TabIndex = 0
        Me.Label289.Text = "%"
        '
        'txt_n_max_hbs_ab
        '
        Me.txt_n_max_hbs_ab.Location = New System.Drawing.Point(153, 71)
        Me.txt_n_max_hbs_ab.Name = "txt_n_max_hbs_ab"
        Me.txt_n_max_hbs_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hbs_ab.TabIndex = 2
        '
        'txt_n_min_hbs_ab
        '
        Me.txt_n_min_hbs_ab.Location = New System.Drawing.Point(152, 45)
        Me.txt_n_min_hbs_ab.Name = "txt_n_min_hbs_ab"
        Me.txt_n_min_hbs_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hbs_ab.TabIndex = 1
        '
        'txt_p_hbs_ab
        '
        Me.txt_p_hbs_ab.Location = New System.Drawing.Point(153, 19)
        Me.txt_p_hbs_ab.Name = "txt_p_hbs_ab"
        Me.txt_p_hbs_ab.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hbs_ab.TabIndex = 0
        Me.txt_p_hbs_ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(90, 22)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(43, 17)
        Me.Label290.TabIndex = 0
        Me.Label290.Text = "ราคา :"
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(265, 22)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(30, 17)
        Me.Label291.TabIndex = 0
        Me.Label291.Text = "บาท"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label27)
        Me.GroupBox24.Controls.Add(Me.Label30)
        Me.GroupBox24.Controls.Add(Me.Label31)
        Me.GroupBox24.Controls.Add(Me.Label32)
        Me.GroupBox24.Controls.Add(Me.txt_n_max_syphilis)
        Me.GroupBox24.Controls.Add(Me.txt_n_min_syphilis)
        Me.GroupBox24.Controls.Add(Me.txt_p_syphilis)
        Me.GroupBox24.Controls.Add(Me.Label33)
        Me.GroupBox24.Controls.Add(Me.Label34)
        Me.GroupBox24.Location = New System.Drawing.Point(18, 124)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Syphilis"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 17)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Normal Range Min :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 17)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Normal Range Max :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(265, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 17)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "%"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(265, 47)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 17)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "%"
        '
        'txt_n_max_syphilis
        '
        Me.txt_n_max_syphilis.Location = New System.Drawing.Point(153, 70)
        Me.txt_n_max_syphilis.Name = "txt_n_max_syphilis"
        Me.txt_n_max_syphilis.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_syphilis.TabIndex = 2
        '
        'txt_n_min_syphilis
        '
        Me.txt_n_min_syphilis.Location = New System.Drawing.Point(152, 44)
        Me.txt_n_min_syphilis.Name = "txt_n_min_syphilis"
        Me.txt_n_min_syphilis.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_syphilis.TabIndex = 1
        '
        'txt_p_syphilis
        '
        Me.txt_p_syphilis.Location = New System.Drawing.Point(153, 18)
        Me.txt_p_syphilis.Name = "txt_p_syphilis"
        Me.txt_p_syphilis.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_syphilis.TabIndex = 0
        Me.txt_p_syphilis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(90, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 17)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "ราคา :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(265, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 17)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "บาท"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.txt_n_max_hbs_ag)
        Me.GroupBox47.Controls.Add(Me.txt_n_min_hbs_ag)
        Me.GroupBox47.Controls.Add(Me.Label273)
        Me.GroupBox47.Controls.Add(Me.txt_p_hbs_ag)
        Me.GroupBox47.Controls.Add(Me.Label277)
        Me.GroupBox47.Controls.Add(Me.Label278)
        Me.GroupBox47.Controls.Add(Me.Label279)
        Me.GroupBox47.Controls.Add(Me.Label280)
        Me.GroupBox47.Controls.Add(Me.Label281)
        Me.GroupBox47.Location = New System.Drawing.Point(347, 18)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox47.TabIndex = 0
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "HBs Ag"
        '
        'txt_n_max_hbs_ag
        '
        Me.txt_n_max_hbs_ag.Location = New System.Drawing.Point(148, 68)
        Me.txt_n_max_hbs_ag.Name = "txt_n_max_hbs_ag"
        Me.txt_n_max_hbs_ag.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hbs_ag.TabIndex = 2
        '
        'txt_n_min_hbs_ag
        '
        Me.txt_n_min_hbs_ag.Location = New System.Drawing.Point(148, 42)
        Me.txt_n_min_hbs_ag.Name = "txt_n_min_hbs_ag"
        Me.txt_n_min_hbs_ag.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hbs_ag.TabIndex = 1
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(6, 71)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(136, 17)
        Me.Label273.TabIndex = 0
        Me.Label273.Text = "Normal Range Max :"
        '
        'txt_p_hbs_ag
        '
        Me.txt_p_hbs_ag.Location = New System.Drawing.Point(148, 16)
        Me.txt_p_hbs_ag.Name = "txt_p_hbs_ag"
        Me.txt_p_hbs_ag.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hbs_ag.TabIndex = 0
        Me.txt_p_hbs_ag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(266, 71)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(42, 17)
        Me.Label277.TabIndex = 0
        Me.Label277.Text = "mg/dl"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(266, 19)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(30, 17)
        Me.Label278.TabIndex = 0
        Me.Label278.Text = "บาท"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(266, 45)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(42, 17)
        Me.Label279.TabIndex = 0
        Me.Label279.Text = "mg/dl"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(3, 45)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(133, 17)
        Me.Label280.TabIndex = 0
        Me.Label280.Text = "Normal Range Min :"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(83, 19)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(43, 17)
        Me.Label281.TabIndex = 0
        Me.Label281.Text = "ราคา :"
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.txt_n_max_hbe_ag)
        Me.GroupBox50.Controls.Add(Me.txt_n_min_hbe_ag)
        Me.GroupBox50.Controls.Add(Me.Label303)
        Me.GroupBox50.Controls.Add(Me.txt_p_hbe_ag)
        Me.GroupBox50.Controls.Add(Me.Label307)
        Me.GroupBox50.Controls.Add(Me.Label308)
        Me.GroupBox50.Controls.Add(Me.Label309)
        Me.GroupBox50.Controls.Add(Me.Label310)
        Me.GroupBox50.Controls.Add(Me.Label311)
        Me.GroupBox50.Location = New System.Drawing.Point(687, 18)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox50.TabIndex = 0
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "HBe Ag"
        '
        'txt_n_max_hbe_ag
        '
        Me.txt_n_max_hbe_ag.Location = New System.Drawing.Point(151, 64)
        Me.txt_n_max_hbe_ag.Name = "txt_n_max_hbe_ag"
        Me.txt_n_max_hbe_ag.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hbe_ag.TabIndex = 2
        '
        'txt_n_min_hbe_ag
        '
        Me.txt_n_min_hbe_ag.Location = New System.Drawing.Point(151, 38)
        Me.txt_n_min_hbe_ag.Name = "txt_n_min_hbe_ag"
        Me.txt_n_min_hbe_ag.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hbe_ag.TabIndex = 1
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(15, 67)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(136, 17)
        Me.Label303.TabIndex = 0
        Me.Label303.Text = "Normal Range Max :"
        '
        'txt_p_hbe_ag
        '
        Me.txt_p_hbe_ag.Location = New System.Drawing.Point(151, 12)
        Me.txt_p_hbe_ag.Name = "txt_p_hbe_ag"
        Me.txt_p_hbe_ag.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hbe_ag.TabIndex = 0
        Me.txt_p_hbe_ag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(269, 67)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(42, 17)
        Me.Label307.TabIndex = 0
        Me.Label307.Text = "mg/dl"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(269, 15)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(30, 17)
        Me.Label308.TabIndex = 0
        Me.Label308.Text = "บาท"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(269, 41)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(42, 17)
        Me.Label309.TabIndex = 0
        Me.Label309.Text = "mg/dl"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(12, 41)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(133, 17)
        Me.Label310.TabIndex = 0
        Me.Label310.Text = "Normal Range Min :"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(92, 15)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(43, 17)
        Me.Label311.TabIndex = 0
        Me.Label311.Text = "ราคา :"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.txt_n_max_vdrl_rpr)
        Me.GroupBox25.Controls.Add(Me.txt_n_min_vdrl_rpr)
        Me.GroupBox25.Controls.Add(Me.Label36)
        Me.GroupBox25.Controls.Add(Me.txt_p_vdrl_rpr)
        Me.GroupBox25.Controls.Add(Me.Label40)
        Me.GroupBox25.Controls.Add(Me.Label41)
        Me.GroupBox25.Controls.Add(Me.Label42)
        Me.GroupBox25.Controls.Add(Me.Label43)
        Me.GroupBox25.Controls.Add(Me.Label44)
        Me.GroupBox25.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "VDRL/RPR"
        '
        'txt_n_max_vdrl_rpr
        '
        Me.txt_n_max_vdrl_rpr.Location = New System.Drawing.Point(149, 71)
        Me.txt_n_max_vdrl_rpr.Name = "txt_n_max_vdrl_rpr"
        Me.txt_n_max_vdrl_rpr.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_vdrl_rpr.TabIndex = 2
        '
        'txt_n_min_vdrl_rpr
        '
        Me.txt_n_min_vdrl_rpr.Location = New System.Drawing.Point(149, 45)
        Me.txt_n_min_vdrl_rpr.Name = "txt_n_min_vdrl_rpr"
        Me.txt_n_min_vdrl_rpr.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_vdrl_rpr.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(7, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(136, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Normal Range Max :"
        '
        'txt_p_vdrl_rpr
        '
        Me.txt_p_vdrl_rpr.Location = New System.Drawing.Point(149, 19)
        Me.txt_p_vdrl_rpr.Name = "txt_p_vdrl_rpr"
        Me.txt_p_vdrl_rpr.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_vdrl_rpr.TabIndex = 0
        Me.txt_p_vdrl_rpr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(267, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 17)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "mg/dl"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(267, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 17)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "บาท"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(267, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 17)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "mg/dl"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(133, 17)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Normal Range Min :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(84, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(43, 17)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "ราคา :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.GroupBox26)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox111)
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox28)
        Me.TabPage2.Controls.Add(Me.GroupBox29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(1254, 564)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "หน้า 2"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label92)
        Me.GroupBox26.Controls.Add(Me.txt_p_ca_125)
        Me.GroupBox26.Controls.Add(Me.Label48)
        Me.GroupBox26.Controls.Add(Me.txt_n_max_ca_125)
        Me.GroupBox26.Controls.Add(Me.Label87)
        Me.GroupBox26.Controls.Add(Me.txt_n_min_ca_125)
        Me.GroupBox26.Controls.Add(Me.Label88)
        Me.GroupBox26.Controls.Add(Me.Label89)
        Me.GroupBox26.Controls.Add(Me.Label90)
        Me.GroupBox26.Location = New System.Drawing.Point(356, 123)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox26.TabIndex = 8
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "CA-125"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(266, 25)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(30, 17)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "บาท"
        '
        'txt_p_ca_125
        '
        Me.txt_p_ca_125.Location = New System.Drawing.Point(148, 22)
        Me.txt_p_ca_125.Name = "txt_p_ca_125"
        Me.txt_p_ca_125.Size = New System.Drawing.Size(107, 23)
        Me.txt_p_ca_125.TabIndex = 0
        Me.txt_p_ca_125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(76, 25)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 17)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "ราคา :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_ca_125
        '
        Me.txt_n_max_ca_125.Location = New System.Drawing.Point(148, 74)
        Me.txt_n_max_ca_125.Name = "txt_n_max_ca_125"
        Me.txt_n_max_ca_125.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_ca_125.TabIndex = 2
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(266, 77)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(42, 17)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = "mg/dl"
        '
        'txt_n_min_ca_125
        '
        Me.txt_n_min_ca_125.Location = New System.Drawing.Point(148, 48)
        Me.txt_n_min_ca_125.Name = "txt_n_min_ca_125"
        Me.txt_n_min_ca_125.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_ca_125.TabIndex = 1
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(-7, 77)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(136, 17)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "Normal Range Max :"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(266, 51)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(42, 17)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "mg/dl"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(-10, 51)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(133, 17)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = "Normal Range Min :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_n_max_t3)
        Me.GroupBox3.Controls.Add(Me.txt_n_min_t3)
        Me.GroupBox3.Controls.Add(Me.Label316)
        Me.GroupBox3.Controls.Add(Me.Label320)
        Me.GroupBox3.Controls.Add(Me.Label321)
        Me.GroupBox3.Controls.Add(Me.Label322)
        Me.GroupBox3.Controls.Add(Me.Label323)
        Me.GroupBox3.Controls.Add(Me.txt_p_t3)
        Me.GroupBox3.Controls.Add(Me.Label324)
        Me.GroupBox3.Location = New System.Drawing.Point(356, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 99)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "T3"
        '
        'txt_n_max_t3
        '
        Me.txt_n_max_t3.Location = New System.Drawing.Point(148, 69)
        Me.txt_n_max_t3.Name = "txt_n_max_t3"
        Me.txt_n_max_t3.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_t3.TabIndex = 2
        '
        'txt_n_min_t3
        '
        Me.txt_n_min_t3.Location = New System.Drawing.Point(148, 43)
        Me.txt_n_min_t3.Name = "txt_n_min_t3"
        Me.txt_n_min_t3.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_t3.TabIndex = 1
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(7, 72)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(136, 17)
        Me.Label316.TabIndex = 20
        Me.Label316.Text = "Normal Range Max :"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(266, 72)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(42, 17)
        Me.Label320.TabIndex = 18
        Me.Label320.Text = "mg/dl"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(266, 46)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(42, 17)
        Me.Label321.TabIndex = 17
        Me.Label321.Text = "mg/dl"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(4, 46)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(133, 17)
        Me.Label322.TabIndex = 19
        Me.Label322.Text = "Normal Range Min :"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(267, 20)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(30, 17)
        Me.Label323.TabIndex = 2
        Me.Label323.Text = "บาท"
        '
        'txt_p_t3
        '
        Me.txt_p_t3.Location = New System.Drawing.Point(149, 17)
        Me.txt_p_t3.Name = "txt_p_t3"
        Me.txt_p_t3.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_t3.TabIndex = 0
        Me.txt_p_t3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(87, 20)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(43, 17)
        Me.Label324.TabIndex = 0
        Me.Label324.Text = "ราคา :"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.txt_n_max_hcv_ab)
        Me.GroupBox111.Controls.Add(Me.txt_n_min_hcv_ab)
        Me.GroupBox111.Controls.Add(Me.Label3)
        Me.GroupBox111.Controls.Add(Me.Label8)
        Me.GroupBox111.Controls.Add(Me.Label15)
        Me.GroupBox111.Controls.Add(Me.Label312)
        Me.GroupBox111.Controls.Add(Me.Label313)
        Me.GroupBox111.Controls.Add(Me.txt_p_hcv_ab)
        Me.GroupBox111.Controls.Add(Me.Label314)
        Me.GroupBox111.Location = New System.Drawing.Point(18, 232)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(323, 99)
        Me.GroupBox111.TabIndex = 5
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "HCV Ab"
        '
        'txt_n_max_hcv_ab
        '
        Me.txt_n_max_hcv_ab.Location = New System.Drawing.Point(149, 69)
        Me.txt_n_max_hcv_ab.Name = "txt_n_max_hcv_ab"
        Me.txt_n_max_hcv_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hcv_ab.TabIndex = 2
        '
        'txt_n_min_hcv_ab
        '
        Me.txt_n_min_hcv_ab.Location = New System.Drawing.Point(149, 43)
        Me.txt_n_min_hcv_ab.Name = "txt_n_min_hcv_ab"
        Me.txt_n_min_hcv_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hcv_ab.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 17)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Normal Range Max :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(267, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "mg/dl"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(267, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 17)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "mg/dl"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(5, 46)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(133, 17)
        Me.Label312.TabIndex = 19
        Me.Label312.Text = "Normal Range Min :"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(268, 20)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(30, 17)
        Me.Label313.TabIndex = 2
        Me.Label313.Text = "บาท"
        '
        'txt_p_hcv_ab
        '
        Me.txt_p_hcv_ab.Location = New System.Drawing.Point(150, 17)
        Me.txt_p_hcv_ab.Name = "txt_p_hcv_ab"
        Me.txt_p_hcv_ab.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hcv_ab.TabIndex = 0
        Me.txt_p_hcv_ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(88, 20)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(43, 17)
        Me.Label314.TabIndex = 0
        Me.Label314.Text = "ราคา :"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.txt_n_max_hav_ab)
        Me.GroupBox27.Controls.Add(Me.txt_n_min_hav_ab)
        Me.GroupBox27.Controls.Add(Me.Label70)
        Me.GroupBox27.Controls.Add(Me.Label74)
        Me.GroupBox27.Controls.Add(Me.Label75)
        Me.GroupBox27.Controls.Add(Me.Label76)
        Me.GroupBox27.Controls.Add(Me.Label69)
        Me.GroupBox27.Controls.Add(Me.txt_p_hav_ab)
        Me.GroupBox27.Controls.Add(Me.Label50)
        Me.GroupBox27.Location = New System.Drawing.Point(18, 123)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "HAV Ab"
        '
        'txt_n_max_hav_ab
        '
        Me.txt_n_max_hav_ab.Location = New System.Drawing.Point(149, 71)
        Me.txt_n_max_hav_ab.Name = "txt_n_max_hav_ab"
        Me.txt_n_max_hav_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hav_ab.TabIndex = 2
        '
        'txt_n_min_hav_ab
        '
        Me.txt_n_min_hav_ab.Location = New System.Drawing.Point(149, 45)
        Me.txt_n_min_hav_ab.Name = "txt_n_min_hav_ab"
        Me.txt_n_min_hav_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hav_ab.TabIndex = 1
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(8, 74)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(136, 17)
        Me.Label70.TabIndex = 20
        Me.Label70.Text = "Normal Range Max :"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(267, 74)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(42, 17)
        Me.Label74.TabIndex = 18
        Me.Label74.Text = "mg/dl"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(267, 48)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(42, 17)
        Me.Label75.TabIndex = 17
        Me.Label75.Text = "mg/dl"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(5, 48)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(133, 17)
        Me.Label76.TabIndex = 19
        Me.Label76.Text = "Normal Range Min :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(268, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(30, 17)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "บาท"
        '
        'txt_p_hav_ab
        '
        Me.txt_p_hav_ab.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_hav_ab.Name = "txt_p_hav_ab"
        Me.txt_p_hav_ab.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hav_ab.TabIndex = 0
        Me.txt_p_hav_ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(88, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(43, 17)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "ราคา :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label325)
        Me.GroupBox4.Controls.Add(Me.txt_p_t4)
        Me.GroupBox4.Controls.Add(Me.Label326)
        Me.GroupBox4.Controls.Add(Me.txt_n_max_t4)
        Me.GroupBox4.Controls.Add(Me.txt_n_min_t4)
        Me.GroupBox4.Controls.Add(Me.Label328)
        Me.GroupBox4.Controls.Add(Me.Label329)
        Me.GroupBox4.Controls.Add(Me.Label330)
        Me.GroupBox4.Controls.Add(Me.Label331)
        Me.GroupBox4.Location = New System.Drawing.Point(685, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "T4"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(267, 26)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(30, 17)
        Me.Label325.TabIndex = 2
        Me.Label325.Text = "บาท"
        '
        'txt_p_t4
        '
        Me.txt_p_t4.Location = New System.Drawing.Point(147, 23)
        Me.txt_p_t4.Name = "txt_p_t4"
        Me.txt_p_t4.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_t4.TabIndex = 0
        Me.txt_p_t4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(84, 23)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(43, 17)
        Me.Label326.TabIndex = 0
        Me.Label326.Text = "ราคา :"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_t4
        '
        Me.txt_n_max_t4.Location = New System.Drawing.Point(146, 75)
        Me.txt_n_max_t4.Name = "txt_n_max_t4"
        Me.txt_n_max_t4.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_t4.TabIndex = 2
        '
        'txt_n_min_t4
        '
        Me.txt_n_min_t4.Location = New System.Drawing.Point(146, 49)
        Me.txt_n_min_t4.Name = "txt_n_min_t4"
        Me.txt_n_min_t4.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_t4.TabIndex = 1
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(-2, 78)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(136, 17)
        Me.Label328.TabIndex = 7
        Me.Label328.Text = "Normal Range Max :"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(264, 52)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(42, 17)
        Me.Label329.TabIndex = 5
        Me.Label329.Text = "mg/dl"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(1, 52)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(133, 17)
        Me.Label330.TabIndex = 8
        Me.Label330.Text = "Normal Range Min :"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(264, 78)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(42, 17)
        Me.Label331.TabIndex = 6
        Me.Label331.Text = "mg/dl"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label65)
        Me.GroupBox28.Controls.Add(Me.txt_p_rhumatoid_factor)
        Me.GroupBox28.Controls.Add(Me.Label66)
        Me.GroupBox28.Controls.Add(Me.txt_n_max_rhumatoid_factor)
        Me.GroupBox28.Controls.Add(Me.txt_n_min_rhumatoid_factor)
        Me.GroupBox28.Controls.Add(Me.Label67)
        Me.GroupBox28.Controls.Add(Me.Label77)
        Me.GroupBox28.Controls.Add(Me.Label82)
        Me.GroupBox28.Controls.Add(Me.Label78)
        Me.GroupBox28.Location = New System.Drawing.Point(356, 15)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "RHUMATOID FACTOR"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(269, 23)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 17)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "บาท"
        '
        'txt_p_rhumatoid_factor
        '
        Me.txt_p_rhumatoid_factor.Location = New System.Drawing.Point(149, 20)
        Me.txt_p_rhumatoid_factor.Name = "txt_p_rhumatoid_factor"
        Me.txt_p_rhumatoid_factor.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rhumatoid_factor.TabIndex = 0
        Me.txt_p_rhumatoid_factor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(86, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(43, 17)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "ราคา :"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_rhumatoid_factor
        '
        Me.txt_n_max_rhumatoid_factor.Location = New System.Drawing.Point(148, 72)
        Me.txt_n_max_rhumatoid_factor.Name = "txt_n_max_rhumatoid_factor"
        Me.txt_n_max_rhumatoid_factor.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_rhumatoid_factor.TabIndex = 2
        '
        'txt_n_min_rhumatoid_factor
        '
        Me.txt_n_min_rhumatoid_factor.Location = New System.Drawing.Point(148, 46)
        Me.txt_n_min_rhumatoid_factor.Name = "txt_n_min_rhumatoid_factor"
        Me.txt_n_min_rhumatoid_factor.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_rhumatoid_factor.TabIndex = 1
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(0, 75)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(136, 17)
        Me.Label67.TabIndex = 7
        Me.Label67.Text = "Normal Range Max :"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(266, 49)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(42, 17)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "mg/dl"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(3, 49)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(133, 17)
        Me.Label82.TabIndex = 8
        Me.Label82.Text = "Normal Range Min :"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(266, 75)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(42, 17)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "mg/dl"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label68)
        Me.GroupBox29.Controls.Add(Me.txt_n_max_hbe_ab)
        Me.GroupBox29.Controls.Add(Me.txt_n_min_hbe_ab)
        Me.GroupBox29.Controls.Add(Me.Label94)
        Me.GroupBox29.Controls.Add(Me.Label98)
        Me.GroupBox29.Controls.Add(Me.Label99)
        Me.GroupBox29.Controls.Add(Me.Label100)
        Me.GroupBox29.Controls.Add(Me.txt_p_hbe_ab)
        Me.GroupBox29.Controls.Add(Me.Label101)
        Me.GroupBox29.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox29.TabIndex = 7
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "HBe Ab"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(268, 23)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(30, 17)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "บาท"
        '
        'txt_n_max_hbe_ab
        '
        Me.txt_n_max_hbe_ab.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_max_hbe_ab.Name = "txt_n_max_hbe_ab"
        Me.txt_n_max_hbe_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hbe_ab.TabIndex = 2
        '
        'txt_n_min_hbe_ab
        '
        Me.txt_n_min_hbe_ab.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_min_hbe_ab.Name = "txt_n_min_hbe_ab"
        Me.txt_n_min_hbe_ab.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hbe_ab.TabIndex = 1
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(5, 75)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(136, 17)
        Me.Label94.TabIndex = 8
        Me.Label94.Text = "Normal Range Max :"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(268, 75)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(42, 17)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "mg/dl"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(268, 49)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(42, 17)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "mg/dl"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(2, 49)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(133, 17)
        Me.Label100.TabIndex = 7
        Me.Label100.Text = "Normal Range Min :"
        '
        'txt_p_hbe_ab
        '
        Me.txt_p_hbe_ab.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_hbe_ab.Name = "txt_p_hbe_ab"
        Me.txt_p_hbe_ab.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hbe_ab.TabIndex = 0
        Me.txt_p_hbe_ab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(88, 23)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(43, 17)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "ราคา :"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox30)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox31)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1254, 564)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "หน้า 3"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label368)
        Me.GroupBox9.Controls.Add(Me.txt_n_max_gamma_gt)
        Me.GroupBox9.Controls.Add(Me.txt_n_min_gamma_gt)
        Me.GroupBox9.Controls.Add(Me.Label370)
        Me.GroupBox9.Controls.Add(Me.Label374)
        Me.GroupBox9.Controls.Add(Me.Label375)
        Me.GroupBox9.Controls.Add(Me.Label376)
        Me.GroupBox9.Controls.Add(Me.txt_p_gamma_gt)
        Me.GroupBox9.Controls.Add(Me.Label377)
        Me.GroupBox9.Location = New System.Drawing.Point(698, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Gamma-GT"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(267, 23)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(30, 17)
        Me.Label368.TabIndex = 2
        Me.Label368.Text = "บาท"
        '
        'txt_n_max_gamma_gt
        '
        Me.txt_n_max_gamma_gt.Location = New System.Drawing.Point(149, 72)
        Me.txt_n_max_gamma_gt.Name = "txt_n_max_gamma_gt"
        Me.txt_n_max_gamma_gt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_gamma_gt.TabIndex = 2
        '
        'txt_n_min_gamma_gt
        '
        Me.txt_n_min_gamma_gt.Location = New System.Drawing.Point(149, 46)
        Me.txt_n_min_gamma_gt.Name = "txt_n_min_gamma_gt"
        Me.txt_n_min_gamma_gt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_gamma_gt.TabIndex = 1
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(12, 75)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(136, 17)
        Me.Label370.TabIndex = 8
        Me.Label370.Text = "Normal Range Max :"
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(267, 75)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(42, 17)
        Me.Label374.TabIndex = 6
        Me.Label374.Text = "mg/dl"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(267, 49)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(42, 17)
        Me.Label375.TabIndex = 5
        Me.Label375.Text = "mg/dl"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(9, 49)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(133, 17)
        Me.Label376.TabIndex = 7
        Me.Label376.Text = "Normal Range Min :"
        '
        'txt_p_gamma_gt
        '
        Me.txt_p_gamma_gt.Location = New System.Drawing.Point(149, 20)
        Me.txt_p_gamma_gt.Name = "txt_p_gamma_gt"
        Me.txt_p_gamma_gt.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_gamma_gt.TabIndex = 0
        Me.txt_p_gamma_gt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(95, 23)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(43, 17)
        Me.Label377.TabIndex = 0
        Me.Label377.Text = "ราคา :"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label102)
        Me.GroupBox30.Controls.Add(Me.txt_n_max_afp)
        Me.GroupBox30.Controls.Add(Me.txt_n_min_afp)
        Me.GroupBox30.Controls.Add(Me.Label104)
        Me.GroupBox30.Controls.Add(Me.Label108)
        Me.GroupBox30.Controls.Add(Me.Label109)
        Me.GroupBox30.Controls.Add(Me.Label110)
        Me.GroupBox30.Controls.Add(Me.txt_p_afp)
        Me.GroupBox30.Controls.Add(Me.Label111)
        Me.GroupBox30.Location = New System.Drawing.Point(359, 15)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox30.TabIndex = 13
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "AFP"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(268, 27)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(30, 17)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "บาท"
        '
        'txt_n_max_afp
        '
        Me.txt_n_max_afp.Location = New System.Drawing.Point(150, 76)
        Me.txt_n_max_afp.Name = "txt_n_max_afp"
        Me.txt_n_max_afp.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_afp.TabIndex = 2
        '
        'txt_n_min_afp
        '
        Me.txt_n_min_afp.Location = New System.Drawing.Point(150, 50)
        Me.txt_n_min_afp.Name = "txt_n_min_afp"
        Me.txt_n_min_afp.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_afp.TabIndex = 1
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(13, 79)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(136, 17)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "Normal Range Max :"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(268, 79)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(42, 17)
        Me.Label108.TabIndex = 6
        Me.Label108.Text = "mg/dl"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(268, 53)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(42, 17)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "mg/dl"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(10, 53)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(133, 17)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "Normal Range Min :"
        '
        'txt_p_afp
        '
        Me.txt_p_afp.Location = New System.Drawing.Point(150, 24)
        Me.txt_p_afp.Name = "txt_p_afp"
        Me.txt_p_afp.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_afp.TabIndex = 0
        Me.txt_p_afp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(96, 27)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(43, 17)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "ราคา :"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label358)
        Me.GroupBox8.Controls.Add(Me.txt_n_max_psa)
        Me.GroupBox8.Controls.Add(Me.txt_n_min_psa)
        Me.GroupBox8.Controls.Add(Me.Label360)
        Me.GroupBox8.Controls.Add(Me.Label364)
        Me.GroupBox8.Controls.Add(Me.Label365)
        Me.GroupBox8.Controls.Add(Me.Label366)
        Me.GroupBox8.Controls.Add(Me.txt_p_psa)
        Me.GroupBox8.Controls.Add(Me.Label367)
        Me.GroupBox8.Location = New System.Drawing.Point(359, 235)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "PSA"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(268, 21)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(30, 17)
        Me.Label358.TabIndex = 2
        Me.Label358.Text = "บาท"
        '
        'txt_n_max_psa
        '
        Me.txt_n_max_psa.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_max_psa.Name = "txt_n_max_psa"
        Me.txt_n_max_psa.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_psa.TabIndex = 2
        '
        'txt_n_min_psa
        '
        Me.txt_n_min_psa.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_min_psa.Name = "txt_n_min_psa"
        Me.txt_n_min_psa.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_psa.TabIndex = 1
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(13, 73)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(136, 17)
        Me.Label360.TabIndex = 8
        Me.Label360.Text = "Normal Range Max :"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(268, 73)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(42, 17)
        Me.Label364.TabIndex = 6
        Me.Label364.Text = "mg/dl"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(268, 47)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(42, 17)
        Me.Label365.TabIndex = 5
        Me.Label365.Text = "mg/dl"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(10, 47)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(133, 17)
        Me.Label366.TabIndex = 7
        Me.Label366.Text = "Normal Range Min :"
        '
        'txt_p_psa
        '
        Me.txt_p_psa.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_psa.Name = "txt_p_psa"
        Me.txt_p_psa.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_psa.TabIndex = 0
        Me.txt_p_psa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(96, 21)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(43, 17)
        Me.Label367.TabIndex = 0
        Me.Label367.Text = "ราคา :"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label338)
        Me.GroupBox6.Controls.Add(Me.txt_n_max_tsh)
        Me.GroupBox6.Controls.Add(Me.txt_n_min_tsh)
        Me.GroupBox6.Controls.Add(Me.Label340)
        Me.GroupBox6.Controls.Add(Me.Label344)
        Me.GroupBox6.Controls.Add(Me.Label345)
        Me.GroupBox6.Controls.Add(Me.Label346)
        Me.GroupBox6.Controls.Add(Me.txt_p_tsh)
        Me.GroupBox6.Controls.Add(Me.Label347)
        Me.GroupBox6.Location = New System.Drawing.Point(18, 235)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "TSH"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(268, 21)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(30, 17)
        Me.Label338.TabIndex = 2
        Me.Label338.Text = "บาท"
        '
        'txt_n_max_tsh
        '
        Me.txt_n_max_tsh.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_max_tsh.Name = "txt_n_max_tsh"
        Me.txt_n_max_tsh.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_tsh.TabIndex = 2
        '
        'txt_n_min_tsh
        '
        Me.txt_n_min_tsh.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_min_tsh.Name = "txt_n_min_tsh"
        Me.txt_n_min_tsh.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_tsh.TabIndex = 1
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(13, 73)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(136, 17)
        Me.Label340.TabIndex = 8
        Me.Label340.Text = "Normal Range Max :"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(268, 73)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(42, 17)
        Me.Label344.TabIndex = 6
        Me.Label344.Text = "mg/dl"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(268, 47)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(42, 17)
        Me.Label345.TabIndex = 5
        Me.Label345.Text = "mg/dl"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(10, 47)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(133, 17)
        Me.Label346.TabIndex = 7
        Me.Label346.Text = "Normal Range Min :"
        '
        'txt_p_tsh
        '
        Me.txt_p_tsh.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_tsh.Name = "txt_p_tsh"
        Me.txt_p_tsh.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_tsh.TabIndex = 0
        Me.txt_p_tsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(96, 21)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(43, 17)
        Me.Label347.TabIndex = 0
        Me.Label347.Text = "ราคา :"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label348)
        Me.GroupBox7.Controls.Add(Me.txt_n_max_cea)
        Me.GroupBox7.Controls.Add(Me.txt_n_min_cea)
        Me.GroupBox7.Controls.Add(Me.Label350)
        Me.GroupBox7.Controls.Add(Me.Label354)
        Me.GroupBox7.Controls.Add(Me.Label355)
        Me.GroupBox7.Controls.Add(Me.Label356)
        Me.GroupBox7.Controls.Add(Me.txt_p_cea)
        Me.GroupBox7.Controls.Add(Me.Label357)
        Me.GroupBox7.Location = New System.Drawing.Point(359, 126)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "CEA"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(268, 24)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(30, 17)
        Me.Label348.TabIndex = 2
        Me.Label348.Text = "บาท"
        '
        'txt_n_max_cea
        '
        Me.txt_n_max_cea.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_max_cea.Name = "txt_n_max_cea"
        Me.txt_n_max_cea.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_cea.TabIndex = 2
        '
        'txt_n_min_cea
        '
        Me.txt_n_min_cea.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_min_cea.Name = "txt_n_min_cea"
        Me.txt_n_min_cea.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_cea.TabIndex = 1
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(13, 76)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(136, 17)
        Me.Label350.TabIndex = 8
        Me.Label350.Text = "Normal Range Max :"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(268, 76)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(42, 17)
        Me.Label354.TabIndex = 6
        Me.Label354.Text = "mg/dl"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(268, 50)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(42, 17)
        Me.Label355.TabIndex = 5
        Me.Label355.Text = "mg/dl"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(10, 50)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(133, 17)
        Me.Label356.TabIndex = 7
        Me.Label356.Text = "Normal Range Min :"
        '
        'txt_p_cea
        '
        Me.txt_p_cea.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_cea.Name = "txt_p_cea"
        Me.txt_p_cea.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_cea.TabIndex = 0
        Me.txt_p_cea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(96, 24)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(43, 17)
        Me.Label357.TabIndex = 0
        Me.Label357.Text = "ราคา :"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.txt_n_max_ft4)
        Me.GroupBox5.Controls.Add(Me.txt_n_min_ft4)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label335)
        Me.GroupBox5.Controls.Add(Me.Label336)
        Me.GroupBox5.Controls.Add(Me.txt_p_ft4)
        Me.GroupBox5.Controls.Add(Me.Label337)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 126)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "FT4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(268, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "บาท"
        '
        'txt_n_max_ft4
        '
        Me.txt_n_max_ft4.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_max_ft4.Name = "txt_n_max_ft4"
        Me.txt_n_max_ft4.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_ft4.TabIndex = 2
        '
        'txt_n_min_ft4
        '
        Me.txt_n_min_ft4.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_min_ft4.Name = "txt_n_min_ft4"
        Me.txt_n_min_ft4.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_ft4.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 17)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Normal Range Max :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(268, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 17)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "mg/dl"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(268, 50)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(42, 17)
        Me.Label335.TabIndex = 5
        Me.Label335.Text = "mg/dl"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(10, 50)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(133, 17)
        Me.Label336.TabIndex = 7
        Me.Label336.Text = "Normal Range Min :"
        '
        'txt_p_ft4
        '
        Me.txt_p_ft4.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_ft4.Name = "txt_p_ft4"
        Me.txt_p_ft4.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_ft4.TabIndex = 0
        Me.txt_p_ft4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(96, 24)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(43, 17)
        Me.Label337.TabIndex = 0
        Me.Label337.Text = "ราคา :"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label112)
        Me.GroupBox31.Controls.Add(Me.txt_n_max_ft3)
        Me.GroupBox31.Controls.Add(Me.txt_n_min_ft3)
        Me.GroupBox31.Controls.Add(Me.Label114)
        Me.GroupBox31.Controls.Add(Me.Label118)
        Me.GroupBox31.Controls.Add(Me.Label119)
        Me.GroupBox31.Controls.Add(Me.Label120)
        Me.GroupBox31.Controls.Add(Me.txt_p_ft3)
        Me.GroupBox31.Controls.Add(Me.Label121)
        Me.GroupBox31.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox31.TabIndex = 13
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "FT3"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(268, 24)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(30, 17)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "บาท"
        '
        'txt_n_max_ft3
        '
        Me.txt_n_max_ft3.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_max_ft3.Name = "txt_n_max_ft3"
        Me.txt_n_max_ft3.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_ft3.TabIndex = 2
        '
        'txt_n_min_ft3
        '
        Me.txt_n_min_ft3.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_min_ft3.Name = "txt_n_min_ft3"
        Me.txt_n_min_ft3.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_ft3.TabIndex = 1
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(13, 76)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(136, 17)
        Me.Label114.TabIndex = 8
        Me.Label114.Text = "Normal Range Max :"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(268, 76)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(42, 17)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "mg/dl"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(268, 50)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(42, 17)
        Me.Label119.TabIndex = 5
        Me.Label119.Text = "mg/dl"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(10, 50)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(133, 17)
        Me.Label120.TabIndex = 7
        Me.Label120.Text = "Normal Range Min :"
        '
        'txt_p_ft3
        '
        Me.txt_p_ft3.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_ft3.Name = "txt_p_ft3"
        Me.txt_p_ft3.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_ft3.TabIndex = 0
        Me.txt_p_ft3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(96, 24)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(43, 17)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "ราคา :"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RadButton1
        '
        Me.RadButton1.BackColor = System.Drawing.SystemColors.Control
        Me.RadButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.RadButton1.Location = New System.Drawing.Point(7, 5)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(70, 33)
        Me.RadButton1.TabIndex = 46
        Me.RadButton1.Text = "บันทึก"
        Me.RadButton1.ThemeName = "ControlDefault"
        '
        'GreenPane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadButton1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "GreenPane"
        Me.Size = New System.Drawing.Size(1268, 688)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox111.ResumeLayout(False)
        Me.GroupBox111.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
