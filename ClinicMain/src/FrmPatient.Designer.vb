<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPatient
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
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GpPatient = New System.Windows.Forms.GroupBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnPrintCustCard = New Telerik.WinControls.UI.RadButton()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbxTitle = New System.Windows.Forms.ComboBox()
        Me.dptBirthday = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.LstPatient = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colFirstname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLastname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMobile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.TabPatient = New System.Windows.Forms.TabControl()
        Me.TabPagePatientData = New System.Windows.Forms.TabPage()
        Me.cbxBlood = New System.Windows.Forms.ComboBox()
        Me.txtDiseaseDetail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rdbFemale = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdbMale = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPhoneNum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pdocPrintPatient = New System.Drawing.Printing.PrintDocument()
        Me.pdocPrintApp = New System.Drawing.Printing.PrintDocument()
        Me.GpPatient.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintCustCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPatient.SuspendLayout()
        Me.TabPagePatientData.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(95, 145)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(295, 42)
        Me.txtAddress.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 17)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "ที่อยู่ :"
        '
        'GpPatient
        '
        Me.GpPatient.Controls.Add(Me.btnSave)
        Me.GpPatient.Controls.Add(Me.btnCancel)
        Me.GpPatient.Controls.Add(Me.btnDelete)
        Me.GpPatient.Controls.Add(Me.btnPrintCustCard)
        Me.GpPatient.Controls.Add(Me.btnSearch)
        Me.GpPatient.Controls.Add(Me.Panel1)
        Me.GpPatient.Controls.Add(Me.LstPatient)
        Me.GpPatient.Controls.Add(Me.txtSearch)
        Me.GpPatient.Controls.Add(Me.TabPatient)
        Me.GpPatient.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GpPatient.Location = New System.Drawing.Point(1, 6)
        Me.GpPatient.Name = "GpPatient"
        Me.GpPatient.Size = New System.Drawing.Size(1232, 483)
        Me.GpPatient.TabIndex = 0
        Me.GpPatient.TabStop = False
        Me.GpPatient.Text = "รายละเอียดข้อมูลผู้รับบริการ"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(557, 426)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 40)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCancel.Location = New System.Drawing.Point(476, 426)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.ThemeName = "ControlDefault"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDelete.Location = New System.Drawing.Point(395, 426)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 40)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'btnPrintCustCard
        '
        Me.btnPrintCustCard.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrintCustCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPrintCustCard.Location = New System.Drawing.Point(41, 426)
        Me.btnPrintCustCard.Name = "btnPrintCustCard"
        Me.btnPrintCustCard.Size = New System.Drawing.Size(75, 40)
        Me.btnPrintCustCard.TabIndex = 6
        Me.btnPrintCustCard.Text = "ออกบัตร"
        Me.btnPrintCustCard.ThemeName = "ControlDefault"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Location = New System.Drawing.Point(1132, 25)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(48, 25)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbxTitle)
        Me.Panel1.Controls.Add(Me.dptBirthday)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtLastName)
        Me.Panel1.Controls.Add(Me.txtIdCard)
        Me.Panel1.Controls.Add(Me.txtFirstName)
        Me.Panel1.Location = New System.Drawing.Point(41, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(587, 151)
        Me.Panel1.TabIndex = 0
        '
        'cbxTitle
        '
        Me.cbxTitle.BackColor = System.Drawing.Color.White
        Me.cbxTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTitle.FormattingEnabled = True
        Me.cbxTitle.Location = New System.Drawing.Point(107, 37)
        Me.cbxTitle.Name = "cbxTitle"
        Me.cbxTitle.Size = New System.Drawing.Size(228, 24)
        Me.cbxTitle.TabIndex = 0
        '
        'dptBirthday
        '
        Me.dptBirthday.CalendarMonthBackground = System.Drawing.Color.White
        Me.dptBirthday.CustomFormat = "dd/MM/yy"
        Me.dptBirthday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptBirthday.Location = New System.Drawing.Point(107, 113)
        Me.dptBirthday.Name = "dptBirthday"
        Me.dptBirthday.Size = New System.Drawing.Size(144, 23)
        Me.dptBirthday.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(341, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(12, 15)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(341, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(341, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 15)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 17)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "วันเกิด :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "นามสกุล :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "คำนำหน้านาม :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 17)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "บัตรประชาชน :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "ชื่อ :"
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.Location = New System.Drawing.Point(107, 88)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(228, 23)
        Me.txtLastName.TabIndex = 3
        '
        'txtIdCard
        '
        Me.txtIdCard.BackColor = System.Drawing.Color.White
        Me.txtIdCard.Location = New System.Drawing.Point(107, 11)
        Me.txtIdCard.MaxLength = 13
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(228, 23)
        Me.txtIdCard.TabIndex = 1
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.Color.White
        Me.txtFirstName.Location = New System.Drawing.Point(108, 63)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(228, 23)
        Me.txtFirstName.TabIndex = 2
        '
        'LstPatient
        '
        Me.LstPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.colFirstname, Me.colLastname, Me.colMobile})
        Me.LstPatient.FullRowSelect = True
        Me.LstPatient.GridLines = True
        Me.LstPatient.Location = New System.Drawing.Point(638, 53)
        Me.LstPatient.Name = "LstPatient"
        Me.LstPatient.Size = New System.Drawing.Size(562, 411)
        Me.LstPatient.TabIndex = 9
        Me.LstPatient.UseCompatibleStateImageBehavior = False
        Me.LstPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ลำดับ"
        Me.ColumnHeader1.Width = 50
        '
        'colFirstname
        '
        Me.colFirstname.Text = "ชื่อ"
        Me.colFirstname.Width = 180
        '
        'colLastname
        '
        Me.colLastname.Text = "นามสกุล"
        Me.colLastname.Width = 180
        '
        'colMobile
        '
        Me.colMobile.Text = "เบอร์มือถือ"
        Me.colMobile.Width = 180
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(638, 27)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(488, 23)
        Me.txtSearch.TabIndex = 7
        '
        'TabPatient
        '
        Me.TabPatient.Controls.Add(Me.TabPagePatientData)
        Me.TabPatient.Location = New System.Drawing.Point(41, 179)
        Me.TabPatient.Name = "TabPatient"
        Me.TabPatient.SelectedIndex = 0
        Me.TabPatient.Size = New System.Drawing.Size(591, 246)
        Me.TabPatient.TabIndex = 1
        '
        'TabPagePatientData
        '
        Me.TabPagePatientData.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPagePatientData.Controls.Add(Me.cbxBlood)
        Me.TabPagePatientData.Controls.Add(Me.txtDiseaseDetail)
        Me.TabPagePatientData.Controls.Add(Me.Label8)
        Me.TabPagePatientData.Controls.Add(Me.txtAddress)
        Me.TabPagePatientData.Controls.Add(Me.rdbFemale)
        Me.TabPagePatientData.Controls.Add(Me.Label6)
        Me.TabPagePatientData.Controls.Add(Me.rdbMale)
        Me.TabPagePatientData.Controls.Add(Me.Label5)
        Me.TabPagePatientData.Controls.Add(Me.Label10)
        Me.TabPagePatientData.Controls.Add(Me.txtPhoneNum)
        Me.TabPagePatientData.Controls.Add(Me.Label3)
        Me.TabPagePatientData.Controls.Add(Me.Label11)
        Me.TabPagePatientData.Location = New System.Drawing.Point(4, 25)
        Me.TabPagePatientData.Name = "TabPagePatientData"
        Me.TabPagePatientData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePatientData.Size = New System.Drawing.Size(583, 217)
        Me.TabPagePatientData.TabIndex = 0
        Me.TabPagePatientData.Text = "ข้อมูลทั่วไป"
        '
        'cbxBlood
        '
        Me.cbxBlood.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxBlood.FormattingEnabled = True
        Me.cbxBlood.Location = New System.Drawing.Point(96, 72)
        Me.cbxBlood.Name = "cbxBlood"
        Me.cbxBlood.Size = New System.Drawing.Size(121, 24)
        Me.cbxBlood.TabIndex = 3
        '
        'txtDiseaseDetail
        '
        Me.txtDiseaseDetail.BackColor = System.Drawing.Color.White
        Me.txtDiseaseDetail.Location = New System.Drawing.Point(95, 99)
        Me.txtDiseaseDetail.Multiline = True
        Me.txtDiseaseDetail.Name = "txtDiseaseDetail"
        Me.txtDiseaseDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDiseaseDetail.Size = New System.Drawing.Size(295, 42)
        Me.txtDiseaseDetail.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(223, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 17)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "ระบุภายหลัง"
        '
        'rdbFemale
        '
        Me.rdbFemale.AutoSize = True
        Me.rdbFemale.Location = New System.Drawing.Point(148, 11)
        Me.rdbFemale.Name = "rdbFemale"
        Me.rdbFemale.Size = New System.Drawing.Size(51, 21)
        Me.rdbFemale.TabIndex = 1
        Me.rdbFemale.Text = "หญิง"
        Me.rdbFemale.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "โรคประจำตัว :"
        '
        'rdbMale
        '
        Me.rdbMale.AutoSize = True
        Me.rdbMale.Checked = True
        Me.rdbMale.Location = New System.Drawing.Point(98, 11)
        Me.rdbMale.Name = "rdbMale"
        Me.rdbMale.Size = New System.Drawing.Size(47, 21)
        Me.rdbMale.TabIndex = 0
        Me.rdbMale.TabStop = True
        Me.rdbMale.Text = "ชาย"
        Me.rdbMale.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 17)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "เบอร์มือถือ :"
        '
        'txtPhoneNum
        '
        Me.txtPhoneNum.BackColor = System.Drawing.Color.White
        Me.txtPhoneNum.Location = New System.Drawing.Point(96, 46)
        Me.txtPhoneNum.MaxLength = 10
        Me.txtPhoneNum.Name = "txtPhoneNum"
        Me.txtPhoneNum.Size = New System.Drawing.Size(294, 23)
        Me.txtPhoneNum.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "เพศ :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 17)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "กรุ๊ปเลือด :"
        '
        'FrmPatient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1245, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.GpPatient)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmPatient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "-- ข้อมูลผู้รับบริการ --"
        Me.GpPatient.ResumeLayout(False)
        Me.GpPatient.PerformLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintCustCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPatient.ResumeLayout(False)
        Me.TabPagePatientData.ResumeLayout(False)
        Me.TabPagePatientData.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GpPatient As System.Windows.Forms.GroupBox
    Friend WithEvents TabPatient As System.Windows.Forms.TabControl
    Friend WithEvents TabPagePatientData As System.Windows.Forms.TabPage
    Friend WithEvents LstPatient As System.Windows.Forms.ListView
    Friend WithEvents colFirstname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLastname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMobile As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdbFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMale As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNum As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPrintCustCard As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dptBirthday As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pdocPrintPatient As System.Drawing.Printing.PrintDocument
    Friend WithEvents pdocPrintApp As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDiseaseDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIdCard As System.Windows.Forms.TextBox
    Friend WithEvents cbxBlood As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
