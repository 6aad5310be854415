<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgShowUserType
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
        Me.btnCencel = New Telerik.WinControls.UI.RadButton()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        Me.LstUserType = New System.Windows.Forms.ListView()
        CType(Me.btnCencel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCencel
        '
        Me.btnCencel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCencel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCencel.Location = New System.Drawing.Point(392, 346)
        Me.btnCencel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCencel.Name = "btnCencel"
        Me.btnCencel.Size = New System.Drawing.Size(84, 46)
        Me.btnCencel.TabIndex = 23
        Me.btnCencel.Text = "ยกเลิก"
        Me.btnCencel.ThemeName = "ControlDefault"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ชื่อคำนำหน้านาม"
        Me.ColumnHeader1.Width = 350
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSubmit.Location = New System.Drawing.Point(300, 346)
        Me.btnSubmit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(84, 46)
        Me.btnSubmit.TabIndex = 22
        Me.btnSubmit.Text = "ตกลง"
        Me.btnSubmit.ThemeName = "ControlDefault"
        '
        'LstUserType
        '
        Me.LstUserType.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstUserType.FullRowSelect = True
        Me.LstUserType.GridLines = True
        Me.LstUserType.Location = New System.Drawing.Point(1, 15)
        Me.LstUserType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LstUserType.Name = "LstUserType"
        Me.LstUserType.Size = New System.Drawing.Size(473, 323)
        Me.LstUserType.TabIndex = 19
        Me.LstUserType.UseCompatibleStateImageBehavior = False
        Me.LstUserType.View = System.Windows.Forms.View.Details
        '
        'DlgShowUserType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 402)
        Me.Controls.Add(Me.btnCencel)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.LstUserType)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgShowUserType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DlgShowUserType"
        CType(Me.btnCencel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCencel As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
    Friend WithEvents LstUserType As System.Windows.Forms.ListView
End Class
