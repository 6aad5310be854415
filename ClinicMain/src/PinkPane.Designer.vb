Partial Class PinkPane
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.txt_n_m_max_basophil = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_basophil = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.txt_p_basophil = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txt_n_m_max_eosinophil = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_eosinophil = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txt_p_eosinophil = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.Label368 = New System.Windows.Forms.Label
        Me.txt_n_m_max_monocyte = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_monocyte = New System.Windows.Forms.TextBox
        Me.Label370 = New System.Windows.Forms.Label
        Me.Label374 = New System.Windows.Forms.Label
        Me.Label375 = New System.Windows.Forms.Label
        Me.Label376 = New System.Windows.Forms.Label
        Me.txt_p_monocyte = New System.Windows.Forms.TextBox
        Me.Label377 = New System.Windows.Forms.Label
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.txt_n_m_max_rbc = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_rbc = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.txt_p_rbc = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.Label358 = New System.Windows.Forms.Label
        Me.txt_n_m_max_lymphocyte = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_lymphocyte = New System.Windows.Forms.TextBox
        Me.Label360 = New System.Windows.Forms.Label
        Me.Label364 = New System.Windows.Forms.Label
        Me.Label365 = New System.Windows.Forms.Label
        Me.Label366 = New System.Windows.Forms.Label
        Me.txt_p_lymphocyte = New System.Windows.Forms.TextBox
        Me.Label367 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.Label338 = New System.Windows.Forms.Label
        Me.txt_n_m_max_wbc = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_wbc = New System.Windows.Forms.TextBox
        Me.Label340 = New System.Windows.Forms.Label
        Me.Label344 = New System.Windows.Forms.Label
        Me.Label345 = New System.Windows.Forms.Label
        Me.Label346 = New System.Windows.Forms.Label
        Me.txt_p_wbc = New System.Windows.Forms.TextBox
        Me.Label347 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label348 = New System.Windows.Forms.Label
        Me.txt_n_m_max_neutrophil = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_neutrophil = New System.Windows.Forms.TextBox
        Me.Label350 = New System.Windows.Forms.Label
        Me.Label354 = New System.Windows.Forms.Label
        Me.Label355 = New System.Windows.Forms.Label
        Me.Label356 = New System.Windows.Forms.Label
        Me.txt_p_neutrophil = New System.Windows.Forms.TextBox
        Me.Label357 = New System.Windows.Forms.Label
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_n_m_max_hematocrit = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_hematocrit = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label335 = New System.Windows.Forms.Label
        Me.Label336 = New System.Windows.Forms.Label
        Me.txt_p_hematocrit = New System.Windows.Forms.TextBox
        Me.Label337 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.txt_n_m_max_hemoglobin = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_hemoglobin = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.txt_p_hemoglobin = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_n_m_max_ptt = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_ptt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_p_ptt = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_n_m_max_pt = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_pt = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.txt_p_pt = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txt_n_m_max_malaria = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_malaria = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.txt_p_malaria = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.txt_n_m_max_mchc = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_mchc = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.txt_p_mchc = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.txt_n_m_max_rbc_morphology = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_rbc_morphology = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.txt_p_rbc_morphology = New System.Windows.Forms.TextBox
        Me.Label143 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.txt_n_m_max_mch = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_mch = New System.Windows.Forms.TextBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.txt_p_mch = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.txt_n_m_max_rdw = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_rdw = New System.Windows.Forms.TextBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.txt_p_rdw = New System.Windows.Forms.TextBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label164 = New System.Windows.Forms.Label
        Me.txt_n_m_max_mcv = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_mcv = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.txt_p_mcv = New System.Windows.Forms.TextBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.txt_n_m_max_platelet_count = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_platelet_count = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.txt_p_platelet_count = New System.Windows.Forms.TextBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_n_m_max_ers = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_ers = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txt_p_ers = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txt_n_m_max_rh = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_rh = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.txt_p_rh = New System.Windows.Forms.TextBox
        Me.Label185 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.txt_n_m_max_abo = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_abo = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.txt_p_abo = New System.Windows.Forms.TextBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.txt_n_m_max_inr = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_inr = New System.Windows.Forms.TextBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.txt_p_inr = New System.Windows.Forms.TextBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.btnSave = New Telerik.WinControls.UI.RadButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1276, 585)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox31)
        Me.TabPage1.Controls.Add(Me.GroupBox32)
        Me.TabPage1.Controls.Add(Me.GroupBox33)
        Me.TabPage1.Controls.Add(Me.GroupBox34)
        Me.TabPage1.Controls.Add(Me.GroupBox35)
        Me.TabPage1.Controls.Add(Me.GroupBox36)
        Me.TabPage1.Controls.Add(Me.GroupBox37)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(1268, 559)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "หน้า 1"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label82)
        Me.GroupBox13.Controls.Add(Me.txt_n_m_max_basophil)
        Me.GroupBox13.Controls.Add(Me.txt_n_m_min_basophil)
        Me.GroupBox13.Controls.Add(Me.Label84)
        Me.GroupBox13.Controls.Add(Me.Label88)
        Me.GroupBox13.Controls.Add(Me.Label89)
        Me.GroupBox13.Controls.Add(Me.Label90)
        Me.GroupBox13.Controls.Add(Me.txt_p_basophil)
        Me.GroupBox13.Controls.Add(Me.Label91)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox13.Location = New System.Drawing.Point(686, 225)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox13.TabIndex = 18
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Basophil"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(268, 26)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(30, 17)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "บาท"
        '
        'txt_n_m_max_basophil
        '
        Me.txt_n_m_max_basophil.Location = New System.Drawing.Point(150, 75)
        Me.txt_n_m_max_basophil.Name = "txt_n_m_max_basophil"
        Me.txt_n_m_max_basophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_basophil.TabIndex = 2
        Me.txt_n_m_max_basophil.Text = "0"
        '
        'txt_n_m_min_basophil
        '
        Me.txt_n_m_min_basophil.Location = New System.Drawing.Point(150, 49)
        Me.txt_n_m_min_basophil.Name = "txt_n_m_min_basophil"
        Me.txt_n_m_min_basophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_basophil.TabIndex = 1
        Me.txt_n_m_min_basophil.Text = "0"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(15, 78)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(136, 17)
        Me.Label84.TabIndex = 8
        Me.Label84.Text = "Normal Range Max :"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(268, 78)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(42, 17)
        Me.Label88.TabIndex = 6
        Me.Label88.Text = "mg/dl"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(268, 52)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(42, 17)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "mg/dl"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(12, 52)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(133, 17)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = "Normal Range Min :"
        '
        'txt_p_basophil
        '
        Me.txt_p_basophil.Location = New System.Drawing.Point(150, 23)
        Me.txt_p_basophil.Name = "txt_p_basophil"
        Me.txt_p_basophil.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_basophil.TabIndex = 0
        Me.txt_p_basophil.Text = "0"
        Me.txt_p_basophil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(98, 26)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(43, 17)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "ราคา :"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label64)
        Me.GroupBox11.Controls.Add(Me.txt_n_m_max_eosinophil)
        Me.GroupBox11.Controls.Add(Me.txt_n_m_min_eosinophil)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Controls.Add(Me.Label78)
        Me.GroupBox11.Controls.Add(Me.Label79)
        Me.GroupBox11.Controls.Add(Me.Label80)
        Me.GroupBox11.Controls.Add(Me.txt_p_eosinophil)
        Me.GroupBox11.Controls.Add(Me.Label81)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox11.Location = New System.Drawing.Point(686, 114)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox11.TabIndex = 18
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Eosinophil"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(268, 22)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(30, 17)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "บาท"
        '
        'txt_n_m_max_eosinophil
        '
        Me.txt_n_m_max_eosinophil.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_eosinophil.Name = "txt_n_m_max_eosinophil"
        Me.txt_n_m_max_eosinophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_eosinophil.TabIndex = 2
        Me.txt_n_m_max_eosinophil.Text = "0"
        '
        'txt_n_m_min_eosinophil
        '
        Me.txt_n_m_min_eosinophil.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_eosinophil.Name = "txt_n_m_min_eosinophil"
        Me.txt_n_m_min_eosinophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_eosinophil.TabIndex = 1
        Me.txt_n_m_min_eosinophil.Text = "0"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(15, 74)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(136, 17)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "Normal Range Max :"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(268, 74)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(42, 17)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "mg/dl"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(268, 48)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(42, 17)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "mg/dl"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(12, 48)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(133, 17)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "Normal Range Min :"
        '
        'txt_p_eosinophil
        '
        Me.txt_p_eosinophil.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_eosinophil.Name = "txt_p_eosinophil"
        Me.txt_p_eosinophil.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_eosinophil.TabIndex = 0
        Me.txt_p_eosinophil.Text = "0"
        Me.txt_p_eosinophil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(98, 22)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(43, 17)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "ราคา :"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label368)
        Me.GroupBox31.Controls.Add(Me.txt_n_m_max_monocyte)
        Me.GroupBox31.Controls.Add(Me.txt_n_m_min_monocyte)
        Me.GroupBox31.Controls.Add(Me.Label370)
        Me.GroupBox31.Controls.Add(Me.Label374)
        Me.GroupBox31.Controls.Add(Me.Label375)
        Me.GroupBox31.Controls.Add(Me.Label376)
        Me.GroupBox31.Controls.Add(Me.txt_p_monocyte)
        Me.GroupBox31.Controls.Add(Me.Label377)
        Me.GroupBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox31.Location = New System.Drawing.Point(686, 6)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox31.TabIndex = 18
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Monocyte"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(268, 25)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(30, 17)
        Me.Label368.TabIndex = 2
        Me.Label368.Text = "บาท"
        '
        'txt_n_m_max_monocyte
        '
        Me.txt_n_m_max_monocyte.Location = New System.Drawing.Point(150, 74)
        Me.txt_n_m_max_monocyte.Name = "txt_n_m_max_monocyte"
        Me.txt_n_m_max_monocyte.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_monocyte.TabIndex = 2
        Me.txt_n_m_max_monocyte.Text = "0"
        '
        'txt_n_m_min_monocyte
        '
        Me.txt_n_m_min_monocyte.Location = New System.Drawing.Point(150, 48)
        Me.txt_n_m_min_monocyte.Name = "txt_n_m_min_monocyte"
        Me.txt_n_m_min_monocyte.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_monocyte.TabIndex = 1
        Me.txt_n_m_min_monocyte.Text = "0"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(15, 77)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(136, 17)
        Me.Label370.TabIndex = 8
        Me.Label370.Text = "Normal Range Max :"
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(268, 77)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(42, 17)
        Me.Label374.TabIndex = 6
        Me.Label374.Text = "mg/dl"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(268, 51)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(42, 17)
        Me.Label375.TabIndex = 5
        Me.Label375.Text = "mg/dl"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(12, 51)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(133, 17)
        Me.Label376.TabIndex = 7
        Me.Label376.Text = "Normal Range Min :"
        '
        'txt_p_monocyte
        '
        Me.txt_p_monocyte.Location = New System.Drawing.Point(150, 22)
        Me.txt_p_monocyte.Name = "txt_p_monocyte"
        Me.txt_p_monocyte.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_monocyte.TabIndex = 0
        Me.txt_p_monocyte.Text = "0"
        Me.txt_p_monocyte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(98, 25)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(43, 17)
        Me.Label377.TabIndex = 0
        Me.Label377.Text = "ราคา :"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label102)
        Me.GroupBox32.Controls.Add(Me.txt_n_m_max_rbc)
        Me.GroupBox32.Controls.Add(Me.txt_n_m_min_rbc)
        Me.GroupBox32.Controls.Add(Me.Label104)
        Me.GroupBox32.Controls.Add(Me.Label108)
        Me.GroupBox32.Controls.Add(Me.Label109)
        Me.GroupBox32.Controls.Add(Me.Label110)
        Me.GroupBox32.Controls.Add(Me.txt_p_rbc)
        Me.GroupBox32.Controls.Add(Me.Label111)
        Me.GroupBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox32.Location = New System.Drawing.Point(347, 6)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox32.TabIndex = 19
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "RBC"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(268, 25)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(30, 17)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "บาท"
        '
        'txt_n_m_max_rbc
        '
        Me.txt_n_m_max_rbc.Location = New System.Drawing.Point(150, 74)
        Me.txt_n_m_max_rbc.Name = "txt_n_m_max_rbc"
        Me.txt_n_m_max_rbc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_rbc.TabIndex = 2
        Me.txt_n_m_max_rbc.Text = "0"
        '
        'txt_n_m_min_rbc
        '
        Me.txt_n_m_min_rbc.Location = New System.Drawing.Point(150, 48)
        Me.txt_n_m_min_rbc.Name = "txt_n_m_min_rbc"
        Me.txt_n_m_min_rbc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_rbc.TabIndex = 1
        Me.txt_n_m_min_rbc.Text = "0"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(15, 77)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(136, 17)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "Normal Range Max :"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(268, 77)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(42, 17)
        Me.Label108.TabIndex = 6
        Me.Label108.Text = "mg/dl"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(268, 51)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(42, 17)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "mg/dl"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(12, 51)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(133, 17)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "Normal Range Min :"
        '
        'txt_p_rbc
        '
        Me.txt_p_rbc.Location = New System.Drawing.Point(150, 22)
        Me.txt_p_rbc.Name = "txt_p_rbc"
        Me.txt_p_rbc.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rbc.TabIndex = 0
        Me.txt_p_rbc.Text = "0"
        Me.txt_p_rbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(98, 25)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(43, 17)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "ราคา :"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label358)
        Me.GroupBox33.Controls.Add(Me.txt_n_m_max_lymphocyte)
        Me.GroupBox33.Controls.Add(Me.txt_n_m_min_lymphocyte)
        Me.GroupBox33.Controls.Add(Me.Label360)
        Me.GroupBox33.Controls.Add(Me.Label364)
        Me.GroupBox33.Controls.Add(Me.Label365)
        Me.GroupBox33.Controls.Add(Me.Label366)
        Me.GroupBox33.Controls.Add(Me.txt_p_lymphocyte)
        Me.GroupBox33.Controls.Add(Me.Label367)
        Me.GroupBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox33.Location = New System.Drawing.Point(347, 225)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox33.TabIndex = 20
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Lymphocyte"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(268, 23)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(30, 17)
        Me.Label358.TabIndex = 2
        Me.Label358.Text = "บาท"
        '
        'txt_n_m_max_lymphocyte
        '
        Me.txt_n_m_max_lymphocyte.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_m_max_lymphocyte.Name = "txt_n_m_max_lymphocyte"
        Me.txt_n_m_max_lymphocyte.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_lymphocyte.TabIndex = 2
        Me.txt_n_m_max_lymphocyte.Text = "0"
        '
        'txt_n_m_min_lymphocyte
        '
        Me.txt_n_m_min_lymphocyte.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_m_min_lymphocyte.Name = "txt_n_m_min_lymphocyte"
        Me.txt_n_m_min_lymphocyte.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_lymphocyte.TabIndex = 1
        Me.txt_n_m_min_lymphocyte.Text = "0"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(15, 75)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(136, 17)
        Me.Label360.TabIndex = 8
        Me.Label360.Text = "Normal Range Max :"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(268, 75)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(42, 17)
        Me.Label364.TabIndex = 6
        Me.Label364.Text = "mg/dl"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(268, 49)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(42, 17)
        Me.Label365.TabIndex = 5
        Me.Label365.Text = "mg/dl"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(12, 49)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(133, 17)
        Me.Label366.TabIndex = 7
        Me.Label366.Text = "Normal Range Min :"
        '
        'txt_p_lymphocyte
        '
        Me.txt_p_lymphocyte.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_lymphocyte.Name = "txt_p_lymphocyte"
        Me.txt_p_lymphocyte.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_lymphocyte.TabIndex = 0
        Me.txt_p_lymphocyte.Text = "0"
        Me.txt_p_lymphocyte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(98, 23)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(43, 17)
        Me.Label367.TabIndex = 0
        Me.Label367.Text = "ราคา :"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label338)
        Me.GroupBox34.Controls.Add(Me.txt_n_m_max_wbc)
        Me.GroupBox34.Controls.Add(Me.txt_n_m_min_wbc)
        Me.GroupBox34.Controls.Add(Me.Label340)
        Me.GroupBox34.Controls.Add(Me.Label344)
        Me.GroupBox34.Controls.Add(Me.Label345)
        Me.GroupBox34.Controls.Add(Me.Label346)
        Me.GroupBox34.Controls.Add(Me.txt_p_wbc)
        Me.GroupBox34.Controls.Add(Me.Label347)
        Me.GroupBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox34.Location = New System.Drawing.Point(6, 219)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox34.TabIndex = 17
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "WBC"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(268, 20)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(30, 17)
        Me.Label338.TabIndex = 2
        Me.Label338.Text = "บาท"
        '
        'txt_n_m_max_wbc
        '
        Me.txt_n_m_max_wbc.Location = New System.Drawing.Point(150, 69)
        Me.txt_n_m_max_wbc.Name = "txt_n_m_max_wbc"
        Me.txt_n_m_max_wbc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_wbc.TabIndex = 2
        Me.txt_n_m_max_wbc.Text = "0"
        '
        'txt_n_m_min_wbc
        '
        Me.txt_n_m_min_wbc.Location = New System.Drawing.Point(150, 43)
        Me.txt_n_m_min_wbc.Name = "txt_n_m_min_wbc"
        Me.txt_n_m_min_wbc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_wbc.TabIndex = 1
        Me.txt_n_m_min_wbc.Text = "0"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(15, 72)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(136, 17)
        Me.Label340.TabIndex = 8
        Me.Label340.Text = "Normal Range Max :"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(268, 72)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(42, 17)
        Me.Label344.TabIndex = 6
        Me.Label344.Text = "mg/dl"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(268, 46)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(42, 17)
        Me.Label345.TabIndex = 5
        Me.Label345.Text = "mg/dl"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(12, 46)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(133, 17)
        Me.Label346.TabIndex = 7
        Me.Label346.Text = "Normal Range Min :"
        '
        'txt_p_wbc
        '
        Me.txt_p_wbc.Location = New System.Drawing.Point(150, 17)
        Me.txt_p_wbc.Name = "txt_p_wbc"
        Me.txt_p_wbc.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_wbc.TabIndex = 0
        Me.txt_p_wbc.Text = "0"
        Me.txt_p_wbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(98, 20)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(43, 17)
        Me.Label347.TabIndex = 0
        Me.Label347.Text = "ราคา :"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label348)
        Me.GroupBox35.Controls.Add(Me.txt_n_m_max_neutrophil)
        Me.GroupBox35.Controls.Add(Me.txt_n_m_min_neutrophil)
        Me.GroupBox35.Controls.Add(Me.Label350)
        Me.GroupBox35.Controls.Add(Me.Label354)
        Me.GroupBox35.Controls.Add(Me.Label355)
        Me.GroupBox35.Controls.Add(Me.Label356)
        Me.GroupBox35.Controls.Add(Me.txt_p_neutrophil)
        Me.GroupBox35.Controls.Add(Me.Label357)
        Me.GroupBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox35.Location = New System.Drawing.Point(347, 114)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox35.TabIndex = 14
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Neutrophil"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(269, 22)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(30, 17)
        Me.Label348.TabIndex = 2
        Me.Label348.Text = "บาท"
        '
        'txt_n_m_max_neutrophil
        '
        Me.txt_n_m_max_neutrophil.Location = New System.Drawing.Point(151, 71)
        Me.txt_n_m_max_neutrophil.Name = "txt_n_m_max_neutrophil"
        Me.txt_n_m_max_neutrophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_neutrophil.TabIndex = 2
        Me.txt_n_m_max_neutrophil.Text = "0"
        '
        'txt_n_m_min_neutrophil
        '
        Me.txt_n_m_min_neutrophil.Location = New System.Drawing.Point(151, 45)
        Me.txt_n_m_min_neutrophil.Name = "txt_n_m_min_neutrophil"
        Me.txt_n_m_min_neutrophil.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_neutrophil.TabIndex = 1
        Me.txt_n_m_min_neutrophil.Text = "0"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(16, 74)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(136, 17)
        Me.Label350.TabIndex = 8
        Me.Label350.Text = "Normal Range Max :"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(269, 74)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(42, 17)
        Me.Label354.TabIndex = 6
        Me.Label354.Text = "mg/dl"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(269, 48)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(42, 17)
        Me.Label355.TabIndex = 5
        Me.Label355.Text = "mg/dl"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(13, 48)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(133, 17)
        Me.Label356.TabIndex = 7
        Me.Label356.Text = "Normal Range Min :"
        '
        'txt_p_neutrophil
        '
        Me.txt_p_neutrophil.Location = New System.Drawing.Point(151, 19)
        Me.txt_p_neutrophil.Name = "txt_p_neutrophil"
        Me.txt_p_neutrophil.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_neutrophil.TabIndex = 0
        Me.txt_p_neutrophil.Text = "0"
        Me.txt_p_neutrophil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(99, 22)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(43, 17)
        Me.Label357.TabIndex = 0
        Me.Label357.Text = "ราคา :"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label21)
        Me.GroupBox36.Controls.Add(Me.txt_n_m_max_hematocrit)
        Me.GroupBox36.Controls.Add(Me.txt_n_m_min_hematocrit)
        Me.GroupBox36.Controls.Add(Me.Label25)
        Me.GroupBox36.Controls.Add(Me.Label63)
        Me.GroupBox36.Controls.Add(Me.Label335)
        Me.GroupBox36.Controls.Add(Me.Label336)
        Me.GroupBox36.Controls.Add(Me.txt_p_hematocrit)
        Me.GroupBox36.Controls.Add(Me.Label337)
        Me.GroupBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox36.Location = New System.Drawing.Point(6, 114)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(323, 99)
        Me.GroupBox36.TabIndex = 15
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Hematocrit"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(268, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 17)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "บาท"
        '
        'txt_n_m_max_hematocrit
        '
        Me.txt_n_m_max_hematocrit.Location = New System.Drawing.Point(150, 69)
        Me.txt_n_m_max_hematocrit.Name = "txt_n_m_max_hematocrit"
        Me.txt_n_m_max_hematocrit.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_hematocrit.TabIndex = 2
        Me.txt_n_m_max_hematocrit.Text = "0"
        '
        'txt_n_m_min_hematocrit
        '
        Me.txt_n_m_min_hematocrit.Location = New System.Drawing.Point(150, 43)
        Me.txt_n_m_min_hematocrit.Name = "txt_n_m_min_hematocrit"
        Me.txt_n_m_min_hematocrit.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_hematocrit.TabIndex = 1
        Me.txt_n_m_min_hematocrit.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(15, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 17)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Normal Range Max :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(268, 72)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(42, 17)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "mg/dl"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(268, 46)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(42, 17)
        Me.Label335.TabIndex = 5
        Me.Label335.Text = "mg/dl"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(12, 46)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(133, 17)
        Me.Label336.TabIndex = 7
        Me.Label336.Text = "Normal Range Min :"
        '
        'txt_p_hematocrit
        '
        Me.txt_p_hematocrit.Location = New System.Drawing.Point(150, 17)
        Me.txt_p_hematocrit.Name = "txt_p_hematocrit"
        Me.txt_p_hematocrit.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hematocrit.TabIndex = 0
        Me.txt_p_hematocrit.Text = "0"
        Me.txt_p_hematocrit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(98, 20)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(43, 17)
        Me.Label337.TabIndex = 0
        Me.Label337.Text = "ราคา :"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label112)
        Me.GroupBox37.Controls.Add(Me.txt_n_m_max_hemoglobin)
        Me.GroupBox37.Controls.Add(Me.txt_n_m_min_hemoglobin)
        Me.GroupBox37.Controls.Add(Me.Label114)
        Me.GroupBox37.Controls.Add(Me.Label118)
        Me.GroupBox37.Controls.Add(Me.Label119)
        Me.GroupBox37.Controls.Add(Me.Label120)
        Me.GroupBox37.Controls.Add(Me.txt_p_hemoglobin)
        Me.GroupBox37.Controls.Add(Me.Label121)
        Me.GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox37.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox37.TabIndex = 16
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Hemoglobin"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(268, 22)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(30, 17)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "บาท"
        '
        'txt_n_m_max_hemoglobin
        '
        Me.txt_n_m_max_hemoglobin.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_hemoglobin.Name = "txt_n_m_max_hemoglobin"
        Me.txt_n_m_max_hemoglobin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_hemoglobin.TabIndex = 2
        Me.txt_n_m_max_hemoglobin.Text = "0"
        '
        'txt_n_m_min_hemoglobin
        '
        Me.txt_n_m_min_hemoglobin.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_hemoglobin.Name = "txt_n_m_min_hemoglobin"
        Me.txt_n_m_min_hemoglobin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_hemoglobin.TabIndex = 1
        Me.txt_n_m_min_hemoglobin.Text = "0"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(15, 74)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(136, 17)
        Me.Label114.TabIndex = 8
        Me.Label114.Text = "Normal Range Max :"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(268, 74)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(42, 17)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "mg/dl"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(268, 48)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(42, 17)
        Me.Label119.TabIndex = 5
        Me.Label119.Text = "mg/dl"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(12, 48)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(133, 17)
        Me.Label120.TabIndex = 7
        Me.Label120.Text = "Normal Range Min :"
        '
        'txt_p_hemoglobin
        '
        Me.txt_p_hemoglobin.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_hemoglobin.Name = "txt_p_hemoglobin"
        Me.txt_p_hemoglobin.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hemoglobin.TabIndex = 0
        Me.txt_p_hemoglobin.Text = "0"
        Me.txt_p_hemoglobin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(98, 22)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(43, 17)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "ราคา :"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(1268, 559)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "หน้า 2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_n_m_max_ptt)
        Me.GroupBox1.Controls.Add(Me.txt_n_m_min_ptt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_p_ptt)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(686, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PTT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(268, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "บาท"
        '
        'txt_n_m_max_ptt
        '
        Me.txt_n_m_max_ptt.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_m_max_ptt.Name = "txt_n_m_max_ptt"
        Me.txt_n_m_max_ptt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_ptt.TabIndex = 2
        Me.txt_n_m_max_ptt.Text = "0"
        '
        'txt_n_m_min_ptt
        '
        Me.txt_n_m_min_ptt.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_m_min_ptt.Name = "txt_n_m_min_ptt"
        Me.txt_n_m_min_ptt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_ptt.TabIndex = 1
        Me.txt_n_m_min_ptt.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Normal Range Max :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(268, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "mg/dl"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(268, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "mg/dl"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 17)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Normal Range Min :"
        '
        'txt_p_ptt
        '
        Me.txt_p_ptt.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_ptt.Name = "txt_p_ptt"
        Me.txt_p_ptt.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_ptt.TabIndex = 0
        Me.txt_p_ptt.Text = "0"
        Me.txt_p_ptt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(98, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "ราคา :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txt_n_m_max_pt)
        Me.GroupBox2.Controls.Add(Me.txt_n_m_min_pt)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label92)
        Me.GroupBox2.Controls.Add(Me.txt_p_pt)
        Me.GroupBox2.Controls.Add(Me.Label93)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(686, 116)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PT"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(268, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 17)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "บาท"
        '
        'txt_n_m_max_pt
        '
        Me.txt_n_m_max_pt.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_pt.Name = "txt_n_m_max_pt"
        Me.txt_n_m_max_pt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_pt.TabIndex = 2
        Me.txt_n_m_max_pt.Text = "0"
        '
        'txt_n_m_min_pt
        '
        Me.txt_n_m_min_pt.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_pt.Name = "txt_n_m_min_pt"
        Me.txt_n_m_min_pt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_pt.TabIndex = 1
        Me.txt_n_m_min_pt.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 17)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Normal Range Max :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(268, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 17)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "mg/dl"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(268, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 17)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "mg/dl"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(12, 48)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(133, 17)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "Normal Range Min :"
        '
        'txt_p_pt
        '
        Me.txt_p_pt.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_pt.Name = "txt_p_pt"
        Me.txt_p_pt.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_pt.TabIndex = 0
        Me.txt_p_pt.Text = "0"
        Me.txt_p_pt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(98, 22)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(43, 17)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "ราคา :"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.txt_n_m_max_malaria)
        Me.GroupBox3.Controls.Add(Me.txt_n_m_min_malaria)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Controls.Add(Me.Label122)
        Me.GroupBox3.Controls.Add(Me.txt_p_malaria)
        Me.GroupBox3.Controls.Add(Me.Label123)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(686, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Malaria"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(268, 24)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(30, 17)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "บาท"
        '
        'txt_n_m_max_malaria
        '
        Me.txt_n_m_max_malaria.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_m_max_malaria.Name = "txt_n_m_max_malaria"
        Me.txt_n_m_max_malaria.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_malaria.TabIndex = 2
        Me.txt_n_m_max_malaria.Text = "0"
        '
        'txt_n_m_min_malaria
        '
        Me.txt_n_m_min_malaria.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_m_min_malaria.Name = "txt_n_m_min_malaria"
        Me.txt_n_m_min_malaria.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_malaria.TabIndex = 1
        Me.txt_n_m_min_malaria.Text = "0"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(15, 76)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(136, 17)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Normal Range Max :"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(268, 76)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(42, 17)
        Me.Label100.TabIndex = 6
        Me.Label100.Text = "mg/dl"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(268, 50)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(42, 17)
        Me.Label101.TabIndex = 5
        Me.Label101.Text = "mg/dl"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(12, 50)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(133, 17)
        Me.Label122.TabIndex = 7
        Me.Label122.Text = "Normal Range Min :"
        '
        'txt_p_malaria
        '
        Me.txt_p_malaria.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_malaria.Name = "txt_p_malaria"
        Me.txt_p_malaria.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_malaria.TabIndex = 0
        Me.txt_p_malaria.Text = "0"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(98, 24)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(43, 17)
        Me.Label123.TabIndex = 0
        Me.Label123.Text = "ราคา :"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label124)
        Me.GroupBox4.Controls.Add(Me.txt_n_m_max_mchc)
        Me.GroupBox4.Controls.Add(Me.txt_n_m_min_mchc)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.Label131)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.txt_p_mchc)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(347, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "MCHC"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(268, 24)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(30, 17)
        Me.Label124.TabIndex = 2
        Me.Label124.Text = "บาท"
        '
        'txt_n_m_max_mchc
        '
        Me.txt_n_m_max_mchc.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_m_max_mchc.Name = "txt_n_m_max_mchc"
        Me.txt_n_m_max_mchc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_mchc.TabIndex = 2
        Me.txt_n_m_max_mchc.Text = "0"
        '
        'txt_n_m_min_mchc
        '
        Me.txt_n_m_min_mchc.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_m_min_mchc.Name = "txt_n_m_min_mchc"
        Me.txt_n_m_min_mchc.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_mchc.TabIndex = 1
        Me.txt_n_m_min_mchc.Text = "0"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(15, 76)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(136, 17)
        Me.Label126.TabIndex = 8
        Me.Label126.Text = "Normal Range Max :"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(268, 76)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(42, 17)
        Me.Label130.TabIndex = 6
        Me.Label130.Text = "mg/dl"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(268, 50)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(42, 17)
        Me.Label131.TabIndex = 5
        Me.Label131.Text = "mg/dl"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(12, 50)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(133, 17)
        Me.Label132.TabIndex = 7
        Me.Label132.Text = "Normal Range Min :"
        '
        'txt_p_mchc
        '
        Me.txt_p_mchc.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_mchc.Name = "txt_p_mchc"
        Me.txt_p_mchc.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_mchc.TabIndex = 0
        Me.txt_p_mchc.Text = "0"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(98, 24)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(43, 17)
        Me.Label133.TabIndex = 0
        Me.Label133.Text = "ราคา :"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label134)
        Me.GroupBox5.Controls.Add(Me.txt_n_m_max_rbc_morphology)
        Me.GroupBox5.Controls.Add(Me.txt_n_m_min_rbc_morphology)
        Me.GroupBox5.Controls.Add(Me.Label136)
        Me.GroupBox5.Controls.Add(Me.Label140)
        Me.GroupBox5.Controls.Add(Me.Label141)
        Me.GroupBox5.Controls.Add(Me.Label142)
        Me.GroupBox5.Controls.Add(Me.txt_p_rbc_morphology)
        Me.GroupBox5.Controls.Add(Me.Label143)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(347, 226)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox5.TabIndex = 29
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "RBC Morphology"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(268, 26)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(30, 17)
        Me.Label134.TabIndex = 2
        Me.Label134.Text = "บาท"
        '
        'txt_n_m_max_rbc_morphology
        '
        Me.txt_n_m_max_rbc_morphology.Location = New System.Drawing.Point(150, 75)
        Me.txt_n_m_max_rbc_morphology.Name = "txt_n_m_max_rbc_morphology"
        Me.txt_n_m_max_rbc_morphology.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_rbc_morphology.TabIndex = 2
        Me.txt_n_m_max_rbc_morphology.Text = "0"
        '
        'txt_n_m_min_rbc_morphology
        '
        Me.txt_n_m_min_rbc_morphology.Location = New System.Drawing.Point(150, 49)
        Me.txt_n_m_min_rbc_morphology.Name = "txt_n_m_min_rbc_morphology"
        Me.txt_n_m_min_rbc_morphology.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_rbc_morphology.TabIndex = 1
        Me.txt_n_m_min_rbc_morphology.Text = "0"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(15, 78)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(136, 17)
        Me.Label136.TabIndex = 8
        Me.Label136.Text = "Normal Range Max :"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(268, 78)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(42, 17)
        Me.Label140.TabIndex = 6
        Me.Label140.Text = "mg/dl"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(268, 52)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(42, 17)
        Me.Label141.TabIndex = 5
        Me.Label141.Text = "mg/dl"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(12, 52)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(133, 17)
        Me.Label142.TabIndex = 7
        Me.Label142.Text = "Normal Range Min :"
        '
        'txt_p_rbc_morphology
        '
        Me.txt_p_rbc_morphology.Location = New System.Drawing.Point(150, 23)
        Me.txt_p_rbc_morphology.Name = "txt_p_rbc_morphology"
        Me.txt_p_rbc_morphology.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rbc_morphology.TabIndex = 0
        Me.txt_p_rbc_morphology.Text = "0"
        Me.txt_p_rbc_morphology.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(98, 26)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(43, 17)
        Me.Label143.TabIndex = 0
        Me.Label143.Text = "ราคา :"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label144)
        Me.GroupBox6.Controls.Add(Me.txt_n_m_max_mch)
        Me.GroupBox6.Controls.Add(Me.txt_n_m_min_mch)
        Me.GroupBox6.Controls.Add(Me.Label146)
        Me.GroupBox6.Controls.Add(Me.Label150)
        Me.GroupBox6.Controls.Add(Me.Label151)
        Me.GroupBox6.Controls.Add(Me.Label152)
        Me.GroupBox6.Controls.Add(Me.txt_p_mch)
        Me.GroupBox6.Controls.Add(Me.Label153)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 226)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "MCH"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(268, 23)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(30, 17)
        Me.Label144.TabIndex = 2
        Me.Label144.Text = "บาท"
        '
        'txt_n_m_max_mch
        '
        Me.txt_n_m_max_mch.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_m_max_mch.Name = "txt_n_m_max_mch"
        Me.txt_n_m_max_mch.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_mch.TabIndex = 2
        Me.txt_n_m_max_mch.Text = "0"
        '
        'txt_n_m_min_mch
        '
        Me.txt_n_m_min_mch.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_m_min_mch.Name = "txt_n_m_min_mch"
        Me.txt_n_m_min_mch.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_mch.TabIndex = 1
        Me.txt_n_m_min_mch.Text = "0"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(15, 75)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(136, 17)
        Me.Label146.TabIndex = 8
        Me.Label146.Text = "Normal Range Max :"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(268, 75)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(42, 17)
        Me.Label150.TabIndex = 6
        Me.Label150.Text = "mg/dl"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(268, 49)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(42, 17)
        Me.Label151.TabIndex = 5
        Me.Label151.Text = "mg/dl"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(12, 49)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(133, 17)
        Me.Label152.TabIndex = 7
        Me.Label152.Text = "Normal Range Min :"
        '
        'txt_p_mch
        '
        Me.txt_p_mch.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_mch.Name = "txt_p_mch"
        Me.txt_p_mch.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_mch.TabIndex = 0
        Me.txt_p_mch.Text = "0"
        Me.txt_p_mch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(98, 23)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(43, 17)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = "ราคา :"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label154)
        Me.GroupBox7.Controls.Add(Me.txt_n_m_max_rdw)
        Me.GroupBox7.Controls.Add(Me.txt_n_m_min_rdw)
        Me.GroupBox7.Controls.Add(Me.Label156)
        Me.GroupBox7.Controls.Add(Me.Label160)
        Me.GroupBox7.Controls.Add(Me.Label161)
        Me.GroupBox7.Controls.Add(Me.Label162)
        Me.GroupBox7.Controls.Add(Me.txt_p_rdw)
        Me.GroupBox7.Controls.Add(Me.Label163)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox7.Location = New System.Drawing.Point(347, 116)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "RDW"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(268, 21)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(30, 17)
        Me.Label154.TabIndex = 2
        Me.Label154.Text = "บาท"
        '
        'txt_n_m_max_rdw
        '
        Me.txt_n_m_max_rdw.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_m_max_rdw.Name = "txt_n_m_max_rdw"
        Me.txt_n_m_max_rdw.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_rdw.TabIndex = 2
        Me.txt_n_m_max_rdw.Text = "0"
        '
        'txt_n_m_min_rdw
        '
        Me.txt_n_m_min_rdw.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_m_min_rdw.Name = "txt_n_m_min_rdw"
        Me.txt_n_m_min_rdw.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_rdw.TabIndex = 1
        Me.txt_n_m_min_rdw.Text = "0"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(15, 73)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(136, 17)
        Me.Label156.TabIndex = 8
        Me.Label156.Text = "Normal Range Max :"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(268, 73)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(42, 17)
        Me.Label160.TabIndex = 6
        Me.Label160.Text = "mg/dl"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(268, 47)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(42, 17)
        Me.Label161.TabIndex = 5
        Me.Label161.Text = "mg/dl"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(12, 47)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(133, 17)
        Me.Label162.TabIndex = 7
        Me.Label162.Text = "Normal Range Min :"
        '
        'txt_p_rdw
        '
        Me.txt_p_rdw.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_rdw.Name = "txt_p_rdw"
        Me.txt_p_rdw.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rdw.TabIndex = 0
        Me.txt_p_rdw.Text = "0"
        Me.txt_p_rdw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(98, 21)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(43, 17)
        Me.Label163.TabIndex = 0
        Me.Label163.Text = "ราคา :"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label164)
        Me.GroupBox8.Controls.Add(Me.txt_n_m_max_mcv)
        Me.GroupBox8.Controls.Add(Me.txt_n_m_min_mcv)
        Me.GroupBox8.Controls.Add(Me.Label166)
        Me.GroupBox8.Controls.Add(Me.Label170)
        Me.GroupBox8.Controls.Add(Me.Label171)
        Me.GroupBox8.Controls.Add(Me.Label172)
        Me.GroupBox8.Controls.Add(Me.txt_p_mcv)
        Me.GroupBox8.Controls.Add(Me.Label173)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 116)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "MCV"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(268, 21)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(30, 17)
        Me.Label164.TabIndex = 2
        Me.Label164.Text = "บาท"
        '
        'txt_n_m_max_mcv
        '
        Me.txt_n_m_max_mcv.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_m_max_mcv.Name = "txt_n_m_max_mcv"
        Me.txt_n_m_max_mcv.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_mcv.TabIndex = 2
        Me.txt_n_m_max_mcv.Text = "0"
        '
        'txt_n_m_min_mcv
        '
        Me.txt_n_m_min_mcv.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_m_min_mcv.Name = "txt_n_m_min_mcv"
        Me.txt_n_m_min_mcv.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_mcv.TabIndex = 1
        Me.txt_n_m_min_mcv.Text = "0"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(15, 73)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(136, 17)
        Me.Label166.TabIndex = 8
        Me.Label166.Text = "Normal Range Max :"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(268, 73)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(42, 17)
        Me.Label170.TabIndex = 6
        Me.Label170.Text = "mg/dl"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(268, 47)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(42, 17)
        Me.Label171.TabIndex = 5
        Me.Label171.Text = "mg/dl"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(12, 47)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(133, 17)
        Me.Label172.TabIndex = 7
        Me.Label172.Text = "Normal Range Min :"
        '
        'txt_p_mcv
        '
        Me.txt_p_mcv.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_mcv.Name = "txt_p_mcv"
        Me.txt_p_mcv.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_mcv.TabIndex = 0
        Me.txt_p_mcv.Text = "0"
        Me.txt_p_mcv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(98, 21)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(43, 17)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = "ราคา :"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label174)
        Me.GroupBox9.Controls.Add(Me.txt_n_m_max_platelet_count)
        Me.GroupBox9.Controls.Add(Me.txt_n_m_min_platelet_count)
        Me.GroupBox9.Controls.Add(Me.Label176)
        Me.GroupBox9.Controls.Add(Me.Label180)
        Me.GroupBox9.Controls.Add(Me.Label181)
        Me.GroupBox9.Controls.Add(Me.Label182)
        Me.GroupBox9.Controls.Add(Me.txt_p_platelet_count)
        Me.GroupBox9.Controls.Add(Me.Label183)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(323, 104)
        Me.GroupBox9.TabIndex = 23
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Platelet Count"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(268, 21)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(30, 17)
        Me.Label174.TabIndex = 2
        Me.Label174.Text = "บาท"
        '
        'txt_n_m_max_platelet_count
        '
        Me.txt_n_m_max_platelet_count.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_m_max_platelet_count.Name = "txt_n_m_max_platelet_count"
        Me.txt_n_m_max_platelet_count.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_platelet_count.TabIndex = 2
        Me.txt_n_m_max_platelet_count.Text = "0"
        '
        'txt_n_m_min_platelet_count
        '
        Me.txt_n_m_min_platelet_count.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_m_min_platelet_count.Name = "txt_n_m_min_platelet_count"
        Me.txt_n_m_min_platelet_count.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_platelet_count.TabIndex = 1
        Me.txt_n_m_min_platelet_count.Text = "0"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(15, 73)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(136, 17)
        Me.Label176.TabIndex = 8
        Me.Label176.Text = "Normal Range Max :"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(268, 73)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(42, 17)
        Me.Label180.TabIndex = 6
        Me.Label180.Text = "mg/dl"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(268, 47)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(42, 17)
        Me.Label181.TabIndex = 5
        Me.Label181.Text = "mg/dl"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(12, 47)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(133, 17)
        Me.Label182.TabIndex = 7
        Me.Label182.Text = "Normal Range Min :"
        '
        'txt_p_platelet_count
        '
        Me.txt_p_platelet_count.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_platelet_count.Name = "txt_p_platelet_count"
        Me.txt_p_platelet_count.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_platelet_count.TabIndex = 0
        Me.txt_p_platelet_count.Text = "0"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(98, 21)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(43, 17)
        Me.Label183.TabIndex = 0
        Me.Label183.Text = "ราคา :"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Controls.Add(Me.GroupBox17)
        Me.TabPage3.Controls.Add(Me.GroupBox18)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage3.Size = New System.Drawing.Size(1268, 559)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "หน้า3"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.txt_n_m_max_ers)
        Me.GroupBox10.Controls.Add(Me.txt_n_m_min_ers)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.Label61)
        Me.GroupBox10.Controls.Add(Me.txt_p_ers)
        Me.GroupBox10.Controls.Add(Me.Label62)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox10.Location = New System.Drawing.Point(344, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox10.TabIndex = 32
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "ESR"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(268, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 17)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "บาท"
        '
        'txt_n_m_max_ers
        '
        Me.txt_n_m_max_ers.Location = New System.Drawing.Point(150, 69)
        Me.txt_n_m_max_ers.Name = "txt_n_m_max_ers"
        Me.txt_n_m_max_ers.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_ers.TabIndex = 2
        Me.txt_n_m_max_ers.Text = "0"
        '
        'txt_n_m_min_ers
        '
        Me.txt_n_m_min_ers.Location = New System.Drawing.Point(150, 43)
        Me.txt_n_m_min_ers.Name = "txt_n_m_min_ers"
        Me.txt_n_m_min_ers.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_ers.TabIndex = 1
        Me.txt_n_m_min_ers.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(136, 17)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Normal Range Max :"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(268, 72)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 17)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "mg/dl"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(268, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 17)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "mg/dl"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(12, 46)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(133, 17)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "Normal Range Min :"
        '
        'txt_p_ers
        '
        Me.txt_p_ers.Location = New System.Drawing.Point(150, 17)
        Me.txt_p_ers.Name = "txt_p_ers"
        Me.txt_p_ers.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_ers.TabIndex = 0
        Me.txt_p_ers.Text = "0"
        Me.txt_p_ers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(98, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 17)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "ราคา :"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label65)
        Me.GroupBox16.Controls.Add(Me.txt_n_m_max_rh)
        Me.GroupBox16.Controls.Add(Me.txt_n_m_min_rh)
        Me.GroupBox16.Controls.Add(Me.Label67)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label184)
        Me.GroupBox16.Controls.Add(Me.txt_p_rh)
        Me.GroupBox16.Controls.Add(Me.Label185)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox16.Location = New System.Drawing.Point(344, 112)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(323, 123)
        Me.GroupBox16.TabIndex = 31
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Rh"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(268, 40)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 17)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "บาท"
        '
        'txt_n_m_max_rh
        '
        Me.txt_n_m_max_rh.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_m_max_rh.Name = "txt_n_m_max_rh"
        Me.txt_n_m_max_rh.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_rh.TabIndex = 2
        Me.txt_n_m_max_rh.Text = "0"
        '
        'txt_n_m_min_rh
        '
        Me.txt_n_m_min_rh.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_m_min_rh.Name = "txt_n_m_min_rh"
        Me.txt_n_m_min_rh.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_rh.TabIndex = 1
        Me.txt_n_m_min_rh.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(15, 92)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(136, 17)
        Me.Label67.TabIndex = 8
        Me.Label67.Text = "Normal Range Max :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(268, 92)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(42, 17)
        Me.Label71.TabIndex = 6
        Me.Label71.Text = "mg/dl"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(268, 66)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(42, 17)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "mg/dl"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(12, 66)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(133, 17)
        Me.Label184.TabIndex = 7
        Me.Label184.Text = "Normal Range Min :"
        '
        'txt_p_rh
        '
        Me.txt_p_rh.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_rh.Name = "txt_p_rh"
        Me.txt_p_rh.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_rh.TabIndex = 0
        Me.txt_p_rh.Text = "0"
        Me.txt_p_rh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(98, 40)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(43, 17)
        Me.Label185.TabIndex = 0
        Me.Label185.Text = "ราคา :"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label186)
        Me.GroupBox17.Controls.Add(Me.txt_n_m_max_abo)
        Me.GroupBox17.Controls.Add(Me.txt_n_m_min_abo)
        Me.GroupBox17.Controls.Add(Me.Label188)
        Me.GroupBox17.Controls.Add(Me.Label192)
        Me.GroupBox17.Controls.Add(Me.Label193)
        Me.GroupBox17.Controls.Add(Me.Label194)
        Me.GroupBox17.Controls.Add(Me.txt_p_abo)
        Me.GroupBox17.Controls.Add(Me.Label195)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox17.Location = New System.Drawing.Point(3, 112)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(323, 123)
        Me.GroupBox17.TabIndex = 29
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "ABO"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(268, 40)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(30, 17)
        Me.Label186.TabIndex = 2
        Me.Label186.Text = "บาท"
        '
        'txt_n_m_max_abo
        '
        Me.txt_n_m_max_abo.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_m_max_abo.Name = "txt_n_m_max_abo"
        Me.txt_n_m_max_abo.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_abo.TabIndex = 2
        Me.txt_n_m_max_abo.Text = "0"
        '
        'txt_n_m_min_abo
        '
        Me.txt_n_m_min_abo.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_m_min_abo.Name = "txt_n_m_min_abo"
        Me.txt_n_m_min_abo.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_abo.TabIndex = 1
        Me.txt_n_m_min_abo.Text = "0"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(15, 92)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(136, 17)
        Me.Label188.TabIndex = 8
        Me.Label188.Text = "Normal Range Max :"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(268, 92)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(42, 17)
        Me.Label192.TabIndex = 6
        Me.Label192.Text = "mg/dl"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(268, 66)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(42, 17)
        Me.Label193.TabIndex = 5
        Me.Label193.Text = "mg/dl"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(12, 66)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(133, 17)
        Me.Label194.TabIndex = 7
        Me.Label194.Text = "Normal Range Min :"
        '
        'txt_p_abo
        '
        Me.txt_p_abo.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_abo.Name = "txt_p_abo"
        Me.txt_p_abo.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_abo.TabIndex = 0
        Me.txt_p_abo.Text = "0"
        Me.txt_p_abo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(98, 40)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(43, 17)
        Me.Label195.TabIndex = 0
        Me.Label195.Text = "ราคา :"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label196)
        Me.GroupBox18.Controls.Add(Me.txt_n_m_max_inr)
        Me.GroupBox18.Controls.Add(Me.txt_n_m_min_inr)
        Me.GroupBox18.Controls.Add(Me.Label198)
        Me.GroupBox18.Controls.Add(Me.Label202)
        Me.GroupBox18.Controls.Add(Me.Label203)
        Me.GroupBox18.Controls.Add(Me.Label204)
        Me.GroupBox18.Controls.Add(Me.txt_p_inr)
        Me.GroupBox18.Controls.Add(Me.Label205)
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox18.TabIndex = 30
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "INR"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(268, 20)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(30, 17)
        Me.Label196.TabIndex = 2
        Me.Label196.Text = "บาท"
        '
        'txt_n_m_max_inr
        '
        Me.txt_n_m_max_inr.Location = New System.Drawing.Point(150, 69)
        Me.txt_n_m_max_inr.Name = "txt_n_m_max_inr"
        Me.txt_n_m_max_inr.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_inr.TabIndex = 2
        Me.txt_n_m_max_inr.Text = "0"
        '
        'txt_n_m_min_inr
        '
        Me.txt_n_m_min_inr.Location = New System.Drawing.Point(150, 43)
        Me.txt_n_m_min_inr.Name = "txt_n_m_min_inr"
        Me.txt_n_m_min_inr.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_inr.TabIndex = 1
        Me.txt_n_m_min_inr.Text = "0"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(15, 72)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(136, 17)
        Me.Label198.TabIndex = 8
        Me.Label198.Text = "Normal Range Max :"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(268, 72)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(42, 17)
        Me.Label202.TabIndex = 6
        Me.Label202.Text = "mg/dl"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(268, 46)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(42, 17)
        Me.Label203.TabIndex = 5
        Me.Label203.Text = "mg/dl"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(12, 46)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(133, 17)
        Me.Label204.TabIndex = 7
        Me.Label204.Text = "Normal Range Min :"
        '
        'txt_p_inr
        '
        Me.txt_p_inr.Location = New System.Drawing.Point(150, 17)
        Me.txt_p_inr.Name = "txt_p_inr"
        Me.txt_p_inr.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_inr.TabIndex = 0
        Me.txt_p_inr.Text = "0"
        Me.txt_p_inr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(98, 20)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(43, 17)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "ราคา :"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(95, 45)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(146, 30)
        Me.TextBox41.TabIndex = 1
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(96, 19)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(82, 20)
        Me.TextBox42.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Normal Range :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(53, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(36, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "ราคา :"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(95, 45)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(146, 30)
        Me.TextBox43.TabIndex = 1
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(96, 19)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(82, 20)
        Me.TextBox44.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Normal Range :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(53, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "ราคา :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(95, 45)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(146, 30)
        Me.TextBox45.TabIndex = 1
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(96, 19)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(82, 20)
        Me.TextBox46.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 47)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(81, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Normal Range :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(53, 19)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "ราคา :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(95, 45)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(146, 30)
        Me.TextBox47.TabIndex = 1
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(96, 19)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(82, 20)
        Me.TextBox48.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 47)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Normal Range :"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(53, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "ราคา :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(95, 45)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(146, 30)
        Me.TextBox49.TabIndex = 1
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(96, 19)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(82, 20)
        Me.TextBox50.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 47)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(81, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Normal Range :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(53, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "ราคา :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(95, 45)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(146, 30)
        Me.TextBox51.TabIndex = 1
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(96, 19)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(82, 20)
        Me.TextBox52.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 47)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(81, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Normal Range :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(53, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "ราคา :"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(95, 45)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(146, 30)
        Me.TextBox53.TabIndex = 1
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(96, 19)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(82, 20)
        Me.TextBox54.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 47)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(81, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Normal Range :"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(53, 19)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "ราคา :"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(95, 45)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(146, 30)
        Me.TextBox55.TabIndex = 1
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(96, 19)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(82, 20)
        Me.TextBox56.TabIndex = 1
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 47)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(81, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Normal Range :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(53, 19)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "ราคา :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(95, 45)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(146, 30)
        Me.TextBox57.TabIndex = 1
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(96, 19)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(82, 20)
        Me.TextBox58.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 47)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(81, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Normal Range :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(53, 19)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(36, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "ราคา :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(95, 45)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(146, 30)
        Me.TextBox59.TabIndex = 1
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(96, 19)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(82, 20)
        Me.TextBox60.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 47)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(81, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Normal Range :"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(53, 19)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(36, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "ราคา :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(10, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 33)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'PinkPane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "PinkPane"
        Me.Size = New System.Drawing.Size(1282, 643)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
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
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
