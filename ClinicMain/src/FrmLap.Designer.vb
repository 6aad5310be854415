Partial Class FrmLap
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.groupHasAppointment = New System.Windows.Forms.GroupBox
        Me.txtAppointmentRemark = New System.Windows.Forms.TextBox
        Me.lblAppointmentDesc = New System.Windows.Forms.Label
        Me.dptAppointmentDate = New System.Windows.Forms.DateTimePicker
        Me.chkAppointment = New System.Windows.Forms.CheckBox
        Me.btnSearchTreatmentStatus = New Telerik.WinControls.UI.RadButton
        Me.lblPatientName = New System.Windows.Forms.Label
        Me.btnCheckout = New Telerik.WinControls.UI.RadButton
        Me.LstTreatmentStatusItem = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.chkIsPayment = New System.Windows.Forms.CheckBox
        Me.groupPayment = New System.Windows.Forms.GroupBox
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.txtChange = New System.Windows.Forms.TextBox
        Me.txtTendered = New System.Windows.Forms.TextBox
        Me.chkPrintBill = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lstTreatmentStatus = New System.Windows.Forms.ListView
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colTreatmentId = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LstTreatmentDate = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pnlLapHistory = New System.Windows.Forms.Panel
        Me.btnAddNewTreatment = New Telerik.WinControls.UI.RadButton
        Me.btn_print_his_appointment = New Telerik.WinControls.UI.RadButton
        Me.btn_print_his_receive = New Telerik.WinControls.UI.RadButton
        Me.btnCancel = New Telerik.WinControls.UI.RadButton
        Me.btnDeleteItemAll = New Telerik.WinControls.UI.RadButton
        Me.btnSave = New Telerik.WinControls.UI.RadButton
        Me.btnDeleteItem = New Telerik.WinControls.UI.RadButton
        Me.LstItem = New System.Windows.Forms.ListView
        Me.ItemName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colResult = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnPink = New Telerik.WinControls.UI.RadButton
        Me.btnOrange = New Telerik.WinControls.UI.RadButton
        Me.btnGreen = New Telerik.WinControls.UI.RadButton
        Me.btnBlue = New Telerik.WinControls.UI.RadButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_treatment_by = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_treatment_date = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New Telerik.WinControls.UI.RadButton
        Me.LstPatient = New System.Windows.Forms.ListView
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblCusNow = New System.Windows.Forms.Label
        Me.rdbFemale = New System.Windows.Forms.RadioButton
        Me.rdbMale = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPhoneNum = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBlood = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pdocPrintReceipt = New System.Drawing.Printing.PrintDocument
        Me.pdocPrintAppointment = New System.Drawing.Printing.PrintDocument
        Me.lbl_Patient = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.groupHasAppointment.SuspendLayout()
        CType(Me.btnSearchTreatmentStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupPayment.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlLapHistory.SuspendLayout()
        CType(Me.btnAddNewTreatment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_print_his_appointment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_print_his_receive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteItemAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(274, 53)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1080, 479)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.groupHasAppointment)
        Me.TabPage1.Controls.Add(Me.btnSearchTreatmentStatus)
        Me.TabPage1.Controls.Add(Me.lblPatientName)
        Me.TabPage1.Controls.Add(Me.btnCheckout)
        Me.TabPage1.Controls.Add(Me.LstTreatmentStatusItem)
        Me.TabPage1.Controls.Add(Me.chkIsPayment)
        Me.TabPage1.Controls.Add(Me.groupPayment)
        Me.TabPage1.Controls.Add(Me.lstTreatmentStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1072, 450)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "สถานะการตรวจ"
        '
        'groupHasAppointment
        '
        Me.groupHasAppointment.Controls.Add(Me.txtAppointmentRemark)
        Me.groupHasAppointment.Controls.Add(Me.lblAppointmentDesc)
        Me.groupHasAppointment.Controls.Add(Me.dptAppointmentDate)
        Me.groupHasAppointment.Controls.Add(Me.chkAppointment)
        Me.groupHasAppointment.Location = New System.Drawing.Point(311, 237)
        Me.groupHasAppointment.Name = "groupHasAppointment"
        Me.groupHasAppointment.Size = New System.Drawing.Size(394, 207)
        Me.groupHasAppointment.TabIndex = 241
        Me.groupHasAppointment.TabStop = False
        Me.groupHasAppointment.Visible = False
        '
        'txtAppointmentRemark
        '
        Me.txtAppointmentRemark.BackColor = System.Drawing.Color.White
        Me.txtAppointmentRemark.Enabled = False
        Me.txtAppointmentRemark.Location = New System.Drawing.Point(11, 85)
        Me.txtAppointmentRemark.Multiline = True
        Me.txtAppointmentRemark.Name = "txtAppointmentRemark"
        Me.txtAppointmentRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAppointmentRemark.Size = New System.Drawing.Size(374, 116)
        Me.txtAppointmentRemark.TabIndex = 251
        '
        'lblAppointmentDesc
        '
        Me.lblAppointmentDesc.AutoSize = True
        Me.lblAppointmentDesc.Enabled = False
        Me.lblAppointmentDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblAppointmentDesc.Location = New System.Drawing.Point(8, 65)
        Me.lblAppointmentDesc.Name = "lblAppointmentDesc"
        Me.lblAppointmentDesc.Size = New System.Drawing.Size(109, 17)
        Me.lblAppointmentDesc.TabIndex = 250
        Me.lblAppointmentDesc.Text = "รายละเอียดการนัด:"
        '
        'dptAppointmentDate
        '
        Me.dptAppointmentDate.CustomFormat = "dd/MM/yy"
        Me.dptAppointmentDate.Enabled = False
        Me.dptAppointmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptAppointmentDate.Location = New System.Drawing.Point(11, 36)
        Me.dptAppointmentDate.Name = "dptAppointmentDate"
        Me.dptAppointmentDate.Size = New System.Drawing.Size(182, 23)
        Me.dptAppointmentDate.TabIndex = 249
        '
        'chkAppointment
        '
        Me.chkAppointment.AutoSize = True
        Me.chkAppointment.Enabled = False
        Me.chkAppointment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkAppointment.Location = New System.Drawing.Point(11, 13)
        Me.chkAppointment.Name = "chkAppointment"
        Me.chkAppointment.Size = New System.Drawing.Size(104, 21)
        Me.chkAppointment.TabIndex = 248
        Me.chkAppointment.Text = "มีนัดครั้งถ้ดไป"
        Me.chkAppointment.UseVisualStyleBackColor = True
        '
        'btnSearchTreatmentStatus
        '
        Me.btnSearchTreatmentStatus.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchTreatmentStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearchTreatmentStatus.Location = New System.Drawing.Point(6, 7)
        Me.btnSearchTreatmentStatus.Name = "btnSearchTreatmentStatus"
        Me.btnSearchTreatmentStatus.Size = New System.Drawing.Size(78, 21)
        Me.btnSearchTreatmentStatus.TabIndex = 32
        Me.btnSearchTreatmentStatus.Text = "โหลดข้อมูล"
        Me.btnSearchTreatmentStatus.ThemeName = "ControlDefault"
        '
        'lblPatientName
        '
        Me.lblPatientName.AutoSize = True
        Me.lblPatientName.Location = New System.Drawing.Point(90, 8)
        Me.lblPatientName.Name = "lblPatientName"
        Me.lblPatientName.Size = New System.Drawing.Size(103, 17)
        Me.lblPatientName.TabIndex = 34
        Me.lblPatientName.Text = "lblPatientName"
        Me.lblPatientName.Visible = False
        '
        'btnCheckout
        '
        Me.btnCheckout.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckout.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCheckout.Location = New System.Drawing.Point(875, 386)
        Me.btnCheckout.Name = "btnCheckout"
        Me.btnCheckout.Size = New System.Drawing.Size(138, 58)
        Me.btnCheckout.TabIndex = 240
        Me.btnCheckout.Text = "บันทึก"
        Me.btnCheckout.ThemeName = "ControlDefault"
        '
        'LstTreatmentStatusItem
        '
        Me.LstTreatmentStatusItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstTreatmentStatusItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.LstTreatmentStatusItem.FullRowSelect = True
        Me.LstTreatmentStatusItem.GridLines = True
        Me.LstTreatmentStatusItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstTreatmentStatusItem.Location = New System.Drawing.Point(309, 33)
        Me.LstTreatmentStatusItem.Name = "LstTreatmentStatusItem"
        Me.LstTreatmentStatusItem.Size = New System.Drawing.Size(396, 198)
        Me.LstTreatmentStatusItem.TabIndex = 239
        Me.LstTreatmentStatusItem.UseCompatibleStateImageBehavior = False
        Me.LstTreatmentStatusItem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "ลำดับ"
        Me.ColumnHeader17.Width = 40
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "รายการ"
        Me.ColumnHeader10.Width = 160
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ประเภทการตรวจ"
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "ราคา"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 0
        '
        'chkIsPayment
        '
        Me.chkIsPayment.AutoSize = True
        Me.chkIsPayment.Enabled = False
        Me.chkIsPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkIsPayment.Location = New System.Drawing.Point(727, 4)
        Me.chkIsPayment.Name = "chkIsPayment"
        Me.chkIsPayment.Size = New System.Drawing.Size(73, 21)
        Me.chkIsPayment.TabIndex = 237
        Me.chkIsPayment.Text = "ชำระเงิน"
        Me.chkIsPayment.UseVisualStyleBackColor = True
        '
        'groupPayment
        '
        Me.groupPayment.Controls.Add(Me.Label6)
        Me.groupPayment.Controls.Add(Me.txtSubTotal)
        Me.groupPayment.Controls.Add(Me.chkPrintBill)
        Me.groupPayment.Enabled = False
        Me.groupPayment.Location = New System.Drawing.Point(727, 19)
        Me.groupPayment.Name = "groupPayment"
        Me.groupPayment.Size = New System.Drawing.Size(286, 147)
        Me.groupPayment.TabIndex = 238
        Me.groupPayment.TabStop = False
        '
        'txtSubTotal
        '
        Me.txtSubTotal.BackColor = System.Drawing.Color.White
        Me.txtSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSubTotal.Location = New System.Drawing.Point(20, 35)
        Me.txtSubTotal.MaxLength = 9
        Me.txtSubTotal.Multiline = True
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(247, 60)
        Me.txtSubTotal.TabIndex = 31
        Me.txtSubTotal.Text = "0.00"
        Me.txtSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtChange
        '
        Me.txtChange.BackColor = System.Drawing.Color.White
        Me.txtChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtChange.Location = New System.Drawing.Point(9, 108)
        Me.txtChange.MaxLength = 9
        Me.txtChange.Multiline = True
        Me.txtChange.Name = "txtChange"
        Me.txtChange.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(258, 35)
        Me.txtChange.TabIndex = 31
        Me.txtChange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTendered
        '
        Me.txtTendered.BackColor = System.Drawing.Color.White
        Me.txtTendered.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTendered.Location = New System.Drawing.Point(9, 50)
        Me.txtTendered.MaxLength = 500
        Me.txtTendered.Multiline = True
        Me.txtTendered.Name = "txtTendered"
        Me.txtTendered.Size = New System.Drawing.Size(258, 35)
        Me.txtTendered.TabIndex = 31
        Me.txtTendered.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkPrintBill
        '
        Me.chkPrintBill.AutoSize = True
        Me.chkPrintBill.Checked = True
        Me.chkPrintBill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintBill.Enabled = False
        Me.chkPrintBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkPrintBill.Location = New System.Drawing.Point(22, 101)
        Me.chkPrintBill.Name = "chkPrintBill"
        Me.chkPrintBill.Size = New System.Drawing.Size(92, 21)
        Me.chkPrintBill.TabIndex = 5
        Me.chkPrintBill.Text = "พิมพ์ใบเสร็จ"
        Me.chkPrintBill.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(6, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 17)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "เงินที่รับ:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label12.Location = New System.Drawing.Point(6, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 17)
        Me.Label12.TabIndex = 230
        Me.Label12.Text = "เงินทอน :"
        '
        'lstTreatmentStatus
        '
        Me.lstTreatmentStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTreatmentStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader7, Me.ColumnHeader9, Me.colTreatmentId})
        Me.lstTreatmentStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lstTreatmentStatus.FullRowSelect = True
        Me.lstTreatmentStatus.GridLines = True
        Me.lstTreatmentStatus.Location = New System.Drawing.Point(6, 33)
        Me.lstTreatmentStatus.Name = "lstTreatmentStatus"
        Me.lstTreatmentStatus.Size = New System.Drawing.Size(297, 410)
        Me.lstTreatmentStatus.TabIndex = 5
        Me.lstTreatmentStatus.UseCompatibleStateImageBehavior = False
        Me.lstTreatmentStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "ลำดับ"
        Me.ColumnHeader16.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ชื่อ-สกุล"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "สถานะ"
        Me.ColumnHeader9.Width = 120
        '
        'colTreatmentId
        '
        Me.colTreatmentId.Width = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.LstTreatmentDate)
        Me.TabPage2.Controls.Add(Me.pnlLapHistory)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1072, 450)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ประวัติการรักษา"
        '
        'LstTreatmentDate
        '
        Me.LstTreatmentDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstTreatmentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstTreatmentDate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader8, Me.ColumnHeader3})
        Me.LstTreatmentDate.FullRowSelect = True
        Me.LstTreatmentDate.GridLines = True
        Me.LstTreatmentDate.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstTreatmentDate.Location = New System.Drawing.Point(3, 6)
        Me.LstTreatmentDate.Name = "LstTreatmentDate"
        Me.LstTreatmentDate.Size = New System.Drawing.Size(226, 437)
        Me.LstTreatmentDate.TabIndex = 29
        Me.LstTreatmentDate.UseCompatibleStateImageBehavior = False
        Me.LstTreatmentDate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "ลำดับ"
        Me.ColumnHeader18.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "วันที่"
        Me.ColumnHeader8.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "สถานะ"
        Me.ColumnHeader3.Width = 0
        '
        'pnlLapHistory
        '
        Me.pnlLapHistory.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlLapHistory.Controls.Add(Me.btnAddNewTreatment)
        Me.pnlLapHistory.Controls.Add(Me.btn_print_his_appointment)
        Me.pnlLapHistory.Controls.Add(Me.btn_print_his_receive)
        Me.pnlLapHistory.Controls.Add(Me.btnCancel)
        Me.pnlLapHistory.Controls.Add(Me.btnDeleteItemAll)
        Me.pnlLapHistory.Controls.Add(Me.btnSave)
        Me.pnlLapHistory.Controls.Add(Me.btnDeleteItem)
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
        Me.pnlLapHistory.Location = New System.Drawing.Point(235, 7)
        Me.pnlLapHistory.Name = "pnlLapHistory"
        Me.pnlLapHistory.Size = New System.Drawing.Size(830, 436)
        Me.pnlLapHistory.TabIndex = 28
        '
        'btnAddNewTreatment
        '
        Me.btnAddNewTreatment.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddNewTreatment.Location = New System.Drawing.Point(470, 383)
        Me.btnAddNewTreatment.Name = "btnAddNewTreatment"
        Me.btnAddNewTreatment.Size = New System.Drawing.Size(87, 31)
        Me.btnAddNewTreatment.TabIndex = 242
        Me.btnAddNewTreatment.Text = "เพิ่มใหม่"
        Me.btnAddNewTreatment.ThemeName = "ControlDefault"
        '
        'btn_print_his_appointment
        '
        Me.btn_print_his_appointment.BackColor = System.Drawing.SystemColors.Control
        Me.btn_print_his_appointment.Location = New System.Drawing.Point(108, 383)
        Me.btn_print_his_appointment.Name = "btn_print_his_appointment"
        Me.btn_print_his_appointment.Size = New System.Drawing.Size(87, 31)
        Me.btn_print_his_appointment.TabIndex = 1
        Me.btn_print_his_appointment.Text = "ใบนัด"
        Me.btn_print_his_appointment.ThemeName = "ControlDefault"
        '
        'btn_print_his_receive
        '
        Me.btn_print_his_receive.BackColor = System.Drawing.SystemColors.Control
        Me.btn_print_his_receive.Location = New System.Drawing.Point(15, 383)
        Me.btn_print_his_receive.Name = "btn_print_his_receive"
        Me.btn_print_his_receive.Size = New System.Drawing.Size(87, 31)
        Me.btn_print_his_receive.TabIndex = 1
        Me.btn_print_his_receive.Text = "ใบเสร็จ"
        Me.btn_print_his_receive.ThemeName = "ControlDefault"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(656, 383)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 31)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.ThemeName = "ControlDefault"
        '
        'btnDeleteItemAll
        '
        Me.btnDeleteItemAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeleteItemAll.Location = New System.Drawing.Point(13, 335)
        Me.btnDeleteItemAll.Name = "btnDeleteItemAll"
        Me.btnDeleteItemAll.Size = New System.Drawing.Size(104, 20)
        Me.btnDeleteItemAll.TabIndex = 241
        Me.btnDeleteItemAll.Text = "ลบรายการทั้งหมด"
        Me.btnDeleteItemAll.ThemeName = "ControlDefault"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(563, 383)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 31)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeleteItem.Location = New System.Drawing.Point(751, 335)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(60, 20)
        Me.btnDeleteItem.TabIndex = 235
        Me.btnDeleteItem.Text = "ลบรายการ"
        Me.btnDeleteItem.ThemeName = "ControlDefault"
        '
        'LstItem
        '
        Me.LstItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemName, Me.ColumnHeader1, Me.ColumnHeader6, Me.colResult, Me.ColumnHeader4})
        Me.LstItem.FullRowSelect = True
        Me.LstItem.GridLines = True
        Me.LstItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstItem.Location = New System.Drawing.Point(13, 129)
        Me.LstItem.Name = "LstItem"
        Me.LstItem.Size = New System.Drawing.Size(798, 200)
        Me.LstItem.TabIndex = 234
        Me.LstItem.UseCompatibleStateImageBehavior = False
        Me.LstItem.View = System.Windows.Forms.View.Details
        '
        'ItemName
        '
        Me.ItemName.Text = "รายการ"
        Me.ItemName.Width = 305
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ประเภทการตรวจ"
        Me.ColumnHeader1.Width = 279
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ราคา"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 150
        '
        'colResult
        '
        Me.colResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colResult.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'btnPink
        '
        Me.btnPink.BackColor = System.Drawing.SystemColors.Control
        Me.btnPink.Location = New System.Drawing.Point(377, 68)
        Me.btnPink.Name = "btnPink"
        Me.btnPink.Size = New System.Drawing.Size(115, 55)
        Me.btnPink.TabIndex = 232
        Me.btnPink.Text = "HEMATOLOGY"
        Me.btnPink.ThemeName = "ControlDefault"
        '
        'btnOrange
        '
        Me.btnOrange.BackColor = System.Drawing.SystemColors.Control
        Me.btnOrange.Location = New System.Drawing.Point(255, 68)
        Me.btnOrange.Name = "btnOrange"
        Me.btnOrange.Size = New System.Drawing.Size(115, 55)
        Me.btnOrange.TabIndex = 233
        Me.btnOrange.Text = "URINE ANALYSIS"
        Me.btnOrange.ThemeName = "ControlDefault"
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.SystemColors.Control
        Me.btnGreen.Location = New System.Drawing.Point(134, 68)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(115, 55)
        Me.btnGreen.TabIndex = 231
        Me.btnGreen.Text = "IMMUNOLOGY "
        Me.btnGreen.ThemeName = "ControlDefault"
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlue.Location = New System.Drawing.Point(13, 68)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(115, 55)
        Me.btnBlue.TabIndex = 230
        Me.btnBlue.Text = "BIOCHEMICAL "
        Me.btnBlue.ThemeName = "ControlDefault"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 50)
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
        Me.GroupBox1.Text = "ผู้รับบริการ"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearch.Location = New System.Drawing.Point(209, 22)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(48, 21)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'LstPatient
        '
        Me.LstPatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader2})
        Me.LstPatient.FullRowSelect = True
        Me.LstPatient.GridLines = True
        Me.LstPatient.Location = New System.Drawing.Point(6, 48)
        Me.LstPatient.Name = "LstPatient"
        Me.LstPatient.Size = New System.Drawing.Size(251, 465)
        Me.LstPatient.TabIndex = 4
        Me.LstPatient.UseCompatibleStateImageBehavior = False
        Me.LstPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ลำดับ"
        Me.ColumnHeader15.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อ-สกุล"
        Me.ColumnHeader2.Width = 200
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Location = New System.Drawing.Point(6, 22)
        Me.txtSearch.MaxLength = 9
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(197, 23)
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
        Me.GroupBox3.Size = New System.Drawing.Size(1078, 42)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ข้อมูลผู้รับบริการ"
        '
        'lblCusNow
        '
        Me.lblCusNow.AutoSize = True
        Me.lblCusNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblCusNow.ForeColor = System.Drawing.Color.Blue
        Me.lblCusNow.Location = New System.Drawing.Point(636, 12)
        Me.lblCusNow.Name = "lblCusNow"
        Me.lblCusNow.Size = New System.Drawing.Size(66, 24)
        Me.lblCusNow.TabIndex = 36
        Me.lblCusNow.Text = "Label8"
        '
        'rdbFemale
        '
        Me.rdbFemale.AutoSize = True
        Me.rdbFemale.Enabled = False
        Me.rdbFemale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.rdbFemale.Location = New System.Drawing.Point(317, 16)
        Me.rdbFemale.Name = "rdbFemale"
        Me.rdbFemale.Size = New System.Drawing.Size(46, 19)
        Me.rdbFemale.TabIndex = 35
        Me.rdbFemale.TabStop = True
        Me.rdbFemale.Text = "หญิง"
        Me.rdbFemale.UseVisualStyleBackColor = True
        '
        'rdbMale
        '
        Me.rdbMale.AutoSize = True
        Me.rdbMale.Enabled = False
        Me.rdbMale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.rdbMale.Location = New System.Drawing.Point(255, 16)
        Me.rdbMale.Name = "rdbMale"
        Me.rdbMale.Size = New System.Drawing.Size(44, 19)
        Me.rdbMale.TabIndex = 35
        Me.rdbMale.TabStop = True
        Me.rdbMale.Text = "ชาย"
        Me.rdbMale.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(369, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "เบอร์โทร :"
        '
        'txtPhoneNum
        '
        Me.txtPhoneNum.BackColor = System.Drawing.Color.White
        Me.txtPhoneNum.Enabled = False
        Me.txtPhoneNum.Location = New System.Drawing.Point(444, 15)
        Me.txtPhoneNum.MaxLength = 9
        Me.txtPhoneNum.Name = "txtPhoneNum"
        Me.txtPhoneNum.ReadOnly = True
        Me.txtPhoneNum.Size = New System.Drawing.Size(164, 23)
        Me.txtPhoneNum.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(214, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "เพศ:"
        '
        'txtBlood
        '
        Me.txtBlood.BackColor = System.Drawing.Color.White
        Me.txtBlood.Enabled = False
        Me.txtBlood.Location = New System.Drawing.Point(133, 14)
        Me.txtBlood.MaxLength = 9
        Me.txtBlood.Name = "txtBlood"
        Me.txtBlood.ReadOnly = True
        Me.txtBlood.Size = New System.Drawing.Size(75, 23)
        Me.txtBlood.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 17)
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(19, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 232
        Me.Label6.Text = "ยอดสุทธิ:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtTendered)
        Me.GroupBox2.Controls.Add(Me.txtChange)
        Me.GroupBox2.Location = New System.Drawing.Point(727, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 153)
        Me.GroupBox2.TabIndex = 242
        Me.GroupBox2.TabStop = False
        '
        'FrmLap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1366, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Patient)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmLap"
        Me.Text = "ห้องตรวจ"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.groupHasAppointment.ResumeLayout(False)
        Me.groupHasAppointment.PerformLayout()
        CType(Me.btnSearchTreatmentStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCheckout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupPayment.ResumeLayout(False)
        Me.groupPayment.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlLapHistory.ResumeLayout(False)
        Me.pnlLapHistory.PerformLayout()
        CType(Me.btnAddNewTreatment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_print_his_appointment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_print_his_receive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteItemAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
