<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectOptions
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
        Me.GroupSelect = New System.Windows.Forms.GroupBox()
        Me.tvwOption = New System.Windows.Forms.TreeView()
        Me.GpDetail = New System.Windows.Forms.GroupBox()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.GroupSelect.SuspendLayout()
        Me.GpDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSelect
        '
        Me.GroupSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupSelect.Controls.Add(Me.tvwOption)
        Me.GroupSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupSelect.Location = New System.Drawing.Point(8, 5)
        Me.GroupSelect.Name = "GroupSelect"
        Me.GroupSelect.Size = New System.Drawing.Size(253, 431)
        Me.GroupSelect.TabIndex = 0
        Me.GroupSelect.TabStop = False
        Me.GroupSelect.Text = "เลือกรายการ"
        '
        'tvwOption
        '
        Me.tvwOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvwOption.BackColor = System.Drawing.Color.White
        Me.tvwOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.tvwOption.Location = New System.Drawing.Point(10, 17)
        Me.tvwOption.Name = "tvwOption"
        Me.tvwOption.Size = New System.Drawing.Size(237, 406)
        Me.tvwOption.TabIndex = 0
        '
        'GpDetail
        '
        Me.GpDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GpDetail.Controls.Add(Me.pnlOption)
        Me.GpDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GpDetail.Location = New System.Drawing.Point(267, 5)
        Me.GpDetail.Name = "GpDetail"
        Me.GpDetail.Size = New System.Drawing.Size(737, 431)
        Me.GpDetail.TabIndex = 1
        Me.GpDetail.TabStop = False
        Me.GpDetail.Text = "รายละเอียดการตั้งค่า"
        '
        'pnlOption
        '
        Me.pnlOption.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOption.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlOption.Location = New System.Drawing.Point(6, 19)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(725, 406)
        Me.pnlOption.TabIndex = 0
        '
        'FrmSelectOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1016, 449)
        Me.ControlBox = False
        Me.Controls.Add(Me.GpDetail)
        Me.Controls.Add(Me.GroupSelect)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "FrmSelectOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "-- การตั้งค่าพื้นฐาน --"
        Me.GroupSelect.ResumeLayout(False)
        Me.GpDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupSelect As System.Windows.Forms.GroupBox
    Friend WithEvents GpDetail As System.Windows.Forms.GroupBox
    Friend WithEvents tvwOption As System.Windows.Forms.TreeView
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
End Class
