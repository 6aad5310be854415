Partial Class BluePane
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.txt_n_max_hba1c = New System.Windows.Forms.TextBox
        Me.txt_n_min_hba1c = New System.Windows.Forms.TextBox
        Me.txt_p_hba1c = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_n_max_glucose = New System.Windows.Forms.TextBox
        Me.txt_n_min_glucose = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txt_p_glucose = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txt_p_ldl = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_n_max_ldl = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txt_n_min_ldl = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_n_max_triglyceride = New System.Windows.Forms.TextBox
        Me.txt_n_min_triglyceride = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.txt_p_triglyceride = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_p_hdl = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_n_max_hdl = New System.Windows.Forms.TextBox
        Me.txt_n_min_hdl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_n_max_cholesterol = New System.Windows.Forms.TextBox
        Me.txt_n_min_cholesterol = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.txt_p_cholesterol = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_n_max_creatimine = New System.Windows.Forms.TextBox
        Me.txt_n_min_creatimine = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.txt_p_creatimine = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txt_n_max_bun = New System.Windows.Forms.TextBox
        Me.txt_n_min_bun = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.txt_p_bun = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_n_max_uric_acid = New System.Windows.Forms.TextBox
        Me.txt_n_min_uric_acid = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.txt_p_uric_acid = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.txt_n_max_sgot = New System.Windows.Forms.TextBox
        Me.txt_n_min_sgot = New System.Windows.Forms.TextBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.txt_p_sgot = New System.Windows.Forms.TextBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.txt_n_max_globlin = New System.Windows.Forms.TextBox
        Me.txt_n_min_globlin = New System.Windows.Forms.TextBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.txt_p_globlin = New System.Windows.Forms.TextBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.txt_n_max_alkaline_phos = New System.Windows.Forms.TextBox
        Me.txt_n_min_alkaline_phos = New System.Windows.Forms.TextBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.txt_p_alkaline_phos = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.txt_n_max_direct_billinubin = New System.Windows.Forms.TextBox
        Me.txt_n_min_direct_billinubin = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.txt_p_direct_billinubin = New System.Windows.Forms.TextBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txt_n_max_albumin = New System.Windows.Forms.TextBox
        Me.txt_n_min_albumin = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.txt_p_albumin = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_n_max_sgpt = New System.Windows.Forms.TextBox
        Me.txt_n_min_sgpt = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.txt_p_sgpt = New System.Windows.Forms.TextBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_n_max_total_billrubin = New System.Windows.Forms.TextBox
        Me.txt_n_min_total_billrubin = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.txt_p_total_billrubin = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_n_max_total_protein = New System.Windows.Forms.TextBox
        Me.txt_n_min_total_protein = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.txt_p_total_protein = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txt_n_m_max_chloride = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_chloride = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.txt_p_chloride = New System.Windows.Forms.TextBox
        Me.Label190 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label215 = New System.Windows.Forms.Label
        Me.txt_n_m_max_cpk = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_cpk = New System.Windows.Forms.TextBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.txt_p_cpk = New System.Windows.Forms.TextBox
        Me.Label224 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.txt_n_m_max_potassium = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_potassium = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.txt_p_potassium = New System.Windows.Forms.TextBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt_n_m_max_tco2 = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_tco2 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.Label213 = New System.Windows.Forms.Label
        Me.txt_p_tco2 = New System.Windows.Forms.TextBox
        Me.Label214 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.txt_n_m_max_sodium = New System.Windows.Forms.TextBox
        Me.txt_n_m_min_sodium = New System.Windows.Forms.TextBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.txt_p_sodium = New System.Windows.Forms.TextBox
        Me.Label210 = New System.Windows.Forms.Label
        Me.btnSave = New Telerik.WinControls.UI.RadButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(3, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1016, 611)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "เบาหวาน"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.txt_n_max_hba1c)
        Me.GroupBox2.Controls.Add(Me.txt_n_min_hba1c)
        Me.GroupBox2.Controls.Add(Me.txt_p_hba1c)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Location = New System.Drawing.Point(357, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(323, 124)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "HbA1C"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(11, 66)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(133, 17)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Normal Range Min :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(14, 92)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(136, 17)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Normal Range Max :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(265, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(20, 17)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "%"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(265, 66)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 17)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "%"
        '
        'txt_n_max_hba1c
        '
        Me.txt_n_max_hba1c.Location = New System.Drawing.Point(153, 89)
        Me.txt_n_max_hba1c.Name = "txt_n_max_hba1c"
        Me.txt_n_max_hba1c.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hba1c.TabIndex = 2
        Me.txt_n_max_hba1c.Text = "0"
        '
        'txt_n_min_hba1c
        '
        Me.txt_n_min_hba1c.Location = New System.Drawing.Point(152, 63)
        Me.txt_n_min_hba1c.Name = "txt_n_min_hba1c"
        Me.txt_n_min_hba1c.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hba1c.TabIndex = 1
        Me.txt_n_min_hba1c.Text = "0"
        '
        'txt_p_hba1c
        '
        Me.txt_p_hba1c.Location = New System.Drawing.Point(153, 37)
        Me.txt_p_hba1c.Name = "txt_p_hba1c"
        Me.txt_p_hba1c.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hba1c.TabIndex = 0
        Me.txt_p_hba1c.Text = "0"
        Me.txt_p_hba1c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(97, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ราคา :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(265, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(30, 17)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "บาท"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_n_max_glucose)
        Me.GroupBox1.Controls.Add(Me.txt_n_min_glucose)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.txt_p_glucose)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 124)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Glucose(FBS)"
        '
        'txt_n_max_glucose
        '
        Me.txt_n_max_glucose.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_max_glucose.Name = "txt_n_max_glucose"
        Me.txt_n_max_glucose.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_glucose.TabIndex = 2
        Me.txt_n_max_glucose.Text = "0"
        '
        'txt_n_min_glucose
        '
        Me.txt_n_min_glucose.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_min_glucose.Name = "txt_n_min_glucose"
        Me.txt_n_min_glucose.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_glucose.TabIndex = 1
        Me.txt_n_min_glucose.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(136, 17)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Normal Range Max :"
        '
        'txt_p_glucose
        '
        Me.txt_p_glucose.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_glucose.Name = "txt_p_glucose"
        Me.txt_p_glucose.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_glucose.TabIndex = 0
        Me.txt_p_glucose.Text = "0"
        Me.txt_p_glucose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(268, 92)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 17)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "mg/dl"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(268, 40)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(30, 17)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "บาท"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(268, 66)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(42, 17)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "mg/dl"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Normal Range Min :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ราคา :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ไขมัน"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label92)
        Me.GroupBox6.Controls.Add(Me.txt_p_ldl)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txt_n_max_ldl)
        Me.GroupBox6.Controls.Add(Me.Label87)
        Me.GroupBox6.Controls.Add(Me.txt_n_min_ldl)
        Me.GroupBox6.Controls.Add(Me.Label88)
        Me.GroupBox6.Controls.Add(Me.Label89)
        Me.GroupBox6.Controls.Add(Me.Label90)
        Me.GroupBox6.Location = New System.Drawing.Point(356, 155)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(323, 120)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "LDL"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(260, 37)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(30, 17)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "บาท"
        '
        'txt_p_ldl
        '
        Me.txt_p_ldl.Location = New System.Drawing.Point(142, 34)
        Me.txt_p_ldl.Name = "txt_p_ldl"
        Me.txt_p_ldl.Size = New System.Drawing.Size(107, 23)
        Me.txt_p_ldl.TabIndex = 0
        Me.txt_p_ldl.Text = "0"
        Me.txt_p_ldl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(85, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ราคา :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_ldl
        '
        Me.txt_n_max_ldl.Location = New System.Drawing.Point(142, 86)
        Me.txt_n_max_ldl.Name = "txt_n_max_ldl"
        Me.txt_n_max_ldl.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_ldl.TabIndex = 2
        Me.txt_n_max_ldl.Text = "0"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(260, 89)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(42, 17)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = "mg/dl"
        '
        'txt_n_min_ldl
        '
        Me.txt_n_min_ldl.Location = New System.Drawing.Point(142, 60)
        Me.txt_n_min_ldl.Name = "txt_n_min_ldl"
        Me.txt_n_min_ldl.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_ldl.TabIndex = 1
        Me.txt_n_min_ldl.Text = "0"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(2, 89)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(136, 17)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "Normal Range Max :"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(260, 63)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(42, 17)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "mg/dl"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(-1, 63)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(133, 17)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = "Normal Range Min :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_n_max_triglyceride)
        Me.GroupBox3.Controls.Add(Me.txt_n_min_triglyceride)
        Me.GroupBox3.Controls.Add(Me.Label70)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.txt_p_triglyceride)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 155)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 120)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Triglyceride"
        '
        'txt_n_max_triglyceride
        '
        Me.txt_n_max_triglyceride.Location = New System.Drawing.Point(149, 86)
        Me.txt_n_max_triglyceride.Name = "txt_n_max_triglyceride"
        Me.txt_n_max_triglyceride.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_triglyceride.TabIndex = 2
        Me.txt_n_max_triglyceride.Text = "0"
        '
        'txt_n_min_triglyceride
        '
        Me.txt_n_min_triglyceride.Location = New System.Drawing.Point(149, 60)
        Me.txt_n_min_triglyceride.Name = "txt_n_min_triglyceride"
        Me.txt_n_min_triglyceride.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_triglyceride.TabIndex = 1
        Me.txt_n_min_triglyceride.Text = "0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(13, 89)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(136, 17)
        Me.Label70.TabIndex = 20
        Me.Label70.Text = "Normal Range Max :"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(267, 89)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(42, 17)
        Me.Label74.TabIndex = 18
        Me.Label74.Text = "mg/dl"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(267, 63)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(42, 17)
        Me.Label75.TabIndex = 17
        Me.Label75.Text = "mg/dl"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(10, 63)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(133, 17)
        Me.Label76.TabIndex = 19
        Me.Label76.Text = "Normal Range Min :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(268, 37)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(30, 17)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "บาท"
        '
        'txt_p_triglyceride
        '
        Me.txt_p_triglyceride.Location = New System.Drawing.Point(150, 34)
        Me.txt_p_triglyceride.Name = "txt_p_triglyceride"
        Me.txt_p_triglyceride.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_triglyceride.TabIndex = 0
        Me.txt_p_triglyceride.Text = "0"
        Me.txt_p_triglyceride.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(93, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ราคา :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.txt_p_hdl)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.txt_n_max_hdl)
        Me.GroupBox5.Controls.Add(Me.txt_n_min_hdl)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Location = New System.Drawing.Point(356, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(323, 123)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "HDL"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(268, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "บาท"
        '
        'txt_p_hdl
        '
        Me.txt_p_hdl.Location = New System.Drawing.Point(148, 40)
        Me.txt_p_hdl.Name = "txt_p_hdl"
        Me.txt_p_hdl.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_hdl.TabIndex = 0
        Me.txt_p_hdl.Text = "0"
        Me.txt_p_hdl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(90, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "ราคา :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_n_max_hdl
        '
        Me.txt_n_max_hdl.Location = New System.Drawing.Point(147, 92)
        Me.txt_n_max_hdl.Name = "txt_n_max_hdl"
        Me.txt_n_max_hdl.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_hdl.TabIndex = 2
        Me.txt_n_max_hdl.Text = "0"
        '
        'txt_n_min_hdl
        '
        Me.txt_n_min_hdl.Location = New System.Drawing.Point(147, 66)
        Me.txt_n_min_hdl.Name = "txt_n_min_hdl"
        Me.txt_n_min_hdl.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_hdl.TabIndex = 1
        Me.txt_n_min_hdl.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 17)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Normal Range Min :"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(265, 69)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(42, 17)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "mg/dl"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(7, 95)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(133, 17)
        Me.Label82.TabIndex = 8
        Me.Label82.Text = "Normal Range Max :"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(265, 95)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(42, 17)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "mg/dl"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txt_n_max_cholesterol)
        Me.GroupBox4.Controls.Add(Me.txt_n_min_cholesterol)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.Label68)
        Me.GroupBox4.Controls.Add(Me.txt_p_cholesterol)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(323, 123)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cholesterol"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(268, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "บาท"
        '
        'txt_n_max_cholesterol
        '
        Me.txt_n_max_cholesterol.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_max_cholesterol.Name = "txt_n_max_cholesterol"
        Me.txt_n_max_cholesterol.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_cholesterol.TabIndex = 2
        Me.txt_n_max_cholesterol.Text = "0"
        '
        'txt_n_min_cholesterol
        '
        Me.txt_n_min_cholesterol.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_min_cholesterol.Name = "txt_n_min_cholesterol"
        Me.txt_n_min_cholesterol.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_cholesterol.TabIndex = 1
        Me.txt_n_min_cholesterol.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 92)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(136, 17)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "Normal Range Max :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(268, 92)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 17)
        Me.Label66.TabIndex = 6
        Me.Label66.Text = "mg/dl"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(268, 66)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(42, 17)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "mg/dl"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(7, 66)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(129, 17)
        Me.Label68.TabIndex = 7
        Me.Label68.Text = "Normal Range Min:"
        '
        'txt_p_cholesterol
        '
        Me.txt_p_cholesterol.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_cholesterol.Name = "txt_p_cholesterol"
        Me.txt_p_cholesterol.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_cholesterol.TabIndex = 0
        Me.txt_p_cholesterol.Text = "0"
        Me.txt_p_cholesterol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(93, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "ราคา :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "การทำงานของไต"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.txt_n_max_creatimine)
        Me.GroupBox9.Controls.Add(Me.txt_n_min_creatimine)
        Me.GroupBox9.Controls.Add(Me.Label103)
        Me.GroupBox9.Controls.Add(Me.Label107)
        Me.GroupBox9.Controls.Add(Me.Label108)
        Me.GroupBox9.Controls.Add(Me.Label109)
        Me.GroupBox9.Controls.Add(Me.txt_p_creatimine)
        Me.GroupBox9.Controls.Add(Me.Label110)
        Me.GroupBox9.Location = New System.Drawing.Point(359, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(323, 129)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Creatimine"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(268, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 17)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "บาท"
        '
        'txt_n_max_creatimine
        '
        Me.txt_n_max_creatimine.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_max_creatimine.Name = "txt_n_max_creatimine"
        Me.txt_n_max_creatimine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_creatimine.TabIndex = 2
        Me.txt_n_max_creatimine.Text = "0"
        '
        'txt_n_min_creatimine
        '
        Me.txt_n_min_creatimine.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_min_creatimine.Name = "txt_n_min_creatimine"
        Me.txt_n_min_creatimine.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_creatimine.TabIndex = 1
        Me.txt_n_min_creatimine.Text = "0"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(10, 92)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(136, 17)
        Me.Label103.TabIndex = 8
        Me.Label103.Text = "Normal Range Max :"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(268, 92)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(42, 17)
        Me.Label107.TabIndex = 6
        Me.Label107.Text = "mg/dl"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(268, 66)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(42, 17)
        Me.Label108.TabIndex = 5
        Me.Label108.Text = "mg/dl"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(7, 66)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(133, 17)
        Me.Label109.TabIndex = 7
        Me.Label109.Text = "Normal Range Min :"
        '
        'txt_p_creatimine
        '
        Me.txt_p_creatimine.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_creatimine.Name = "txt_p_creatimine"
        Me.txt_p_creatimine.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_creatimine.TabIndex = 0
        Me.txt_p_creatimine.Text = "0"
        Me.txt_p_creatimine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(93, 40)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(43, 17)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "ราคา :"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label93)
        Me.GroupBox23.Controls.Add(Me.txt_n_max_bun)
        Me.GroupBox23.Controls.Add(Me.txt_n_min_bun)
        Me.GroupBox23.Controls.Add(Me.Label95)
        Me.GroupBox23.Controls.Add(Me.Label99)
        Me.GroupBox23.Controls.Add(Me.Label100)
        Me.GroupBox23.Controls.Add(Me.Label101)
        Me.GroupBox23.Controls.Add(Me.txt_p_bun)
        Me.GroupBox23.Controls.Add(Me.Label102)
        Me.GroupBox23.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(323, 129)
        Me.GroupBox23.TabIndex = 13
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Bun"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(268, 40)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(30, 17)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "บาท"
        '
        'txt_n_max_bun
        '
        Me.txt_n_max_bun.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_max_bun.Name = "txt_n_max_bun"
        Me.txt_n_max_bun.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_bun.TabIndex = 2
        Me.txt_n_max_bun.Text = "0"
        '
        'txt_n_min_bun
        '
        Me.txt_n_min_bun.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_min_bun.Name = "txt_n_min_bun"
        Me.txt_n_min_bun.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_bun.TabIndex = 1
        Me.txt_n_min_bun.Text = "0"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(10, 92)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(136, 17)
        Me.Label95.TabIndex = 8
        Me.Label95.Text = "Normal Range Max :"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(268, 92)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(42, 17)
        Me.Label99.TabIndex = 6
        Me.Label99.Text = "mg/dl"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(268, 66)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(42, 17)
        Me.Label100.TabIndex = 5
        Me.Label100.Text = "mg/dl"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(7, 66)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(133, 17)
        Me.Label101.TabIndex = 7
        Me.Label101.Text = "Normal Range Min :"
        '
        'txt_p_bun
        '
        Me.txt_p_bun.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_bun.Name = "txt_p_bun"
        Me.txt_p_bun.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_bun.TabIndex = 0
        Me.txt_p_bun.Text = "0"
        Me.txt_p_bun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(93, 40)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(43, 17)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = "ราคา :"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "เก๊าช์"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.txt_n_max_uric_acid)
        Me.GroupBox8.Controls.Add(Me.txt_n_min_uric_acid)
        Me.GroupBox8.Controls.Add(Me.Label111)
        Me.GroupBox8.Controls.Add(Me.Label115)
        Me.GroupBox8.Controls.Add(Me.Label116)
        Me.GroupBox8.Controls.Add(Me.Label117)
        Me.GroupBox8.Controls.Add(Me.txt_p_uric_acid)
        Me.GroupBox8.Controls.Add(Me.Label118)
        Me.GroupBox8.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(323, 130)
        Me.GroupBox8.TabIndex = 14
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Uric Acid "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(268, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 17)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "บาท"
        '
        'txt_n_max_uric_acid
        '
        Me.txt_n_max_uric_acid.Location = New System.Drawing.Point(150, 89)
        Me.txt_n_max_uric_acid.Name = "txt_n_max_uric_acid"
        Me.txt_n_max_uric_acid.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_uric_acid.TabIndex = 2
        Me.txt_n_max_uric_acid.Text = "0"
        '
        'txt_n_min_uric_acid
        '
        Me.txt_n_min_uric_acid.Location = New System.Drawing.Point(150, 63)
        Me.txt_n_min_uric_acid.Name = "txt_n_min_uric_acid"
        Me.txt_n_min_uric_acid.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_uric_acid.TabIndex = 1
        Me.txt_n_min_uric_acid.Text = "0"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(15, 92)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(136, 17)
        Me.Label111.TabIndex = 8
        Me.Label111.Text = "Normal Range Max :"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(268, 92)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(42, 17)
        Me.Label115.TabIndex = 6
        Me.Label115.Text = "mg/dl"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(268, 66)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(42, 17)
        Me.Label116.TabIndex = 5
        Me.Label116.Text = "mg/dl"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(12, 66)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(133, 17)
        Me.Label117.TabIndex = 7
        Me.Label117.Text = "Normal Range Min :"
        '
        'txt_p_uric_acid
        '
        Me.txt_p_uric_acid.Location = New System.Drawing.Point(150, 37)
        Me.txt_p_uric_acid.Name = "txt_p_uric_acid"
        Me.txt_p_uric_acid.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_uric_acid.TabIndex = 0
        Me.txt_p_uric_acid.Text = "0"
        Me.txt_p_uric_acid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(98, 40)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(43, 17)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "ราคา :"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage5.Controls.Add(Me.GroupBox14)
        Me.TabPage5.Controls.Add(Me.GroupBox25)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.GroupBox24)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "การทำงานของตับ"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label161)
        Me.GroupBox14.Controls.Add(Me.txt_n_max_sgot)
        Me.GroupBox14.Controls.Add(Me.txt_n_min_sgot)
        Me.GroupBox14.Controls.Add(Me.Label163)
        Me.GroupBox14.Controls.Add(Me.Label167)
        Me.GroupBox14.Controls.Add(Me.Label168)
        Me.GroupBox14.Controls.Add(Me.Label169)
        Me.GroupBox14.Controls.Add(Me.txt_p_sgot)
        Me.GroupBox14.Controls.Add(Me.Label170)
        Me.GroupBox14.Location = New System.Drawing.Point(344, 224)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(323, 101)
        Me.GroupBox14.TabIndex = 15
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "SGOT"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(268, 24)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(30, 17)
        Me.Label161.TabIndex = 2
        Me.Label161.Text = "บาท"
        '
        'txt_n_max_sgot
        '
        Me.txt_n_max_sgot.Location = New System.Drawing.Point(150, 73)
        Me.txt_n_max_sgot.Name = "txt_n_max_sgot"
        Me.txt_n_max_sgot.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_sgot.TabIndex = 2
        Me.txt_n_max_sgot.Text = "0"
        '
        'txt_n_min_sgot
        '
        Me.txt_n_min_sgot.Location = New System.Drawing.Point(150, 47)
        Me.txt_n_min_sgot.Name = "txt_n_min_sgot"
        Me.txt_n_min_sgot.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_sgot.TabIndex = 1
        Me.txt_n_min_sgot.Text = "0"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(7, 76)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(136, 17)
        Me.Label163.TabIndex = 8
        Me.Label163.Text = "Normal Range Max :"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(268, 76)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(30, 17)
        Me.Label167.TabIndex = 6
        Me.Label167.Text = "U/L"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(268, 50)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(30, 17)
        Me.Label168.TabIndex = 5
        Me.Label168.Text = "U/L"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(4, 50)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(133, 17)
        Me.Label169.TabIndex = 7
        Me.Label169.Text = "Normal Range Min :"
        '
        'txt_p_sgot
        '
        Me.txt_p_sgot.Location = New System.Drawing.Point(150, 21)
        Me.txt_p_sgot.Name = "txt_p_sgot"
        Me.txt_p_sgot.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_sgot.TabIndex = 0
        Me.txt_p_sgot.Text = "0"
        Me.txt_p_sgot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(90, 24)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(43, 17)
        Me.Label170.TabIndex = 0
        Me.Label170.Text = "ราคา :"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label137)
        Me.GroupBox25.Controls.Add(Me.txt_n_max_globlin)
        Me.GroupBox25.Controls.Add(Me.txt_n_min_globlin)
        Me.GroupBox25.Controls.Add(Me.Label139)
        Me.GroupBox25.Controls.Add(Me.Label143)
        Me.GroupBox25.Controls.Add(Me.Label144)
        Me.GroupBox25.Controls.Add(Me.Label145)
        Me.GroupBox25.Controls.Add(Me.txt_p_globlin)
        Me.GroupBox25.Controls.Add(Me.Label146)
        Me.GroupBox25.Location = New System.Drawing.Point(15, 224)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(323, 101)
        Me.GroupBox25.TabIndex = 15
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Globulin"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(268, 21)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(30, 17)
        Me.Label137.TabIndex = 2
        Me.Label137.Text = "บาท"
        '
        'txt_n_max_globlin
        '
        Me.txt_n_max_globlin.Location = New System.Drawing.Point(150, 70)
        Me.txt_n_max_globlin.Name = "txt_n_max_globlin"
        Me.txt_n_max_globlin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_globlin.TabIndex = 2
        Me.txt_n_max_globlin.Text = "0"
        '
        'txt_n_min_globlin
        '
        Me.txt_n_min_globlin.Location = New System.Drawing.Point(150, 44)
        Me.txt_n_min_globlin.Name = "txt_n_min_globlin"
        Me.txt_n_min_globlin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_globlin.TabIndex = 1
        Me.txt_n_min_globlin.Text = "0"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(7, 73)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(136, 17)
        Me.Label139.TabIndex = 8
        Me.Label139.Text = "Normal Range Max :"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(268, 73)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(31, 17)
        Me.Label143.TabIndex = 6
        Me.Label143.Text = "g/dl"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(268, 47)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(31, 17)
        Me.Label144.TabIndex = 5
        Me.Label144.Text = "g/dl"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(4, 47)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(133, 17)
        Me.Label145.TabIndex = 7
        Me.Label145.Text = "Normal Range Min :"
        '
        'txt_p_globlin
        '
        Me.txt_p_globlin.Location = New System.Drawing.Point(150, 18)
        Me.txt_p_globlin.Name = "txt_p_globlin"
        Me.txt_p_globlin.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_globlin.TabIndex = 0
        Me.txt_p_globlin.Text = "0"
        Me.txt_p_globlin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(90, 21)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(43, 17)
        Me.Label146.TabIndex = 0
        Me.Label146.Text = "ราคา :"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label175)
        Me.GroupBox12.Controls.Add(Me.txt_n_max_alkaline_phos)
        Me.GroupBox12.Controls.Add(Me.txt_n_min_alkaline_phos)
        Me.GroupBox12.Controls.Add(Me.Label177)
        Me.GroupBox12.Controls.Add(Me.Label181)
        Me.GroupBox12.Controls.Add(Me.Label182)
        Me.GroupBox12.Controls.Add(Me.Label183)
        Me.GroupBox12.Controls.Add(Me.txt_p_alkaline_phos)
        Me.GroupBox12.Controls.Add(Me.Label184)
        Me.GroupBox12.Location = New System.Drawing.Point(673, 115)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox12.TabIndex = 15
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Alkaline phos."
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(268, 23)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(30, 17)
        Me.Label175.TabIndex = 2
        Me.Label175.Text = "บาท"
        '
        'txt_n_max_alkaline_phos
        '
        Me.txt_n_max_alkaline_phos.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_max_alkaline_phos.Name = "txt_n_max_alkaline_phos"
        Me.txt_n_max_alkaline_phos.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_alkaline_phos.TabIndex = 2
        Me.txt_n_max_alkaline_phos.Text = "0"
        '
        'txt_n_min_alkaline_phos
        '
        Me.txt_n_min_alkaline_phos.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_min_alkaline_phos.Name = "txt_n_min_alkaline_phos"
        Me.txt_n_min_alkaline_phos.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_alkaline_phos.TabIndex = 1
        Me.txt_n_min_alkaline_phos.Text = "0"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(7, 75)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(136, 17)
        Me.Label177.TabIndex = 8
        Me.Label177.Text = "Normal Range Max :"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(268, 75)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(33, 17)
        Me.Label181.TabIndex = 6
        Me.Label181.Text = "IU/L"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(268, 49)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(33, 17)
        Me.Label182.TabIndex = 5
        Me.Label182.Text = "IU/L"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(4, 49)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(133, 17)
        Me.Label183.TabIndex = 7
        Me.Label183.Text = "Normal Range Min :"
        '
        'txt_p_alkaline_phos
        '
        Me.txt_p_alkaline_phos.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_alkaline_phos.Name = "txt_p_alkaline_phos"
        Me.txt_p_alkaline_phos.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_alkaline_phos.TabIndex = 0
        Me.txt_p_alkaline_phos.Text = "0"
        Me.txt_p_alkaline_phos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(90, 23)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(43, 17)
        Me.Label184.TabIndex = 0
        Me.Label184.Text = "ราคา :"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label151)
        Me.GroupBox13.Controls.Add(Me.txt_n_max_direct_billinubin)
        Me.GroupBox13.Controls.Add(Me.txt_n_min_direct_billinubin)
        Me.GroupBox13.Controls.Add(Me.Label153)
        Me.GroupBox13.Controls.Add(Me.Label157)
        Me.GroupBox13.Controls.Add(Me.Label158)
        Me.GroupBox13.Controls.Add(Me.Label159)
        Me.GroupBox13.Controls.Add(Me.txt_p_direct_billinubin)
        Me.GroupBox13.Controls.Add(Me.Label160)
        Me.GroupBox13.Location = New System.Drawing.Point(344, 115)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox13.TabIndex = 15
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Direct billirubin"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(268, 23)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(30, 17)
        Me.Label151.TabIndex = 2
        Me.Label151.Text = "บาท"
        '
        'txt_n_max_direct_billinubin
        '
        Me.txt_n_max_direct_billinubin.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_max_direct_billinubin.Name = "txt_n_max_direct_billinubin"
        Me.txt_n_max_direct_billinubin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_direct_billinubin.TabIndex = 2
        Me.txt_n_max_direct_billinubin.Text = "0"
        '
        'txt_n_min_direct_billinubin
        '
        Me.txt_n_min_direct_billinubin.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_min_direct_billinubin.Name = "txt_n_min_direct_billinubin"
        Me.txt_n_min_direct_billinubin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_direct_billinubin.TabIndex = 1
        Me.txt_n_min_direct_billinubin.Text = "0"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(7, 75)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(136, 17)
        Me.Label153.TabIndex = 8
        Me.Label153.Text = "Normal Range Max :"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(268, 75)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(31, 17)
        Me.Label157.TabIndex = 6
        Me.Label157.Text = "g/dl"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(268, 49)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(31, 17)
        Me.Label158.TabIndex = 5
        Me.Label158.Text = "g/dl"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(4, 49)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(133, 17)
        Me.Label159.TabIndex = 7
        Me.Label159.Text = "Normal Range Min :"
        '
        'txt_p_direct_billinubin
        '
        Me.txt_p_direct_billinubin.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_direct_billinubin.Name = "txt_p_direct_billinubin"
        Me.txt_p_direct_billinubin.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_direct_billinubin.TabIndex = 0
        Me.txt_p_direct_billinubin.Text = "0"
        Me.txt_p_direct_billinubin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(90, 23)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(43, 17)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "ราคา :"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label127)
        Me.GroupBox24.Controls.Add(Me.txt_n_max_albumin)
        Me.GroupBox24.Controls.Add(Me.txt_n_min_albumin)
        Me.GroupBox24.Controls.Add(Me.Label129)
        Me.GroupBox24.Controls.Add(Me.Label133)
        Me.GroupBox24.Controls.Add(Me.Label134)
        Me.GroupBox24.Controls.Add(Me.Label135)
        Me.GroupBox24.Controls.Add(Me.txt_p_albumin)
        Me.GroupBox24.Controls.Add(Me.Label136)
        Me.GroupBox24.Location = New System.Drawing.Point(15, 115)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox24.TabIndex = 15
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Albumin"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(268, 23)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(30, 17)
        Me.Label127.TabIndex = 2
        Me.Label127.Text = "บาท"
        '
        'txt_n_max_albumin
        '
        Me.txt_n_max_albumin.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_max_albumin.Name = "txt_n_max_albumin"
        Me.txt_n_max_albumin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_albumin.TabIndex = 2
        Me.txt_n_max_albumin.Text = "0"
        '
        'txt_n_min_albumin
        '
        Me.txt_n_min_albumin.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_min_albumin.Name = "txt_n_min_albumin"
        Me.txt_n_min_albumin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_albumin.TabIndex = 1
        Me.txt_n_min_albumin.Text = "0"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(7, 75)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(136, 17)
        Me.Label129.TabIndex = 8
        Me.Label129.Text = "Normal Range Max :"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(268, 75)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(31, 17)
        Me.Label133.TabIndex = 6
        Me.Label133.Text = "g/dl"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(268, 49)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(31, 17)
        Me.Label134.TabIndex = 5
        Me.Label134.Text = "g/dl"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(4, 49)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(133, 17)
        Me.Label135.TabIndex = 7
        Me.Label135.Text = "Normal Range Min :"
        '
        'txt_p_albumin
        '
        Me.txt_p_albumin.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_albumin.Name = "txt_p_albumin"
        Me.txt_p_albumin.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_albumin.TabIndex = 0
        Me.txt_p_albumin.Text = "0"
        Me.txt_p_albumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(90, 23)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(43, 17)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "ราคา :"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.txt_n_max_sgpt)
        Me.GroupBox10.Controls.Add(Me.txt_n_min_sgpt)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Label171)
        Me.GroupBox10.Controls.Add(Me.Label172)
        Me.GroupBox10.Controls.Add(Me.Label173)
        Me.GroupBox10.Controls.Add(Me.txt_p_sgpt)
        Me.GroupBox10.Controls.Add(Me.Label174)
        Me.GroupBox10.Location = New System.Drawing.Point(673, 7)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox10.TabIndex = 15
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "SGPT"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(268, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 17)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "บาท"
        '
        'txt_n_max_sgpt
        '
        Me.txt_n_max_sgpt.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_max_sgpt.Name = "txt_n_max_sgpt"
        Me.txt_n_max_sgpt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_sgpt.TabIndex = 2
        Me.txt_n_max_sgpt.Text = "0"
        '
        'txt_n_min_sgpt
        '
        Me.txt_n_min_sgpt.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_min_sgpt.Name = "txt_n_min_sgpt"
        Me.txt_n_min_sgpt.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_sgpt.TabIndex = 1
        Me.txt_n_min_sgpt.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 17)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Normal Range Max  :"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(268, 74)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(30, 17)
        Me.Label171.TabIndex = 6
        Me.Label171.Text = "U/L"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(268, 48)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(30, 17)
        Me.Label172.TabIndex = 5
        Me.Label172.Text = "U/L"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(4, 48)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(133, 17)
        Me.Label173.TabIndex = 7
        Me.Label173.Text = "Normal Range Min :"
        '
        'txt_p_sgpt
        '
        Me.txt_p_sgpt.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_sgpt.Name = "txt_p_sgpt"
        Me.txt_p_sgpt.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_sgpt.TabIndex = 0
        Me.txt_p_sgpt.Text = "0"
        Me.txt_p_sgpt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(90, 22)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(43, 17)
        Me.Label174.TabIndex = 0
        Me.Label174.Text = "ราคา :"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.txt_n_max_total_billrubin)
        Me.GroupBox11.Controls.Add(Me.txt_n_min_total_billrubin)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.Label147)
        Me.GroupBox11.Controls.Add(Me.Label148)
        Me.GroupBox11.Controls.Add(Me.Label149)
        Me.GroupBox11.Controls.Add(Me.txt_p_total_billrubin)
        Me.GroupBox11.Controls.Add(Me.Label150)
        Me.GroupBox11.Location = New System.Drawing.Point(344, 7)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox11.TabIndex = 15
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Total billrubin"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(268, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 17)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "บาท"
        '
        'txt_n_max_total_billrubin
        '
        Me.txt_n_max_total_billrubin.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_max_total_billrubin.Name = "txt_n_max_total_billrubin"
        Me.txt_n_max_total_billrubin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_total_billrubin.TabIndex = 2
        Me.txt_n_max_total_billrubin.Text = "0"
        '
        'txt_n_min_total_billrubin
        '
        Me.txt_n_min_total_billrubin.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_min_total_billrubin.Name = "txt_n_min_total_billrubin"
        Me.txt_n_min_total_billrubin.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_total_billrubin.TabIndex = 1
        Me.txt_n_min_total_billrubin.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 17)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Normal Range Max :"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(268, 74)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(31, 17)
        Me.Label147.TabIndex = 6
        Me.Label147.Text = "g/dl"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(268, 48)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(31, 17)
        Me.Label148.TabIndex = 5
        Me.Label148.Text = "g/dl"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(4, 48)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(133, 17)
        Me.Label149.TabIndex = 7
        Me.Label149.Text = "Normal Range Min :"
        '
        'txt_p_total_billrubin
        '
        Me.txt_p_total_billrubin.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_total_billrubin.Name = "txt_p_total_billrubin"
        Me.txt_p_total_billrubin.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_total_billrubin.TabIndex = 0
        Me.txt_p_total_billrubin.Text = "0"
        Me.txt_p_total_billrubin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(90, 22)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(43, 17)
        Me.Label150.TabIndex = 0
        Me.Label150.Text = "ราคา :"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txt_n_max_total_protein)
        Me.GroupBox7.Controls.Add(Me.txt_n_min_total_protein)
        Me.GroupBox7.Controls.Add(Me.Label119)
        Me.GroupBox7.Controls.Add(Me.Label123)
        Me.GroupBox7.Controls.Add(Me.Label124)
        Me.GroupBox7.Controls.Add(Me.Label125)
        Me.GroupBox7.Controls.Add(Me.txt_p_total_protein)
        Me.GroupBox7.Controls.Add(Me.Label126)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 7)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(323, 102)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Total Protein"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(268, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 17)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "บาท"
        '
        'txt_n_max_total_protein
        '
        Me.txt_n_max_total_protein.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_max_total_protein.Name = "txt_n_max_total_protein"
        Me.txt_n_max_total_protein.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_max_total_protein.TabIndex = 2
        Me.txt_n_max_total_protein.Text = "0"
        '
        'txt_n_min_total_protein
        '
        Me.txt_n_min_total_protein.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_min_total_protein.Name = "txt_n_min_total_protein"
        Me.txt_n_min_total_protein.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_min_total_protein.TabIndex = 1
        Me.txt_n_min_total_protein.Text = "0"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(7, 74)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(136, 17)
        Me.Label119.TabIndex = 8
        Me.Label119.Text = "Normal Range Max :"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(268, 74)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(31, 17)
        Me.Label123.TabIndex = 6
        Me.Label123.Text = "g/dl"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(268, 48)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(31, 17)
        Me.Label124.TabIndex = 5
        Me.Label124.Text = "g/dl"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(4, 48)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(133, 17)
        Me.Label125.TabIndex = 7
        Me.Label125.Text = "Normal Range Min :"
        '
        'txt_p_total_protein
        '
        Me.txt_p_total_protein.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_total_protein.Name = "txt_p_total_protein"
        Me.txt_p_total_protein.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_total_protein.TabIndex = 0
        Me.txt_p_total_protein.Text = "0"
        Me.txt_p_total_protein.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(90, 22)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(43, 17)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "ราคา :"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Controls.Add(Me.GroupBox21)
        Me.TabPage6.Controls.Add(Me.GroupBox16)
        Me.TabPage6.Controls.Add(Me.GroupBox19)
        Me.TabPage6.Controls.Add(Me.GroupBox17)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1008, 582)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "อิเลคโดรไลด์"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Controls.Add(Me.txt_n_m_max_chloride)
        Me.GroupBox15.Controls.Add(Me.txt_n_m_min_chloride)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.Label187)
        Me.GroupBox15.Controls.Add(Me.Label188)
        Me.GroupBox15.Controls.Add(Me.Label189)
        Me.GroupBox15.Controls.Add(Me.txt_p_chloride)
        Me.GroupBox15.Controls.Add(Me.Label190)
        Me.GroupBox15.Location = New System.Drawing.Point(15, 234)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(323, 105)
        Me.GroupBox15.TabIndex = 18
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Chloride"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(268, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 17)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "บาท"
        '
        'txt_n_m_max_chloride
        '
        Me.txt_n_m_max_chloride.Location = New System.Drawing.Point(150, 72)
        Me.txt_n_m_max_chloride.Name = "txt_n_m_max_chloride"
        Me.txt_n_m_max_chloride.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_chloride.TabIndex = 2
        Me.txt_n_m_max_chloride.Text = "0"
        '
        'txt_n_m_min_chloride
        '
        Me.txt_n_m_min_chloride.Location = New System.Drawing.Point(150, 46)
        Me.txt_n_m_min_chloride.Name = "txt_n_m_min_chloride"
        Me.txt_n_m_min_chloride.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_chloride.TabIndex = 1
        Me.txt_n_m_min_chloride.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(136, 17)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Normal Range Max :"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(268, 75)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(48, 17)
        Me.Label187.TabIndex = 6
        Me.Label187.Text = "mmol/I"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(268, 49)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(48, 17)
        Me.Label188.TabIndex = 5
        Me.Label188.Text = "mmol/I"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(8, 49)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(133, 17)
        Me.Label189.TabIndex = 7
        Me.Label189.Text = "Normal Range Min :"
        '
        'txt_p_chloride
        '
        Me.txt_p_chloride.Location = New System.Drawing.Point(150, 20)
        Me.txt_p_chloride.Name = "txt_p_chloride"
        Me.txt_p_chloride.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_chloride.TabIndex = 0
        Me.txt_p_chloride.Text = "0"
        Me.txt_p_chloride.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(94, 23)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(43, 17)
        Me.Label190.TabIndex = 0
        Me.Label190.Text = "ราคา :"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label215)
        Me.GroupBox21.Controls.Add(Me.txt_n_m_max_cpk)
        Me.GroupBox21.Controls.Add(Me.txt_n_m_min_cpk)
        Me.GroupBox21.Controls.Add(Me.Label217)
        Me.GroupBox21.Controls.Add(Me.Label221)
        Me.GroupBox21.Controls.Add(Me.Label222)
        Me.GroupBox21.Controls.Add(Me.Label223)
        Me.GroupBox21.Controls.Add(Me.txt_p_cpk)
        Me.GroupBox21.Controls.Add(Me.Label224)
        Me.GroupBox21.Location = New System.Drawing.Point(358, 125)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox21.TabIndex = 17
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "CPK"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(268, 22)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(30, 17)
        Me.Label215.TabIndex = 2
        Me.Label215.Text = "บาท"
        '
        'txt_n_m_max_cpk
        '
        Me.txt_n_m_max_cpk.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_cpk.Name = "txt_n_m_max_cpk"
        Me.txt_n_m_max_cpk.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_cpk.TabIndex = 2
        Me.txt_n_m_max_cpk.Text = "0"
        '
        'txt_n_m_min_cpk
        '
        Me.txt_n_m_min_cpk.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_cpk.Name = "txt_n_m_min_cpk"
        Me.txt_n_m_min_cpk.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_cpk.TabIndex = 1
        Me.txt_n_m_min_cpk.Text = "0"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(11, 74)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(136, 17)
        Me.Label217.TabIndex = 8
        Me.Label217.Text = "Normal Range Max :"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(268, 74)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(30, 17)
        Me.Label221.TabIndex = 6
        Me.Label221.Text = "U/L"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(268, 48)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(30, 17)
        Me.Label222.TabIndex = 5
        Me.Label222.Text = "U/L"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(8, 48)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(133, 17)
        Me.Label223.TabIndex = 7
        Me.Label223.Text = "Normal Range Min :"
        '
        'txt_p_cpk
        '
        Me.txt_p_cpk.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_cpk.Name = "txt_p_cpk"
        Me.txt_p_cpk.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_cpk.TabIndex = 0
        Me.txt_p_cpk.Text = "0"
        Me.txt_p_cpk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(94, 22)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(43, 17)
        Me.Label224.TabIndex = 0
        Me.Label224.Text = "ราคา :"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label191)
        Me.GroupBox16.Controls.Add(Me.txt_n_m_max_potassium)
        Me.GroupBox16.Controls.Add(Me.txt_n_m_min_potassium)
        Me.GroupBox16.Controls.Add(Me.Label193)
        Me.GroupBox16.Controls.Add(Me.Label197)
        Me.GroupBox16.Controls.Add(Me.Label198)
        Me.GroupBox16.Controls.Add(Me.Label199)
        Me.GroupBox16.Controls.Add(Me.txt_p_potassium)
        Me.GroupBox16.Controls.Add(Me.Label200)
        Me.GroupBox16.Location = New System.Drawing.Point(15, 125)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(323, 103)
        Me.GroupBox16.TabIndex = 17
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Potassium"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(268, 22)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(30, 17)
        Me.Label191.TabIndex = 2
        Me.Label191.Text = "บาท"
        '
        'txt_n_m_max_potassium
        '
        Me.txt_n_m_max_potassium.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_potassium.Name = "txt_n_m_max_potassium"
        Me.txt_n_m_max_potassium.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_potassium.TabIndex = 2
        Me.txt_n_m_max_potassium.Text = "0"
        '
        'txt_n_m_min_potassium
        '
        Me.txt_n_m_min_potassium.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_potassium.Name = "txt_n_m_min_potassium"
        Me.txt_n_m_min_potassium.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_potassium.TabIndex = 1
        Me.txt_n_m_min_potassium.Text = "0"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(11, 74)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(136, 17)
        Me.Label193.TabIndex = 8
        Me.Label193.Text = "Normal Range Max :"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(268, 74)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(48, 17)
        Me.Label197.TabIndex = 6
        Me.Label197.Text = "mmol/I"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(268, 48)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(48, 17)
        Me.Label198.TabIndex = 5
        Me.Label198.Text = "mmol/I"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(8, 48)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(133, 17)
        Me.Label199.TabIndex = 7
        Me.Label199.Text = "Normal Range Min :"
        '
        'txt_p_potassium
        '
        Me.txt_p_potassium.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_potassium.Name = "txt_p_potassium"
        Me.txt_p_potassium.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_potassium.TabIndex = 0
        Me.txt_p_potassium.Text = "0"
        Me.txt_p_potassium.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(94, 22)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(43, 17)
        Me.Label200.TabIndex = 0
        Me.Label200.Text = "ราคา :"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label37)
        Me.GroupBox19.Controls.Add(Me.txt_n_m_max_tco2)
        Me.GroupBox19.Controls.Add(Me.txt_n_m_min_tco2)
        Me.GroupBox19.Controls.Add(Me.Label41)
        Me.GroupBox19.Controls.Add(Me.Label211)
        Me.GroupBox19.Controls.Add(Me.Label212)
        Me.GroupBox19.Controls.Add(Me.Label213)
        Me.GroupBox19.Controls.Add(Me.txt_p_tco2)
        Me.GroupBox19.Controls.Add(Me.Label214)
        Me.GroupBox19.Location = New System.Drawing.Point(358, 18)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(323, 101)
        Me.GroupBox19.TabIndex = 16
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "TCO2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(268, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(30, 17)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "บาท"
        '
        'txt_n_m_max_tco2
        '
        Me.txt_n_m_max_tco2.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_tco2.Name = "txt_n_m_max_tco2"
        Me.txt_n_m_max_tco2.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_tco2.TabIndex = 2
        Me.txt_n_m_max_tco2.Text = "0"
        '
        'txt_n_m_min_tco2
        '
        Me.txt_n_m_min_tco2.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_tco2.Name = "txt_n_m_min_tco2"
        Me.txt_n_m_min_tco2.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_tco2.TabIndex = 1
        Me.txt_n_m_min_tco2.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(11, 74)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(136, 17)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Normal Range Max :"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(268, 74)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(48, 17)
        Me.Label211.TabIndex = 6
        Me.Label211.Text = "mmol/I"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(268, 48)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(48, 17)
        Me.Label212.TabIndex = 5
        Me.Label212.Text = "mmol/I"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(8, 48)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(133, 17)
        Me.Label213.TabIndex = 7
        Me.Label213.Text = "Normal Range Min :"
        '
        'txt_p_tco2
        '
        Me.txt_p_tco2.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_tco2.Name = "txt_p_tco2"
        Me.txt_p_tco2.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_tco2.TabIndex = 0
        Me.txt_p_tco2.Text = "0"
        Me.txt_p_tco2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(94, 22)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(43, 17)
        Me.Label214.TabIndex = 0
        Me.Label214.Text = "ราคา :"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label201)
        Me.GroupBox17.Controls.Add(Me.txt_n_m_max_sodium)
        Me.GroupBox17.Controls.Add(Me.txt_n_m_min_sodium)
        Me.GroupBox17.Controls.Add(Me.Label203)
        Me.GroupBox17.Controls.Add(Me.Label207)
        Me.GroupBox17.Controls.Add(Me.Label208)
        Me.GroupBox17.Controls.Add(Me.Label209)
        Me.GroupBox17.Controls.Add(Me.txt_p_sodium)
        Me.GroupBox17.Controls.Add(Me.Label210)
        Me.GroupBox17.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(323, 101)
        Me.GroupBox17.TabIndex = 16
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Sodium"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(268, 22)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(30, 17)
        Me.Label201.TabIndex = 2
        Me.Label201.Text = "บาท"
        '
        'txt_n_m_max_sodium
        '
        Me.txt_n_m_max_sodium.Location = New System.Drawing.Point(150, 71)
        Me.txt_n_m_max_sodium.Name = "txt_n_m_max_sodium"
        Me.txt_n_m_max_sodium.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_max_sodium.TabIndex = 2
        Me.txt_n_m_max_sodium.Text = "0"
        '
        'txt_n_m_min_sodium
        '
        Me.txt_n_m_min_sodium.Location = New System.Drawing.Point(150, 45)
        Me.txt_n_m_min_sodium.Name = "txt_n_m_min_sodium"
        Me.txt_n_m_min_sodium.Size = New System.Drawing.Size(107, 23)
        Me.txt_n_m_min_sodium.TabIndex = 1
        Me.txt_n_m_min_sodium.Text = "0"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(11, 74)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(140, 17)
        Me.Label203.TabIndex = 8
        Me.Label203.Text = "Normal Range Max  :"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(268, 74)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(48, 17)
        Me.Label207.TabIndex = 6
        Me.Label207.Text = "mmol/I"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(268, 48)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(48, 17)
        Me.Label208.TabIndex = 5
        Me.Label208.Text = "mmol/I"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(8, 48)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(133, 17)
        Me.Label209.TabIndex = 7
        Me.Label209.Text = "Normal Range Min :"
        '
        'txt_p_sodium
        '
        Me.txt_p_sodium.Location = New System.Drawing.Point(150, 19)
        Me.txt_p_sodium.Name = "txt_p_sodium"
        Me.txt_p_sodium.Size = New System.Drawing.Size(106, 23)
        Me.txt_p_sodium.TabIndex = 0
        Me.txt_p_sodium.Text = "0"
        Me.txt_p_sodium.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(94, 22)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(43, 17)
        Me.Label210.TabIndex = 0
        Me.Label210.Text = "ราคา :"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(7, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 33)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'BluePane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "BluePane"
        Me.Size = New System.Drawing.Size(1212, 656)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
