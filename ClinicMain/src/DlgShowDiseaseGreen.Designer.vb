<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgShowDiseaseGreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.txt_p_gamma_gt = New System.Windows.Forms.CheckBox()
        Me.txt_p_psa = New System.Windows.Forms.CheckBox()
        Me.txt_p_ft4 = New System.Windows.Forms.CheckBox()
        Me.txt_p_ca_125 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_p_hbe_ab = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.rs_gamma_gt = New System.Windows.Forms.Label()
        Me.rs_psa = New System.Windows.Forms.Label()
        Me.rs_cea = New System.Windows.Forms.Label()
        Me.rs_afp = New System.Windows.Forms.Label()
        Me.rs_tsh = New System.Windows.Forms.Label()
        Me.rs_ft4 = New System.Windows.Forms.Label()
        Me.rs_ft3 = New System.Windows.Forms.Label()
        Me.rs_t4 = New System.Windows.Forms.Label()
        Me.rs_t3 = New System.Windows.Forms.Label()
        Me.rs_ca_125 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_gamma_gt_result = New System.Windows.Forms.TextBox()
        Me.txt_psa_result = New System.Windows.Forms.TextBox()
        Me.txt_ft4_result = New System.Windows.Forms.TextBox()
        Me.txt_ca_125_result = New System.Windows.Forms.TextBox()
        Me.txt_tsh_result = New System.Windows.Forms.TextBox()
        Me.txt_hbe_ab_result = New System.Windows.Forms.TextBox()
        Me.txt_t3_result = New System.Windows.Forms.TextBox()
        Me.txt_cea_result = New System.Windows.Forms.TextBox()
        Me.txt_hav_ab_result = New System.Windows.Forms.TextBox()
        Me.txt_ft3_result = New System.Windows.Forms.TextBox()
        Me.txt_rhumatoid_factor_result = New System.Windows.Forms.TextBox()
        Me.txt_hbs_ab_result = New System.Windows.Forms.TextBox()
        Me.txt_afp_result = New System.Windows.Forms.TextBox()
        Me.txt_hbe_ag_result = New System.Windows.Forms.TextBox()
        Me.txt_t4_result = New System.Windows.Forms.TextBox()
        Me.txt_hcv_ab_result = New System.Windows.Forms.TextBox()
        Me.txt_hbs_ag_result = New System.Windows.Forms.TextBox()
        Me.txt_hbc_ab_result = New System.Windows.Forms.TextBox()
        Me.txt_anti_hiv_result = New System.Windows.Forms.TextBox()
        Me.txt_p_afp = New System.Windows.Forms.CheckBox()
        Me.txt_syphilis_result = New System.Windows.Forms.TextBox()
        Me.txt_p_t4 = New System.Windows.Forms.CheckBox()
        Me.txt_p_hcv_ab = New System.Windows.Forms.CheckBox()
        Me.txt_p_cea = New System.Windows.Forms.CheckBox()
        Me.txt_vdrl_rpr_result = New System.Windows.Forms.TextBox()
        Me.txt_p_ft3 = New System.Windows.Forms.CheckBox()
        Me.txt_p_rhumatoid_factor = New System.Windows.Forms.CheckBox()
        Me.txt_p_tsh = New System.Windows.Forms.CheckBox()
        Me.txt_p_hbc_ab = New System.Windows.Forms.CheckBox()
        Me.txt_p_t3 = New System.Windows.Forms.CheckBox()
        Me.txt_p_hav_ab = New System.Windows.Forms.CheckBox()
        Me.txt_p_hbe_ag = New System.Windows.Forms.CheckBox()
        Me.txt_p_hbs_ab = New System.Windows.Forms.CheckBox()
        Me.txt_p_hbs_ag = New System.Windows.Forms.CheckBox()
        Me.txt_p_syphilis = New System.Windows.Forms.CheckBox()
        Me.txt_p_anti_hiv = New System.Windows.Forms.CheckBox()
        Me.txt_p_vdrl_rpr = New System.Windows.Forms.CheckBox()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.btnSubmit)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(9, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 502)
        Me.Panel1.TabIndex = 9
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkAll)
        Me.GroupBox5.Controls.Add(Me.txt_p_gamma_gt)
        Me.GroupBox5.Controls.Add(Me.txt_p_psa)
        Me.GroupBox5.Controls.Add(Me.txt_p_ft4)
        Me.GroupBox5.Controls.Add(Me.txt_p_ca_125)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.txt_p_hbe_ab)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.rs_gamma_gt)
        Me.GroupBox5.Controls.Add(Me.rs_psa)
        Me.GroupBox5.Controls.Add(Me.rs_cea)
        Me.GroupBox5.Controls.Add(Me.rs_afp)
        Me.GroupBox5.Controls.Add(Me.rs_tsh)
        Me.GroupBox5.Controls.Add(Me.rs_ft4)
        Me.GroupBox5.Controls.Add(Me.rs_ft3)
        Me.GroupBox5.Controls.Add(Me.rs_t4)
        Me.GroupBox5.Controls.Add(Me.rs_t3)
        Me.GroupBox5.Controls.Add(Me.rs_ca_125)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txt_gamma_gt_result)
        Me.GroupBox5.Controls.Add(Me.txt_psa_result)
        Me.GroupBox5.Controls.Add(Me.txt_ft4_result)
        Me.GroupBox5.Controls.Add(Me.txt_ca_125_result)
        Me.GroupBox5.Controls.Add(Me.txt_tsh_result)
        Me.GroupBox5.Controls.Add(Me.txt_hbe_ab_result)
        Me.GroupBox5.Controls.Add(Me.txt_t3_result)
        Me.GroupBox5.Controls.Add(Me.txt_cea_result)
        Me.GroupBox5.Controls.Add(Me.txt_hav_ab_result)
        Me.GroupBox5.Controls.Add(Me.txt_ft3_result)
        Me.GroupBox5.Controls.Add(Me.txt_rhumatoid_factor_result)
        Me.GroupBox5.Controls.Add(Me.txt_hbs_ab_result)
        Me.GroupBox5.Controls.Add(Me.txt_afp_result)
        Me.GroupBox5.Controls.Add(Me.txt_hbe_ag_result)
        Me.GroupBox5.Controls.Add(Me.txt_t4_result)
        Me.GroupBox5.Controls.Add(Me.txt_hcv_ab_result)
        Me.GroupBox5.Controls.Add(Me.txt_hbs_ag_result)
        Me.GroupBox5.Controls.Add(Me.txt_hbc_ab_result)
        Me.GroupBox5.Controls.Add(Me.txt_anti_hiv_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_afp)
        Me.GroupBox5.Controls.Add(Me.txt_syphilis_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_t4)
        Me.GroupBox5.Controls.Add(Me.txt_p_hcv_ab)
        Me.GroupBox5.Controls.Add(Me.txt_p_cea)
        Me.GroupBox5.Controls.Add(Me.txt_vdrl_rpr_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_ft3)
        Me.GroupBox5.Controls.Add(Me.txt_p_rhumatoid_factor)
        Me.GroupBox5.Controls.Add(Me.txt_p_tsh)
        Me.GroupBox5.Controls.Add(Me.txt_p_hbc_ab)
        Me.GroupBox5.Controls.Add(Me.txt_p_t3)
        Me.GroupBox5.Controls.Add(Me.txt_p_hav_ab)
        Me.GroupBox5.Controls.Add(Me.txt_p_hbe_ag)
        Me.GroupBox5.Controls.Add(Me.txt_p_hbs_ab)
        Me.GroupBox5.Controls.Add(Me.txt_p_hbs_ag)
        Me.GroupBox5.Controls.Add(Me.txt_p_syphilis)
        Me.GroupBox5.Controls.Add(Me.txt_p_anti_hiv)
        Me.GroupBox5.Controls.Add(Me.txt_p_vdrl_rpr)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(20, 43)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1213, 405)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(0, 0)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(85, 21)
        Me.chkAll.TabIndex = 15
        Me.chkAll.Text = "Check All"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'txt_p_gamma_gt
        '
        Me.txt_p_gamma_gt.AutoSize = True
        Me.txt_p_gamma_gt.Location = New System.Drawing.Point(660, 220)
        Me.txt_p_gamma_gt.Name = "txt_p_gamma_gt"
        Me.txt_p_gamma_gt.Size = New System.Drawing.Size(101, 21)
        Me.txt_p_gamma_gt.TabIndex = 6
        Me.txt_p_gamma_gt.Text = "Gamma-GT"
        Me.txt_p_gamma_gt.UseVisualStyleBackColor = True
        '
        'txt_p_psa
        '
        Me.txt_p_psa.AutoSize = True
        Me.txt_p_psa.Location = New System.Drawing.Point(660, 196)
        Me.txt_p_psa.Name = "txt_p_psa"
        Me.txt_p_psa.Size = New System.Drawing.Size(54, 21)
        Me.txt_p_psa.TabIndex = 6
        Me.txt_p_psa.Text = "PSA"
        Me.txt_p_psa.UseVisualStyleBackColor = True
        '
        'txt_p_ft4
        '
        Me.txt_p_ft4.AutoSize = True
        Me.txt_p_ft4.Location = New System.Drawing.Point(660, 100)
        Me.txt_p_ft4.Name = "txt_p_ft4"
        Me.txt_p_ft4.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_ft4.TabIndex = 6
        Me.txt_p_ft4.Text = "FT4"
        Me.txt_p_ft4.UseVisualStyleBackColor = True
        '
        'txt_p_ca_125
        '
        Me.txt_p_ca_125.AutoSize = True
        Me.txt_p_ca_125.Location = New System.Drawing.Point(17, 296)
        Me.txt_p_ca_125.Name = "txt_p_ca_125"
        Me.txt_p_ca_125.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_ca_125.TabIndex = 6
        Me.txt_p_ca_125.Text = "CA-125"
        Me.txt_p_ca_125.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1011, 221)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "0 - 55U/L"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(1011, 197)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 17)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "0 - 4 ng/ml"
        '
        'txt_p_hbe_ab
        '
        Me.txt_p_hbe_ab.AutoSize = True
        Me.txt_p_hbe_ab.Location = New System.Drawing.Point(17, 200)
        Me.txt_p_hbe_ab.Name = "txt_p_hbe_ab"
        Me.txt_p_hbe_ab.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_hbe_ab.TabIndex = 6
        Me.txt_p_hbe_ab.Text = "Hbe Ab"
        Me.txt_p_hbe_ab.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1011, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 17)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "0 - 1 ng/dL"
        '
        'rs_gamma_gt
        '
        Me.rs_gamma_gt.AutoSize = True
        Me.rs_gamma_gt.Location = New System.Drawing.Point(1147, 221)
        Me.rs_gamma_gt.Name = "rs_gamma_gt"
        Me.rs_gamma_gt.Size = New System.Drawing.Size(43, 17)
        Me.rs_gamma_gt.TabIndex = 8
        Me.rs_gamma_gt.Text = "result"
        '
        'rs_psa
        '
        Me.rs_psa.AutoSize = True
        Me.rs_psa.Location = New System.Drawing.Point(1147, 198)
        Me.rs_psa.Name = "rs_psa"
        Me.rs_psa.Size = New System.Drawing.Size(43, 17)
        Me.rs_psa.TabIndex = 8
        Me.rs_psa.Text = "result"
        '
        'rs_cea
        '
        Me.rs_cea.AutoSize = True
        Me.rs_cea.Location = New System.Drawing.Point(1147, 173)
        Me.rs_cea.Name = "rs_cea"
        Me.rs_cea.Size = New System.Drawing.Size(43, 17)
        Me.rs_cea.TabIndex = 8
        Me.rs_cea.Text = "result"
        '
        'rs_afp
        '
        Me.rs_afp.AutoSize = True
        Me.rs_afp.Location = New System.Drawing.Point(1147, 149)
        Me.rs_afp.Name = "rs_afp"
        Me.rs_afp.Size = New System.Drawing.Size(43, 17)
        Me.rs_afp.TabIndex = 8
        Me.rs_afp.Text = "result"
        '
        'rs_tsh
        '
        Me.rs_tsh.AutoSize = True
        Me.rs_tsh.Location = New System.Drawing.Point(1147, 125)
        Me.rs_tsh.Name = "rs_tsh"
        Me.rs_tsh.Size = New System.Drawing.Size(43, 17)
        Me.rs_tsh.TabIndex = 8
        Me.rs_tsh.Text = "result"
        '
        'rs_ft4
        '
        Me.rs_ft4.AutoSize = True
        Me.rs_ft4.Location = New System.Drawing.Point(1147, 101)
        Me.rs_ft4.Name = "rs_ft4"
        Me.rs_ft4.Size = New System.Drawing.Size(43, 17)
        Me.rs_ft4.TabIndex = 8
        Me.rs_ft4.Text = "result"
        '
        'rs_ft3
        '
        Me.rs_ft3.AutoSize = True
        Me.rs_ft3.Location = New System.Drawing.Point(1147, 77)
        Me.rs_ft3.Name = "rs_ft3"
        Me.rs_ft3.Size = New System.Drawing.Size(43, 17)
        Me.rs_ft3.TabIndex = 8
        Me.rs_ft3.Text = "result"
        '
        'rs_t4
        '
        Me.rs_t4.AutoSize = True
        Me.rs_t4.Location = New System.Drawing.Point(1147, 53)
        Me.rs_t4.Name = "rs_t4"
        Me.rs_t4.Size = New System.Drawing.Size(43, 17)
        Me.rs_t4.TabIndex = 8
        Me.rs_t4.Text = "result"
        '
        'rs_t3
        '
        Me.rs_t3.AutoSize = True
        Me.rs_t3.Location = New System.Drawing.Point(1147, 29)
        Me.rs_t3.Name = "rs_t3"
        Me.rs_t3.Size = New System.Drawing.Size(43, 17)
        Me.rs_t3.TabIndex = 8
        Me.rs_t3.Text = "result"
        '
        'rs_ca_125
        '
        Me.rs_ca_125.AutoSize = True
        Me.rs_ca_125.Location = New System.Drawing.Point(487, 297)
        Me.rs_ca_125.Name = "rs_ca_125"
        Me.rs_ca_125.Size = New System.Drawing.Size(43, 17)
        Me.rs_ca_125.TabIndex = 8
        Me.rs_ca_125.Text = "result"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(391, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 17)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "0 - 35 U/ml"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1011, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 17)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "0 - 4 ng/ml"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1011, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 17)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "1 - 3 pg/ml"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1011, 149)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 17)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "0 - 10 ng/ml"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1011, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 17)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "4 - 12 ug/dl"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1011, 125)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 17)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "0 - 4 uIU/ml"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1011, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "1 - 2 mg/ml"
        '
        'txt_gamma_gt_result
        '
        Me.txt_gamma_gt_result.Location = New System.Drawing.Point(817, 218)
        Me.txt_gamma_gt_result.Name = "txt_gamma_gt_result"
        Me.txt_gamma_gt_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_gamma_gt_result.TabIndex = 7
        '
        'txt_psa_result
        '
        Me.txt_psa_result.Location = New System.Drawing.Point(817, 194)
        Me.txt_psa_result.Name = "txt_psa_result"
        Me.txt_psa_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_psa_result.TabIndex = 7
        '
        'txt_ft4_result
        '
        Me.txt_ft4_result.Location = New System.Drawing.Point(817, 98)
        Me.txt_ft4_result.Name = "txt_ft4_result"
        Me.txt_ft4_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ft4_result.TabIndex = 7
        '
        'txt_ca_125_result
        '
        Me.txt_ca_125_result.Location = New System.Drawing.Point(184, 294)
        Me.txt_ca_125_result.Name = "txt_ca_125_result"
        Me.txt_ca_125_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ca_125_result.TabIndex = 7
        '
        'txt_tsh_result
        '
        Me.txt_tsh_result.Location = New System.Drawing.Point(817, 122)
        Me.txt_tsh_result.Name = "txt_tsh_result"
        Me.txt_tsh_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_tsh_result.TabIndex = 7
        '
        'txt_hbe_ab_result
        '
        Me.txt_hbe_ab_result.Location = New System.Drawing.Point(184, 198)
        Me.txt_hbe_ab_result.Name = "txt_hbe_ab_result"
        Me.txt_hbe_ab_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hbe_ab_result.TabIndex = 7
        '
        'txt_t3_result
        '
        Me.txt_t3_result.Location = New System.Drawing.Point(817, 26)
        Me.txt_t3_result.Name = "txt_t3_result"
        Me.txt_t3_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_t3_result.TabIndex = 7
        '
        'txt_cea_result
        '
        Me.txt_cea_result.Location = New System.Drawing.Point(817, 170)
        Me.txt_cea_result.Name = "txt_cea_result"
        Me.txt_cea_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_cea_result.TabIndex = 7
        '
        'txt_hav_ab_result
        '
        Me.txt_hav_ab_result.Location = New System.Drawing.Point(184, 222)
        Me.txt_hav_ab_result.Name = "txt_hav_ab_result"
        Me.txt_hav_ab_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hav_ab_result.TabIndex = 7
        '
        'txt_ft3_result
        '
        Me.txt_ft3_result.Location = New System.Drawing.Point(817, 74)
        Me.txt_ft3_result.Name = "txt_ft3_result"
        Me.txt_ft3_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ft3_result.TabIndex = 7
        '
        'txt_rhumatoid_factor_result
        '
        Me.txt_rhumatoid_factor_result.Location = New System.Drawing.Point(184, 270)
        Me.txt_rhumatoid_factor_result.Name = "txt_rhumatoid_factor_result"
        Me.txt_rhumatoid_factor_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rhumatoid_factor_result.TabIndex = 7
        '
        'txt_hbs_ab_result
        '
        Me.txt_hbs_ab_result.Location = New System.Drawing.Point(184, 126)
        Me.txt_hbs_ab_result.Name = "txt_hbs_ab_result"
        Me.txt_hbs_ab_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hbs_ab_result.TabIndex = 7
        '
        'txt_afp_result
        '
        Me.txt_afp_result.Location = New System.Drawing.Point(817, 146)
        Me.txt_afp_result.Name = "txt_afp_result"
        Me.txt_afp_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_afp_result.TabIndex = 7
        '
        'txt_hbe_ag_result
        '
        Me.txt_hbe_ag_result.Location = New System.Drawing.Point(184, 174)
        Me.txt_hbe_ag_result.Name = "txt_hbe_ag_result"
        Me.txt_hbe_ag_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hbe_ag_result.TabIndex = 7
        '
        'txt_t4_result
        '
        Me.txt_t4_result.Location = New System.Drawing.Point(817, 50)
        Me.txt_t4_result.Name = "txt_t4_result"
        Me.txt_t4_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_t4_result.TabIndex = 7
        '
        'txt_hcv_ab_result
        '
        Me.txt_hcv_ab_result.Location = New System.Drawing.Point(184, 246)
        Me.txt_hcv_ab_result.Name = "txt_hcv_ab_result"
        Me.txt_hcv_ab_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hcv_ab_result.TabIndex = 7
        '
        'txt_hbs_ag_result
        '
        Me.txt_hbs_ag_result.Location = New System.Drawing.Point(184, 102)
        Me.txt_hbs_ag_result.Name = "txt_hbs_ag_result"
        Me.txt_hbs_ag_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hbs_ag_result.TabIndex = 7
        '
        'txt_hbc_ab_result
        '
        Me.txt_hbc_ab_result.Location = New System.Drawing.Point(184, 150)
        Me.txt_hbc_ab_result.Name = "txt_hbc_ab_result"
        Me.txt_hbc_ab_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hbc_ab_result.TabIndex = 7
        '
        'txt_anti_hiv_result
        '
        Me.txt_anti_hiv_result.Location = New System.Drawing.Point(184, 78)
        Me.txt_anti_hiv_result.Name = "txt_anti_hiv_result"
        Me.txt_anti_hiv_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_anti_hiv_result.TabIndex = 7
        '
        'txt_p_afp
        '
        Me.txt_p_afp.AutoSize = True
        Me.txt_p_afp.Location = New System.Drawing.Point(660, 148)
        Me.txt_p_afp.Name = "txt_p_afp"
        Me.txt_p_afp.Size = New System.Drawing.Size(53, 21)
        Me.txt_p_afp.TabIndex = 6
        Me.txt_p_afp.Text = "AFP"
        Me.txt_p_afp.UseVisualStyleBackColor = True
        '
        'txt_syphilis_result
        '
        Me.txt_syphilis_result.Location = New System.Drawing.Point(184, 53)
        Me.txt_syphilis_result.Name = "txt_syphilis_result"
        Me.txt_syphilis_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_syphilis_result.TabIndex = 7
        '
        'txt_p_t4
        '
        Me.txt_p_t4.AutoSize = True
        Me.txt_p_t4.Location = New System.Drawing.Point(660, 52)
        Me.txt_p_t4.Name = "txt_p_t4"
        Me.txt_p_t4.Size = New System.Drawing.Size(44, 21)
        Me.txt_p_t4.TabIndex = 6
        Me.txt_p_t4.Text = "T4"
        Me.txt_p_t4.UseVisualStyleBackColor = True
        '
        'txt_p_hcv_ab
        '
        Me.txt_p_hcv_ab.AutoSize = True
        Me.txt_p_hcv_ab.Location = New System.Drawing.Point(17, 248)
        Me.txt_p_hcv_ab.Name = "txt_p_hcv_ab"
        Me.txt_p_hcv_ab.Size = New System.Drawing.Size(76, 21)
        Me.txt_p_hcv_ab.TabIndex = 6
        Me.txt_p_hcv_ab.Text = "HCV Ab"
        Me.txt_p_hcv_ab.UseVisualStyleBackColor = True
        '
        'txt_p_cea
        '
        Me.txt_p_cea.AutoSize = True
        Me.txt_p_cea.Location = New System.Drawing.Point(661, 172)
        Me.txt_p_cea.Name = "txt_p_cea"
        Me.txt_p_cea.Size = New System.Drawing.Size(54, 21)
        Me.txt_p_cea.TabIndex = 6
        Me.txt_p_cea.Text = "CEA"
        Me.txt_p_cea.UseVisualStyleBackColor = True
        '
        'txt_vdrl_rpr_result
        '
        Me.txt_vdrl_rpr_result.Location = New System.Drawing.Point(184, 29)
        Me.txt_vdrl_rpr_result.Name = "txt_vdrl_rpr_result"
        Me.txt_vdrl_rpr_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_vdrl_rpr_result.TabIndex = 7
        '
        'txt_p_ft3
        '
        Me.txt_p_ft3.AutoSize = True
        Me.txt_p_ft3.Location = New System.Drawing.Point(661, 76)
        Me.txt_p_ft3.Name = "txt_p_ft3"
        Me.txt_p_ft3.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_ft3.TabIndex = 6
        Me.txt_p_ft3.Text = "FT3"
        Me.txt_p_ft3.UseVisualStyleBackColor = True
        '
        'txt_p_rhumatoid_factor
        '
        Me.txt_p_rhumatoid_factor.AutoSize = True
        Me.txt_p_rhumatoid_factor.Location = New System.Drawing.Point(18, 272)
        Me.txt_p_rhumatoid_factor.Name = "txt_p_rhumatoid_factor"
        Me.txt_p_rhumatoid_factor.Size = New System.Drawing.Size(170, 21)
        Me.txt_p_rhumatoid_factor.TabIndex = 6
        Me.txt_p_rhumatoid_factor.Text = "RHUMATOID FACTOR"
        Me.txt_p_rhumatoid_factor.UseVisualStyleBackColor = True
        '
        'txt_p_tsh
        '
        Me.txt_p_tsh.AutoSize = True
        Me.txt_p_tsh.Location = New System.Drawing.Point(660, 124)
        Me.txt_p_tsh.Name = "txt_p_tsh"
        Me.txt_p_tsh.Size = New System.Drawing.Size(55, 21)
        Me.txt_p_tsh.TabIndex = 6
        Me.txt_p_tsh.Text = "TSH"
        Me.txt_p_tsh.UseVisualStyleBackColor = True
        '
        'txt_p_hbc_ab
        '
        Me.txt_p_hbc_ab.AutoSize = True
        Me.txt_p_hbc_ab.Location = New System.Drawing.Point(17, 152)
        Me.txt_p_hbc_ab.Name = "txt_p_hbc_ab"
        Me.txt_p_hbc_ab.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_hbc_ab.TabIndex = 6
        Me.txt_p_hbc_ab.Text = "HBc Ab"
        Me.txt_p_hbc_ab.UseVisualStyleBackColor = True
        '
        'txt_p_t3
        '
        Me.txt_p_t3.AutoSize = True
        Me.txt_p_t3.Location = New System.Drawing.Point(660, 28)
        Me.txt_p_t3.Name = "txt_p_t3"
        Me.txt_p_t3.Size = New System.Drawing.Size(44, 21)
        Me.txt_p_t3.TabIndex = 6
        Me.txt_p_t3.Text = "T3"
        Me.txt_p_t3.UseVisualStyleBackColor = True
        '
        'txt_p_hav_ab
        '
        Me.txt_p_hav_ab.AutoSize = True
        Me.txt_p_hav_ab.Location = New System.Drawing.Point(17, 224)
        Me.txt_p_hav_ab.Name = "txt_p_hav_ab"
        Me.txt_p_hav_ab.Size = New System.Drawing.Size(76, 21)
        Me.txt_p_hav_ab.TabIndex = 6
        Me.txt_p_hav_ab.Text = "HAV Ab"
        Me.txt_p_hav_ab.UseVisualStyleBackColor = True
        '
        'txt_p_hbe_ag
        '
        Me.txt_p_hbe_ag.AutoSize = True
        Me.txt_p_hbe_ag.Location = New System.Drawing.Point(18, 176)
        Me.txt_p_hbe_ag.Name = "txt_p_hbe_ag"
        Me.txt_p_hbe_ag.Size = New System.Drawing.Size(75, 21)
        Me.txt_p_hbe_ag.TabIndex = 6
        Me.txt_p_hbe_ag.Text = "HBe Ag"
        Me.txt_p_hbe_ag.UseVisualStyleBackColor = True
        '
        'txt_p_hbs_ab
        '
        Me.txt_p_hbs_ab.AutoSize = True
        Me.txt_p_hbs_ab.Location = New System.Drawing.Point(17, 128)
        Me.txt_p_hbs_ab.Name = "txt_p_hbs_ab"
        Me.txt_p_hbs_ab.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_hbs_ab.TabIndex = 6
        Me.txt_p_hbs_ab.Text = "HBs Ab"
        Me.txt_p_hbs_ab.UseVisualStyleBackColor = True
        '
        'txt_p_hbs_ag
        '
        Me.txt_p_hbs_ag.AutoSize = True
        Me.txt_p_hbs_ag.Location = New System.Drawing.Point(17, 104)
        Me.txt_p_hbs_ag.Name = "txt_p_hbs_ag"
        Me.txt_p_hbs_ag.Size = New System.Drawing.Size(74, 21)
        Me.txt_p_hbs_ag.TabIndex = 6
        Me.txt_p_hbs_ag.Text = "HBs Ag"
        Me.txt_p_hbs_ag.UseVisualStyleBackColor = True
        '
        'txt_p_syphilis
        '
        Me.txt_p_syphilis.AutoSize = True
        Me.txt_p_syphilis.Location = New System.Drawing.Point(17, 55)
        Me.txt_p_syphilis.Name = "txt_p_syphilis"
        Me.txt_p_syphilis.Size = New System.Drawing.Size(75, 21)
        Me.txt_p_syphilis.TabIndex = 6
        Me.txt_p_syphilis.Text = "Syphilis"
        Me.txt_p_syphilis.UseVisualStyleBackColor = True
        '
        'txt_p_anti_hiv
        '
        Me.txt_p_anti_hiv.AutoSize = True
        Me.txt_p_anti_hiv.Location = New System.Drawing.Point(17, 80)
        Me.txt_p_anti_hiv.Name = "txt_p_anti_hiv"
        Me.txt_p_anti_hiv.Size = New System.Drawing.Size(85, 21)
        Me.txt_p_anti_hiv.TabIndex = 6
        Me.txt_p_anti_hiv.Text = "ANTI-HIV"
        Me.txt_p_anti_hiv.UseVisualStyleBackColor = True
        '
        'txt_p_vdrl_rpr
        '
        Me.txt_p_vdrl_rpr.AutoSize = True
        Me.txt_p_vdrl_rpr.Location = New System.Drawing.Point(17, 31)
        Me.txt_p_vdrl_rpr.Name = "txt_p_vdrl_rpr"
        Me.txt_p_vdrl_rpr.Size = New System.Drawing.Size(97, 21)
        Me.txt_p_vdrl_rpr.TabIndex = 6
        Me.txt_p_vdrl_rpr.Text = "VDRL/RPR"
        Me.txt_p_vdrl_rpr.UseVisualStyleBackColor = True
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
        Me.Label7.Location = New System.Drawing.Point(1042, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 26)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "NORMAL RANGE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(382, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(191, 26)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "NORMAL RANGE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(832, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 26)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "RESULT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(212, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 26)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "RESULT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(675, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "TEST"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 26)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "TEST"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(489, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 39)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "IMMUNOLOGY"
        '
        'DlgShowDiseaseGreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1294, 565)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.MaximizeBox = False
        Me.Name = "DlgShowDiseaseGreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DlgShowDiseaseGreen"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_p_hbe_ab As System.Windows.Forms.CheckBox
    Friend WithEvents txt_hbe_ab_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hbs_ab_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hbe_ag_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hbs_ag_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hbc_ab_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_anti_hiv_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_syphilis_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_vdrl_rpr_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_hbc_ab As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hbe_ag As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hbs_ab As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hbs_ag As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_syphilis As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_anti_hiv As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_vdrl_rpr As System.Windows.Forms.CheckBox
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_p_psa As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_ft4 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_ca_125 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_psa_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_ft4_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_ca_125_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_tsh_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_t3_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_cea_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hav_ab_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_ft3_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_rhumatoid_factor_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_afp_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_t4_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_hcv_ab_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_afp As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_t4 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hcv_ab As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_cea As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_ft3 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_rhumatoid_factor As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_tsh As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_t3 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hav_ab As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_gamma_gt As System.Windows.Forms.CheckBox
    Friend WithEvents txt_gamma_gt_result As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents rs_ca_125 As System.Windows.Forms.Label
    Friend WithEvents rs_gamma_gt As System.Windows.Forms.Label
    Friend WithEvents rs_psa As System.Windows.Forms.Label
    Friend WithEvents rs_cea As System.Windows.Forms.Label
    Friend WithEvents rs_afp As System.Windows.Forms.Label
    Friend WithEvents rs_tsh As System.Windows.Forms.Label
    Friend WithEvents rs_ft4 As System.Windows.Forms.Label
    Friend WithEvents rs_ft3 As System.Windows.Forms.Label
    Friend WithEvents rs_t4 As System.Windows.Forms.Label
    Friend WithEvents rs_t3 As System.Windows.Forms.Label
End Class
