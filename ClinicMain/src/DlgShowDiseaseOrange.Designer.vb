<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgShowDiseaseOrange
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
        Me.txt_p_mucous = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_p_fugus_yeast = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_p_morphine = New System.Windows.Forms.CheckBox()
        Me.txt_p_rbc_hpf = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.txt_p_amoprhus = New System.Windows.Forms.CheckBox()
        Me.txt_morphine_result = New System.Windows.Forms.TextBox()
        Me.txt_fugus_yeast_result = New System.Windows.Forms.TextBox()
        Me.txt_amoprhus_result = New System.Windows.Forms.TextBox()
        Me.txt_mucous_result = New System.Windows.Forms.TextBox()
        Me.txt_pregnancy_test_result = New System.Windows.Forms.TextBox()
        Me.txt_rbc_hpf_result = New System.Windows.Forms.TextBox()
        Me.txt_cast_lpf_result = New System.Windows.Forms.TextBox()
        Me.txt_thc_result = New System.Windows.Forms.TextBox()
        Me.txt_squarmous_result = New System.Windows.Forms.TextBox()
        Me.txt_bacteria_result = New System.Windows.Forms.TextBox()
        Me.txt_bladder_epithelial_result = New System.Windows.Forms.TextBox()
        Me.txt_protein_result = New System.Windows.Forms.TextBox()
        Me.txt_metamphetamine_result = New System.Windows.Forms.TextBox()
        Me.txt_wbc_hpf_result = New System.Windows.Forms.TextBox()
        Me.txt_crystal_hpf_result = New System.Windows.Forms.TextBox()
        Me.txt_renal_epithelial_result = New System.Windows.Forms.TextBox()
        Me.txt_ph_result = New System.Windows.Forms.TextBox()
        Me.txt_sugar_result = New System.Windows.Forms.TextBox()
        Me.txt_specific_gravity_result = New System.Windows.Forms.TextBox()
        Me.txt_p_metamphetamine = New System.Windows.Forms.CheckBox()
        Me.txt_appearance_result = New System.Windows.Forms.TextBox()
        Me.txt_p_crystal_hpf = New System.Windows.Forms.CheckBox()
        Me.txt_p_renal_epithelial = New System.Windows.Forms.CheckBox()
        Me.txt_p_thc = New System.Windows.Forms.CheckBox()
        Me.txt_color_result = New System.Windows.Forms.TextBox()
        Me.txt_p_bacteria = New System.Windows.Forms.CheckBox()
        Me.txt_p_bladder_epithelial = New System.Windows.Forms.CheckBox()
        Me.txt_p_pregnancy_test = New System.Windows.Forms.CheckBox()
        Me.txt_p_sugar = New System.Windows.Forms.CheckBox()
        Me.txt_p_cast_lpf = New System.Windows.Forms.CheckBox()
        Me.txt_p_squarmous = New System.Windows.Forms.CheckBox()
        Me.txt_p_wbc_hpf = New System.Windows.Forms.CheckBox()
        Me.txt_p_protein = New System.Windows.Forms.CheckBox()
        Me.txt_p_ph = New System.Windows.Forms.CheckBox()
        Me.txt_p_appearance = New System.Windows.Forms.CheckBox()
        Me.txt_p_specific_gravity = New System.Windows.Forms.CheckBox()
        Me.txt_p_color = New System.Windows.Forms.CheckBox()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_p_mucous
        '
        Me.txt_p_mucous.AutoSize = True
        Me.txt_p_mucous.Location = New System.Drawing.Point(17, 296)
        Me.txt_p_mucous.Name = "txt_p_mucous"
        Me.txt_p_mucous.Size = New System.Drawing.Size(87, 21)
        Me.txt_p_mucous.TabIndex = 6
        Me.txt_p_mucous.Text = "MUCOUS"
        Me.txt_p_mucous.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(489, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(302, 39)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "URINE ANALYSIS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(860, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 26)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "RESULT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(306, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 26)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "RESULT"
        '
        'txt_p_fugus_yeast
        '
        Me.txt_p_fugus_yeast.AutoSize = True
        Me.txt_p_fugus_yeast.Location = New System.Drawing.Point(660, 100)
        Me.txt_p_fugus_yeast.Name = "txt_p_fugus_yeast"
        Me.txt_p_fugus_yeast.Size = New System.Drawing.Size(134, 21)
        Me.txt_p_fugus_yeast.TabIndex = 6
        Me.txt_p_fugus_yeast.Text = "FUNGUS,YEAST"
        Me.txt_p_fugus_yeast.UseVisualStyleBackColor = True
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
        'txt_p_morphine
        '
        Me.txt_p_morphine.AutoSize = True
        Me.txt_p_morphine.Location = New System.Drawing.Point(660, 196)
        Me.txt_p_morphine.Name = "txt_p_morphine"
        Me.txt_p_morphine.Size = New System.Drawing.Size(100, 21)
        Me.txt_p_morphine.TabIndex = 6
        Me.txt_p_morphine.Text = "MORPHINE"
        Me.txt_p_morphine.UseVisualStyleBackColor = True
        '
        'txt_p_rbc_hpf
        '
        Me.txt_p_rbc_hpf.AutoSize = True
        Me.txt_p_rbc_hpf.Location = New System.Drawing.Point(17, 200)
        Me.txt_p_rbc_hpf.Name = "txt_p_rbc_hpf"
        Me.txt_p_rbc_hpf.Size = New System.Drawing.Size(86, 21)
        Me.txt_p_rbc_hpf.TabIndex = 6
        Me.txt_p_rbc_hpf.Text = "RBC/HPF"
        Me.txt_p_rbc_hpf.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.btnSubmit)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(9, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 502)
        Me.Panel1.TabIndex = 11
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkAll)
        Me.GroupBox5.Controls.Add(Me.txt_p_morphine)
        Me.GroupBox5.Controls.Add(Me.txt_p_fugus_yeast)
        Me.GroupBox5.Controls.Add(Me.txt_p_amoprhus)
        Me.GroupBox5.Controls.Add(Me.txt_p_mucous)
        Me.GroupBox5.Controls.Add(Me.txt_p_rbc_hpf)
        Me.GroupBox5.Controls.Add(Me.txt_morphine_result)
        Me.GroupBox5.Controls.Add(Me.txt_fugus_yeast_result)
        Me.GroupBox5.Controls.Add(Me.txt_amoprhus_result)
        Me.GroupBox5.Controls.Add(Me.txt_mucous_result)
        Me.GroupBox5.Controls.Add(Me.txt_pregnancy_test_result)
        Me.GroupBox5.Controls.Add(Me.txt_rbc_hpf_result)
        Me.GroupBox5.Controls.Add(Me.txt_cast_lpf_result)
        Me.GroupBox5.Controls.Add(Me.txt_thc_result)
        Me.GroupBox5.Controls.Add(Me.txt_squarmous_result)
        Me.GroupBox5.Controls.Add(Me.txt_bacteria_result)
        Me.GroupBox5.Controls.Add(Me.txt_bladder_epithelial_result)
        Me.GroupBox5.Controls.Add(Me.txt_protein_result)
        Me.GroupBox5.Controls.Add(Me.txt_metamphetamine_result)
        Me.GroupBox5.Controls.Add(Me.txt_wbc_hpf_result)
        Me.GroupBox5.Controls.Add(Me.txt_crystal_hpf_result)
        Me.GroupBox5.Controls.Add(Me.txt_renal_epithelial_result)
        Me.GroupBox5.Controls.Add(Me.txt_ph_result)
        Me.GroupBox5.Controls.Add(Me.txt_sugar_result)
        Me.GroupBox5.Controls.Add(Me.txt_specific_gravity_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_metamphetamine)
        Me.GroupBox5.Controls.Add(Me.txt_appearance_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_crystal_hpf)
        Me.GroupBox5.Controls.Add(Me.txt_p_renal_epithelial)
        Me.GroupBox5.Controls.Add(Me.txt_p_thc)
        Me.GroupBox5.Controls.Add(Me.txt_color_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_bacteria)
        Me.GroupBox5.Controls.Add(Me.txt_p_bladder_epithelial)
        Me.GroupBox5.Controls.Add(Me.txt_p_pregnancy_test)
        Me.GroupBox5.Controls.Add(Me.txt_p_sugar)
        Me.GroupBox5.Controls.Add(Me.txt_p_cast_lpf)
        Me.GroupBox5.Controls.Add(Me.txt_p_squarmous)
        Me.GroupBox5.Controls.Add(Me.txt_p_wbc_hpf)
        Me.GroupBox5.Controls.Add(Me.txt_p_protein)
        Me.GroupBox5.Controls.Add(Me.txt_p_ph)
        Me.GroupBox5.Controls.Add(Me.txt_p_appearance)
        Me.GroupBox5.Controls.Add(Me.txt_p_specific_gravity)
        Me.GroupBox5.Controls.Add(Me.txt_p_color)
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
        Me.chkAll.TabIndex = 14
        Me.chkAll.Text = "Check All"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'txt_p_amoprhus
        '
        Me.txt_p_amoprhus.AutoSize = True
        Me.txt_p_amoprhus.Location = New System.Drawing.Point(17, 321)
        Me.txt_p_amoprhus.Name = "txt_p_amoprhus"
        Me.txt_p_amoprhus.Size = New System.Drawing.Size(106, 21)
        Me.txt_p_amoprhus.TabIndex = 6
        Me.txt_p_amoprhus.Text = "AMORPHUS"
        Me.txt_p_amoprhus.UseVisualStyleBackColor = True
        '
        'txt_morphine_result
        '
        Me.txt_morphine_result.Location = New System.Drawing.Point(845, 194)
        Me.txt_morphine_result.Name = "txt_morphine_result"
        Me.txt_morphine_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_morphine_result.TabIndex = 7
        '
        'txt_fugus_yeast_result
        '
        Me.txt_fugus_yeast_result.Location = New System.Drawing.Point(845, 98)
        Me.txt_fugus_yeast_result.Name = "txt_fugus_yeast_result"
        Me.txt_fugus_yeast_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_fugus_yeast_result.TabIndex = 7
        '
        'txt_amoprhus_result
        '
        Me.txt_amoprhus_result.Location = New System.Drawing.Point(291, 319)
        Me.txt_amoprhus_result.Name = "txt_amoprhus_result"
        Me.txt_amoprhus_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_amoprhus_result.TabIndex = 7
        '
        'txt_mucous_result
        '
        Me.txt_mucous_result.Location = New System.Drawing.Point(291, 294)
        Me.txt_mucous_result.Name = "txt_mucous_result"
        Me.txt_mucous_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_mucous_result.TabIndex = 7
        '
        'txt_pregnancy_test_result
        '
        Me.txt_pregnancy_test_result.Location = New System.Drawing.Point(845, 122)
        Me.txt_pregnancy_test_result.Name = "txt_pregnancy_test_result"
        Me.txt_pregnancy_test_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_pregnancy_test_result.TabIndex = 7
        '
        'txt_rbc_hpf_result
        '
        Me.txt_rbc_hpf_result.Location = New System.Drawing.Point(291, 198)
        Me.txt_rbc_hpf_result.Name = "txt_rbc_hpf_result"
        Me.txt_rbc_hpf_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rbc_hpf_result.TabIndex = 7
        '
        'txt_cast_lpf_result
        '
        Me.txt_cast_lpf_result.Location = New System.Drawing.Point(845, 26)
        Me.txt_cast_lpf_result.Name = "txt_cast_lpf_result"
        Me.txt_cast_lpf_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_cast_lpf_result.TabIndex = 7
        '
        'txt_thc_result
        '
        Me.txt_thc_result.Location = New System.Drawing.Point(845, 170)
        Me.txt_thc_result.Name = "txt_thc_result"
        Me.txt_thc_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_thc_result.TabIndex = 7
        '
        'txt_squarmous_result
        '
        Me.txt_squarmous_result.Location = New System.Drawing.Point(291, 222)
        Me.txt_squarmous_result.Name = "txt_squarmous_result"
        Me.txt_squarmous_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_squarmous_result.TabIndex = 7
        '
        'txt_bacteria_result
        '
        Me.txt_bacteria_result.Location = New System.Drawing.Point(845, 74)
        Me.txt_bacteria_result.Name = "txt_bacteria_result"
        Me.txt_bacteria_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_bacteria_result.TabIndex = 7
        '
        'txt_bladder_epithelial_result
        '
        Me.txt_bladder_epithelial_result.Location = New System.Drawing.Point(291, 270)
        Me.txt_bladder_epithelial_result.Name = "txt_bladder_epithelial_result"
        Me.txt_bladder_epithelial_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_bladder_epithelial_result.TabIndex = 7
        '
        'txt_protein_result
        '
        Me.txt_protein_result.Location = New System.Drawing.Point(291, 126)
        Me.txt_protein_result.Name = "txt_protein_result"
        Me.txt_protein_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_protein_result.TabIndex = 7
        '
        'txt_metamphetamine_result
        '
        Me.txt_metamphetamine_result.Location = New System.Drawing.Point(845, 146)
        Me.txt_metamphetamine_result.Name = "txt_metamphetamine_result"
        Me.txt_metamphetamine_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_metamphetamine_result.TabIndex = 7
        '
        'txt_wbc_hpf_result
        '
        Me.txt_wbc_hpf_result.Location = New System.Drawing.Point(291, 174)
        Me.txt_wbc_hpf_result.Name = "txt_wbc_hpf_result"
        Me.txt_wbc_hpf_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_wbc_hpf_result.TabIndex = 7
        '
        'txt_crystal_hpf_result
        '
        Me.txt_crystal_hpf_result.Location = New System.Drawing.Point(845, 50)
        Me.txt_crystal_hpf_result.Name = "txt_crystal_hpf_result"
        Me.txt_crystal_hpf_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_crystal_hpf_result.TabIndex = 7
        '
        'txt_renal_epithelial_result
        '
        Me.txt_renal_epithelial_result.Location = New System.Drawing.Point(291, 246)
        Me.txt_renal_epithelial_result.Name = "txt_renal_epithelial_result"
        Me.txt_renal_epithelial_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_renal_epithelial_result.TabIndex = 7
        '
        'txt_ph_result
        '
        Me.txt_ph_result.Location = New System.Drawing.Point(291, 102)
        Me.txt_ph_result.Name = "txt_ph_result"
        Me.txt_ph_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ph_result.TabIndex = 7
        '
        'txt_sugar_result
        '
        Me.txt_sugar_result.Location = New System.Drawing.Point(291, 150)
        Me.txt_sugar_result.Name = "txt_sugar_result"
        Me.txt_sugar_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_sugar_result.TabIndex = 7
        '
        'txt_specific_gravity_result
        '
        Me.txt_specific_gravity_result.Location = New System.Drawing.Point(291, 78)
        Me.txt_specific_gravity_result.Name = "txt_specific_gravity_result"
        Me.txt_specific_gravity_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_specific_gravity_result.TabIndex = 7
        '
        'txt_p_metamphetamine
        '
        Me.txt_p_metamphetamine.AutoSize = True
        Me.txt_p_metamphetamine.Location = New System.Drawing.Point(660, 148)
        Me.txt_p_metamphetamine.Name = "txt_p_metamphetamine"
        Me.txt_p_metamphetamine.Size = New System.Drawing.Size(155, 21)
        Me.txt_p_metamphetamine.TabIndex = 6
        Me.txt_p_metamphetamine.Text = "METAMPHETAMINE"
        Me.txt_p_metamphetamine.UseVisualStyleBackColor = True
        '
        'txt_appearance_result
        '
        Me.txt_appearance_result.Location = New System.Drawing.Point(291, 53)
        Me.txt_appearance_result.Name = "txt_appearance_result"
        Me.txt_appearance_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_appearance_result.TabIndex = 7
        '
        'txt_p_crystal_hpf
        '
        Me.txt_p_crystal_hpf.AutoSize = True
        Me.txt_p_crystal_hpf.Location = New System.Drawing.Point(660, 52)
        Me.txt_p_crystal_hpf.Name = "txt_p_crystal_hpf"
        Me.txt_p_crystal_hpf.Size = New System.Drawing.Size(121, 21)
        Me.txt_p_crystal_hpf.TabIndex = 6
        Me.txt_p_crystal_hpf.Text = "CRYSTAL/HPF"
        Me.txt_p_crystal_hpf.UseVisualStyleBackColor = True
        '
        'txt_p_renal_epithelial
        '
        Me.txt_p_renal_epithelial.AutoSize = True
        Me.txt_p_renal_epithelial.Location = New System.Drawing.Point(17, 248)
        Me.txt_p_renal_epithelial.Name = "txt_p_renal_epithelial"
        Me.txt_p_renal_epithelial.Size = New System.Drawing.Size(223, 21)
        Me.txt_p_renal_epithelial.TabIndex = 6
        Me.txt_p_renal_epithelial.Text = "RENAL EPITHELIAL CELL/HPF"
        Me.txt_p_renal_epithelial.UseVisualStyleBackColor = True
        '
        'txt_p_thc
        '
        Me.txt_p_thc.AutoSize = True
        Me.txt_p_thc.Location = New System.Drawing.Point(661, 172)
        Me.txt_p_thc.Name = "txt_p_thc"
        Me.txt_p_thc.Size = New System.Drawing.Size(55, 21)
        Me.txt_p_thc.TabIndex = 6
        Me.txt_p_thc.Text = "THC"
        Me.txt_p_thc.UseVisualStyleBackColor = True
        '
        'txt_color_result
        '
        Me.txt_color_result.Location = New System.Drawing.Point(291, 29)
        Me.txt_color_result.Name = "txt_color_result"
        Me.txt_color_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_color_result.TabIndex = 7
        '
        'txt_p_bacteria
        '
        Me.txt_p_bacteria.AutoSize = True
        Me.txt_p_bacteria.Location = New System.Drawing.Point(661, 76)
        Me.txt_p_bacteria.Name = "txt_p_bacteria"
        Me.txt_p_bacteria.Size = New System.Drawing.Size(94, 21)
        Me.txt_p_bacteria.TabIndex = 6
        Me.txt_p_bacteria.Text = "BACTERIA"
        Me.txt_p_bacteria.UseVisualStyleBackColor = True
        '
        'txt_p_bladder_epithelial
        '
        Me.txt_p_bladder_epithelial.AutoSize = True
        Me.txt_p_bladder_epithelial.Location = New System.Drawing.Point(18, 272)
        Me.txt_p_bladder_epithelial.Name = "txt_p_bladder_epithelial"
        Me.txt_p_bladder_epithelial.Size = New System.Drawing.Size(242, 21)
        Me.txt_p_bladder_epithelial.TabIndex = 6
        Me.txt_p_bladder_epithelial.Text = "BLADDER EPITHELIAL CELL/HPF"
        Me.txt_p_bladder_epithelial.UseVisualStyleBackColor = True
        '
        'txt_p_pregnancy_test
        '
        Me.txt_p_pregnancy_test.AutoSize = True
        Me.txt_p_pregnancy_test.Location = New System.Drawing.Point(660, 124)
        Me.txt_p_pregnancy_test.Name = "txt_p_pregnancy_test"
        Me.txt_p_pregnancy_test.Size = New System.Drawing.Size(153, 21)
        Me.txt_p_pregnancy_test.TabIndex = 6
        Me.txt_p_pregnancy_test.Text = "PREGNANCY TEST"
        Me.txt_p_pregnancy_test.UseVisualStyleBackColor = True
        '
        'txt_p_sugar
        '
        Me.txt_p_sugar.AutoSize = True
        Me.txt_p_sugar.Location = New System.Drawing.Point(17, 152)
        Me.txt_p_sugar.Name = "txt_p_sugar"
        Me.txt_p_sugar.Size = New System.Drawing.Size(76, 21)
        Me.txt_p_sugar.TabIndex = 6
        Me.txt_p_sugar.Text = "SUGAR"
        Me.txt_p_sugar.UseVisualStyleBackColor = True
        '
        'txt_p_cast_lpf
        '
        Me.txt_p_cast_lpf.AutoSize = True
        Me.txt_p_cast_lpf.Location = New System.Drawing.Point(660, 28)
        Me.txt_p_cast_lpf.Name = "txt_p_cast_lpf"
        Me.txt_p_cast_lpf.Size = New System.Drawing.Size(88, 21)
        Me.txt_p_cast_lpf.TabIndex = 6
        Me.txt_p_cast_lpf.Text = "Cast /LPF"
        Me.txt_p_cast_lpf.UseVisualStyleBackColor = True
        '
        'txt_p_squarmous
        '
        Me.txt_p_squarmous.AutoSize = True
        Me.txt_p_squarmous.Location = New System.Drawing.Point(17, 224)
        Me.txt_p_squarmous.Name = "txt_p_squarmous"
        Me.txt_p_squarmous.Size = New System.Drawing.Size(267, 21)
        Me.txt_p_squarmous.TabIndex = 6
        Me.txt_p_squarmous.Text = "SQUARMOUS EPITHELIAL CELL/HPF"
        Me.txt_p_squarmous.UseVisualStyleBackColor = True
        '
        'txt_p_wbc_hpf
        '
        Me.txt_p_wbc_hpf.AutoSize = True
        Me.txt_p_wbc_hpf.Location = New System.Drawing.Point(18, 176)
        Me.txt_p_wbc_hpf.Name = "txt_p_wbc_hpf"
        Me.txt_p_wbc_hpf.Size = New System.Drawing.Size(89, 21)
        Me.txt_p_wbc_hpf.TabIndex = 6
        Me.txt_p_wbc_hpf.Text = "WBC/HPF"
        Me.txt_p_wbc_hpf.UseVisualStyleBackColor = True
        '
        'txt_p_protein
        '
        Me.txt_p_protein.AutoSize = True
        Me.txt_p_protein.Location = New System.Drawing.Point(17, 128)
        Me.txt_p_protein.Name = "txt_p_protein"
        Me.txt_p_protein.Size = New System.Drawing.Size(72, 21)
        Me.txt_p_protein.TabIndex = 6
        Me.txt_p_protein.Text = "Protein"
        Me.txt_p_protein.UseVisualStyleBackColor = True
        '
        'txt_p_ph
        '
        Me.txt_p_ph.AutoSize = True
        Me.txt_p_ph.Location = New System.Drawing.Point(17, 104)
        Me.txt_p_ph.Name = "txt_p_ph"
        Me.txt_p_ph.Size = New System.Drawing.Size(45, 21)
        Me.txt_p_ph.TabIndex = 6
        Me.txt_p_ph.Text = "pH"
        Me.txt_p_ph.UseVisualStyleBackColor = True
        '
        'txt_p_appearance
        '
        Me.txt_p_appearance.AutoSize = True
        Me.txt_p_appearance.Location = New System.Drawing.Point(17, 55)
        Me.txt_p_appearance.Name = "txt_p_appearance"
        Me.txt_p_appearance.Size = New System.Drawing.Size(119, 21)
        Me.txt_p_appearance.TabIndex = 6
        Me.txt_p_appearance.Text = "APPEARANCE"
        Me.txt_p_appearance.UseVisualStyleBackColor = True
        '
        'txt_p_specific_gravity
        '
        Me.txt_p_specific_gravity.AutoSize = True
        Me.txt_p_specific_gravity.Location = New System.Drawing.Point(17, 80)
        Me.txt_p_specific_gravity.Name = "txt_p_specific_gravity"
        Me.txt_p_specific_gravity.Size = New System.Drawing.Size(150, 21)
        Me.txt_p_specific_gravity.TabIndex = 6
        Me.txt_p_specific_gravity.Text = "SPECIFIC GRAVITY"
        Me.txt_p_specific_gravity.UseVisualStyleBackColor = True
        '
        'txt_p_color
        '
        Me.txt_p_color.AutoSize = True
        Me.txt_p_color.Location = New System.Drawing.Point(17, 31)
        Me.txt_p_color.Name = "txt_p_color"
        Me.txt_p_color.Size = New System.Drawing.Size(76, 21)
        Me.txt_p_color.TabIndex = 6
        Me.txt_p_color.Text = "COLOR"
        Me.txt_p_color.UseVisualStyleBackColor = True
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
        'DlgShowDiseaseOrange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1286, 565)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.MaximizeBox = False
        Me.Name = "DlgShowDiseaseOrange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "URINE ANALYSIS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_p_mucous As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_p_fugus_yeast As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_p_morphine As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_rbc_hpf As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_morphine_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_fugus_yeast_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_mucous_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_pregnancy_test_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_rbc_hpf_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_cast_lpf_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_thc_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_squarmous_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_bacteria_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_bladder_epithelial_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_protein_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_metamphetamine_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_wbc_hpf_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_crystal_hpf_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_renal_epithelial_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_ph_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_sugar_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_specific_gravity_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_metamphetamine As System.Windows.Forms.CheckBox
    Friend WithEvents txt_appearance_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_crystal_hpf As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_renal_epithelial As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_thc As System.Windows.Forms.CheckBox
    Friend WithEvents txt_color_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_bacteria As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_bladder_epithelial As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_pregnancy_test As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_sugar As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_cast_lpf As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_squarmous As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_wbc_hpf As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_protein As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_ph As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_appearance As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_specific_gravity As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_color As System.Windows.Forms.CheckBox
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
    Friend WithEvents txt_p_amoprhus As System.Windows.Forms.CheckBox
    Friend WithEvents txt_amoprhus_result As System.Windows.Forms.TextBox
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
End Class
