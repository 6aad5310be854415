Imports Clinic.BLL
Imports Clinic.Data

''' <summary>
''' Log-in: both boxes must be filled and match a user; then UserId holds that user and the
''' dialog closes with OK. Cancel closes with Cancel, and MdiMain then closes the program.
''' </summary>
Public Class DlgLogin
    Private m_pDataAccess As SqlDataAccess
    Private m_nUserId As Integer

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If (IsNothing(m_pDataAccess)) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Public ReadOnly Property UserId() As Integer
        Get
            Return m_nUserId
        End Get
    End Property

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If txtUserName.Text.Trim = "" Or txtPassWord.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อผู้ใช้และรหัสผ่าน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim pUser As User = DataAccess.Authenticate(txtUserName.Text.Trim, txtPassWord.Text)
        If IsNothing(pUser) Then
            MessageBox.Show("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPassWord.Text = ""
            txtPassWord.Focus()
            Return
        End If
        m_nUserId = pUser.UserId
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
