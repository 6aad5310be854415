Partial Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlLapHistory = New System.Windows.Forms.Panel()
        Me.rdbAppointmentForGetResult = New System.Windows.Forms.RadioButton()
        Me.rdbAppointmentForNew = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.chkAppointment = New System.Windows.Forms.CheckBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.dptAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAppointmentDesc = New System.Windows.Forms.Label()
        Me.LstItem = New System.Windows.Forms.ListView()
        Me.ItemName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.colResult = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.btnPink = New Telerik.WinControls.UI.RadButton()
        Me.btnOrange = New Telerik.WinControls.UI.RadButton()
        Me.btnGreen = New Telerik.WinControls.UI.RadButton()
        Me.btnBlue = New Telerik.WinControls.UI.RadButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_treatment_by = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_treatment_date = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAppointmentRemark = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstItemHist = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.LstTreatmentDate = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnUpdateResultApp = New Telerik.WinControls.UI.RadButton()
        Me.ListViewStatusAppItem = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.btnPinkWithApp = New Telerik.WinControls.UI.RadButton()
        Me.btnOrangeWithApp = New Telerik.WinControls.UI.RadButton()
        Me.btnGreenWithApp = New Telerik.WinControls.UI.RadButton()
        Me.btnBlueWithApp = New Telerik.WinControls.UI.RadButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSearchTreatmentStatusApp = New Telerik.WinControls.UI.RadButton()
        Me.ListViewStatusApp = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.LstPatient = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblCusNow = New System.Windows.Forms.Label()
        Me.rdbFemale = New System.Windows.Forms.RadioButton()
        Me.rdbMale = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPhoneNum = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBlood = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pdocPrintReceipt = New System.Drawing.Printing.PrintDocument()
        Me.pdocPrintAppointment = New System.Drawing.Printing.PrintDocument()
        Me.lbl_Patient = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlLapHistory.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.btnUpdateResultApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPinkWithApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOrangeWithApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGreenWithApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBlueWithApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearchTreatmentStatusApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(272, 53)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(978, 479)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.pnlLapHistory)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(970, 450)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ตรวจรักษาใหม่"
        '
        'pnlLapHistory
        '
        Me.pnlLapHistory.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlLapHistory.Controls.Add(Me.rdbAppointmentForGetResult)
        Me.pnlLapHistory.Controls.Add(Me.rdbAppointmentForNew)
        Me.pnlLapHistory.Controls.Add(Me.btnCancel)
        Me.pnlLapHistory.Controls.Add(Me.chkAppointment)
        Me.pnlLapHistory.Controls.Add(Me.btnSave)
        Me.pnlLapHistory.Controls.Add(Me.dptAppointmentDate)
        Me.pnlLapHistory.Controls.Add(Me.Label7)
        Me.pnlLapHistory.Controls.Add(Me.lblAppointmentDesc)
        Me.pnlLapHistory.Controls.Add(Me.LstItem)
        Me.pnlLapHistory.Controls.Add(Me.btnPink)
        Me.pnlLapHistory.Controls.Add(Me.btnOrange)
        Me.pnlLapHistory.Controls.Add(Me.btnGreen)
        Me.pnlLapHistory.Controls.Add(Me.btnBlue)
        Me.pnlLapHistory.Controls.Add(Me.Label14)
        Me.pnlLapHistory.Controls.Add(Me.txt_treatment_by)
        Me.pnlLapHistory.Controls.Add(Me.Label3)
        Me.pnlLapHistory.Controls.Add(Me.txt_treatment_date)
        Me.pnlLapHistory.Controls.Add(Me.Label2)
        Me.pnlLapHistory.Controls.Add(Me.txtAppointmentRemark)
        Me.pnlLapHistory.Location = New System.Drawing.Point(6, 3)
        Me.pnlLapHistory.Name = "pnlLapHistory"
        Me.pnlLapHistory.Size = New System.Drawing.Size(958, 436)
        Me.pnlLapHistory.TabIndex = 28
        '
        'rdbAppointmentForGetResult
        '
        Me.rdbAppointmentForGetResult.AutoSize = True
        Me.rdbAppointmentForGetResult.Location = New System.Drawing.Point(636, 134)
        Me.rdbAppointmentForGetResult.Name = "rdbAppointmentForGetResult"
        Me.rdbAppointmentForGetResult.Size = New System.Drawing.Size(116, 21)
        Me.rdbAppointmentForGetResult.TabIndex = 241
        Me.rdbAppointmentForGetResult.Text = "นัดมารับผลตรวจ"
        Me.rdbAppointmentForGetResult.UseVisualStyleBackColor = True
        '
        'rdbAppointmentForNew
        '
        Me.rdbAppointmentForNew.AutoSize = True
        Me.rdbAppointmentForNew.Checked = True
        Me.rdbAppointmentForNew.Location = New System.Drawing.Point(521, 134)
        Me.rdbAppointmentForNew.Name = "rdbAppointmentForNew"
        Me.rdbAppointmentForNew.Size = New System.Drawing.Size(109, 21)
        Me.rdbAppointmentForNew.TabIndex = 241
        Me.rdbAppointmentForNew.TabStop = True
        Me.rdbAppointmentForNew.Text = "นัดมาตรวจใหม่"
        Me.rdbAppointmentForNew.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCancel.Location = New System.Drawing.Point(729, 353)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 31)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.ThemeName = "ControlDefault"
        '
        'chkAppointment
        '
        Me.chkAppointment.AutoSize = True
        Me.chkAppointment.Location = New System.Drawing.Point(521, 107)
        Me.chkAppointment.Name = "chkAppointment"
        Me.chkAppointment.Size = New System.Drawing.Size(104, 21)
        Me.chkAppointment.TabIndex = 239
        Me.chkAppointment.Text = "มีนัดครั้งถัดไป"
        Me.chkAppointment.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(636, 353)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 31)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'dptAppointmentDate
        '
        Me.dptAppointmentDate.CustomFormat = "dd/MM/yy"
        Me.dptAppointmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptAppointmentDate.Location = New System.Drawing.Point(521, 178)
        Me.dptAppointmentDate.Name = "dptAppointmentDate"
        Me.dptAppointmentDate.Size = New System.Drawing.Size(293, 23)
        Me.dptAppointmentDate.TabIndex = 240
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(518, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 17)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "วันที่นัดหมาย :"
        '
        'lblAppointmentDesc
        '
        Me.lblAppointmentDesc.AutoSize = True
        Me.lblAppointmentDesc.Location = New System.Drawing.Point(518, 204)
        Me.lblAppointmentDesc.Name = "lblAppointmentDesc"
        Me.lblAppointmentDesc.Size = New System.Drawing.Size(109, 17)
        Me.lblAppointmentDesc.TabIndex = 231
        Me.lblAppointmentDesc.Text = "รายละเอียดการนัด:"
        '
        'LstItem
        '
        Me.LstItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemName, Me.ColumnHeader1, Me.ColumnHeader6, Me.colResult, Me.ColumnHeader4})
        Me.LstItem.FullRowSelect = True
        Me.LstItem.GridLines = True
        Me.LstItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstItem.Location = New System.Drawing.Point(13, 107)
        Me.LstItem.Name = "LstItem"
        Me.LstItem.Size = New System.Drawing.Size(492, 278)
        Me.LstItem.TabIndex = 234
        Me.LstItem.UseCompatibleStateImageBehavior = False
        Me.LstItem.View = System.Windows.Forms.View.Details
        '
        'ItemName
        '
        Me.ItemName.Text = "รายการ"
        Me.ItemName.Width = 203
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ประเภทการตรวจ"
        Me.ColumnHeader1.Width = 108
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ราคา"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 79
        '
        'colResult
        '
        Me.colResult.Text = "ผลการตรวจ"
        Me.colResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colResult.Width = 91
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'btnPink
        '
        Me.btnPink.BackColor = System.Drawing.SystemColors.Control
        Me.btnPink.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPink.Location = New System.Drawing.Point(391, 67)
        Me.btnPink.Name = "btnPink"
        Me.btnPink.Size = New System.Drawing.Size(114, 35)
        Me.btnPink.TabIndex = 232
        Me.btnPink.Text = "HEMATOLOGY"
        Me.btnPink.ThemeName = "ControlDefault"
        '
        'btnOrange
        '
        Me.btnOrange.BackColor = System.Drawing.SystemColors.Control
        Me.btnOrange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnOrange.Location = New System.Drawing.Point(251, 66)
        Me.btnOrange.Name = "btnOrange"
        Me.btnOrange.Size = New System.Drawing.Size(134, 35)
        Me.btnOrange.TabIndex = 233
        Me.btnOrange.Text = "URINE ANALYSIS"
        Me.btnOrange.ThemeName = "ControlDefault"
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.SystemColors.Control
        Me.btnGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnGreen.Location = New System.Drawing.Point(127, 66)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(120, 35)
        Me.btnGreen.TabIndex = 231
        Me.btnGreen.Text = "IMMUNOLOGY "
        Me.btnGreen.ThemeName = "ControlDefault"
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnBlue.Location = New System.Drawing.Point(13, 66)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(110, 35)
        Me.btnBlue.TabIndex = 230
        Me.btnBlue.Text = "BIOCHEMICAL "
        Me.btnBlue.ThemeName = "ControlDefault"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 17)
        Me.Label14.TabIndex = 228
        Me.Label14.Text = "รายการตรวจ :"
        '
        'txt_treatment_by
        '
        Me.txt_treatment_by.AutoSize = True
        Me.txt_treatment_by.Location = New System.Drawing.Point(313, 14)
        Me.txt_treatment_by.Name = "txt_treatment_by"
        Me.txt_treatment_by.Size = New System.Drawing.Size(62, 17)
        Me.txt_treatment_by.TabIndex = 229
        Me.txt_treatment_by.Text = "ตรวจโดย:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(252, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 229
        Me.Label3.Text = "ตรวจโดย:"
        '
        'txt_treatment_date
        '
        Me.txt_treatment_date.AutoSize = True
        Me.txt_treatment_date.Location = New System.Drawing.Point(83, 14)
        Me.txt_treatment_date.Name = "txt_treatment_date"
        Me.txt_treatment_date.Size = New System.Drawing.Size(40, 17)
        Me.txt_treatment_date.TabIndex = 229
        Me.txt_treatment_date.Text = "วันที่ :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "วันที่ตรวจ :"
        '
        'txtAppointmentRemark
        '
        Me.txtAppointmentRemark.BackColor = System.Drawing.Color.White
        Me.txtAppointmentRemark.Location = New System.Drawing.Point(521, 224)
        Me.txtAppointmentRemark.Multiline = True
        Me.txtAppointmentRemark.Name = "txtAppointmentRemark"
        Me.txtAppointmentRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAppointmentRemark.Size = New System.Drawing.Size(291, 123)
        Me.txtAppointmentRemark.TabIndex = 71
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.lstItemHist)
        Me.TabPage1.Controls.Add(Me.LstTreatmentDate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(970, 450)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "ประวัติการรักษา"
        '
        'lstItemHist
        '
        Me.lstItemHist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstItemHist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader9})
        Me.lstItemHist.FullRowSelect = True
        Me.lstItemHist.GridLines = True
        Me.lstItemHist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstItemHist.Location = New System.Drawing.Point(155, 6)
        Me.lstItemHist.Name = "lstItemHist"
        Me.lstItemHist.Size = New System.Drawing.Size(505, 437)
        Me.lstItemHist.TabIndex = 235
        Me.lstItemHist.UseCompatibleStateImageBehavior = False
        Me.lstItemHist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "รายการ"
        Me.ColumnHeader3.Width = 191
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ประเภทการตรวจ"
        Me.ColumnHeader5.Width = 126
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ผลตรวจ"
        Me.ColumnHeader9.Width = 150
        '
        'LstTreatmentDate
        '
        Me.LstTreatmentDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstTreatmentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstTreatmentDate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8})
        Me.LstTreatmentDate.FullRowSelect = True
        Me.LstTreatmentDate.GridLines = True
        Me.LstTreatmentDate.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstTreatmentDate.Location = New System.Drawing.Point(6, 6)
        Me.LstTreatmentDate.Name = "LstTreatmentDate"
        Me.LstTreatmentDate.Size = New System.Drawing.Size(143, 437)
        Me.LstTreatmentDate.TabIndex = 3
        Me.LstTreatmentDate.UseCompatibleStateImageBehavior = False
        Me.LstTreatmentDate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "วันที่"
        Me.ColumnHeader8.Width = 130
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.btnUpdateResultApp)
        Me.TabPage3.Controls.Add(Me.ListViewStatusAppItem)
        Me.TabPage3.Controls.Add(Me.btnPinkWithApp)
        Me.TabPage3.Controls.Add(Me.btnOrangeWithApp)
        Me.TabPage3.Controls.Add(Me.btnGreenWithApp)
        Me.TabPage3.Controls.Add(Me.btnBlueWithApp)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.btnSearchTreatmentStatusApp)
        Me.TabPage3.Controls.Add(Me.ListViewStatusApp)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(970, 450)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "นัดกรอกผล"
        '
        'btnUpdateResultApp
        '
        Me.btnUpdateResultApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateResultApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnUpdateResultApp.Location = New System.Drawing.Point(877, 409)
        Me.btnUpdateResultApp.Name = "btnUpdateResultApp"
        Me.btnUpdateResultApp.Size = New System.Drawing.Size(87, 31)
        Me.btnUpdateResultApp.TabIndex = 241
        Me.btnUpdateResultApp.Text = "บันทึก"
        Me.btnUpdateResultApp.ThemeName = "ControlDefault"
        '
        'ListViewStatusAppItem
        '
        Me.ListViewStatusAppItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewStatusAppItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.ListViewStatusAppItem.FullRowSelect = True
        Me.ListViewStatusAppItem.GridLines = True
        Me.ListViewStatusAppItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewStatusAppItem.Location = New System.Drawing.Point(265, 96)
        Me.ListViewStatusAppItem.Name = "ListViewStatusAppItem"
        Me.ListViewStatusAppItem.Size = New System.Drawing.Size(492, 344)
        Me.ListViewStatusAppItem.TabIndex = 240
        Me.ListViewStatusAppItem.UseCompatibleStateImageBehavior = False
        Me.ListViewStatusAppItem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "รายการ"
        Me.ColumnHeader12.Width = 220
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ประเภทการตรวจ"
        Me.ColumnHeader13.Width = 120
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "ราคา"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ผล"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 0
        '
        'btnPinkWithApp
        '
        Me.btnPinkWithApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnPinkWithApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPinkWithApp.Location = New System.Drawing.Point(643, 56)
        Me.btnPinkWithApp.Name = "btnPinkWithApp"
        Me.btnPinkWithApp.Size = New System.Drawing.Size(114, 35)
        Me.btnPinkWithApp.TabIndex = 238
        Me.btnPinkWithApp.Text = "HEMATOLOGY"
        Me.btnPinkWithApp.ThemeName = "ControlDefault"
        '
        'btnOrangeWithApp
        '
        Me.btnOrangeWithApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnOrangeWithApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnOrangeWithApp.Location = New System.Drawing.Point(503, 55)
        Me.btnOrangeWithApp.Name = "btnOrangeWithApp"
        Me.btnOrangeWithApp.Size = New System.Drawing.Size(134, 35)
        Me.btnOrangeWithApp.TabIndex = 239
        Me.btnOrangeWithApp.Text = "URINE ANALYSIS"
        Me.btnOrangeWithApp.ThemeName = "ControlDefault"
        '
        'btnGreenWithApp
        '
        Me.btnGreenWithApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnGreenWithApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnGreenWithApp.Location = New System.Drawing.Point(379, 55)
        Me.btnGreenWithApp.Name = "btnGreenWithApp"
        Me.btnGreenWithApp.Size = New System.Drawing.Size(120, 35)
        Me.btnGreenWithApp.TabIndex = 237
        Me.btnGreenWithApp.Text = "IMMUNOLOGY "
        Me.btnGreenWithApp.ThemeName = "ControlDefault"
        '
        'btnBlueWithApp
        '
        Me.btnBlueWithApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlueWithApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnBlueWithApp.Location = New System.Drawing.Point(265, 55)
        Me.btnBlueWithApp.Name = "btnBlueWithApp"
        Me.btnBlueWithApp.Size = New System.Drawing.Size(110, 35)
        Me.btnBlueWithApp.TabIndex = 236
        Me.btnBlueWithApp.Text = "BIOCHEMICAL "
        Me.btnBlueWithApp.ThemeName = "ControlDefault"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(264, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 235
        Me.Label6.Text = "รายการตรวจ :"
        '
        'btnSearchTreatmentStatusApp
        '
        Me.btnSearchTreatmentStatusApp.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchTreatmentStatusApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearchTreatmentStatusApp.Location = New System.Drawing.Point(6, 13)
        Me.btnSearchTreatmentStatusApp.Name = "btnSearchTreatmentStatusApp"
        Me.btnSearchTreatmentStatusApp.Size = New System.Drawing.Size(78, 21)
        Me.btnSearchTreatmentStatusApp.TabIndex = 33
        Me.btnSearchTreatmentStatusApp.Text = "โหลดข้อมูล"
        Me.btnSearchTreatmentStatusApp.ThemeName = "ControlDefault"
        '
        'ListViewStatusApp
        '
        Me.ListViewStatusApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewStatusApp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader17})
        Me.ListViewStatusApp.FullRowSelect = True
        Me.ListViewStatusApp.GridLines = True
        Me.ListViewStatusApp.Location = New System.Drawing.Point(6, 40)
        Me.ListViewStatusApp.Name = "ListViewStatusApp"
        Me.ListViewStatusApp.Size = New System.Drawing.Size(244, 400)
        Me.ListViewStatusApp.TabIndex = 4
        Me.ListViewStatusApp.UseCompatibleStateImageBehavior = False
        Me.ListViewStatusApp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ลำดับ"
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ชื่อ-สกุล"
        Me.ColumnHeader11.Width = 180
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.LstPatient)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 527)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายการผู้ใช้บริการ"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearch.Location = New System.Drawing.Point(208, 17)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(48, 25)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'LstPatient
        '
        Me.LstPatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader2})
        Me.LstPatient.FullRowSelect = True
        Me.LstPatient.GridLines = True
        Me.LstPatient.Location = New System.Drawing.Point(12, 48)
        Me.LstPatient.Name = "LstPatient"
        Me.LstPatient.Size = New System.Drawing.Size(244, 465)
        Me.LstPatient.TabIndex = 4
        Me.LstPatient.UseCompatibleStateImageBehavior = False
        Me.LstPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ลำดับ"
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อ-สกุล"
        Me.ColumnHeader2.Width = 180
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Location = New System.Drawing.Point(12, 19)
        Me.txtSearch.MaxLength = 9
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(190, 23)
        Me.txtSearch.TabIndex = 31
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox3.Controls.Add(Me.lblCusNow)
        Me.GroupBox3.Controls.Add(Me.rdbFemale)
        Me.GroupBox3.Controls.Add(Me.rdbMale)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtPhoneNum)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtBlood)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(974, 42)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ข้อมูลผู้ใช้บริการ"
        '
        'lblCusNow
        '
        Me.lblCusNow.AutoSize = True
        Me.lblCusNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblCusNow.ForeColor = System.Drawing.Color.Blue
        Me.lblCusNow.Location = New System.Drawing.Point(632, 11)
        Me.lblCusNow.Name = "lblCusNow"
        Me.lblCusNow.Size = New System.Drawing.Size(71, 25)
        Me.lblCusNow.TabIndex = 36
        Me.lblCusNow.Text = "Label8"
        '
        'rdbFemale
        '
        Me.rdbFemale.AutoSize = True
        Me.rdbFemale.Enabled = False
        Me.rdbFemale.Location = New System.Drawing.Point(313, 16)
        Me.rdbFemale.Name = "rdbFemale"
        Me.rdbFemale.Size = New System.Drawing.Size(51, 21)
        Me.rdbFemale.TabIndex = 35
        Me.rdbFemale.TabStop = True
        Me.rdbFemale.Text = "หญิง"
        Me.rdbFemale.UseVisualStyleBackColor = True
        '
        'rdbMale
        '
        Me.rdbMale.AutoSize = True
        Me.rdbMale.Enabled = False
        Me.rdbMale.Location = New System.Drawing.Point(251, 16)
        Me.rdbMale.Name = "rdbMale"
        Me.rdbMale.Size = New System.Drawing.Size(47, 21)
        Me.rdbMale.TabIndex = 35
        Me.rdbMale.TabStop = True
        Me.rdbMale.Text = "ชาย"
        Me.rdbMale.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(365, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "เบอร์โทร :"
        '
        'txtPhoneNum
        '
        Me.txtPhoneNum.BackColor = System.Drawing.Color.White
        Me.txtPhoneNum.Enabled = False
        Me.txtPhoneNum.Location = New System.Drawing.Point(431, 15)
        Me.txtPhoneNum.MaxLength = 9
        Me.txtPhoneNum.Name = "txtPhoneNum"
        Me.txtPhoneNum.ReadOnly = True
        Me.txtPhoneNum.Size = New System.Drawing.Size(164, 23)
        Me.txtPhoneNum.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "เพศ:"
        '
        'txtBlood
        '
        Me.txtBlood.BackColor = System.Drawing.Color.White
        Me.txtBlood.Enabled = False
        Me.txtBlood.Location = New System.Drawing.Point(131, 14)
        Me.txtBlood.MaxLength = 9
        Me.txtBlood.Name = "txtBlood"
        Me.txtBlood.ReadOnly = True
        Me.txtBlood.Size = New System.Drawing.Size(75, 23)
        Me.txtBlood.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "กรุ๊ปเลือด :"
        '
        'pdocPrintReceipt
        '
        Me.pdocPrintReceipt.DocumentName = "Receipt"
        '
        'pdocPrintAppointment
        '
        Me.pdocPrintAppointment.DocumentName = "Appointment"
        '
        'lbl_Patient
        '
        Me.lbl_Patient.AutoSize = True
        Me.lbl_Patient.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbl_Patient.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Patient.Location = New System.Drawing.Point(2, 531)
        Me.lbl_Patient.Name = "lbl_Patient"
        Me.lbl_Patient.Size = New System.Drawing.Size(0, 76)
        Me.lbl_Patient.TabIndex = 232
        '
        'FrmLapDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1268, 605)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Patient)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmLapDoc"
        Me.Text = "ห้องตรวจ หมอ"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlLapHistory.ResumeLayout(False)
        Me.pnlLapHistory.PerformLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.btnUpdateResultApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPinkWithApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOrangeWithApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGreenWithApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBlueWithApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearchTreatmentStatusApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
