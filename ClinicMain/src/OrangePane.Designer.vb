Partial Class OrangePane
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.g_sugar = New System.Windows.Forms.GroupBox()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.txt_n_max_sugar = New System.Windows.Forms.TextBox()
        Me.txt_n_min_sugar = New System.Windows.Forms.TextBox()
        Me.txt_p_sugar = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.txt_n_max_specific_gravity = New System.Windows.Forms.TextBox()
        Me.txt_n_min_specific_gravity = New System.Windows.Forms.TextBox()
        Me.txt_p_specific_gravity = New System.Windows.Forms.TextBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.txt_n_max_protein = New System.Windows.Forms.TextBox()
        Me.txt_n_min_protein = New System.Windows.Forms.TextBox()
        Me.txt_p_protein = New System.Windows.Forms.TextBox()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt_n_max_appearance = New System.Windows.Forms.TextBox()
        Me.txt_n_min_appearance = New System.Windows.Forms.TextBox()
        Me.txt_p_appearance = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_ph = New System.Windows.Forms.TextBox()
        Me.txt_n_min_ph = New System.Windows.Forms.TextBox()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.txt_p_ph = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_wbc_hpf = New System.Windows.Forms.TextBox()
        Me.txt_n_min_wbc_hpf = New System.Windows.Forms.TextBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.txt_p_wbc_hpf = New System.Windows.Forms.TextBox()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_color = New System.Windows.Forms.TextBox()
        Me.txt_n_min_color = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_p_color = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txt_p_mucous = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt_n_max_mucous = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txt_n_min_mucous = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.g_amoprhus = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_amoprhus = New System.Windows.Forms.TextBox()
        Me.txt_n_min_amoprhus = New System.Windows.Forms.TextBox()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.txt_p_amoprhus = New System.Windows.Forms.TextBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_renal_epithelial = New System.Windows.Forms.TextBox()
        Me.txt_n_min_renal_epithelial = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.txt_p_renal_epithelial = New System.Windows.Forms.TextBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.txt_n_max_squarmous = New System.Windows.Forms.TextBox()
        Me.txt_n_min_squarmous = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txt_p_squarmous = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.txt_p_cast_lpf = New System.Windows.Forms.TextBox()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.txt_n_max_cast_lpf = New System.Windows.Forms.TextBox()
        Me.txt_n_min_cast_lpf = New System.Windows.Forms.TextBox()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_p_bladder_epithelial = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txt_n_max_bladder_epithelial = New System.Windows.Forms.TextBox()
        Me.txt_n_min_bladder_epithelial = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txt_n_max_rbc_hpf = New System.Windows.Forms.TextBox()
        Me.txt_n_min_rbc_hpf = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txt_p_rbc_hpf = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_morphine = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_morphine = New System.Windows.Forms.TextBox()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.txt_p_morphine = New System.Windows.Forms.TextBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_pregnancy_test = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_pregnancy_test = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.txt_p_pregnancy_test = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_thc = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_thc = New System.Windows.Forms.TextBox()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.txt_p_thc = New System.Windows.Forms.TextBox()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_fugus_yeast = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_fugus_yeast = New System.Windows.Forms.TextBox()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.txt_p_fugus_yeast = New System.Windows.Forms.TextBox()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_metamphetamine = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_metamphetamine = New System.Windows.Forms.TextBox()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.txt_p_metamphetamine = New System.Windows.Forms.TextBox()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_bacteria = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_bacteria = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.txt_p_bacteria = New System.Windows.Forms.TextBox()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.txt_n_m_max_crystal_hpf = New System.Windows.Forms.TextBox()
        Me.txt_n_m_min_crystal_hpf = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txt_p_crystal_hpf = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.g_sugar.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.g_amoprhus.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(3, 41)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1316, 601)
        Me.TabControl1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.g_sugar)
        Me.TabPage1.Controls.Add(Me.GroupBox46)
        Me.TabPage1.Controls.Add(Me.GroupBox48)
        Me.TabPage1.Controls.Add(Me.GroupBox24)
        Me.TabPage1.Controls.Add(Me.GroupBox47)
        Me.TabPage1.Controls.Add(Me.GroupBox50)
        Me.TabPage1.Controls.Add(Me.GroupBox25)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(1308, 572)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "หน้า 1"
        '
        'g_sugar
        '
        Me.g_sugar.Controls.Add(Me.Label294)
        Me.g_sugar.Controls.Add(Me.Label297)
        Me.g_sugar.Controls.Add(Me.Label298)
        Me.g_sugar.Controls.Add(Me.Label299)
        Me.g_sugar.Controls.Add(Me.txt_n_max_sugar)
        Me.g_sugar.Controls.Add(Me.txt_n_min_sugar)
        Me.g_sugar.Controls.Add(Me.txt_p_sugar)
        Me.g_sugar.Controls.Add(Me.Label300)
        Me.g_sugar.Controls.Add(Me.Label301)
        Me.g_sugar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.g_sugar.Location = New System.Drawing.Point(347, 223)
        Me.g_sugar.Name = "g_sugar"
        Me.g_sugar.Size = New System.Drawing.Size(323, 102)
        Me.g_sugar.TabIndex = 0
        Me.g_sugar.TabStop = False
        Me.g_sugar.Text = "SUGAR"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(6, 50)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(137, 17)
        Me.Label294.TabIndex = 0
        Me.Label294.Text = "Normal Range Min  :"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(9, 76)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(140, 17)
        Me.Label297.TabIndex = 0
        Me.Label297.Text = "Normal Range Max  :"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(265, 76)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(20, 17)
        Me.Label298.TabIndex = 0
        Me.Label298.Text = "%"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(265, 50)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(20, 17)
        Me.Label299.TabIndex = 0
        Me.Label299.Text = "%"
        '
        'txt_n_max_sugar
        '
        Me.txt_n_max_sugar.Location = New System.Drawing.Point(153, 73)
        Me.txt_n_max_sugar.Name = "txt_n_max_sugar"
        Me.txt_n_max_sugar.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_sugar.TabIndex = 2
        Me.txt_n_max_sugar.Text = "0"
        '
        'txt_n_min_sugar
        '
        Me.txt_n_min_sugar.Location = New System.Drawing.Point(152, 47)
        Me.txt_n_min_sugar.Name = "txt_n_min_sugar"
        Me.txt_n_min_sugar.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_sugar.TabIndex = 1
        Me.txt_n_min_sugar.Text = "0"
        '
        'txt_p_sugar
        '
        Me.txt_p_sugar.Location = New System.Drawing.Point(153, 21)
        Me.txt_p_sugar.Name = "txt_p_sugar"
        Me.txt_p_sugar.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_sugar.TabIndex = 0
        Me.txt_p_sugar.Text = "0"
        Me.txt_p_sugar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(92, 24)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(43, 17)
        Me.Label300.TabIndex = 0
        Me.Label300.Text = "ราคา :"
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(265, 24)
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
        Me.GroupBox46.Controls.Add(Me.txt_n_max_specific_gravity)
        Me.GroupBox46.Controls.Add(Me.txt_n_min_specific_gravity)
        Me.GroupBox46.Controls.Add(Me.txt_p_specific_gravity)
        Me.GroupBox46.Controls.Add(Me.Label270)
        Me.GroupBox46.Controls.Add(Me.Label271)
        Me.GroupBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox46.Location = New System.Drawing.Point(18, 222)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox46.TabIndex = 0
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "SPECIFIC GRAVITY"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(11, 47)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(133, 17)
        Me.Label264.TabIndex = 0
        Me.Label264.Text = "Normal Range Min :"
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(14, 73)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(136, 17)
        Me.Label267.TabIndex = 0
        Me.Label267.Text = "Normal Range Max :"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(265, 73)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(20, 17)
        Me.Label268.TabIndex = 0
        Me.Label268.Text = "%"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(265, 47)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(20, 17)
        Me.Label269.TabIndex = 0
        Me.Label269.Text = "%"
        '
        'txt_n_max_specific_gravity
        '
        Me.txt_n_max_specific_gravity.Location = New System.Drawing.Point(153, 70)
        Me.txt_n_max_specific_gravity.Name = "txt_n_max_specific_gravity"
        Me.txt_n_max_specific_gravity.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_specific_gravity.TabIndex = 2
        Me.txt_n_max_specific_gravity.Text = "0"
        '
        'txt_n_min_specific_gravity
        '
        Me.txt_n_min_specific_gravity.Location = New System.Drawing.Point(152, 44)
        Me.txt_n_min_specific_gravity.Name = "txt_n_min_specific_gravity"
        Me.txt_n_min_specific_gravity.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_specific_gravity.TabIndex = 1
        Me.txt_n_min_specific_gravity.Text = "0"
        '
        'txt_p_specific_gravity
        '
        Me.txt_p_specific_gravity.Location = New System.Drawing.Point(153, 18)
        Me.txt_p_specific_gravity.Name = "txt_p_specific_gravity"
        Me.txt_p_specific_gravity.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_specific_gravity.TabIndex = 0
        Me.txt_p_specific_gravity.Text = "0"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(97, 21)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(43, 17)
        Me.Label270.TabIndex = 0
        Me.Label270.Text = "ราคา :"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(265, 21)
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
        Me.GroupBox48.Controls.Add(Me.txt_n_max_protein)
        Me.GroupBox48.Controls.Add(Me.txt_n_min_protein)
        Me.GroupBox48.Controls.Add(Me.txt_p_protein)
        Me.GroupBox48.Controls.Add(Me.Label290)
        Me.GroupBox48.Controls.Add(Me.Label291)
        Me.GroupBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox48.Location = New System.Drawing.Point(347, 117)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox48.TabIndex = 0
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Probein"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(5, 49)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(137, 17)
        Me.Label284.TabIndex = 0
        Me.Label284.Text = "Normal Range Min  :"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(8, 75)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(140, 17)
        Me.Label287.TabIndex = 0
        Me.Label287.Text = "Normal Range Max  :"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(264, 75)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(20, 17)
        Me.Label288.TabIndex = 0
        Me.Label288.Text = "%"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(264, 49)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(20, 17)
        Me.Label289.TabIndex = 0
        Me.Label289.Text = "%"
        '
        'txt_n_max_protein
        '
        Me.txt_n_max_protein.Location = New System.Drawing.Point(152, 72)
        Me.txt_n_max_protein.Name = "txt_n_max_protein"
        Me.txt_n_max_protein.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_protein.TabIndex = 2
        Me.txt_n_max_protein.Text = "0"
        '
        'txt_n_min_protein
        '
        Me.txt_n_min_protein.Location = New System.Drawing.Point(151, 46)
        Me.txt_n_min_protein.Name = "txt_n_min_protein"
        Me.txt_n_min_protein.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_protein.TabIndex = 1
        Me.txt_n_min_protein.Text = "0"
        '
        'txt_p_protein
        '
        Me.txt_p_protein.Location = New System.Drawing.Point(152, 20)
        Me.txt_p_protein.Name = "txt_p_protein"
        Me.txt_p_protein.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_protein.TabIndex = 0
        Me.txt_p_protein.Text = "0"
        Me.txt_p_protein.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(91, 23)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(43, 17)
        Me.Label290.TabIndex = 0
        Me.Label290.Text = "ราคา :"
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(264, 23)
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
        Me.GroupBox24.Controls.Add(Me.txt_n_max_appearance)
        Me.GroupBox24.Controls.Add(Me.txt_n_min_appearance)
        Me.GroupBox24.Controls.Add(Me.txt_p_appearance)
        Me.GroupBox24.Controls.Add(Me.Label33)
        Me.GroupBox24.Controls.Add(Me.Label34)
        Me.GroupBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox24.Location = New System.Drawing.Point(18, 117)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "APPEARANCE"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 17)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Normal Range Min :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(11, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 17)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Normal Range Max  :"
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
        'txt_n_max_appearance
        '
        Me.txt_n_max_appearance.Location = New System.Drawing.Point(153, 70)
        Me.txt_n_max_appearance.Name = "txt_n_max_appearance"
        Me.txt_n_max_appearance.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_appearance.TabIndex = 2
        Me.txt_n_max_appearance.Text = "0"
        '
        'txt_n_min_appearance
        '
        Me.txt_n_min_appearance.Location = New System.Drawing.Point(152, 44)
        Me.txt_n_min_appearance.Name = "txt_n_min_appearance"
        Me.txt_n_min_appearance.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_appearance.TabIndex = 1
        Me.txt_n_min_appearance.Text = "0"
        '
        'txt_p_appearance
        '
        Me.txt_p_appearance.Location = New System.Drawing.Point(153, 18)
        Me.txt_p_appearance.Name = "txt_p_appearance"
        Me.txt_p_appearance.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_appearance.TabIndex = 0
        Me.txt_p_appearance.Text = "0"
        Me.txt_p_appearance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(94, 21)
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
        Me.GroupBox47.Controls.Add(Me.txt_n_max_ph)
        Me.GroupBox47.Controls.Add(Me.txt_n_min_ph)
        Me.GroupBox47.Controls.Add(Me.Label273)
        Me.GroupBox47.Controls.Add(Me.txt_p_ph)
        Me.GroupBox47.Controls.Add(Me.Label277)
        Me.GroupBox47.Controls.Add(Me.Label278)
        Me.GroupBox47.Controls.Add(Me.Label279)
        Me.GroupBox47.Controls.Add(Me.Label280)
        Me.GroupBox47.Controls.Add(Me.Label281)
        Me.GroupBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox47.Location = New System.Drawing.Point(347, 15)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(323, 96)
        Me.GroupBox47.TabIndex = 0
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "pH"
        '
        'txt_n_max_ph
        '
        Me.txt_n_max_ph.Location = New System.Drawing.Point(152, 67)
        Me.txt_n_max_ph.Name = "txt_n_max_ph"
        Me.txt_n_max_ph.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_ph.TabIndex = 2
        Me.txt_n_max_ph.Text = "0"
        '
        'txt_n_min_ph
        '
        Me.txt_n_min_ph.Location = New System.Drawing.Point(152, 41)
        Me.txt_n_min_ph.Name = "txt_n_min_ph"
        Me.txt_n_min_ph.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_ph.TabIndex = 1
        Me.txt_n_min_ph.Text = "0"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(12, 70)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(136, 17)
        Me.Label273.TabIndex = 0
        Me.Label273.Text = "Normal Range Max :"
        '
        'txt_p_ph
        '
        Me.txt_p_ph.Location = New System.Drawing.Point(152, 15)
        Me.txt_p_ph.Name = "txt_p_ph"
        Me.txt_p_ph.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_ph.TabIndex = 0
        Me.txt_p_ph.Text = "0"
        Me.txt_p_ph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(270, 70)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(42, 17)
        Me.Label277.TabIndex = 0
        Me.Label277.Text = "mg/dl"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(270, 18)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(30, 17)
        Me.Label278.TabIndex = 0
        Me.Label278.Text = "บาท"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(270, 44)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(42, 17)
        Me.Label279.TabIndex = 0
        Me.Label279.Text = "mg/dl"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(9, 44)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(133, 17)
        Me.Label280.TabIndex = 0
        Me.Label280.Text = "Normal Range Min :"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(89, 18)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(43, 17)
        Me.Label281.TabIndex = 0
        Me.Label281.Text = "ราคา :"
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.txt_n_max_wbc_hpf)
        Me.GroupBox50.Controls.Add(Me.txt_n_min_wbc_hpf)
        Me.GroupBox50.Controls.Add(Me.Label303)
        Me.GroupBox50.Controls.Add(Me.txt_p_wbc_hpf)
        Me.GroupBox50.Controls.Add(Me.Label307)
        Me.GroupBox50.Controls.Add(Me.Label308)
        Me.GroupBox50.Controls.Add(Me.Label309)
        Me.GroupBox50.Controls.Add(Me.Label310)
        Me.GroupBox50.Controls.Add(Me.Label311)
        Me.GroupBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox50.Location = New System.Drawing.Point(687, 15)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(323, 96)
        Me.GroupBox50.TabIndex = 0
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "WBC/HPF"
        '
        'txt_n_max_wbc_hpf
        '
        Me.txt_n_max_wbc_hpf.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_max_wbc_hpf.Name = "txt_n_max_wbc_hpf"
        Me.txt_n_max_wbc_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_wbc_hpf.TabIndex = 1
        Me.txt_n_max_wbc_hpf.Text = "0"
        '
        'txt_n_min_wbc_hpf
        '
        Me.txt_n_min_wbc_hpf.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_min_wbc_hpf.Name = "txt_n_min_wbc_hpf"
        Me.txt_n_min_wbc_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_wbc_hpf.TabIndex = 0
        Me.txt_n_min_wbc_hpf.Text = "0"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(11, 73)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(140, 17)
        Me.Label303.TabIndex = 0
        Me.Label303.Text = "Normal Range Max  :"
        '
        'txt_p_wbc_hpf
        '
        Me.txt_p_wbc_hpf.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_wbc_hpf.Name = "txt_p_wbc_hpf"
        Me.txt_p_wbc_hpf.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_wbc_hpf.TabIndex = 1
        Me.txt_p_wbc_hpf.Text = "0"
        Me.txt_p_wbc_hpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(268, 73)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(42, 17)
        Me.Label307.TabIndex = 0
        Me.Label307.Text = "mg/dl"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(268, 21)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(30, 17)
        Me.Label308.TabIndex = 0
        Me.Label308.Text = "บาท"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(268, 47)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(42, 17)
        Me.Label309.TabIndex = 0
        Me.Label309.Text = "mg/dl"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(8, 47)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(137, 17)
        Me.Label310.TabIndex = 0
        Me.Label310.Text = "Normal Range Min  :"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(88, 21)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(43, 17)
        Me.Label311.TabIndex = 0
        Me.Label311.Text = "ราคา :"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.txt_n_max_color)
        Me.GroupBox25.Controls.Add(Me.txt_n_min_color)
        Me.GroupBox25.Controls.Add(Me.Label36)
        Me.GroupBox25.Controls.Add(Me.txt_p_color)
        Me.GroupBox25.Controls.Add(Me.Label40)
        Me.GroupBox25.Controls.Add(Me.Label41)
        Me.GroupBox25.Controls.Add(Me.Label42)
        Me.GroupBox25.Controls.Add(Me.Label43)
        Me.GroupBox25.Controls.Add(Me.Label44)
        Me.GroupBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox25.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(323, 96)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "COLOR"
        '
        'txt_n_max_color
        '
        Me.txt_n_max_color.Location = New System.Drawing.Point(150, 67)
        Me.txt_n_max_color.Name = "txt_n_max_color"
        Me.txt_n_max_color.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_color.TabIndex = 2
        Me.txt_n_max_color.Text = "0"
        '
        'txt_n_min_color
        '
        Me.txt_n_min_color.Location = New System.Drawing.Point(150, 41)
        Me.txt_n_min_color.Name = "txt_n_min_color"
        Me.txt_n_min_color.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_color.TabIndex = 1
        Me.txt_n_min_color.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(15, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(136, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Normal Range Max :"
        '
        'txt_p_color
        '
        Me.txt_p_color.Location = New System.Drawing.Point(150, 15)
        Me.txt_p_color.Name = "txt_p_color"
        Me.txt_p_color.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_color.TabIndex = 0
        Me.txt_p_color.Text = "0"
        Me.txt_p_color.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(268, 70)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 17)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "mg/dl"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(268, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 17)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "บาท"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(268, 44)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 17)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "mg/dl"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(133, 17)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Normal Range Min :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(92, 18)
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
        Me.TabPage2.Controls.Add(Me.g_amoprhus)
        Me.TabPage2.Controls.Add(Me.GroupBox23)
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox28)
        Me.TabPage2.Controls.Add(Me.GroupBox29)
        Me.TabPage2.Controls.Add(Me.GroupBox30)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(1308, 572)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "หน้า 2"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label92)
        Me.GroupBox26.Controls.Add(Me.txt_p_mucous)
        Me.GroupBox26.Controls.Add(Me.Label48)
        Me.GroupBox26.Controls.Add(Me.txt_n_max_mucous)
        Me.GroupBox26.Controls.Add(Me.Label87)
        Me.GroupBox26.Controls.Add(Me.txt_n_min_mucous)
        Me.GroupBox26.Controls.Add(Me.Label88)
        Me.GroupBox26.Controls.Add(Me.Label89)
        Me.GroupBox26.Controls.Add(Me.Label90)
        Me.GroupBox26.Location = New System.Drawing.Point(356, 124)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(323, 98)
        Me.GroupBox26.TabIndex = 8
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "MUCOUS"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(266, 22)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(30, 17)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "บาท"
        '
        'txt_p_mucous
        '
        Me.txt_p_mucous.Location = New System.Drawing.Point(148, 19)
        Me.txt_p_mucous.Name = "txt_p_mucous"
        Me.txt_p_mucous.Size = New System.Drawing.Size(107, 23)
        Me.txt_p_mucous.TabIndex = 0
        Me.txt_p_mucous.Text = "0"
        Me.txt_p_mucous.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(88, 22)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 17)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "ราคา :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_mucous
        '
        Me.txt_n_max_mucous.Location = New System.Drawing.Point(148, 71)
        Me.txt_n_max_mucous.Name = "txt_n_max_mucous"
        Me.txt_n_max_mucous.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_mucous.TabIndex = 2
        Me.txt_n_max_mucous.Text = "0"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(266, 74)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(42, 17)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = "mg/dl"
        '
        'txt_n_min_mucous
        '
        Me.txt_n_min_mucous.Location = New System.Drawing.Point(148, 45)
        Me.txt_n_min_mucous.Name = "txt_n_min_mucous"
        Me.txt_n_min_mucous.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_mucous.TabIndex = 1
        Me.txt_n_min_mucous.Text = "0"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(5, 74)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(140, 17)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "Normal Range Max  :"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(266, 48)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(42, 17)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "mg/dl"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(2, 48)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(137, 17)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = "Normal Range Min  :"
        '
        'g_amoprhus
        '
        Me.g_amoprhus.Controls.Add(Me.txt_n_max_amoprhus)
        Me.g_amoprhus.Controls.Add(Me.txt_n_min_amoprhus)
        Me.g_amoprhus.Controls.Add(Me.Label316)
        Me.g_amoprhus.Controls.Add(Me.Label320)
        Me.g_amoprhus.Controls.Add(Me.Label321)
        Me.g_amoprhus.Controls.Add(Me.Label322)
        Me.g_amoprhus.Controls.Add(Me.Label323)
        Me.g_amoprhus.Controls.Add(Me.txt_p_amoprhus)
        Me.g_amoprhus.Controls.Add(Me.Label324)
        Me.g_amoprhus.Location = New System.Drawing.Point(356, 228)
        Me.g_amoprhus.Name = "g_amoprhus"
        Me.g_amoprhus.Size = New System.Drawing.Size(323, 103)
        Me.g_amoprhus.TabIndex = 5
        Me.g_amoprhus.TabStop = False
        Me.g_amoprhus.Text = "AMOPRHUS"
        '
        'txt_n_max_amoprhus
        '
        Me.txt_n_max_amoprhus.Location = New System.Drawing.Point(148, 74)
        Me.txt_n_max_amoprhus.Name = "txt_n_max_amoprhus"
        Me.txt_n_max_amoprhus.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_amoprhus.TabIndex = 2
        Me.txt_n_max_amoprhus.Text = "0"
        '
        'txt_n_min_amoprhus
        '
        Me.txt_n_min_amoprhus.Location = New System.Drawing.Point(148, 48)
        Me.txt_n_min_amoprhus.Name = "txt_n_min_amoprhus"
        Me.txt_n_min_amoprhus.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_amoprhus.TabIndex = 1
        Me.txt_n_min_amoprhus.Text = "0"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(9, 77)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(136, 17)
        Me.Label316.TabIndex = 20
        Me.Label316.Text = "Normal Range Max :"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(266, 77)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(42, 17)
        Me.Label320.TabIndex = 18
        Me.Label320.Text = "mg/dl"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(266, 51)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(42, 17)
        Me.Label321.TabIndex = 17
        Me.Label321.Text = "mg/dl"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(6, 51)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(133, 17)
        Me.Label322.TabIndex = 19
        Me.Label322.Text = "Normal Range Min :"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(267, 25)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(30, 17)
        Me.Label323.TabIndex = 2
        Me.Label323.Text = "บาท"
        '
        'txt_p_amoprhus
        '
        Me.txt_p_amoprhus.Location = New System.Drawing.Point(149, 22)
        Me.txt_p_amoprhus.Name = "txt_p_amoprhus"
        Me.txt_p_amoprhus.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_amoprhus.TabIndex = 0
        Me.txt_p_amoprhus.Text = "0"
        Me.txt_p_amoprhus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(89, 25)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(43, 17)
        Me.Label324.TabIndex = 0
        Me.Label324.Text = "ราคา :"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txt_n_max_renal_epithelial)
        Me.GroupBox23.Controls.Add(Me.txt_n_min_renal_epithelial)
        Me.GroupBox23.Controls.Add(Me.Label23)
        Me.GroupBox23.Controls.Add(Me.Label47)
        Me.GroupBox23.Controls.Add(Me.Label49)
        Me.GroupBox23.Controls.Add(Me.Label312)
        Me.GroupBox23.Controls.Add(Me.Label313)
        Me.GroupBox23.Controls.Add(Me.txt_p_renal_epithelial)
        Me.GroupBox23.Controls.Add(Me.Label314)
        Me.GroupBox23.Location = New System.Drawing.Point(18, 228)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox23.TabIndex = 5
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "RENAL EPITHELIAL CELL/HPF"
        '
        'txt_n_max_renal_epithelial
        '
        Me.txt_n_max_renal_epithelial.Location = New System.Drawing.Point(149, 74)
        Me.txt_n_max_renal_epithelial.Name = "txt_n_max_renal_epithelial"
        Me.txt_n_max_renal_epithelial.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_renal_epithelial.TabIndex = 2
        Me.txt_n_max_renal_epithelial.Text = "0"
        '
        'txt_n_min_renal_epithelial
        '
        Me.txt_n_min_renal_epithelial.Location = New System.Drawing.Point(149, 48)
        Me.txt_n_min_renal_epithelial.Name = "txt_n_min_renal_epithelial"
        Me.txt_n_min_renal_epithelial.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_renal_epithelial.TabIndex = 1
        Me.txt_n_min_renal_epithelial.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 17)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Normal Range Max  :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(267, 77)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(42, 17)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "mg/dl"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(267, 51)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(42, 17)
        Me.Label49.TabIndex = 17
        Me.Label49.Text = "mg/dl"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(7, 51)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(137, 17)
        Me.Label312.TabIndex = 19
        Me.Label312.Text = "Normal Range Min  :"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(268, 25)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(30, 17)
        Me.Label313.TabIndex = 2
        Me.Label313.Text = "บาท"
        '
        'txt_p_renal_epithelial
        '
        Me.txt_p_renal_epithelial.Location = New System.Drawing.Point(150, 22)
        Me.txt_p_renal_epithelial.Name = "txt_p_renal_epithelial"
        Me.txt_p_renal_epithelial.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_renal_epithelial.TabIndex = 0
        Me.txt_p_renal_epithelial.Text = "0"
        Me.txt_p_renal_epithelial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(90, 25)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(43, 17)
        Me.Label314.TabIndex = 0
        Me.Label314.Text = "ราคา :"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.txt_n_max_squarmous)
        Me.GroupBox27.Controls.Add(Me.txt_n_min_squarmous)
        Me.GroupBox27.Controls.Add(Me.Label70)
        Me.GroupBox27.Controls.Add(Me.Label74)
        Me.GroupBox27.Controls.Add(Me.Label75)
        Me.GroupBox27.Controls.Add(Me.Label76)
        Me.GroupBox27.Controls.Add(Me.Label69)
        Me.GroupBox27.Controls.Add(Me.txt_p_squarmous)
        Me.GroupBox27.Controls.Add(Me.Label51)
        Me.GroupBox27.Location = New System.Drawing.Point(18, 124)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(323, 98)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "SQUARMOUS EPITHELIAL CELL/HPF"
        '
        'txt_n_max_squarmous
        '
        Me.txt_n_max_squarmous.Location = New System.Drawing.Point(149, 71)
        Me.txt_n_max_squarmous.Name = "txt_n_max_squarmous"
        Me.txt_n_max_squarmous.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_squarmous.TabIndex = 2
        Me.txt_n_max_squarmous.Text = "0"
        '
        'txt_n_min_squarmous
        '
        Me.txt_n_min_squarmous.Location = New System.Drawing.Point(149, 45)
        Me.txt_n_min_squarmous.Name = "txt_n_min_squarmous"
        Me.txt_n_min_squarmous.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_squarmous.TabIndex = 1
        Me.txt_n_min_squarmous.Text = "0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(10, 74)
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
        Me.Label76.Location = New System.Drawing.Point(7, 48)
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
        'txt_p_squarmous
        '
        Me.txt_p_squarmous.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_squarmous.Name = "txt_p_squarmous"
        Me.txt_p_squarmous.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_squarmous.TabIndex = 0
        Me.txt_p_squarmous.Text = "0"
        Me.txt_p_squarmous.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(90, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 17)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "ราคา :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label325)
        Me.GroupBox28.Controls.Add(Me.txt_p_cast_lpf)
        Me.GroupBox28.Controls.Add(Me.Label326)
        Me.GroupBox28.Controls.Add(Me.txt_n_max_cast_lpf)
        Me.GroupBox28.Controls.Add(Me.txt_n_min_cast_lpf)
        Me.GroupBox28.Controls.Add(Me.Label328)
        Me.GroupBox28.Controls.Add(Me.Label329)
        Me.GroupBox28.Controls.Add(Me.Label330)
        Me.GroupBox28.Controls.Add(Me.Label331)
        Me.GroupBox28.Location = New System.Drawing.Point(685, 15)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "CAST/LPF"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(265, 25)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(30, 17)
        Me.Label325.TabIndex = 2
        Me.Label325.Text = "บาท"
        '
        'txt_p_cast_lpf
        '
        Me.txt_p_cast_lpf.Location = New System.Drawing.Point(145, 22)
        Me.txt_p_cast_lpf.Name = "txt_p_cast_lpf"
        Me.txt_p_cast_lpf.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_cast_lpf.TabIndex = 0
        Me.txt_p_cast_lpf.Text = "0"
        Me.txt_p_cast_lpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(84, 22)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(43, 17)
        Me.Label326.TabIndex = 0
        Me.Label326.Text = "ราคา :"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_cast_lpf
        '
        Me.txt_n_max_cast_lpf.Location = New System.Drawing.Point(144, 74)
        Me.txt_n_max_cast_lpf.Name = "txt_n_max_cast_lpf"
        Me.txt_n_max_cast_lpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_cast_lpf.TabIndex = 2
        Me.txt_n_max_cast_lpf.Text = "0"
        '
        'txt_n_min_cast_lpf
        '
        Me.txt_n_min_cast_lpf.Location = New System.Drawing.Point(144, 48)
        Me.txt_n_min_cast_lpf.Name = "txt_n_min_cast_lpf"
        Me.txt_n_min_cast_lpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_cast_lpf.TabIndex = 1
        Me.txt_n_min_cast_lpf.Text = "0"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(-2, 51)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(136, 17)
        Me.Label328.TabIndex = 7
        Me.Label328.Text = "Normal Range Min :"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(262, 51)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(42, 17)
        Me.Label329.TabIndex = 5
        Me.Label329.Text = "mg/dl"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(1, 77)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(133, 17)
        Me.Label330.TabIndex = 8
        Me.Label330.Text = "Normal Range Max :"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(262, 77)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(42, 17)
        Me.Label331.TabIndex = 6
        Me.Label331.Text = "mg/dl"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label65)
        Me.GroupBox29.Controls.Add(Me.txt_p_bladder_epithelial)
        Me.GroupBox29.Controls.Add(Me.Label66)
        Me.GroupBox29.Controls.Add(Me.txt_n_max_bladder_epithelial)
        Me.GroupBox29.Controls.Add(Me.txt_n_min_bladder_epithelial)
        Me.GroupBox29.Controls.Add(Me.Label67)
        Me.GroupBox29.Controls.Add(Me.Label77)
        Me.GroupBox29.Controls.Add(Me.Label82)
        Me.GroupBox29.Controls.Add(Me.Label78)
        Me.GroupBox29.Location = New System.Drawing.Point(356, 15)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox29.TabIndex = 6
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "BLADDER EPITHELIAL CELL/HPF"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(269, 25)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 17)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "บาท"
        '
        'txt_p_bladder_epithelial
        '
        Me.txt_p_bladder_epithelial.Location = New System.Drawing.Point(149, 22)
        Me.txt_p_bladder_epithelial.Name = "txt_p_bladder_epithelial"
        Me.txt_p_bladder_epithelial.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_bladder_epithelial.TabIndex = 0
        Me.txt_p_bladder_epithelial.Text = "0"
        Me.txt_p_bladder_epithelial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(88, 22)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(43, 17)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "ราคา :"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_bladder_epithelial
        '
        Me.txt_n_max_bladder_epithelial.Location = New System.Drawing.Point(148, 74)
        Me.txt_n_max_bladder_epithelial.Name = "txt_n_max_bladder_epithelial"
        Me.txt_n_max_bladder_epithelial.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_bladder_epithelial.TabIndex = 2
        Me.txt_n_max_bladder_epithelial.Text = "0"
        '
        'txt_n_min_bladder_epithelial
        '
        Me.txt_n_min_bladder_epithelial.Location = New System.Drawing.Point(148, 48)
        Me.txt_n_min_bladder_epithelial.Name = "txt_n_min_bladder_epithelial"
        Me.txt_n_min_bladder_epithelial.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_bladder_epithelial.TabIndex = 1
        Me.txt_n_min_bladder_epithelial.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(2, 51)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(136, 17)
        Me.Label67.TabIndex = 7
        Me.Label67.Text = "Normal Range Min :"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(266, 51)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(42, 17)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "mg/dl"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(5, 77)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(133, 17)
        Me.Label82.TabIndex = 8
        Me.Label82.Text = "Normal Range Max :"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(266, 77)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(42, 17)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "mg/dl"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label68)
        Me.GroupBox30.Controls.Add(Me.txt_n_max_rbc_hpf)
        Me.GroupBox30.Controls.Add(Me.txt_n_min_rbc_hpf)
        Me.GroupBox30.Controls.Add(Me.Label94)
        Me.GroupBox30.Controls.Add(Me.Label98)
        Me.GroupBox30.Controls.Add(Me.Label99)
        Me.GroupBox30.Controls.Add(Me.Label100)
        Me.GroupBox30.Controls.Add(Me.txt_p_rbc_hpf)
        Me.GroupBox30.Controls.Add(Me.Label101)
        Me.GroupBox30.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox30.TabIndex = 7
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "RBC/HPF"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(268, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(30, 17)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "บาท"
        '
        'txt_n_max_rbc_hpf
        '
        Me.txt_n_max_rbc_hpf.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_max_rbc_hpf.Name = "txt_n_max_rbc_hpf"
        Me.txt_n_max_rbc_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_rbc_hpf.TabIndex = 2
        Me.txt_n_max_rbc_hpf.Text = "0"
        '
        'txt_n_min_rbc_hpf
        '
        Me.txt_n_min_rbc_hpf.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_min_rbc_hpf.Name = "txt_n_min_rbc_hpf"
        Me.txt_n_min_rbc_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_rbc_hpf.TabIndex = 1
        Me.txt_n_min_rbc_hpf.Text = "0"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(7, 74)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(140, 17)
        Me.Label94.TabIndex = 8
        Me.Label94.Text = "Normal Range Max  :"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(268, 74)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(42, 17)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "mg/dl"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(268, 48)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(42, 17)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "mg/dl"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(4, 48)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(137, 17)
        Me.Label100.TabIndex = 7
        Me.Label100.Text = "Normal Range Min  :"
        '
        'txt_p_rbc_hpf
        '
        Me.txt_p_rbc_hpf.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_rbc_hpf.Name = "txt_p_rbc_hpf"
        Me.txt_p_rbc_hpf.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rbc_hpf.TabIndex = 0
        Me.txt_p_rbc_hpf.Text = "0"
        Me.txt_p_rbc_hpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(90, 22)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(43, 17)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "ราคา :"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.GroupBox31)
        Me.TabPage3.Controls.Add(Me.GroupBox32)
        Me.TabPage3.Controls.Add(Me.GroupBox33)
        Me.TabPage3.Controls.Add(Me.GroupBox34)
        Me.TabPage3.Controls.Add(Me.GroupBox35)
        Me.TabPage3.Controls.Add(Me.GroupBox36)
        Me.TabPage3.Controls.Add(Me.GroupBox37)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1308, 572)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "หน้า 3"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label368)
        Me.GroupBox31.Controls.Add(Me.txt_n_m_max_morphine)
        Me.GroupBox31.Controls.Add(Me.txt_n_m_min_morphine)
        Me.GroupBox31.Controls.Add(Me.Label370)
        Me.GroupBox31.Controls.Add(Me.Label374)
        Me.GroupBox31.Controls.Add(Me.Label375)
        Me.GroupBox31.Controls.Add(Me.Label376)
        Me.GroupBox31.Controls.Add(Me.txt_p_morphine)
        Me.GroupBox31.Controls.Add(Me.Label377)
        Me.GroupBox31.Location = New System.Drawing.Point(698, 15)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox31.TabIndex = 13
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "MORPHINE"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(265, 21)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(30, 17)
        Me.Label368.TabIndex = 2
        Me.Label368.Text = "บาท"
        '
        'txt_n_m_max_morphine
        '
        Me.txt_n_m_max_morphine.Location = New System.Drawing.Point(147, 70)
        Me.txt_n_m_max_morphine.Name = "txt_n_m_max_morphine"
        Me.txt_n_m_max_morphine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_morphine.TabIndex = 2
        Me.txt_n_m_max_morphine.Text = "0"
        '
        'txt_n_m_min_morphine
        '
        Me.txt_n_m_min_morphine.Location = New System.Drawing.Point(147, 44)
        Me.txt_n_m_min_morphine.Name = "txt_n_m_min_morphine"
        Me.txt_n_m_min_morphine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_morphine.TabIndex = 1
        Me.txt_n_m_min_morphine.Text = "0"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(9, 73)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(136, 17)
        Me.Label370.TabIndex = 8
        Me.Label370.Text = "Normal Range Max :"
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(265, 73)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(42, 17)
        Me.Label374.TabIndex = 6
        Me.Label374.Text = "mg/dl"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(265, 47)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(42, 17)
        Me.Label375.TabIndex = 5
        Me.Label375.Text = "mg/dl"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(6, 47)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(129, 17)
        Me.Label376.TabIndex = 7
        Me.Label376.Text = "Normal Range Min:"
        '
        'txt_p_morphine
        '
        Me.txt_p_morphine.Location = New System.Drawing.Point(147, 18)
        Me.txt_p_morphine.Name = "txt_p_morphine"
        Me.txt_p_morphine.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_morphine.TabIndex = 0
        Me.txt_p_morphine.Text = "0"
        Me.txt_p_morphine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(92, 21)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(43, 17)
        Me.Label377.TabIndex = 0
        Me.Label377.Text = "ราคา :"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label102)
        Me.GroupBox32.Controls.Add(Me.txt_n_m_max_pregnancy_test)
        Me.GroupBox32.Controls.Add(Me.txt_n_m_min_pregnancy_test)
        Me.GroupBox32.Controls.Add(Me.Label104)
        Me.GroupBox32.Controls.Add(Me.Label108)
        Me.GroupBox32.Controls.Add(Me.Label109)
        Me.GroupBox32.Controls.Add(Me.Label110)
        Me.GroupBox32.Controls.Add(Me.txt_p_pregnancy_test)
        Me.GroupBox32.Controls.Add(Me.Label111)
        Me.GroupBox32.Location = New System.Drawing.Point(359, 15)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox32.TabIndex = 13
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "PREGNANCY TEST"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(268, 22)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(30, 17)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "บาท"
        '
        'txt_n_m_max_pregnancy_test
        '
        Me.txt_n_m_max_pregnancy_test.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_pregnancy_test.Name = "txt_n_m_max_pregnancy_test"
        Me.txt_n_m_max_pregnancy_test.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_pregnancy_test.TabIndex = 2
        Me.txt_n_m_max_pregnancy_test.Text = "0"
        '
        'txt_n_m_min_pregnancy_test
        '
        Me.txt_n_m_min_pregnancy_test.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_pregnancy_test.Name = "txt_n_m_min_pregnancy_test"
        Me.txt_n_m_min_pregnancy_test.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_pregnancy_test.TabIndex = 1
        Me.txt_n_m_min_pregnancy_test.Text = "0"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(12, 74)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(136, 17)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "Normal Range Max :"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(268, 74)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(42, 17)
        Me.Label108.TabIndex = 6
        Me.Label108.Text = "mg/dl"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(268, 48)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(42, 17)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "mg/dl"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(9, 48)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(133, 17)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "Normal Range Min :"
        '
        'txt_p_pregnancy_test
        '
        Me.txt_p_pregnancy_test.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_pregnancy_test.Name = "txt_p_pregnancy_test"
        Me.txt_p_pregnancy_test.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_pregnancy_test.TabIndex = 0
        Me.txt_p_pregnancy_test.Text = "0"
        Me.txt_p_pregnancy_test.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(95, 22)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(43, 17)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "ราคา :"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label358)
        Me.GroupBox33.Controls.Add(Me.txt_n_m_max_thc)
        Me.GroupBox33.Controls.Add(Me.txt_n_m_min_thc)
        Me.GroupBox33.Controls.Add(Me.Label360)
        Me.GroupBox33.Controls.Add(Me.Label364)
        Me.GroupBox33.Controls.Add(Me.Label365)
        Me.GroupBox33.Controls.Add(Me.Label366)
        Me.GroupBox33.Controls.Add(Me.txt_p_thc)
        Me.GroupBox33.Controls.Add(Me.Label367)
        Me.GroupBox33.Location = New System.Drawing.Point(359, 234)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox33.TabIndex = 13
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "THC"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(268, 22)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(30, 17)
        Me.Label358.TabIndex = 2
        Me.Label358.Text = "บาท"
        '
        'txt_n_m_max_thc
        '
        Me.txt_n_m_max_thc.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_thc.Name = "txt_n_m_max_thc"
        Me.txt_n_m_max_thc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_thc.TabIndex = 2
        Me.txt_n_m_max_thc.Text = "0"
        '
        'txt_n_m_min_thc
        '
        Me.txt_n_m_min_thc.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_thc.Name = "txt_n_m_min_thc"
        Me.txt_n_m_min_thc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_thc.TabIndex = 1
        Me.txt_n_m_min_thc.Text = "0"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(12, 74)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(136, 17)
        Me.Label360.TabIndex = 8
        Me.Label360.Text = "Normal Range Max :"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(268, 74)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(42, 17)
        Me.Label364.TabIndex = 6
        Me.Label364.Text = "mg/dl"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(268, 48)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(42, 17)
        Me.Label365.TabIndex = 5
        Me.Label365.Text = "mg/dl"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(9, 48)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(133, 17)
        Me.Label366.TabIndex = 7
        Me.Label366.Text = "Normal Range Min :"
        '
        'txt_p_thc
        '
        Me.txt_p_thc.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_thc.Name = "txt_p_thc"
        Me.txt_p_thc.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_thc.TabIndex = 0
        Me.txt_p_thc.Text = "0"
        Me.txt_p_thc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(95, 22)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(43, 17)
        Me.Label367.TabIndex = 0
        Me.Label367.Text = "ราคา :"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label338)
        Me.GroupBox34.Controls.Add(Me.txt_n_m_max_fugus_yeast)
        Me.GroupBox34.Controls.Add(Me.txt_n_m_min_fugus_yeast)
        Me.GroupBox34.Controls.Add(Me.Label340)
        Me.GroupBox34.Controls.Add(Me.Label344)
        Me.GroupBox34.Controls.Add(Me.Label345)
        Me.GroupBox34.Controls.Add(Me.Label346)
        Me.GroupBox34.Controls.Add(Me.txt_p_fugus_yeast)
        Me.GroupBox34.Controls.Add(Me.Label347)
        Me.GroupBox34.Location = New System.Drawing.Point(18, 234)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox34.TabIndex = 13
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "FUNGUS,YEAST"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(266, 22)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(30, 17)
        Me.Label338.TabIndex = 2
        Me.Label338.Text = "บาท"
        '
        'txt_n_m_max_fugus_yeast
        '
        Me.txt_n_m_max_fugus_yeast.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_fugus_yeast.Name = "txt_n_m_max_fugus_yeast"
        Me.txt_n_m_max_fugus_yeast.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_fugus_yeast.TabIndex = 2
        Me.txt_n_m_max_fugus_yeast.Text = "0"
        '
        'txt_n_m_min_fugus_yeast
        '
        Me.txt_n_m_min_fugus_yeast.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_fugus_yeast.Name = "txt_n_m_min_fugus_yeast"
        Me.txt_n_m_min_fugus_yeast.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_fugus_yeast.TabIndex = 1
        Me.txt_n_m_min_fugus_yeast.Text = "0"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(12, 74)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(132, 17)
        Me.Label340.TabIndex = 8
        Me.Label340.Text = "Normal Range Max:"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(268, 74)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(42, 17)
        Me.Label344.TabIndex = 6
        Me.Label344.Text = "mg/dl"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(268, 48)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(42, 17)
        Me.Label345.TabIndex = 5
        Me.Label345.Text = "mg/dl"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(9, 48)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(133, 17)
        Me.Label346.TabIndex = 7
        Me.Label346.Text = "Normal Range Min :"
        '
        'txt_p_fugus_yeast
        '
        Me.txt_p_fugus_yeast.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_fugus_yeast.Name = "txt_p_fugus_yeast"
        Me.txt_p_fugus_yeast.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_fugus_yeast.TabIndex = 0
        Me.txt_p_fugus_yeast.Text = "0"
        Me.txt_p_fugus_yeast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(95, 22)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(43, 17)
        Me.Label347.TabIndex = 0
        Me.Label347.Text = "ราคา :"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label348)
        Me.GroupBox35.Controls.Add(Me.txt_n_m_max_metamphetamine)
        Me.GroupBox35.Controls.Add(Me.txt_n_m_min_metamphetamine)
        Me.GroupBox35.Controls.Add(Me.Label350)
        Me.GroupBox35.Controls.Add(Me.Label354)
        Me.GroupBox35.Controls.Add(Me.Label355)
        Me.GroupBox35.Controls.Add(Me.Label356)
        Me.GroupBox35.Controls.Add(Me.txt_p_metamphetamine)
        Me.GroupBox35.Controls.Add(Me.Label357)
        Me.GroupBox35.Location = New System.Drawing.Point(359, 123)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox35.TabIndex = 13
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "METAMPHETAMINE"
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
        'txt_n_m_max_metamphetamine
        '
        Me.txt_n_m_max_metamphetamine.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_m_max_metamphetamine.Name = "txt_n_m_max_metamphetamine"
        Me.txt_n_m_max_metamphetamine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_metamphetamine.TabIndex = 2
        Me.txt_n_m_max_metamphetamine.Text = "0"
        '
        'txt_n_m_min_metamphetamine
        '
        Me.txt_n_m_min_metamphetamine.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_m_min_metamphetamine.Name = "txt_n_m_min_metamphetamine"
        Me.txt_n_m_min_metamphetamine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_metamphetamine.TabIndex = 1
        Me.txt_n_m_min_metamphetamine.Text = "0"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(12, 76)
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
        Me.Label356.Location = New System.Drawing.Point(9, 50)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(133, 17)
        Me.Label356.TabIndex = 7
        Me.Label356.Text = "Normal Range Min :"
        '
        'txt_p_metamphetamine
        '
        Me.txt_p_metamphetamine.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_metamphetamine.Name = "txt_p_metamphetamine"
        Me.txt_p_metamphetamine.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_metamphetamine.TabIndex = 0
        Me.txt_p_metamphetamine.Text = "0"
        Me.txt_p_metamphetamine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(95, 24)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(43, 17)
        Me.Label357.TabIndex = 0
        Me.Label357.Text = "ราคา :"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label52)
        Me.GroupBox36.Controls.Add(Me.txt_n_m_max_bacteria)
        Me.GroupBox36.Controls.Add(Me.txt_n_m_min_bacteria)
        Me.GroupBox36.Controls.Add(Me.Label54)
        Me.GroupBox36.Controls.Add(Me.Label58)
        Me.GroupBox36.Controls.Add(Me.Label335)
        Me.GroupBox36.Controls.Add(Me.Label336)
        Me.GroupBox36.Controls.Add(Me.txt_p_bacteria)
        Me.GroupBox36.Controls.Add(Me.Label337)
        Me.GroupBox36.Location = New System.Drawing.Point(18, 123)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox36.TabIndex = 13
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "BACTERIA"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(268, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(30, 17)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "บาท"
        '
        'txt_n_m_max_bacteria
        '
        Me.txt_n_m_max_bacteria.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_m_max_bacteria.Name = "txt_n_m_max_bacteria"
        Me.txt_n_m_max_bacteria.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_bacteria.TabIndex = 2
        Me.txt_n_m_max_bacteria.Text = "0"
        '
        'txt_n_m_min_bacteria
        '
        Me.txt_n_m_min_bacteria.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_m_min_bacteria.Name = "txt_n_m_min_bacteria"
        Me.txt_n_m_min_bacteria.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_bacteria.TabIndex = 1
        Me.txt_n_m_min_bacteria.Text = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(12, 73)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(136, 17)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "Normal Range Max :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(268, 73)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(42, 17)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "mg/dl"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(268, 47)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(42, 17)
        Me.Label335.TabIndex = 5
        Me.Label335.Text = "mg/dl"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(9, 47)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(133, 17)
        Me.Label336.TabIndex = 7
        Me.Label336.Text = "Normal Range Min :"
        '
        'txt_p_bacteria
        '
        Me.txt_p_bacteria.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_bacteria.Name = "txt_p_bacteria"
        Me.txt_p_bacteria.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_bacteria.TabIndex = 0
        Me.txt_p_bacteria.Text = "0"
        Me.txt_p_bacteria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(95, 21)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(43, 17)
        Me.Label337.TabIndex = 0
        Me.Label337.Text = "ราคา :"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label112)
        Me.GroupBox37.Controls.Add(Me.txt_n_m_max_crystal_hpf)
        Me.GroupBox37.Controls.Add(Me.txt_n_m_min_crystal_hpf)
        Me.GroupBox37.Controls.Add(Me.Label114)
        Me.GroupBox37.Controls.Add(Me.Label118)
        Me.GroupBox37.Controls.Add(Me.Label119)
        Me.GroupBox37.Controls.Add(Me.Label120)
        Me.GroupBox37.Controls.Add(Me.txt_p_crystal_hpf)
        Me.GroupBox37.Controls.Add(Me.Label121)
        Me.GroupBox37.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox37.TabIndex = 13
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "CRYSTAL/HPF"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(268, 18)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(30, 17)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "บาท"
        '
        'txt_n_m_max_crystal_hpf
        '
        Me.txt_n_m_max_crystal_hpf.Location = New System.Drawing.Point(150, 67)
        Me.txt_n_m_max_crystal_hpf.Name = "txt_n_m_max_crystal_hpf"
        Me.txt_n_m_max_crystal_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_crystal_hpf.TabIndex = 2
        Me.txt_n_m_max_crystal_hpf.Text = "0"
        '
        'txt_n_m_min_crystal_hpf
        '
        Me.txt_n_m_min_crystal_hpf.Location = New System.Drawing.Point(150, 41)
        Me.txt_n_m_min_crystal_hpf.Name = "txt_n_m_min_crystal_hpf"
        Me.txt_n_m_min_crystal_hpf.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_crystal_hpf.TabIndex = 1
        Me.txt_n_m_min_crystal_hpf.Text = "0"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(12, 70)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(136, 17)
        Me.Label114.TabIndex = 8
        Me.Label114.Text = "Normal Range Max :"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(268, 70)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(42, 17)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "mg/dl"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(268, 44)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(42, 17)
        Me.Label119.TabIndex = 5
        Me.Label119.Text = "mg/dl"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(9, 44)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(133, 17)
        Me.Label120.TabIndex = 7
        Me.Label120.Text = "Normal Range Min :"
        '
        'txt_p_crystal_hpf
        '
        Me.txt_p_crystal_hpf.Location = New System.Drawing.Point(150, 15)
        Me.txt_p_crystal_hpf.Name = "txt_p_crystal_hpf"
        Me.txt_p_crystal_hpf.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_crystal_hpf.TabIndex = 0
        Me.txt_p_crystal_hpf.Text = "0"
        Me.txt_p_crystal_hpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(95, 18)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(43, 17)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "ราคา :"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(7, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 33)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'OrangePane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "OrangePane"
        Me.Size = New System.Drawing.Size(1319, 680)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.g_sugar.ResumeLayout(False)
        Me.g_sugar.PerformLayout()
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
        Me.g_amoprhus.ResumeLayout(False)
        Me.g_amoprhus.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
