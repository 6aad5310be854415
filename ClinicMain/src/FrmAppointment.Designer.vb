<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmAppointment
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
        Me.pdocPrintAppointment = New System.Drawing.Printing.PrintDocument()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.dtpAppointmentTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpAppointmentFrom = New System.Windows.Forms.DateTimePicker()
        Me.groupWrapStatus = New System.Windows.Forms.GroupBox()
        Me.groupChangeAppointment = New System.Windows.Forms.GroupBox()
        Me.chkAppointment = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dptAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAppointmentRemark = New System.Windows.Forms.TextBox()
        Me.chkChangeApp = New System.Windows.Forms.RadioButton()
        Me.chkCancelApp = New System.Windows.Forms.RadioButton()
        Me.chkApp = New System.Windows.Forms.RadioButton()
        Me.btnPrintAppointment = New Telerik.WinControls.UI.RadButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_app_detail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LstPatient = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSearchResult = New Telerik.WinControls.UI.RadButton()
        Me.dtpAppointmentToResult = New System.Windows.Forms.DateTimePicker()
        Me.dtpAppointmentFromResult = New System.Windows.Forms.DateTimePicker()
        Me.groupWrapStatusResult = New System.Windows.Forms.GroupBox()
        Me.groupChangeAppointmentResult = New System.Windows.Forms.GroupBox()
        Me.chkAppointmentResult = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dptAppointmentDateResult = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAppointmentRemarkResult = New System.Windows.Forms.TextBox()
        Me.chkChangeAppResult = New System.Windows.Forms.RadioButton()
        Me.chkCancelAppResult = New System.Windows.Forms.RadioButton()
        Me.chkAppResult = New System.Windows.Forms.RadioButton()
        Me.btnPrintAppointmentResult = New Telerik.WinControls.UI.RadButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_app_detail_result = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LstPatientResult = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupWrapStatus.SuspendLayout()
        Me.groupChangeAppointment.SuspendLayout()
        CType(Me.btnPrintAppointment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.btnSearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupWrapStatusResult.SuspendLayout()
        Me.groupChangeAppointmentResult.SuspendLayout()
        CType(Me.btnPrintAppointmentResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pdocPrintAppointment
        '
        Me.pdocPrintAppointment.DocumentName = "Appointment"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1091, 398)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1083, 372)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "นัดตรวจใหม่"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.dtpAppointmentTo)
        Me.GroupBox1.Controls.Add(Me.dtpAppointmentFrom)
        Me.GroupBox1.Controls.Add(Me.groupWrapStatus)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LstPatient)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(870, 356)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลการนัดหมาย"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearch.Location = New System.Drawing.Point(483, 28)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(77, 23)
        Me.btnSearch.TabIndex = 244
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'dtpAppointmentTo
        '
        Me.dtpAppointmentTo.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpAppointmentTo.CustomFormat = "dd/MM/yy"
        Me.dtpAppointmentTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAppointmentTo.Location = New System.Drawing.Point(327, 28)
        Me.dtpAppointmentTo.Name = "dtpAppointmentTo"
        Me.dtpAppointmentTo.Size = New System.Drawing.Size(144, 23)
        Me.dtpAppointmentTo.TabIndex = 238
        '
        'dtpAppointmentFrom
        '
        Me.dtpAppointmentFrom.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpAppointmentFrom.CustomFormat = "dd/MM/yy"
        Me.dtpAppointmentFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAppointmentFrom.Location = New System.Drawing.Point(111, 28)
        Me.dtpAppointmentFrom.Name = "dtpAppointmentFrom"
        Me.dtpAppointmentFrom.Size = New System.Drawing.Size(144, 23)
        Me.dtpAppointmentFrom.TabIndex = 238
        '
        'groupWrapStatus
        '
        Me.groupWrapStatus.Controls.Add(Me.groupChangeAppointment)
        Me.groupWrapStatus.Controls.Add(Me.chkChangeApp)
        Me.groupWrapStatus.Controls.Add(Me.chkCancelApp)
        Me.groupWrapStatus.Controls.Add(Me.chkApp)
        Me.groupWrapStatus.Controls.Add(Me.btnPrintAppointment)
        Me.groupWrapStatus.Controls.Add(Me.Label4)
        Me.groupWrapStatus.Controls.Add(Me.txt_app_detail)
        Me.groupWrapStatus.Location = New System.Drawing.Point(278, 79)
        Me.groupWrapStatus.Name = "groupWrapStatus"
        Me.groupWrapStatus.Size = New System.Drawing.Size(576, 259)
        Me.groupWrapStatus.TabIndex = 237
        Me.groupWrapStatus.TabStop = False
        Me.groupWrapStatus.Text = "สถานะ"
        '
        'groupChangeAppointment
        '
        Me.groupChangeAppointment.Controls.Add(Me.chkAppointment)
        Me.groupChangeAppointment.Controls.Add(Me.Label1)
        Me.groupChangeAppointment.Controls.Add(Me.dptAppointmentDate)
        Me.groupChangeAppointment.Controls.Add(Me.Label6)
        Me.groupChangeAppointment.Controls.Add(Me.txtAppointmentRemark)
        Me.groupChangeAppointment.Location = New System.Drawing.Point(188, 46)
        Me.groupChangeAppointment.Name = "groupChangeAppointment"
        Me.groupChangeAppointment.Size = New System.Drawing.Size(382, 172)
        Me.groupChangeAppointment.TabIndex = 248
        Me.groupChangeAppointment.TabStop = False
        '
        'chkAppointment
        '
        Me.chkAppointment.AutoSize = True
        Me.chkAppointment.Checked = True
        Me.chkAppointment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAppointment.Enabled = False
        Me.chkAppointment.Location = New System.Drawing.Point(14, 145)
        Me.chkAppointment.Name = "chkAppointment"
        Me.chkAppointment.Size = New System.Drawing.Size(80, 21)
        Me.chkAppointment.TabIndex = 254
        Me.chkAppointment.Text = "ออกใบนัด"
        Me.chkAppointment.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "วันที่เลื่อนนัด:"
        '
        'dptAppointmentDate
        '
        Me.dptAppointmentDate.CustomFormat = "dd/MM/yy"
        Me.dptAppointmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptAppointmentDate.Location = New System.Drawing.Point(14, 30)
        Me.dptAppointmentDate.Name = "dptAppointmentDate"
        Me.dptAppointmentDate.Size = New System.Drawing.Size(368, 23)
        Me.dptAppointmentDate.TabIndex = 252
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 17)
        Me.Label6.TabIndex = 251
        Me.Label6.Text = "เหตุเลื่อนนัดหมาย :"
        '
        'txtAppointmentRemark
        '
        Me.txtAppointmentRemark.BackColor = System.Drawing.Color.White
        Me.txtAppointmentRemark.Location = New System.Drawing.Point(14, 73)
        Me.txtAppointmentRemark.Multiline = True
        Me.txtAppointmentRemark.Name = "txtAppointmentRemark"
        Me.txtAppointmentRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAppointmentRemark.Size = New System.Drawing.Size(368, 59)
        Me.txtAppointmentRemark.TabIndex = 250
        '
        'chkChangeApp
        '
        Me.chkChangeApp.AutoSize = True
        Me.chkChangeApp.Location = New System.Drawing.Point(369, 22)
        Me.chkChangeApp.Name = "chkChangeApp"
        Me.chkChangeApp.Size = New System.Drawing.Size(70, 21)
        Me.chkChangeApp.TabIndex = 247
        Me.chkChangeApp.Text = "เลื่อนนัด"
        Me.chkChangeApp.UseVisualStyleBackColor = True
        '
        'chkCancelApp
        '
        Me.chkCancelApp.AutoSize = True
        Me.chkCancelApp.Location = New System.Drawing.Point(275, 22)
        Me.chkCancelApp.Name = "chkCancelApp"
        Me.chkCancelApp.Size = New System.Drawing.Size(77, 21)
        Me.chkCancelApp.TabIndex = 246
        Me.chkCancelApp.Text = "ยกเลิกนัด"
        Me.chkCancelApp.UseVisualStyleBackColor = True
        '
        'chkApp
        '
        Me.chkApp.AutoSize = True
        Me.chkApp.Checked = True
        Me.chkApp.Location = New System.Drawing.Point(188, 22)
        Me.chkApp.Name = "chkApp"
        Me.chkApp.Size = New System.Drawing.Size(79, 21)
        Me.chkApp.TabIndex = 246
        Me.chkApp.TabStop = True
        Me.chkApp.Text = "มาตามนัด"
        Me.chkApp.UseVisualStyleBackColor = True
        '
        'btnPrintAppointment
        '
        Me.btnPrintAppointment.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrintAppointment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPrintAppointment.Location = New System.Drawing.Point(507, 224)
        Me.btnPrintAppointment.Name = "btnPrintAppointment"
        Me.btnPrintAppointment.Size = New System.Drawing.Size(63, 29)
        Me.btnPrintAppointment.TabIndex = 241
        Me.btnPrintAppointment.Text = "บันทึก"
        Me.btnPrintAppointment.ThemeName = "ControlDefault"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 17)
        Me.Label4.TabIndex = 243
        Me.Label4.Text = "รายละเอียดการนัดหมาย"
        '
        'txt_app_detail
        '
        Me.txt_app_detail.BackColor = System.Drawing.Color.White
        Me.txt_app_detail.Enabled = False
        Me.txt_app_detail.Location = New System.Drawing.Point(6, 46)
        Me.txt_app_detail.Multiline = True
        Me.txt_app_detail.Name = "txt_app_detail"
        Me.txt_app_detail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_app_detail.Size = New System.Drawing.Size(175, 132)
        Me.txt_app_detail.TabIndex = 242
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(267, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 17)
        Me.Label3.TabIndex = 243
        Me.Label3.Text = "ถึงวันที่ :"
        '
        'LstPatient
        '
        Me.LstPatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.LstPatient.FullRowSelect = True
        Me.LstPatient.GridLines = True
        Me.LstPatient.Location = New System.Drawing.Point(15, 86)
        Me.LstPatient.Name = "LstPatient"
        Me.LstPatient.Size = New System.Drawing.Size(244, 252)
        Me.LstPatient.TabIndex = 4
        Me.LstPatient.UseCompatibleStateImageBehavior = False
        Me.LstPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อ-สกุล"
        Me.ColumnHeader2.Width = 239
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 243
        Me.Label2.Text = "ค้นหาจากวันที่ :"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1083, 372)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "นัดรับผล"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox2.Controls.Add(Me.btnSearchResult)
        Me.GroupBox2.Controls.Add(Me.dtpAppointmentToResult)
        Me.GroupBox2.Controls.Add(Me.dtpAppointmentFromResult)
        Me.GroupBox2.Controls.Add(Me.groupWrapStatusResult)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LstPatientResult)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(870, 356)
        Me.GroupBox2.TabIndex = 86
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ข้อมูลการนัดหมาย"
        '
        'btnSearchResult
        '
        Me.btnSearchResult.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearchResult.Location = New System.Drawing.Point(483, 28)
        Me.btnSearchResult.Name = "btnSearchResult"
        Me.btnSearchResult.Size = New System.Drawing.Size(77, 23)
        Me.btnSearchResult.TabIndex = 244
        Me.btnSearchResult.Text = "ค้นหา"
        Me.btnSearchResult.ThemeName = "ControlDefault"
        '
        'dtpAppointmentToResult
        '
        Me.dtpAppointmentToResult.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpAppointmentToResult.CustomFormat = "dd/MM/yy"
        Me.dtpAppointmentToResult.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAppointmentToResult.Location = New System.Drawing.Point(327, 28)
        Me.dtpAppointmentToResult.Name = "dtpAppointmentToResult"
        Me.dtpAppointmentToResult.Size = New System.Drawing.Size(144, 23)
        Me.dtpAppointmentToResult.TabIndex = 238
        '
        'dtpAppointmentFromResult
        '
        Me.dtpAppointmentFromResult.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpAppointmentFromResult.CustomFormat = "dd/MM/yy"
        Me.dtpAppointmentFromResult.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAppointmentFromResult.Location = New System.Drawing.Point(111, 28)
        Me.dtpAppointmentFromResult.Name = "dtpAppointmentFromResult"
        Me.dtpAppointmentFromResult.Size = New System.Drawing.Size(144, 23)
        Me.dtpAppointmentFromResult.TabIndex = 238
        '
        'groupWrapStatusResult
        '
        Me.groupWrapStatusResult.Controls.Add(Me.groupChangeAppointmentResult)
        Me.groupWrapStatusResult.Controls.Add(Me.chkChangeAppResult)
        Me.groupWrapStatusResult.Controls.Add(Me.chkCancelAppResult)
        Me.groupWrapStatusResult.Controls.Add(Me.chkAppResult)
        Me.groupWrapStatusResult.Controls.Add(Me.btnPrintAppointmentResult)
        Me.groupWrapStatusResult.Controls.Add(Me.Label8)
        Me.groupWrapStatusResult.Controls.Add(Me.txt_app_detail_result)
        Me.groupWrapStatusResult.Location = New System.Drawing.Point(278, 79)
        Me.groupWrapStatusResult.Name = "groupWrapStatusResult"
        Me.groupWrapStatusResult.Size = New System.Drawing.Size(576, 259)
        Me.groupWrapStatusResult.TabIndex = 237
        Me.groupWrapStatusResult.TabStop = False
        Me.groupWrapStatusResult.Text = "สถานะ"
        '
        'groupChangeAppointmentResult
        '
        Me.groupChangeAppointmentResult.Controls.Add(Me.chkAppointmentResult)
        Me.groupChangeAppointmentResult.Controls.Add(Me.Label5)
        Me.groupChangeAppointmentResult.Controls.Add(Me.dptAppointmentDateResult)
        Me.groupChangeAppointmentResult.Controls.Add(Me.Label7)
        Me.groupChangeAppointmentResult.Controls.Add(Me.txtAppointmentRemarkResult)
        Me.groupChangeAppointmentResult.Location = New System.Drawing.Point(188, 46)
        Me.groupChangeAppointmentResult.Name = "groupChangeAppointmentResult"
        Me.groupChangeAppointmentResult.Size = New System.Drawing.Size(382, 172)
        Me.groupChangeAppointmentResult.TabIndex = 248
        Me.groupChangeAppointmentResult.TabStop = False
        '
        'chkAppointmentResult
        '
        Me.chkAppointmentResult.AutoSize = True
        Me.chkAppointmentResult.Checked = True
        Me.chkAppointmentResult.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAppointmentResult.Enabled = False
        Me.chkAppointmentResult.Location = New System.Drawing.Point(14, 145)
        Me.chkAppointmentResult.Name = "chkAppointmentResult"
        Me.chkAppointmentResult.Size = New System.Drawing.Size(80, 21)
        Me.chkAppointmentResult.TabIndex = 254
        Me.chkAppointmentResult.Text = "ออกใบนัด"
        Me.chkAppointmentResult.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 17)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "วันที่เลื่อนนัด:"
        '
        'dptAppointmentDateResult
        '
        Me.dptAppointmentDateResult.CustomFormat = "dd/MM/yy"
        Me.dptAppointmentDateResult.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptAppointmentDateResult.Location = New System.Drawing.Point(14, 30)
        Me.dptAppointmentDateResult.Name = "dptAppointmentDateResult"
        Me.dptAppointmentDateResult.Size = New System.Drawing.Size(368, 23)
        Me.dptAppointmentDateResult.TabIndex = 252
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 17)
        Me.Label7.TabIndex = 251
        Me.Label7.Text = "เหตุเลื่อนนัดหมาย :"
        '
        'txtAppointmentRemarkResult
        '
        Me.txtAppointmentRemarkResult.BackColor = System.Drawing.Color.White
        Me.txtAppointmentRemarkResult.Location = New System.Drawing.Point(14, 73)
        Me.txtAppointmentRemarkResult.Multiline = True
        Me.txtAppointmentRemarkResult.Name = "txtAppointmentRemarkResult"
        Me.txtAppointmentRemarkResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAppointmentRemarkResult.Size = New System.Drawing.Size(368, 59)
        Me.txtAppointmentRemarkResult.TabIndex = 250
        '
        'chkChangeAppResult
        '
        Me.chkChangeAppResult.AutoSize = True
        Me.chkChangeAppResult.Location = New System.Drawing.Point(369, 22)
        Me.chkChangeAppResult.Name = "chkChangeAppResult"
        Me.chkChangeAppResult.Size = New System.Drawing.Size(70, 21)
        Me.chkChangeAppResult.TabIndex = 247
        Me.chkChangeAppResult.Text = "เลื่อนนัด"
        Me.chkChangeAppResult.UseVisualStyleBackColor = True
        '
        'chkCancelAppResult
        '
        Me.chkCancelAppResult.AutoSize = True
        Me.chkCancelAppResult.Location = New System.Drawing.Point(275, 22)
        Me.chkCancelAppResult.Name = "chkCancelAppResult"
        Me.chkCancelAppResult.Size = New System.Drawing.Size(77, 21)
        Me.chkCancelAppResult.TabIndex = 246
        Me.chkCancelAppResult.Text = "ยกเลิกนัด"
        Me.chkCancelAppResult.UseVisualStyleBackColor = True
        '
        'chkAppResult
        '
        Me.chkAppResult.AutoSize = True
        Me.chkAppResult.Checked = True
        Me.chkAppResult.Location = New System.Drawing.Point(188, 22)
        Me.chkAppResult.Name = "chkAppResult"
        Me.chkAppResult.Size = New System.Drawing.Size(79, 21)
        Me.chkAppResult.TabIndex = 246
        Me.chkAppResult.TabStop = True
        Me.chkAppResult.Text = "มาตามนัด"
        Me.chkAppResult.UseVisualStyleBackColor = True
        '
        'btnPrintAppointmentResult
        '
        Me.btnPrintAppointmentResult.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrintAppointmentResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPrintAppointmentResult.Location = New System.Drawing.Point(507, 224)
        Me.btnPrintAppointmentResult.Name = "btnPrintAppointmentResult"
        Me.btnPrintAppointmentResult.Size = New System.Drawing.Size(63, 29)
        Me.btnPrintAppointmentResult.TabIndex = 241
        Me.btnPrintAppointmentResult.Text = "บันทึก"
        Me.btnPrintAppointmentResult.ThemeName = "ControlDefault"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 17)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "รายละเอียดการนัดหมาย"
        '
        'txt_app_detail_result
        '
        Me.txt_app_detail_result.BackColor = System.Drawing.Color.White
        Me.txt_app_detail_result.Enabled = False
        Me.txt_app_detail_result.Location = New System.Drawing.Point(6, 46)
        Me.txt_app_detail_result.Multiline = True
        Me.txt_app_detail_result.Name = "txt_app_detail_result"
        Me.txt_app_detail_result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_app_detail_result.Size = New System.Drawing.Size(175, 132)
        Me.txt_app_detail_result.TabIndex = 242
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(267, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 17)
        Me.Label9.TabIndex = 243
        Me.Label9.Text = "ถึงวันที่ :"
        '
        'LstPatientResult
        '
        Me.LstPatientResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatientResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LstPatientResult.FullRowSelect = True
        Me.LstPatientResult.GridLines = True
        Me.LstPatientResult.Location = New System.Drawing.Point(15, 86)
        Me.LstPatientResult.Name = "LstPatientResult"
        Me.LstPatientResult.Size = New System.Drawing.Size(244, 252)
        Me.LstPatientResult.TabIndex = 4
        Me.LstPatientResult.UseCompatibleStateImageBehavior = False
        Me.LstPatientResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ชื่อ-สกุล"
        Me.ColumnHeader3.Width = 239
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 17)
        Me.Label10.TabIndex = 243
        Me.Label10.Text = "ค้นหาจากวันที่ :"
        '
        'FrmAppointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1112, 417)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmAppointment"
        Me.Text = "การนัดหมาย"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupWrapStatus.ResumeLayout(False)
        Me.groupWrapStatus.PerformLayout()
        Me.groupChangeAppointment.ResumeLayout(False)
        Me.groupChangeAppointment.PerformLayout()
        CType(Me.btnPrintAppointment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.btnSearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupWrapStatusResult.ResumeLayout(False)
        Me.groupWrapStatusResult.PerformLayout()
        Me.groupChangeAppointmentResult.ResumeLayout(False)
        Me.groupChangeAppointmentResult.PerformLayout()
        CType(Me.btnPrintAppointmentResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pdocPrintAppointment As System.Drawing.Printing.PrintDocument
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents dtpAppointmentTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAppointmentFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents groupWrapStatus As System.Windows.Forms.GroupBox
    Friend WithEvents groupChangeAppointment As System.Windows.Forms.GroupBox
    Friend WithEvents chkAppointment As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dptAppointmentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAppointmentRemark As System.Windows.Forms.TextBox
    Friend WithEvents chkChangeApp As System.Windows.Forms.RadioButton
    Friend WithEvents chkCancelApp As System.Windows.Forms.RadioButton
    Friend WithEvents chkApp As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrintAppointment As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_app_detail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LstPatient As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchResult As Telerik.WinControls.UI.RadButton
    Friend WithEvents dtpAppointmentToResult As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAppointmentFromResult As System.Windows.Forms.DateTimePicker
    Friend WithEvents groupWrapStatusResult As System.Windows.Forms.GroupBox
    Friend WithEvents groupChangeAppointmentResult As System.Windows.Forms.GroupBox
    Friend WithEvents chkAppointmentResult As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dptAppointmentDateResult As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAppointmentRemarkResult As System.Windows.Forms.TextBox
    Friend WithEvents chkChangeAppResult As System.Windows.Forms.RadioButton
    Friend WithEvents chkCancelAppResult As System.Windows.Forms.RadioButton
    Friend WithEvents chkAppResult As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrintAppointmentResult As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_app_detail_result As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LstPatientResult As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
