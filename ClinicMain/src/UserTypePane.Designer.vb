<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserTypePane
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
        Me.GroupUserTypeDetail = New System.Windows.Forms.GroupBox()
        Me.txtUserTypeName = New System.Windows.Forms.TextBox()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstUserTypeData = New System.Windows.Forms.ListView()
        Me.GroupUserTypeDetail.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupUserTypeDetail
        '
        Me.GroupUserTypeDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupUserTypeDetail.Controls.Add(Me.txtUserTypeName)
        Me.GroupUserTypeDetail.Controls.Add(Me.btnCancel)
        Me.GroupUserTypeDetail.Controls.Add(Me.btnSave)
        Me.GroupUserTypeDetail.Controls.Add(Me.btnDelete)
        Me.GroupUserTypeDetail.Controls.Add(Me.LstUserTypeData)
        Me.GroupUserTypeDetail.Controls.Add(Me.Label1)
        Me.GroupUserTypeDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupUserTypeDetail.Location = New System.Drawing.Point(6, 3)
        Me.GroupUserTypeDetail.Name = "GroupUserTypeDetail"
        Me.GroupUserTypeDetail.Size = New System.Drawing.Size(418, 270)
        Me.GroupUserTypeDetail.TabIndex = 1
        Me.GroupUserTypeDetail.TabStop = False
        Me.GroupUserTypeDetail.Text = "ข้อมูลสิทธิการใช้งาน"
        '
        'txtUserTypeName
        '
        Me.txtUserTypeName.BackColor = System.Drawing.Color.White
        Me.txtUserTypeName.Location = New System.Drawing.Point(75, 38)
        Me.txtUserTypeName.Name = "txtUserTypeName"
        Me.txtUserTypeName.Size = New System.Drawing.Size(319, 23)
        Me.txtUserTypeName.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnCancel.Location = New System.Drawing.Point(237, 67)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.ThemeName = "ControlDefault"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSave.Location = New System.Drawing.Point(320, 67)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 40)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDelete.Location = New System.Drawing.Point(155, 67)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 40)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ชื่อสิทธิ :"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อสิทธิการใช้งาน"
        Me.ColumnHeader2.Width = 315
        '
        'LstUserTypeData
        '
        Me.LstUserTypeData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.LstUserTypeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LstUserTypeData.FullRowSelect = True
        Me.LstUserTypeData.GridLines = True
        Me.LstUserTypeData.Location = New System.Drawing.Point(76, 113)
        Me.LstUserTypeData.Name = "LstUserTypeData"
        Me.LstUserTypeData.Size = New System.Drawing.Size(319, 150)
        Me.LstUserTypeData.TabIndex = 6
        Me.LstUserTypeData.UseCompatibleStateImageBehavior = False
        Me.LstUserTypeData.View = System.Windows.Forms.View.Details
        '
        'UserTypePane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.GroupUserTypeDetail)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Name = "UserTypePane"
        Me.Size = New System.Drawing.Size(427, 287)
        Me.GroupUserTypeDetail.ResumeLayout(False)
        Me.GroupUserTypeDetail.PerformLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupUserTypeDetail As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtUserTypeName As System.Windows.Forms.TextBox
    Friend WithEvents LstUserTypeData As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

End Class
