<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMain))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsbPatient = New System.Windows.Forms.ToolStripButton()
        Me.TsbLap = New System.Windows.Forms.ToolStripButton()
        Me.TsbAppointment = New System.Windows.Forms.ToolStripButton()
        Me.TsbResult = New System.Windows.Forms.ToolStripButton()
        Me.TsbReport = New System.Windows.Forms.ToolStripButton()
        Me.TsbOptions = New System.Windows.Forms.ToolStripButton()
        Me.tsbLogout = New System.Windows.Forms.ToolStripButton()
        Me.TsbUserName = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbPatient, Me.TsbLap, Me.TsbAppointment, Me.TsbResult, Me.TsbReport, Me.TsbOptions, Me.tsbLogout, Me.TsbUserName})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(1014, 71)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TsbPatient
        '
        Me.TsbPatient.AutoSize = False
        Me.TsbPatient.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbPatient.Image = My.Resources.Resources.us
        Me.TsbPatient.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbPatient.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbPatient.Name = "TsbPatient"
        Me.TsbPatient.Size = New System.Drawing.Size(136, 68)
        Me.TsbPatient.Text = "ข้อมูลผู้รับบริการ"
        Me.TsbPatient.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbLap
        '
        Me.TsbLap.AutoSize = False
        Me.TsbLap.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbLap.Image = My.Resources.Resources._1449496240_floppy_disk
        Me.TsbLap.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbLap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbLap.Name = "TsbLap"
        Me.TsbLap.Size = New System.Drawing.Size(136, 68)
        Me.TsbLap.Text = "การตรวจ"
        Me.TsbLap.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbAppointment
        '
        Me.TsbAppointment.AutoSize = False
        Me.TsbAppointment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbAppointment.Image = CType(resources.GetObject("TsbAppointment.Image"), System.Drawing.Image)
        Me.TsbAppointment.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbAppointment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbAppointment.Name = "TsbAppointment"
        Me.TsbAppointment.Size = New System.Drawing.Size(136, 68)
        Me.TsbAppointment.Text = "การนัดหมาย"
        Me.TsbAppointment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbResult
        '
        Me.TsbResult.AutoSize = False
        Me.TsbResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbResult.Image = My.Resources.Resources._1449495746_bell
        Me.TsbResult.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbResult.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbResult.Name = "TsbResult"
        Me.TsbResult.Size = New System.Drawing.Size(136, 68)
        Me.TsbResult.Text = "ผลการตรวจ"
        Me.TsbResult.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbReport
        '
        Me.TsbReport.AutoSize = False
        Me.TsbReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbReport.Image = My.Resources.Resources._1449496127_Report
        Me.TsbReport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbReport.Name = "TsbReport"
        Me.TsbReport.Size = New System.Drawing.Size(136, 68)
        Me.TsbReport.Text = "รายงาน"
        Me.TsbReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbOptions
        '
        Me.TsbOptions.AutoSize = False
        Me.TsbOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TsbOptions.Image = My.Resources.Resources._1449496413_tools
        Me.TsbOptions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbOptions.Name = "TsbOptions"
        Me.TsbOptions.Size = New System.Drawing.Size(136, 68)
        Me.TsbOptions.Text = "การตั้งค่า"
        Me.TsbOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbLogout
        '
        Me.tsbLogout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbLogout.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.tsbLogout.Image = My.Resources.Resources.export256
        Me.tsbLogout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLogout.Name = "tsbLogout"
        Me.tsbLogout.Size = New System.Drawing.Size(100, 68)
        Me.tsbLogout.Text = "ออกจากระบบ"
        '
        'TsbUserName
        '
        Me.TsbUserName.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsbUserName.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TsbUserName.ForeColor = System.Drawing.Color.Maroon
        Me.TsbUserName.Image = My.Resources.Resources.Administrator
        Me.TsbUserName.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbUserName.Name = "TsbUserName"
        Me.TsbUserName.Size = New System.Drawing.Size(23, 68)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1014, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1014, 605)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MdiMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ระบบการจัดการข้อมูลผู้ป่วยของคลินิกตัวอย่าง "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TsbLap As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbPatient As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TsbUserName As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbAppointment As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbResult As System.Windows.Forms.ToolStripButton

End Class
