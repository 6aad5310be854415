<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrinterPane
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbxReceiptPrinter = New System.Windows.Forms.ComboBox
        Me.cbxNormalPrinter = New System.Windows.Forms.ComboBox
        Me.chkAlwaysPrintReceipt = New Telerik.WinControls.UI.RadCheckBox
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkAlwaysPrintReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cbxReceiptPrinter)
        Me.GroupBox1.Controls.Add(Me.cbxNormalPrinter)
        Me.GroupBox1.Controls.Add(Me.chkAlwaysPrintReceipt)
        Me.GroupBox1.Controls.Add(Me.btnSubmit)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลเครื่องพิมพ์"
        '
        'cbxReceiptPrinter
        '
        Me.cbxReceiptPrinter.FormattingEnabled = True
        Me.cbxReceiptPrinter.Location = New System.Drawing.Point(167, 45)
        Me.cbxReceiptPrinter.Name = "cbxReceiptPrinter"
        Me.cbxReceiptPrinter.Size = New System.Drawing.Size(270, 21)
        Me.cbxReceiptPrinter.TabIndex = 1
        '
        'cbxNormalPrinter
        '
        Me.cbxNormalPrinter.FormattingEnabled = True
        Me.cbxNormalPrinter.Location = New System.Drawing.Point(167, 23)
        Me.cbxNormalPrinter.Name = "cbxNormalPrinter"
        Me.cbxNormalPrinter.Size = New System.Drawing.Size(270, 21)
        Me.cbxNormalPrinter.TabIndex = 0
        '
        'chkAlwaysPrintReceipt
        '
        Me.chkAlwaysPrintReceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkAlwaysPrintReceipt.Location = New System.Drawing.Point(167, 77)
        Me.chkAlwaysPrintReceipt.Name = "chkAlwaysPrintReceipt"
        Me.chkAlwaysPrintReceipt.Size = New System.Drawing.Size(154, 19)
        Me.chkAlwaysPrintReceipt.TabIndex = 2
        Me.chkAlwaysPrintReceipt.Text = "พิมพ์ใบเสร็จรับเงินทุกครั้ง"
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSubmit.Location = New System.Drawing.Point(362, 94)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 40)
        Me.btnSubmit.TabIndex = 3
        Me.btnSubmit.Text = "ตกลง"
        Me.btnSubmit.ThemeName = "ControlDefault"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(12, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 17)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "เครื่องพิมพ์รายงาน:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 17)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "เครื่องพิมพ์ใบเสร็จรับเงิน:"
        '
        'PrinterPane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "PrinterPane"
        Me.Size = New System.Drawing.Size(458, 144)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkAlwaysPrintReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkAlwaysPrintReceipt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbxNormalPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents cbxReceiptPrinter As System.Windows.Forms.ComboBox

End Class
