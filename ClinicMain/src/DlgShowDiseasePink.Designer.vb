<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgShowDiseasePink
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.txt_p_hemoglobin = New System.Windows.Forms.CheckBox()
        Me.txt_hemoglobin_result = New System.Windows.Forms.TextBox()
        Me.txt_p_hematocrit = New System.Windows.Forms.CheckBox()
        Me.txt_hematocrit_result = New System.Windows.Forms.TextBox()
        Me.txt_p_wbc = New System.Windows.Forms.CheckBox()
        Me.txt_wbc_result = New System.Windows.Forms.TextBox()
        Me.txt_p_rbc = New System.Windows.Forms.CheckBox()
        Me.txt_rbc_result = New System.Windows.Forms.TextBox()
        Me.txt_p_neutrophil = New System.Windows.Forms.CheckBox()
        Me.txt_neutrophil_result = New System.Windows.Forms.TextBox()
        Me.txt_p_lymphocyte = New System.Windows.Forms.CheckBox()
        Me.txt_lymphocyte_result = New System.Windows.Forms.TextBox()
        Me.txt_p_monocyte = New System.Windows.Forms.CheckBox()
        Me.txt_monocyte_result = New System.Windows.Forms.TextBox()
        Me.txt_p_eosinophil = New System.Windows.Forms.CheckBox()
        Me.txt_eosinophil_result = New System.Windows.Forms.TextBox()
        Me.txt_p_basophil = New System.Windows.Forms.CheckBox()
        Me.txt_basophil_result = New System.Windows.Forms.TextBox()
        Me.txt_p_platelet_count = New System.Windows.Forms.CheckBox()
        Me.txt_platelet_count_result = New System.Windows.Forms.TextBox()
        Me.txt_p_mcv = New System.Windows.Forms.CheckBox()
        Me.txt_mcv_result = New System.Windows.Forms.TextBox()
        Me.txt_p_mch = New System.Windows.Forms.CheckBox()
        Me.txt_mch_result = New System.Windows.Forms.TextBox()
        Me.txt_p_mchc = New System.Windows.Forms.CheckBox()
        Me.txt_mchc_result = New System.Windows.Forms.TextBox()
        Me.txt_p_rdw = New System.Windows.Forms.CheckBox()
        Me.txt_rdw_result = New System.Windows.Forms.TextBox()
        Me.txt_p_rbc_morphology = New System.Windows.Forms.CheckBox()
        Me.txt_rbc_morphology_result = New System.Windows.Forms.TextBox()
        Me.txt_p_malaria = New System.Windows.Forms.CheckBox()
        Me.txt_malaria_result = New System.Windows.Forms.TextBox()
        Me.txt_p_pt = New System.Windows.Forms.CheckBox()
        Me.txt_pt_result = New System.Windows.Forms.TextBox()
        Me.txt_p_ptt = New System.Windows.Forms.CheckBox()
        Me.txt_ptt_result = New System.Windows.Forms.TextBox()
        Me.txt_p_inr = New System.Windows.Forms.CheckBox()
        Me.txt_inr_result = New System.Windows.Forms.TextBox()
        Me.txt_p_abo = New System.Windows.Forms.CheckBox()
        Me.txt_abo_result = New System.Windows.Forms.TextBox()
        Me.txt_p_rh = New System.Windows.Forms.CheckBox()
        Me.txt_rh_result = New System.Windows.Forms.TextBox()
        Me.txt_p_ers = New System.Windows.Forms.CheckBox()
        Me.txt_ers_result = New System.Windows.Forms.TextBox()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(523, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(234, 39)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "HEMATOLOGY"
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
        Me.GroupBox5.Controls.Add(Me.txt_p_hemoglobin)
        Me.GroupBox5.Controls.Add(Me.txt_hemoglobin_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_hematocrit)
        Me.GroupBox5.Controls.Add(Me.txt_hematocrit_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_wbc)
        Me.GroupBox5.Controls.Add(Me.txt_wbc_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_rbc)
        Me.GroupBox5.Controls.Add(Me.txt_rbc_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_neutrophil)
        Me.GroupBox5.Controls.Add(Me.txt_neutrophil_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_lymphocyte)
        Me.GroupBox5.Controls.Add(Me.txt_lymphocyte_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_monocyte)
        Me.GroupBox5.Controls.Add(Me.txt_monocyte_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_eosinophil)
        Me.GroupBox5.Controls.Add(Me.txt_eosinophil_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_basophil)
        Me.GroupBox5.Controls.Add(Me.txt_basophil_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_platelet_count)
        Me.GroupBox5.Controls.Add(Me.txt_platelet_count_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_mcv)
        Me.GroupBox5.Controls.Add(Me.txt_mcv_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_mch)
        Me.GroupBox5.Controls.Add(Me.txt_mch_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_mchc)
        Me.GroupBox5.Controls.Add(Me.txt_mchc_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_rdw)
        Me.GroupBox5.Controls.Add(Me.txt_rdw_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_rbc_morphology)
        Me.GroupBox5.Controls.Add(Me.txt_rbc_morphology_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_malaria)
        Me.GroupBox5.Controls.Add(Me.txt_malaria_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_pt)
        Me.GroupBox5.Controls.Add(Me.txt_pt_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_ptt)
        Me.GroupBox5.Controls.Add(Me.txt_ptt_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_inr)
        Me.GroupBox5.Controls.Add(Me.txt_inr_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_abo)
        Me.GroupBox5.Controls.Add(Me.txt_abo_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_rh)
        Me.GroupBox5.Controls.Add(Me.txt_rh_result)
        Me.GroupBox5.Controls.Add(Me.txt_p_ers)
        Me.GroupBox5.Controls.Add(Me.txt_ers_result)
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
        Me.chkAll.TabIndex = 0
        Me.chkAll.Text = "Check All"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'txt_p_hemoglobin
        '
        Me.txt_p_hemoglobin.AutoSize = True
        Me.txt_p_hemoglobin.Location = New System.Drawing.Point(17, 31)
        Me.txt_p_hemoglobin.Name = "txt_p_hemoglobin"
        Me.txt_p_hemoglobin.Size = New System.Drawing.Size(96, 21)
        Me.txt_p_hemoglobin.TabIndex = 1
        Me.txt_p_hemoglobin.Text = "Hemoglobin"
        Me.txt_p_hemoglobin.UseVisualStyleBackColor = True
        '
        'txt_hemoglobin_result
        '
        Me.txt_hemoglobin_result.Location = New System.Drawing.Point(291, 29)
        Me.txt_hemoglobin_result.Name = "txt_hemoglobin_result"
        Me.txt_hemoglobin_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hemoglobin_result.TabIndex = 2
        '
        'txt_p_hematocrit
        '
        Me.txt_p_hematocrit.AutoSize = True
        Me.txt_p_hematocrit.Location = New System.Drawing.Point(17, 55)
        Me.txt_p_hematocrit.Name = "txt_p_hematocrit"
        Me.txt_p_hematocrit.Size = New System.Drawing.Size(96, 21)
        Me.txt_p_hematocrit.TabIndex = 3
        Me.txt_p_hematocrit.Text = "Hematocrit"
        Me.txt_p_hematocrit.UseVisualStyleBackColor = True
        '
        'txt_hematocrit_result
        '
        Me.txt_hematocrit_result.Location = New System.Drawing.Point(291, 53)
        Me.txt_hematocrit_result.Name = "txt_hematocrit_result"
        Me.txt_hematocrit_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_hematocrit_result.TabIndex = 4
        '
        'txt_p_wbc
        '
        Me.txt_p_wbc.AutoSize = True
        Me.txt_p_wbc.Location = New System.Drawing.Point(17, 79)
        Me.txt_p_wbc.Name = "txt_p_wbc"
        Me.txt_p_wbc.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_wbc.TabIndex = 5
        Me.txt_p_wbc.Text = "WBC"
        Me.txt_p_wbc.UseVisualStyleBackColor = True
        '
        'txt_wbc_result
        '
        Me.txt_wbc_result.Location = New System.Drawing.Point(291, 77)
        Me.txt_wbc_result.Name = "txt_wbc_result"
        Me.txt_wbc_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_wbc_result.TabIndex = 6
        '
        'txt_p_rbc
        '
        Me.txt_p_rbc.AutoSize = True
        Me.txt_p_rbc.Location = New System.Drawing.Point(17, 103)
        Me.txt_p_rbc.Name = "txt_p_rbc"
        Me.txt_p_rbc.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_rbc.TabIndex = 7
        Me.txt_p_rbc.Text = "RBC"
        Me.txt_p_rbc.UseVisualStyleBackColor = True
        '
        'txt_rbc_result
        '
        Me.txt_rbc_result.Location = New System.Drawing.Point(291, 101)
        Me.txt_rbc_result.Name = "txt_rbc_result"
        Me.txt_rbc_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rbc_result.TabIndex = 8
        '
        'txt_p_neutrophil
        '
        Me.txt_p_neutrophil.AutoSize = True
        Me.txt_p_neutrophil.Location = New System.Drawing.Point(17, 127)
        Me.txt_p_neutrophil.Name = "txt_p_neutrophil"
        Me.txt_p_neutrophil.Size = New System.Drawing.Size(96, 21)
        Me.txt_p_neutrophil.TabIndex = 9
        Me.txt_p_neutrophil.Text = "Neutrophil"
        Me.txt_p_neutrophil.UseVisualStyleBackColor = True
        '
        'txt_neutrophil_result
        '
        Me.txt_neutrophil_result.Location = New System.Drawing.Point(291, 125)
        Me.txt_neutrophil_result.Name = "txt_neutrophil_result"
        Me.txt_neutrophil_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_neutrophil_result.TabIndex = 10
        '
        'txt_p_lymphocyte
        '
        Me.txt_p_lymphocyte.AutoSize = True
        Me.txt_p_lymphocyte.Location = New System.Drawing.Point(17, 151)
        Me.txt_p_lymphocyte.Name = "txt_p_lymphocyte"
        Me.txt_p_lymphocyte.Size = New System.Drawing.Size(96, 21)
        Me.txt_p_lymphocyte.TabIndex = 11
        Me.txt_p_lymphocyte.Text = "Lymphocyte"
        Me.txt_p_lymphocyte.UseVisualStyleBackColor = True
        '
        'txt_lymphocyte_result
        '
        Me.txt_lymphocyte_result.Location = New System.Drawing.Point(291, 149)
        Me.txt_lymphocyte_result.Name = "txt_lymphocyte_result"
        Me.txt_lymphocyte_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_lymphocyte_result.TabIndex = 12
        '
        'txt_p_monocyte
        '
        Me.txt_p_monocyte.AutoSize = True
        Me.txt_p_monocyte.Location = New System.Drawing.Point(17, 175)
        Me.txt_p_monocyte.Name = "txt_p_monocyte"
        Me.txt_p_monocyte.Size = New System.Drawing.Size(82, 21)
        Me.txt_p_monocyte.TabIndex = 13
        Me.txt_p_monocyte.Text = "Monocyte"
        Me.txt_p_monocyte.UseVisualStyleBackColor = True
        '
        'txt_monocyte_result
        '
        Me.txt_monocyte_result.Location = New System.Drawing.Point(291, 173)
        Me.txt_monocyte_result.Name = "txt_monocyte_result"
        Me.txt_monocyte_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_monocyte_result.TabIndex = 14
        '
        'txt_p_eosinophil
        '
        Me.txt_p_eosinophil.AutoSize = True
        Me.txt_p_eosinophil.Location = New System.Drawing.Point(17, 199)
        Me.txt_p_eosinophil.Name = "txt_p_eosinophil"
        Me.txt_p_eosinophil.Size = New System.Drawing.Size(96, 21)
        Me.txt_p_eosinophil.TabIndex = 15
        Me.txt_p_eosinophil.Text = "Eosinophil"
        Me.txt_p_eosinophil.UseVisualStyleBackColor = True
        '
        'txt_eosinophil_result
        '
        Me.txt_eosinophil_result.Location = New System.Drawing.Point(291, 197)
        Me.txt_eosinophil_result.Name = "txt_eosinophil_result"
        Me.txt_eosinophil_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_eosinophil_result.TabIndex = 16
        '
        'txt_p_basophil
        '
        Me.txt_p_basophil.AutoSize = True
        Me.txt_p_basophil.Location = New System.Drawing.Point(17, 223)
        Me.txt_p_basophil.Name = "txt_p_basophil"
        Me.txt_p_basophil.Size = New System.Drawing.Size(82, 21)
        Me.txt_p_basophil.TabIndex = 17
        Me.txt_p_basophil.Text = "Basophil"
        Me.txt_p_basophil.UseVisualStyleBackColor = True
        '
        'txt_basophil_result
        '
        Me.txt_basophil_result.Location = New System.Drawing.Point(291, 221)
        Me.txt_basophil_result.Name = "txt_basophil_result"
        Me.txt_basophil_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_basophil_result.TabIndex = 18
        '
        'txt_p_platelet_count
        '
        Me.txt_p_platelet_count.AutoSize = True
        Me.txt_p_platelet_count.Location = New System.Drawing.Point(17, 247)
        Me.txt_p_platelet_count.Name = "txt_p_platelet_count"
        Me.txt_p_platelet_count.Size = New System.Drawing.Size(124, 21)
        Me.txt_p_platelet_count.TabIndex = 19
        Me.txt_p_platelet_count.Text = "Platelet Count"
        Me.txt_p_platelet_count.UseVisualStyleBackColor = True
        '
        'txt_platelet_count_result
        '
        Me.txt_platelet_count_result.Location = New System.Drawing.Point(291, 245)
        Me.txt_platelet_count_result.Name = "txt_platelet_count_result"
        Me.txt_platelet_count_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_platelet_count_result.TabIndex = 20
        '
        'txt_p_mcv
        '
        Me.txt_p_mcv.AutoSize = True
        Me.txt_p_mcv.Location = New System.Drawing.Point(17, 271)
        Me.txt_p_mcv.Name = "txt_p_mcv"
        Me.txt_p_mcv.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_mcv.TabIndex = 21
        Me.txt_p_mcv.Text = "MCV"
        Me.txt_p_mcv.UseVisualStyleBackColor = True
        '
        'txt_mcv_result
        '
        Me.txt_mcv_result.Location = New System.Drawing.Point(291, 269)
        Me.txt_mcv_result.Name = "txt_mcv_result"
        Me.txt_mcv_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_mcv_result.TabIndex = 22
        '
        'txt_p_mch
        '
        Me.txt_p_mch.AutoSize = True
        Me.txt_p_mch.Location = New System.Drawing.Point(660, 31)
        Me.txt_p_mch.Name = "txt_p_mch"
        Me.txt_p_mch.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_mch.TabIndex = 23
        Me.txt_p_mch.Text = "MCH"
        Me.txt_p_mch.UseVisualStyleBackColor = True
        '
        'txt_mch_result
        '
        Me.txt_mch_result.Location = New System.Drawing.Point(845, 29)
        Me.txt_mch_result.Name = "txt_mch_result"
        Me.txt_mch_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_mch_result.TabIndex = 24
        '
        'txt_p_mchc
        '
        Me.txt_p_mchc.AutoSize = True
        Me.txt_p_mchc.Location = New System.Drawing.Point(660, 55)
        Me.txt_p_mchc.Name = "txt_p_mchc"
        Me.txt_p_mchc.Size = New System.Drawing.Size(62, 21)
        Me.txt_p_mchc.TabIndex = 25
        Me.txt_p_mchc.Text = "MCHC"
        Me.txt_p_mchc.UseVisualStyleBackColor = True
        '
        'txt_mchc_result
        '
        Me.txt_mchc_result.Location = New System.Drawing.Point(845, 53)
        Me.txt_mchc_result.Name = "txt_mchc_result"
        Me.txt_mchc_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_mchc_result.TabIndex = 26
        '
        'txt_p_rdw
        '
        Me.txt_p_rdw.AutoSize = True
        Me.txt_p_rdw.Location = New System.Drawing.Point(660, 79)
        Me.txt_p_rdw.Name = "txt_p_rdw"
        Me.txt_p_rdw.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_rdw.TabIndex = 27
        Me.txt_p_rdw.Text = "RDW"
        Me.txt_p_rdw.UseVisualStyleBackColor = True
        '
        'txt_rdw_result
        '
        Me.txt_rdw_result.Location = New System.Drawing.Point(845, 77)
        Me.txt_rdw_result.Name = "txt_rdw_result"
        Me.txt_rdw_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rdw_result.TabIndex = 28
        '
        'txt_p_rbc_morphology
        '
        Me.txt_p_rbc_morphology.AutoSize = True
        Me.txt_p_rbc_morphology.Location = New System.Drawing.Point(660, 103)
        Me.txt_p_rbc_morphology.Name = "txt_p_rbc_morphology"
        Me.txt_p_rbc_morphology.Size = New System.Drawing.Size(128, 21)
        Me.txt_p_rbc_morphology.TabIndex = 29
        Me.txt_p_rbc_morphology.Text = "RBC Morphology"
        Me.txt_p_rbc_morphology.UseVisualStyleBackColor = True
        '
        'txt_rbc_morphology_result
        '
        Me.txt_rbc_morphology_result.Location = New System.Drawing.Point(845, 101)
        Me.txt_rbc_morphology_result.Name = "txt_rbc_morphology_result"
        Me.txt_rbc_morphology_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rbc_morphology_result.TabIndex = 30
        '
        'txt_p_malaria
        '
        Me.txt_p_malaria.AutoSize = True
        Me.txt_p_malaria.Location = New System.Drawing.Point(660, 127)
        Me.txt_p_malaria.Name = "txt_p_malaria"
        Me.txt_p_malaria.Size = New System.Drawing.Size(76, 21)
        Me.txt_p_malaria.TabIndex = 31
        Me.txt_p_malaria.Text = "Malaria"
        Me.txt_p_malaria.UseVisualStyleBackColor = True
        '
        'txt_malaria_result
        '
        Me.txt_malaria_result.Location = New System.Drawing.Point(845, 125)
        Me.txt_malaria_result.Name = "txt_malaria_result"
        Me.txt_malaria_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_malaria_result.TabIndex = 32
        '
        'txt_p_pt
        '
        Me.txt_p_pt.AutoSize = True
        Me.txt_p_pt.Location = New System.Drawing.Point(660, 151)
        Me.txt_p_pt.Name = "txt_p_pt"
        Me.txt_p_pt.Size = New System.Drawing.Size(43, 21)
        Me.txt_p_pt.TabIndex = 33
        Me.txt_p_pt.Text = "PT"
        Me.txt_p_pt.UseVisualStyleBackColor = True
        '
        'txt_pt_result
        '
        Me.txt_pt_result.Location = New System.Drawing.Point(845, 149)
        Me.txt_pt_result.Name = "txt_pt_result"
        Me.txt_pt_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_pt_result.TabIndex = 34
        '
        'txt_p_ptt
        '
        Me.txt_p_ptt.AutoSize = True
        Me.txt_p_ptt.Location = New System.Drawing.Point(660, 175)
        Me.txt_p_ptt.Name = "txt_p_ptt"
        Me.txt_p_ptt.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_ptt.TabIndex = 35
        Me.txt_p_ptt.Text = "PTT"
        Me.txt_p_ptt.UseVisualStyleBackColor = True
        '
        'txt_ptt_result
        '
        Me.txt_ptt_result.Location = New System.Drawing.Point(845, 173)
        Me.txt_ptt_result.Name = "txt_ptt_result"
        Me.txt_ptt_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ptt_result.TabIndex = 36
        '
        'txt_p_inr
        '
        Me.txt_p_inr.AutoSize = True
        Me.txt_p_inr.Location = New System.Drawing.Point(660, 199)
        Me.txt_p_inr.Name = "txt_p_inr"
        Me.txt_p_inr.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_inr.TabIndex = 37
        Me.txt_p_inr.Text = "INR"
        Me.txt_p_inr.UseVisualStyleBackColor = True
        '
        'txt_inr_result
        '
        Me.txt_inr_result.Location = New System.Drawing.Point(845, 197)
        Me.txt_inr_result.Name = "txt_inr_result"
        Me.txt_inr_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_inr_result.TabIndex = 38
        '
        'txt_p_abo
        '
        Me.txt_p_abo.AutoSize = True
        Me.txt_p_abo.Location = New System.Drawing.Point(660, 223)
        Me.txt_p_abo.Name = "txt_p_abo"
        Me.txt_p_abo.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_abo.TabIndex = 39
        Me.txt_p_abo.Text = "ABO"
        Me.txt_p_abo.UseVisualStyleBackColor = True
        '
        'txt_abo_result
        '
        Me.txt_abo_result.Location = New System.Drawing.Point(845, 221)
        Me.txt_abo_result.Name = "txt_abo_result"
        Me.txt_abo_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_abo_result.TabIndex = 40
        '
        'txt_p_rh
        '
        Me.txt_p_rh.AutoSize = True
        Me.txt_p_rh.Location = New System.Drawing.Point(660, 247)
        Me.txt_p_rh.Name = "txt_p_rh"
        Me.txt_p_rh.Size = New System.Drawing.Size(40, 21)
        Me.txt_p_rh.TabIndex = 41
        Me.txt_p_rh.Text = "Rh"
        Me.txt_p_rh.UseVisualStyleBackColor = True
        '
        'txt_rh_result
        '
        Me.txt_rh_result.Location = New System.Drawing.Point(845, 245)
        Me.txt_rh_result.Name = "txt_rh_result"
        Me.txt_rh_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_rh_result.TabIndex = 42
        '
        'txt_p_ers
        '
        Me.txt_p_ers.AutoSize = True
        Me.txt_p_ers.Location = New System.Drawing.Point(660, 271)
        Me.txt_p_ers.Name = "txt_p_ers"
        Me.txt_p_ers.Size = New System.Drawing.Size(52, 21)
        Me.txt_p_ers.TabIndex = 43
        Me.txt_p_ers.Text = "ESR"
        Me.txt_p_ers.UseVisualStyleBackColor = True
        '
        'txt_ers_result
        '
        Me.txt_ers_result.Location = New System.Drawing.Point(845, 269)
        Me.txt_ers_result.Name = "txt_ers_result"
        Me.txt_ers_result.Size = New System.Drawing.Size(171, 23)
        Me.txt_ers_result.TabIndex = 44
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
        'DlgShowDiseasePink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1286, 565)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.MaximizeBox = False
        Me.Name = "DlgShowDiseasePink"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HEMATOLOGY"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents txt_p_hemoglobin As System.Windows.Forms.CheckBox
    Friend WithEvents txt_hemoglobin_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_hematocrit As System.Windows.Forms.CheckBox
    Friend WithEvents txt_hematocrit_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_wbc As System.Windows.Forms.CheckBox
    Friend WithEvents txt_wbc_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_rbc As System.Windows.Forms.CheckBox
    Friend WithEvents txt_rbc_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_neutrophil As System.Windows.Forms.CheckBox
    Friend WithEvents txt_neutrophil_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_lymphocyte As System.Windows.Forms.CheckBox
    Friend WithEvents txt_lymphocyte_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_monocyte As System.Windows.Forms.CheckBox
    Friend WithEvents txt_monocyte_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_eosinophil As System.Windows.Forms.CheckBox
    Friend WithEvents txt_eosinophil_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_basophil As System.Windows.Forms.CheckBox
    Friend WithEvents txt_basophil_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_platelet_count As System.Windows.Forms.CheckBox
    Friend WithEvents txt_platelet_count_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_mcv As System.Windows.Forms.CheckBox
    Friend WithEvents txt_mcv_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_mch As System.Windows.Forms.CheckBox
    Friend WithEvents txt_mch_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_mchc As System.Windows.Forms.CheckBox
    Friend WithEvents txt_mchc_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_rdw As System.Windows.Forms.CheckBox
    Friend WithEvents txt_rdw_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_rbc_morphology As System.Windows.Forms.CheckBox
    Friend WithEvents txt_rbc_morphology_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_malaria As System.Windows.Forms.CheckBox
    Friend WithEvents txt_malaria_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_pt As System.Windows.Forms.CheckBox
    Friend WithEvents txt_pt_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_ptt As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ptt_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_inr As System.Windows.Forms.CheckBox
    Friend WithEvents txt_inr_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_abo As System.Windows.Forms.CheckBox
    Friend WithEvents txt_abo_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_rh As System.Windows.Forms.CheckBox
    Friend WithEvents txt_rh_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_ers As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ers_result As System.Windows.Forms.TextBox
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
