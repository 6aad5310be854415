<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResult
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
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.LstTreatmentDate = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.LstPatientResult = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnLoadResult = New Telerik.WinControls.UI.RadButton
        Me.LstItemResult = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LstPatient = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.btnSearch = New Telerik.WinControls.UI.RadButton
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.LstItem = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ItemName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnPink = New Telerik.WinControls.UI.RadButton
        Me.btnOrange = New Telerik.WinControls.UI.RadButton
        Me.btnGreen = New Telerik.WinControls.UI.RadButton
        Me.btnBlue = New Telerik.WinControls.UI.RadButton
        Me.reportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.btnLoadResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อ-สกุล"
        Me.ColumnHeader2.Width = 150
        '
        'LstTreatmentDate
        '
        Me.LstTreatmentDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstTreatmentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstTreatmentDate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader8})
        Me.LstTreatmentDate.FullRowSelect = True
        Me.LstTreatmentDate.GridLines = True
        Me.LstTreatmentDate.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstTreatmentDate.Location = New System.Drawing.Point(214, 36)
        Me.LstTreatmentDate.Name = "LstTreatmentDate"
        Me.LstTreatmentDate.Size = New System.Drawing.Size(278, 164)
        Me.LstTreatmentDate.TabIndex = 85
        Me.LstTreatmentDate.UseCompatibleStateImageBehavior = False
        Me.LstTreatmentDate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ลำดับ"
        Me.ColumnHeader10.Width = 40
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ประวัติการรักษา"
        Me.ColumnHeader8.Width = 210
        '
        'LstPatientResult
        '
        Me.LstPatientResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatientResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader2})
        Me.LstPatientResult.FullRowSelect = True
        Me.LstPatientResult.GridLines = True
        Me.LstPatientResult.Location = New System.Drawing.Point(6, 33)
        Me.LstPatientResult.Name = "LstPatientResult"
        Me.LstPatientResult.Size = New System.Drawing.Size(202, 455)
        Me.LstPatientResult.TabIndex = 4
        Me.LstPatientResult.UseCompatibleStateImageBehavior = False
        Me.LstPatientResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ลำดับ"
        Me.ColumnHeader6.Width = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.btnPink)
        Me.GroupBox1.Controls.Add(Me.btnOrange)
        Me.GroupBox1.Controls.Add(Me.btnGreen)
        Me.GroupBox1.Controls.Add(Me.btnBlue)
        Me.GroupBox1.Controls.Add(Me.reportViewer)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1357, 628)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ผลการตรวจรักษา"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(505, 530)
        Me.TabControl1.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.btnLoadResult)
        Me.TabPage1.Controls.Add(Me.LstItemResult)
        Me.TabPage1.Controls.Add(Me.LstPatientResult)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(497, 501)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ผลตรวจ"
        '
        'btnLoadResult
        '
        Me.btnLoadResult.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoadResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnLoadResult.Location = New System.Drawing.Point(3, 6)
        Me.btnLoadResult.Name = "btnLoadResult"
        Me.btnLoadResult.Size = New System.Drawing.Size(78, 21)
        Me.btnLoadResult.TabIndex = 240
        Me.btnLoadResult.Text = "โหลดข้อมูล"
        Me.btnLoadResult.ThemeName = "ControlDefault"
        '
        'LstItemResult
        '
        Me.LstItemResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstItemResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LstItemResult.FullRowSelect = True
        Me.LstItemResult.GridLines = True
        Me.LstItemResult.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstItemResult.Location = New System.Drawing.Point(214, 33)
        Me.LstItemResult.Name = "LstItemResult"
        Me.LstItemResult.Size = New System.Drawing.Size(278, 455)
        Me.LstItemResult.TabIndex = 239
        Me.LstItemResult.UseCompatibleStateImageBehavior = False
        Me.LstItemResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "รายการ"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ประเภทการตรวจ"
        Me.ColumnHeader4.Width = 110
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.LstPatient)
        Me.TabPage2.Controls.Add(Me.btnSearch)
        Me.TabPage2.Controls.Add(Me.txtSearch)
        Me.TabPage2.Controls.Add(Me.LstItem)
        Me.TabPage2.Controls.Add(Me.LstTreatmentDate)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(497, 501)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ประวัติการตรวจรักษา"
        '
        'LstPatient
        '
        Me.LstPatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPatient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader5})
        Me.LstPatient.FullRowSelect = True
        Me.LstPatient.GridLines = True
        Me.LstPatient.Location = New System.Drawing.Point(6, 36)
        Me.LstPatient.Name = "LstPatient"
        Me.LstPatient.Size = New System.Drawing.Size(202, 459)
        Me.LstPatient.TabIndex = 241
        Me.LstPatient.UseCompatibleStateImageBehavior = False
        Me.LstPatient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ลำดับ"
        Me.ColumnHeader9.Width = 40
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ชื่อ-สกุล"
        Me.ColumnHeader5.Width = 160
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Location = New System.Drawing.Point(6, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(48, 25)
        Me.btnSearch.TabIndex = 239
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Location = New System.Drawing.Point(60, 10)
        Me.txtSearch.MaxLength = 9
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(432, 23)
        Me.txtSearch.TabIndex = 240
        '
        'LstItem
        '
        Me.LstItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ItemName, Me.ColumnHeader1})
        Me.LstItem.FullRowSelect = True
        Me.LstItem.GridLines = True
        Me.LstItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstItem.Location = New System.Drawing.Point(214, 204)
        Me.LstItem.Name = "LstItem"
        Me.LstItem.Size = New System.Drawing.Size(278, 291)
        Me.LstItem.TabIndex = 238
        Me.LstItem.UseCompatibleStateImageBehavior = False
        Me.LstItem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ลำดับ"
        Me.ColumnHeader11.Width = 40
        '
        'ItemName
        '
        Me.ItemName.Text = "รายการ"
        Me.ItemName.Width = 120
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ประเภทการตรวจ"
        Me.ColumnHeader1.Width = 100
        '
        'btnPink
        '
        Me.btnPink.BackColor = System.Drawing.SystemColors.Control
        Me.btnPink.Location = New System.Drawing.Point(1255, 11)
        Me.btnPink.Name = "btnPink"
        Me.btnPink.Size = New System.Drawing.Size(95, 35)
        Me.btnPink.TabIndex = 236
        Me.btnPink.Text = "HEMATOLOGY"
        Me.btnPink.ThemeName = "ControlDefault"
        '
        'btnOrange
        '
        Me.btnOrange.BackColor = System.Drawing.SystemColors.Control
        Me.btnOrange.Location = New System.Drawing.Point(1154, 11)
        Me.btnOrange.Name = "btnOrange"
        Me.btnOrange.Size = New System.Drawing.Size(95, 35)
        Me.btnOrange.TabIndex = 237
        Me.btnOrange.Text = "URINE ANALYSIS"
        Me.btnOrange.ThemeName = "ControlDefault"
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.SystemColors.Control
        Me.btnGreen.Location = New System.Drawing.Point(1053, 11)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(95, 35)
        Me.btnGreen.TabIndex = 235
        Me.btnGreen.Text = "IMMUNOLOGY "
        Me.btnGreen.ThemeName = "ControlDefault"
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlue.Location = New System.Drawing.Point(952, 11)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(95, 35)
        Me.btnBlue.TabIndex = 234
        Me.btnBlue.Text = "BIOCHEMICAL"
        Me.btnBlue.ThemeName = "ControlDefault"
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(519, 52)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(901, 497)
        Me.reportViewer.TabIndex = 123
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'FrmResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1366, 605)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmResult"
        Me.Text = "ผลตรวจ"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.btnLoadResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstTreatmentDate As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstPatientResult As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnPink As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOrange As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnGreen As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBlue As Telerik.WinControls.UI.RadButton
    Friend WithEvents LstItem As System.Windows.Forms.ListView
    Friend WithEvents ItemName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LstItemResult As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnLoadResult As Telerik.WinControls.UI.RadButton
    Friend WithEvents LstPatient As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
End Class
