Partial Class DlgShowDiseaseBlue
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rs_cpk = New System.Windows.Forms.Label()
        Me.rs_sodium = New System.Windows.Forms.Label()
        Me.txt_p_cpk = New System.Windows.Forms.CheckBox()
        Me.rs_tco2 = New System.Windows.Forms.Label()
        Me.txt_p_tco2 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_cpk_result = New System.Windows.Forms.TextBox()
        Me.rs_chloride = New System.Windows.Forms.Label()
        Me.txt_p_potassium = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.rs_potassium = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_tco2_result = New System.Windows.Forms.TextBox()
        Me.txt_p_chloride = New System.Windows.Forms.CheckBox()
        Me.txt_p_sodium = New System.Windows.Forms.CheckBox()
        Me.txt_chloride_result = New System.Windows.Forms.TextBox()
        Me.txt_sodium_result = New System.Windows.Forms.TextBox()
        Me.txt_potassium_result = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rs_akaline_phos = New System.Windows.Forms.Label()
        Me.rs_total_bilrubin = New System.Windows.Forms.Label()
        Me.rs_sgpt = New System.Windows.Forms.Label()
        Me.txt_p_alkaline_phos = New System.Windows.Forms.CheckBox()
        Me.rs_globulin = New System.Windows.Forms.Label()
        Me.rs_sgot = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.rs_albumin = New System.Windows.Forms.Label()
        Me.rs_direct_billirubin = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rs_total_protein = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_alkaline_phos_result = New System.Windows.Forms.TextBox()
        Me.txt_direct_billirubin_result = New System.Windows.Forms.TextBox()
        Me.txt_sgpt_result = New System.Windows.Forms.TextBox()
        Me.txt_total_billrubin_result = New System.Windows.Forms.TextBox()
        Me.txt_sgot_result = New System.Windows.Forms.TextBox()
        Me.txt_globulin_result = New System.Windows.Forms.TextBox()
        Me.txt_albumin_result = New System.Windows.Forms.TextBox()
        Me.txt_total_protein_result = New System.Windows.Forms.TextBox()
        Me.txt_p_sgot = New System.Windows.Forms.CheckBox()
        Me.txt_p_sgpt = New System.Windows.Forms.CheckBox()
        Me.txt_p_direct_billinubin = New System.Windows.Forms.CheckBox()
        Me.txt_p_total_billrubin = New System.Windows.Forms.CheckBox()
        Me.txt_p_albumin = New System.Windows.Forms.CheckBox()
        Me.txt_p_globlin = New System.Windows.Forms.CheckBox()
        Me.txt_p_total_protein = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rs_creatimine = New System.Windows.Forms.Label()
        Me.rs_bun = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_p_creatimine = New System.Windows.Forms.CheckBox()
        Me.txt_creatimine_result = New System.Windows.Forms.TextBox()
        Me.txt_bun_result = New System.Windows.Forms.TextBox()
        Me.txt_p_bun = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rs_hba1c = New System.Windows.Forms.Label()
        Me.rs_glucose = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_p_hba1c = New System.Windows.Forms.CheckBox()
        Me.txt_hba1c_result = New System.Windows.Forms.TextBox()
        Me.txt_glucose_result = New System.Windows.Forms.TextBox()
        Me.txt_p_glucose = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rs_ldl = New System.Windows.Forms.Label()
        Me.rs_hdl = New System.Windows.Forms.Label()
        Me.rs_triglyceride = New System.Windows.Forms.Label()
        Me.rs_cholesterol = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_p_ldl = New System.Windows.Forms.CheckBox()
        Me.txt_ldl_result = New System.Windows.Forms.TextBox()
        Me.txt_hdl_result = New System.Windows.Forms.TextBox()
        Me.txt_triglyceride_result = New System.Windows.Forms.TextBox()
        Me.txt_cholesterol_result = New System.Windows.Forms.TextBox()
        Me.txt_p_triglyceride = New System.Windows.Forms.CheckBox()
        Me.txt_p_hdl = New System.Windows.Forms.CheckBox()
        Me.txt_p_cholesterol = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rs_uric = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_p_uric_acid = New System.Windows.Forms.CheckBox()
        Me.txt_uric_acid_result = New System.Windows.Forms.TextBox()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.btnSubmit)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Panel1.Location = New System.Drawing.Point(6, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 529)
        Me.Panel1.TabIndex = 6
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rs_cpk)
        Me.GroupBox6.Controls.Add(Me.rs_sodium)
        Me.GroupBox6.Controls.Add(Me.txt_p_cpk)
        Me.GroupBox6.Controls.Add(Me.rs_tco2)
        Me.GroupBox6.Controls.Add(Me.txt_p_tco2)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.txt_cpk_result)
        Me.GroupBox6.Controls.Add(Me.rs_chloride)
        Me.GroupBox6.Controls.Add(Me.txt_p_potassium)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.rs_potassium)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.txt_tco2_result)
        Me.GroupBox6.Controls.Add(Me.txt_p_chloride)
        Me.GroupBox6.Controls.Add(Me.txt_p_sodium)
        Me.GroupBox6.Controls.Add(Me.txt_chloride_result)
        Me.GroupBox6.Controls.Add(Me.txt_sodium_result)
        Me.GroupBox6.Controls.Add(Me.txt_potassium_result)
        Me.GroupBox6.Location = New System.Drawing.Point(676, 279)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(557, 165)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "อิเลคโดไลค์"
        '
        'rs_cpk
        '
        Me.rs_cpk.AutoSize = True
        Me.rs_cpk.Location = New System.Drawing.Point(468, 122)
        Me.rs_cpk.Name = "rs_cpk"
        Me.rs_cpk.Size = New System.Drawing.Size(56, 17)
        Me.rs_cpk.TabIndex = 9
        Me.rs_cpk.Text = "Result :"
        '
        'rs_sodium
        '
        Me.rs_sodium.AutoSize = True
        Me.rs_sodium.Location = New System.Drawing.Point(468, 25)
        Me.rs_sodium.Name = "rs_sodium"
        Me.rs_sodium.Size = New System.Drawing.Size(56, 17)
        Me.rs_sodium.TabIndex = 9
        Me.rs_sodium.Text = "Result :"
        '
        'txt_p_cpk
        '
        Me.txt_p_cpk.AutoSize = True
        Me.txt_p_cpk.Location = New System.Drawing.Point(18, 122)
        Me.txt_p_cpk.Name = "txt_p_cpk"
        Me.txt_p_cpk.Size = New System.Drawing.Size(54, 21)
        Me.txt_p_cpk.TabIndex = 6
        Me.txt_p_cpk.Text = "CPK"
        Me.txt_p_cpk.UseVisualStyleBackColor = True
        '
        'rs_tco2
        '
        Me.rs_tco2.AutoSize = True
        Me.rs_tco2.Location = New System.Drawing.Point(468, 100)
        Me.rs_tco2.Name = "rs_tco2"
        Me.rs_tco2.Size = New System.Drawing.Size(56, 17)
        Me.rs_tco2.TabIndex = 9
        Me.rs_tco2.Text = "Result :"
        '
        'txt_p_tco2
        '
        Me.txt_p_tco2.AutoSize = True
        Me.txt_p_tco2.Location = New System.Drawing.Point(18, 99)
        Me.txt_p_tco2.Name = "txt_p_tco2"
        Me.txt_p_tco2.Size = New System.Drawing.Size(64, 21)
        Me.txt_p_tco2.TabIndex = 6
        Me.txt_p_tco2.Text = "TCO2"
        Me.txt_p_tco2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(368, 123)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 17)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "0 - 171 U/L"
        '
        'txt_cpk_result
        '
        Me.txt_cpk_result.Location = New System.Drawing.Point(174, 119)
        Me.txt_cpk_result.Name = "txt_cpk_result"
        Me.txt_cpk_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_cpk_result.TabIndex = 7
        '
        'rs_chloride
        '
        Me.rs_chloride.AutoSize = True
        Me.rs_chloride.Location = New System.Drawing.Point(468, 77)
        Me.rs_chloride.Name = "rs_chloride"
        Me.rs_chloride.Size = New System.Drawing.Size(56, 17)
        Me.rs_chloride.TabIndex = 9
        Me.rs_chloride.Text = "Result :"
        '
        'txt_p_potassium
        '
        Me.txt_p_potassium.AutoSize = True
        Me.txt_p_potassium.Location = New System.Drawing.Point(18, 53)
        Me.txt_p_potassium.Name = "txt_p_potassium"
        Me.txt_p_potassium.Size = New System.Drawing.Size(92, 21)
        Me.txt_p_potassium.TabIndex = 6
        Me.txt_p_potassium.Text = "Potassium"
        Me.txt_p_potassium.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(368, 100)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 17)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "21 - 31 mmol/I"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(368, 77)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 17)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "95 - 108 mmol/I"
        '
        'rs_potassium
        '
        Me.rs_potassium.AutoSize = True
        Me.rs_potassium.Location = New System.Drawing.Point(468, 49)
        Me.rs_potassium.Name = "rs_potassium"
        Me.rs_potassium.Size = New System.Drawing.Size(56, 17)
        Me.rs_potassium.TabIndex = 9
        Me.rs_potassium.Text = "Result :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(368, 49)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 17)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "3 - 5 mmol/I"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(368, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 17)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "135 - 140 mmol/I"
        '
        'txt_tco2_result
        '
        Me.txt_tco2_result.Location = New System.Drawing.Point(174, 95)
        Me.txt_tco2_result.Name = "txt_tco2_result"
        Me.txt_tco2_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_tco2_result.TabIndex = 7
        '
        'txt_p_chloride
        '
        Me.txt_p_chloride.AutoSize = True
        Me.txt_p_chloride.Location = New System.Drawing.Point(18, 76)
        Me.txt_p_chloride.Name = "txt_p_chloride"
        Me.txt_p_chloride.Size = New System.Drawing.Size(79, 21)
        Me.txt_p_chloride.TabIndex = 6
        Me.txt_p_chloride.Text = "Chloride"
        Me.txt_p_chloride.UseVisualStyleBackColor = True
        '
        'txt_p_sodium
        '
        Me.txt_p_sodium.AutoSize = True
        Me.txt_p_sodium.Location = New System.Drawing.Point(17, 30)
        Me.txt_p_sodium.Name = "txt_p_sodium"
        Me.txt_p_sodium.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_sodium.TabIndex = 6
        Me.txt_p_sodium.Text = "Sodium"
        Me.txt_p_sodium.UseVisualStyleBackColor = True
        '
        'txt_chloride_result
        '
        Me.txt_chloride_result.Location = New System.Drawing.Point(174, 71)
        Me.txt_chloride_result.Name = "txt_chloride_result"
        Me.txt_chloride_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_chloride_result.TabIndex = 7
        '
        'txt_sodium_result
        '
        Me.txt_sodium_result.Location = New System.Drawing.Point(174, 22)
        Me.txt_sodium_result.Name = "txt_sodium_result"
        Me.txt_sodium_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_sodium_result.TabIndex = 7
        '
        'txt_potassium_result
        '
        Me.txt_potassium_result.Location = New System.Drawing.Point(174, 46)
        Me.txt_potassium_result.Name = "txt_potassium_result"
        Me.txt_potassium_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_potassium_result.TabIndex = 7
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rs_akaline_phos)
        Me.GroupBox5.Controls.Add(Me.rs_total_bilrubin)
        Me.GroupBox5.Controls.Add(Me.rs_sgpt)
        Me.GroupBox5.Controls.Add(Me.txt_p_alkaline_phos)
        Me.GroupBox5.Controls.Add(Me.rs_globulin)
        Me.GroupBox5.Controls.Add(Me.rs_sgot)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.rs_albumin)
        Me.GroupBox5.Controls.Add(Me.rs_direct_billirubin)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.rs_total_protein)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txt_alkaline_phos_result)
        Me.GroupBox5.Controls.Add(Me.txt_direct_billirubin_result)
        Me.GroupBox5.Controls.Add(Me.txt_sgpt_result)
        Me.GroupBox5.Controls.Add(Me.txt_total_billrubin_result)
        Me.GroupBox5.Controls.Add(Me.txt_sgot_result)
        Me.GroupBox5.Controls.Add(Me.txt_globulin_result)
        Me.GroupBox5.Controls.Add(Me.txt_albumin_result)
        Me.GroupBox5.Controls.Add(Me.txt_total_protein_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_sgot)
        Me.GroupBox5.Controls.Add(Me.txt_p_sgpt)
        Me.GroupBox5.Controls.Add(Me.txt_p_direct_billinubin)
        Me.GroupBox5.Controls.Add(Me.txt_p_total_billrubin)
        Me.GroupBox5.Controls.Add(Me.txt_p_albumin)
        Me.GroupBox5.Controls.Add(Me.txt_p_globlin)
        Me.GroupBox5.Controls.Add(Me.txt_p_total_protein)
        Me.GroupBox5.Location = New System.Drawing.Point(676, 43)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(557, 230)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "การทำงานของตับ"
        '
        'rs_akaline_phos
        '
        Me.rs_akaline_phos.AutoSize = True
        Me.rs_akaline_phos.Location = New System.Drawing.Point(468, 204)
        Me.rs_akaline_phos.Name = "rs_akaline_phos"
        Me.rs_akaline_phos.Size = New System.Drawing.Size(56, 17)
        Me.rs_akaline_phos.TabIndex = 9
        Me.rs_akaline_phos.Text = "Result :"
        '
        'rs_total_bilrubin
        '
        Me.rs_total_bilrubin.AutoSize = True
        Me.rs_total_bilrubin.Location = New System.Drawing.Point(468, 105)
        Me.rs_total_bilrubin.Name = "rs_total_bilrubin"
        Me.rs_total_bilrubin.Size = New System.Drawing.Size(56, 17)
        Me.rs_total_bilrubin.TabIndex = 9
        Me.rs_total_bilrubin.Text = "Result :"
        '
        'rs_sgpt
        '
        Me.rs_sgpt.AutoSize = True
        Me.rs_sgpt.Location = New System.Drawing.Point(468, 177)
        Me.rs_sgpt.Name = "rs_sgpt"
        Me.rs_sgpt.Size = New System.Drawing.Size(56, 17)
        Me.rs_sgpt.TabIndex = 9
        Me.rs_sgpt.Text = "Result :"
        '
        'txt_p_alkaline_phos
        '
        Me.txt_p_alkaline_phos.AutoSize = True
        Me.txt_p_alkaline_phos.Location = New System.Drawing.Point(17, 200)
        Me.txt_p_alkaline_phos.Name = "txt_p_alkaline_phos"
        Me.txt_p_alkaline_phos.Size = New System.Drawing.Size(115, 21)
        Me.txt_p_alkaline_phos.TabIndex = 6
        Me.txt_p_alkaline_phos.Text = "Alkaline phos."
        Me.txt_p_alkaline_phos.UseVisualStyleBackColor = True
        '
        'rs_globulin
        '
        Me.rs_globulin.AutoSize = True
        Me.rs_globulin.Location = New System.Drawing.Point(468, 81)
        Me.rs_globulin.Name = "rs_globulin"
        Me.rs_globulin.Size = New System.Drawing.Size(56, 17)
        Me.rs_globulin.TabIndex = 9
        Me.rs_globulin.Text = "Result :"
        '
        'rs_sgot
        '
        Me.rs_sgot.AutoSize = True
        Me.rs_sgot.Location = New System.Drawing.Point(468, 153)
        Me.rs_sgot.Name = "rs_sgot"
        Me.rs_sgot.Size = New System.Drawing.Size(56, 17)
        Me.rs_sgot.TabIndex = 9
        Me.rs_sgot.Text = "Result :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(368, 201)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 17)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "53 - 128 IU/L"
        '
        'rs_albumin
        '
        Me.rs_albumin.AutoSize = True
        Me.rs_albumin.Location = New System.Drawing.Point(468, 56)
        Me.rs_albumin.Name = "rs_albumin"
        Me.rs_albumin.Size = New System.Drawing.Size(56, 17)
        Me.rs_albumin.TabIndex = 9
        Me.rs_albumin.Text = "Result :"
        '
        'rs_direct_billirubin
        '
        Me.rs_direct_billirubin.AutoSize = True
        Me.rs_direct_billirubin.Location = New System.Drawing.Point(468, 129)
        Me.rs_direct_billirubin.Name = "rs_direct_billirubin"
        Me.rs_direct_billirubin.Size = New System.Drawing.Size(56, 17)
        Me.rs_direct_billirubin.TabIndex = 9
        Me.rs_direct_billirubin.Text = "Result :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(368, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 17)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "0 - 35 U/L"
        '
        'rs_total_protein
        '
        Me.rs_total_protein.AutoSize = True
        Me.rs_total_protein.Location = New System.Drawing.Point(468, 32)
        Me.rs_total_protein.Name = "rs_total_protein"
        Me.rs_total_protein.Size = New System.Drawing.Size(56, 17)
        Me.rs_total_protein.TabIndex = 9
        Me.rs_total_protein.Text = "Result :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(368, 153)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 17)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "0 - 40 U/L"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(368, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 17)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "1 - 2 mg/dl"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(368, 105)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 17)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "1 - 3 mg/dl"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(368, 81)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 17)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "1 - 3 g/dl"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(368, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 17)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "3 - 5 g/dl"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(368, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 17)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "6 - 8 g/dl"
        '
        'txt_alkaline_phos_result
        '
        Me.txt_alkaline_phos_result.Location = New System.Drawing.Point(174, 198)
        Me.txt_alkaline_phos_result.Name = "txt_alkaline_phos_result"
        Me.txt_alkaline_phos_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_alkaline_phos_result.TabIndex = 7
        '
        'txt_direct_billirubin_result
        '
        Me.txt_direct_billirubin_result.Location = New System.Drawing.Point(174, 126)
        Me.txt_direct_billirubin_result.Name = "txt_direct_billirubin_result"
        Me.txt_direct_billirubin_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_direct_billirubin_result.TabIndex = 7
        '
        'txt_sgpt_result
        '
        Me.txt_sgpt_result.Location = New System.Drawing.Point(174, 174)
        Me.txt_sgpt_result.Name = "txt_sgpt_result"
        Me.txt_sgpt_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_sgpt_result.TabIndex = 7
        '
        'txt_total_billrubin_result
        '
        Me.txt_total_billrubin_result.Location = New System.Drawing.Point(174, 102)
        Me.txt_total_billrubin_result.Name = "txt_total_billrubin_result"
        Me.txt_total_billrubin_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_total_billrubin_result.TabIndex = 7
        '
        'txt_sgot_result
        '
        Me.txt_sgot_result.Location = New System.Drawing.Point(174, 150)
        Me.txt_sgot_result.Name = "txt_sgot_result"
        Me.txt_sgot_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_sgot_result.TabIndex = 7
        '
        'txt_globulin_result
        '
        Me.txt_globulin_result.Location = New System.Drawing.Point(174, 78)
        Me.txt_globulin_result.Name = "txt_globulin_result"
        Me.txt_globulin_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_globulin_result.TabIndex = 7
        '
        'txt_albumin_result
        '
        Me.txt_albumin_result.Location = New System.Drawing.Point(174, 53)
        Me.txt_albumin_result.Name = "txt_albumin_result"
        Me.txt_albumin_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_albumin_result.TabIndex = 7
        '
        'txt_total_protein_result
        '
        Me.txt_total_protein_result.Location = New System.Drawing.Point(174, 29)
        Me.txt_total_protein_result.Name = "txt_total_protein_result"
        Me.txt_total_protein_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_total_protein_result.TabIndex = 7
        '
        'txt_p_sgot
        '
        Me.txt_p_sgot.AutoSize = True
        Me.txt_p_sgot.Location = New System.Drawing.Point(17, 152)
        Me.txt_p_sgot.Name = "txt_p_sgot"
        Me.txt_p_sgot.Size = New System.Drawing.Size(67, 21)
        Me.txt_p_sgot.TabIndex = 6
        Me.txt_p_sgot.Text = "SGOT"
        Me.txt_p_sgot.UseVisualStyleBackColor = True
        '
        'txt_p_sgpt
        '
        Me.txt_p_sgpt.AutoSize = True
        Me.txt_p_sgpt.Location = New System.Drawing.Point(18, 176)
        Me.txt_p_sgpt.Name = "txt_p_sgpt"
        Me.txt_p_sgpt.Size = New System.Drawing.Size(65, 21)
        Me.txt_p_sgpt.TabIndex = 6
        Me.txt_p_sgpt.Text = "SGPT"
        Me.txt_p_sgpt.UseVisualStyleBackColor = True
        '
        'txt_p_direct_billinubin
        '
        Me.txt_p_direct_billinubin.AutoSize = True
        Me.txt_p_direct_billinubin.Location = New System.Drawing.Point(17, 128)
        Me.txt_p_direct_billinubin.Name = "txt_p_direct_billinubin"
        Me.txt_p_direct_billinubin.Size = New System.Drawing.Size(120, 21)
        Me.txt_p_direct_billinubin.TabIndex = 6
        Me.txt_p_direct_billinubin.Text = "Direct billirubin"
        Me.txt_p_direct_billinubin.UseVisualStyleBackColor = True
        '
        'txt_p_total_billrubin
        '
        Me.txt_p_total_billrubin.AutoSize = True
        Me.txt_p_total_billrubin.Location = New System.Drawing.Point(17, 104)
        Me.txt_p_total_billrubin.Name = "txt_p_total_billrubin"
        Me.txt_p_total_billrubin.Size = New System.Drawing.Size(112, 21)
        Me.txt_p_total_billrubin.TabIndex = 6
        Me.txt_p_total_billrubin.Text = "Total billrubin"
        Me.txt_p_total_billrubin.UseVisualStyleBackColor = True
        '
        'txt_p_albumin
        '
        Me.txt_p_albumin.AutoSize = True
        Me.txt_p_albumin.Location = New System.Drawing.Point(17, 55)
        Me.txt_p_albumin.Name = "txt_p_albumin"
        Me.txt_p_albumin.Size = New System.Drawing.Size(77, 21)
        Me.txt_p_albumin.TabIndex = 6
        Me.txt_p_albumin.Text = "Albumin"
        Me.txt_p_albumin.UseVisualStyleBackColor = True
        '
        'txt_p_globlin
        '
        Me.txt_p_globlin.AutoSize = True
        Me.txt_p_globlin.Location = New System.Drawing.Point(17, 80)
        Me.txt_p_globlin.Name = "txt_p_globlin"
        Me.txt_p_globlin.Size = New System.Drawing.Size(79, 21)
        Me.txt_p_globlin.TabIndex = 6
        Me.txt_p_globlin.Text = "Globulin"
        Me.txt_p_globlin.UseVisualStyleBackColor = True
        '
        'txt_p_total_protein
        '
        Me.txt_p_total_protein.AutoSize = True
        Me.txt_p_total_protein.Location = New System.Drawing.Point(17, 31)
        Me.txt_p_total_protein.Name = "txt_p_total_protein"
        Me.txt_p_total_protein.Size = New System.Drawing.Size(108, 21)
        Me.txt_p_total_protein.TabIndex = 6
        Me.txt_p_total_protein.Text = "Total Protein"
        Me.txt_p_total_protein.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rs_creatimine)
        Me.GroupBox3.Controls.Add(Me.rs_bun)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txt_p_creatimine)
        Me.GroupBox3.Controls.Add(Me.txt_creatimine_result)
        Me.GroupBox3.Controls.Add(Me.txt_bun_result)
        Me.GroupBox3.Controls.Add(Me.txt_p_bun)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 269)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(551, 68)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "การทำงานของไต"
        '
        'rs_creatimine
        '
        Me.rs_creatimine.AutoSize = True
        Me.rs_creatimine.Location = New System.Drawing.Point(462, 43)
        Me.rs_creatimine.Name = "rs_creatimine"
        Me.rs_creatimine.Size = New System.Drawing.Size(56, 17)
        Me.rs_creatimine.TabIndex = 9
        Me.rs_creatimine.Text = "Result :"
        '
        'rs_bun
        '
        Me.rs_bun.AutoSize = True
        Me.rs_bun.Location = New System.Drawing.Point(462, 20)
        Me.rs_bun.Name = "rs_bun"
        Me.rs_bun.Size = New System.Drawing.Size(56, 17)
        Me.rs_bun.TabIndex = 9
        Me.rs_bun.Text = "Result :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(365, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 17)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "1 -3 mg/dl"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(365, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 17)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "5 - 25 mg/dl"
        '
        'txt_p_creatimine
        '
        Me.txt_p_creatimine.AutoSize = True
        Me.txt_p_creatimine.Location = New System.Drawing.Point(17, 42)
        Me.txt_p_creatimine.Name = "txt_p_creatimine"
        Me.txt_p_creatimine.Size = New System.Drawing.Size(94, 21)
        Me.txt_p_creatimine.TabIndex = 6
        Me.txt_p_creatimine.Text = "Creatimine"
        Me.txt_p_creatimine.UseVisualStyleBackColor = True
        '
        'txt_creatimine_result
        '
        Me.txt_creatimine_result.Location = New System.Drawing.Point(174, 40)
        Me.txt_creatimine_result.Name = "txt_creatimine_result"
        Me.txt_creatimine_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_creatimine_result.TabIndex = 7
        '
        'txt_bun_result
        '
        Me.txt_bun_result.Location = New System.Drawing.Point(174, 16)
        Me.txt_bun_result.Name = "txt_bun_result"
        Me.txt_bun_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_bun_result.TabIndex = 7
        '
        'txt_p_bun
        '
        Me.txt_p_bun.AutoSize = True
        Me.txt_p_bun.Location = New System.Drawing.Point(17, 19)
        Me.txt_p_bun.Name = "txt_p_bun"
        Me.txt_p_bun.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_bun.TabIndex = 6
        Me.txt_p_bun.Text = "Bun"
        Me.txt_p_bun.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rs_hba1c)
        Me.GroupBox1.Controls.Add(Me.rs_glucose)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_p_hba1c)
        Me.GroupBox1.Controls.Add(Me.txt_hba1c_result)
        Me.GroupBox1.Controls.Add(Me.txt_glucose_result)
        Me.GroupBox1.Controls.Add(Me.txt_p_glucose)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 68)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เบาหวาน"
        '
        'rs_hba1c
        '
        Me.rs_hba1c.AutoSize = True
        Me.rs_hba1c.Location = New System.Drawing.Point(462, 45)
        Me.rs_hba1c.Name = "rs_hba1c"
        Me.rs_hba1c.Size = New System.Drawing.Size(56, 17)
        Me.rs_hba1c.TabIndex = 9
        Me.rs_hba1c.Text = "Result :"
        '
        'rs_glucose
        '
        Me.rs_glucose.AutoSize = True
        Me.rs_glucose.Location = New System.Drawing.Point(462, 23)
        Me.rs_glucose.Name = "rs_glucose"
        Me.rs_glucose.Size = New System.Drawing.Size(56, 17)
        Me.rs_glucose.TabIndex = 9
        Me.rs_glucose.Text = "Result :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(365, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 17)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "3 - 6 %"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(365, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "70 - 110 mg/dl"
        '
        'txt_p_hba1c
        '
        Me.txt_p_hba1c.AutoSize = True
        Me.txt_p_hba1c.Location = New System.Drawing.Point(17, 45)
        Me.txt_p_hba1c.Name = "txt_p_hba1c"
        Me.txt_p_hba1c.Size = New System.Drawing.Size(71, 21)
        Me.txt_p_hba1c.TabIndex = 6
        Me.txt_p_hba1c.Text = "HbA1C"
        Me.txt_p_hba1c.UseVisualStyleBackColor = True
        '
        'txt_hba1c_result
        '
        Me.txt_hba1c_result.Location = New System.Drawing.Point(174, 42)
        Me.txt_hba1c_result.Name = "txt_hba1c_result"
        Me.txt_hba1c_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hba1c_result.TabIndex = 7
        '
        'txt_glucose_result
        '
        Me.txt_glucose_result.Location = New System.Drawing.Point(174, 18)
        Me.txt_glucose_result.Name = "txt_glucose_result"
        Me.txt_glucose_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_glucose_result.TabIndex = 7
        '
        'txt_p_glucose
        '
        Me.txt_p_glucose.AutoSize = True
        Me.txt_p_glucose.Location = New System.Drawing.Point(17, 22)
        Me.txt_p_glucose.Name = "txt_p_glucose"
        Me.txt_p_glucose.Size = New System.Drawing.Size(115, 21)
        Me.txt_p_glucose.TabIndex = 6
        Me.txt_p_glucose.Text = "Glucose(FBS)"
        Me.txt_p_glucose.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rs_ldl)
        Me.GroupBox2.Controls.Add(Me.rs_hdl)
        Me.GroupBox2.Controls.Add(Me.rs_triglyceride)
        Me.GroupBox2.Controls.Add(Me.rs_cholesterol)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txt_p_ldl)
        Me.GroupBox2.Controls.Add(Me.txt_ldl_result)
        Me.GroupBox2.Controls.Add(Me.txt_hdl_result)
        Me.GroupBox2.Controls.Add(Me.txt_triglyceride_result)
        Me.GroupBox2.Controls.Add(Me.txt_cholesterol_result)
        Me.GroupBox2.Controls.Add(Me.txt_p_triglyceride)
        Me.GroupBox2.Controls.Add(Me.txt_p_hdl)
        Me.GroupBox2.Controls.Add(Me.txt_p_cholesterol)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 117)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(551, 146)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ไขมัน"
        '
        'rs_ldl
        '
        Me.rs_ldl.AutoSize = True
        Me.rs_ldl.Location = New System.Drawing.Point(462, 89)
        Me.rs_ldl.Name = "rs_ldl"
        Me.rs_ldl.Size = New System.Drawing.Size(56, 17)
        Me.rs_ldl.TabIndex = 9
        Me.rs_ldl.Text = "Result :"
        '
        'rs_hdl
        '
        Me.rs_hdl.AutoSize = True
        Me.rs_hdl.Location = New System.Drawing.Point(462, 66)
        Me.rs_hdl.Name = "rs_hdl"
        Me.rs_hdl.Size = New System.Drawing.Size(56, 17)
        Me.rs_hdl.TabIndex = 9
        Me.rs_hdl.Text = "Result :"
        '
        'rs_triglyceride
        '
        Me.rs_triglyceride.AutoSize = True
        Me.rs_triglyceride.Location = New System.Drawing.Point(462, 43)
        Me.rs_triglyceride.Name = "rs_triglyceride"
        Me.rs_triglyceride.Size = New System.Drawing.Size(56, 17)
        Me.rs_triglyceride.TabIndex = 9
        Me.rs_triglyceride.Text = "Result :"
        '
        'rs_cholesterol
        '
        Me.rs_cholesterol.AutoSize = True
        Me.rs_cholesterol.Location = New System.Drawing.Point(462, 19)
        Me.rs_cholesterol.Name = "rs_cholesterol"
        Me.rs_cholesterol.Size = New System.Drawing.Size(56, 17)
        Me.rs_cholesterol.TabIndex = 9
        Me.rs_cholesterol.Text = "Result :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(365, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 17)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "< 150 mg/dl"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(365, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "> 35 mg/dl"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(365, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 17)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "< 200 mg/dl"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(365, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 17)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "< 200 mg/dl"
        '
        'txt_p_ldl
        '
        Me.txt_p_ldl.AutoSize = True
        Me.txt_p_ldl.Location = New System.Drawing.Point(17, 88)
        Me.txt_p_ldl.Name = "txt_p_ldl"
        Me.txt_p_ldl.Size = New System.Drawing.Size(53, 21)
        Me.txt_p_ldl.TabIndex = 6
        Me.txt_p_ldl.Text = "LDL"
        Me.txt_p_ldl.UseVisualStyleBackColor = True
        '
        'txt_ldl_result
        '
        Me.txt_ldl_result.Location = New System.Drawing.Point(174, 88)
        Me.txt_ldl_result.Name = "txt_ldl_result"
        Me.txt_ldl_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ldl_result.TabIndex = 7
        '
        'txt_hdl_result
        '
        Me.txt_hdl_result.Location = New System.Drawing.Point(174, 64)
        Me.txt_hdl_result.Name = "txt_hdl_result"
        Me.txt_hdl_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hdl_result.TabIndex = 7
        '
        'txt_triglyceride_result
        '
        Me.txt_triglyceride_result.Location = New System.Drawing.Point(174, 40)
        Me.txt_triglyceride_result.Name = "txt_triglyceride_result"
        Me.txt_triglyceride_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_triglyceride_result.TabIndex = 7
        '
        'txt_cholesterol_result
        '
        Me.txt_cholesterol_result.Location = New System.Drawing.Point(174, 16)
        Me.txt_cholesterol_result.Name = "txt_cholesterol_result"
        Me.txt_cholesterol_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_cholesterol_result.TabIndex = 7
        '
        'txt_p_triglyceride
        '
        Me.txt_p_triglyceride.AutoSize = True
        Me.txt_p_triglyceride.Location = New System.Drawing.Point(17, 42)
        Me.txt_p_triglyceride.Name = "txt_p_triglyceride"
        Me.txt_p_triglyceride.Size = New System.Drawing.Size(101, 21)
        Me.txt_p_triglyceride.TabIndex = 6
        Me.txt_p_triglyceride.Text = "Triglyceride"
        Me.txt_p_triglyceride.UseVisualStyleBackColor = True
        '
        'txt_p_hdl
        '
        Me.txt_p_hdl.AutoSize = True
        Me.txt_p_hdl.Location = New System.Drawing.Point(17, 65)
        Me.txt_p_hdl.Name = "txt_p_hdl"
        Me.txt_p_hdl.Size = New System.Drawing.Size(55, 21)
        Me.txt_p_hdl.TabIndex = 6
        Me.txt_p_hdl.Text = "HDL"
        Me.txt_p_hdl.UseVisualStyleBackColor = True
        '
        'txt_p_cholesterol
        '
        Me.txt_p_cholesterol.AutoSize = True
        Me.txt_p_cholesterol.Location = New System.Drawing.Point(17, 19)
        Me.txt_p_cholesterol.Name = "txt_p_cholesterol"
        Me.txt_p_cholesterol.Size = New System.Drawing.Size(98, 21)
        Me.txt_p_cholesterol.TabIndex = 6
        Me.txt_p_cholesterol.Text = "Cholesterol"
        Me.txt_p_cholesterol.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rs_uric)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txt_p_uric_acid)
        Me.GroupBox4.Controls.Add(Me.txt_uric_acid_result)
        Me.GroupBox4.Location = New System.Drawing.Point(22, 343)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(551, 49)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "เก๊าซ์"
        '
        'rs_uric
        '
        Me.rs_uric.AutoSize = True
        Me.rs_uric.Location = New System.Drawing.Point(462, 19)
        Me.rs_uric.Name = "rs_uric"
        Me.rs_uric.Size = New System.Drawing.Size(56, 17)
        Me.rs_uric.TabIndex = 9
        Me.rs_uric.Text = "Result :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(365, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 17)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "3 - 8 mg/dl"
        '
        'txt_p_uric_acid
        '
        Me.txt_p_uric_acid.AutoSize = True
        Me.txt_p_uric_acid.Location = New System.Drawing.Point(17, 19)
        Me.txt_p_uric_acid.Name = "txt_p_uric_acid"
        Me.txt_p_uric_acid.Size = New System.Drawing.Size(87, 21)
        Me.txt_p_uric_acid.TabIndex = 6
        Me.txt_p_uric_acid.Text = "Uric Acid "
        Me.txt_p_uric_acid.UseVisualStyleBackColor = True
        '
        'txt_uric_acid_result
        '
        Me.txt_uric_acid_result.Location = New System.Drawing.Point(174, 16)
        Me.txt_uric_acid_result.Name = "txt_uric_acid_result"
        Me.txt_uric_acid_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_uric_acid_result.TabIndex = 7
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSubmit.Location = New System.Drawing.Point(20, 454)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(63, 37)
        Me.btnSubmit.TabIndex = 9
        Me.btnSubmit.Text = "เลือก"
        Me.btnSubmit.ThemeName = "ControlDefault"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(1042, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 26)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "NORMAL RANGE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(382, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(191, 26)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "NORMAL RANGE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(851, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 26)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "RESULT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(191, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 26)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "RESULT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(675, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "TEST"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 26)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "TEST"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(486, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 39)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "BIOCHEMICAL"
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkAll.Location = New System.Drawing.Point(6, 45)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(162, 21)
        Me.chkAll.TabIndex = 17
        Me.chkAll.Text = "เลือกรายการตรวจทั้งหมด"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'DlgShowDiseaseBlue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1265, 605)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.MaximizeBox = False
        Me.Name = "DlgShowDiseaseBlue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
