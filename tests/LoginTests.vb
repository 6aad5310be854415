Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The log-in job through MdiMain and DlgLogin as the program joins them.
''' </summary>
Public Class LoginTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so TestDatabase.Create runs before
    ''' every test. The logins below rely on the admin and staff accounts it leaves in place.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Fills both boxes and clicks Submit as a user would. It runs inside a ModalDriver step while
    ''' DlgLogin's modal loop is active, so the click's handler can either close the dialog or keep
    ''' it open and show a message box for the driver to answer.
    ''' </summary>
    Private Shared Sub LogIn(ByVal pDialog As DlgLogin, ByVal sUserName As String, ByVal sPassword As String)
        pDialog.txtUserName.Text = sUserName
        pDialog.txtPassWord.Text = sPassword
        pDialog.btnSubmit.PerformClick()
    End Sub

    <Fact>
    Public Sub TypeOneUser_GetsTheDoctorScreenAndItsButtons()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            ' The answer must be queued before Show, because the login is settled during the Show
            ' call and the asserts below read its result.
            pDriver.WhenShown(Of DlgLogin)(Sub(dlg) LogIn(dlg, "admin", "admin"))
            pMain.Show()
            Assert.Equal(1, GlobalData.bUserTypeId)
            Assert.Equal("admin", GlobalData.sCurrentUserName)
            ' And on Booleans evaluates every operand, so all four buttons must be visible for
            ' this to pass.
            Assert.True(pMain.TsbLap.Visible And pMain.TsbResult.Visible And pMain.TsbReport.Visible And pMain.TsbOptions.Visible)
            Assert.False(pMain.TsbPatient.Visible Or pMain.TsbAppointment.Visible)
            Assert.IsType(Of FrmLapDoc)(pMain.ActiveMdiChild)
            ' A new Form defaults to 300 by 300, so a width above 500 shows the doctor screen was
            ' given a larger size.
            Assert.True(pMain.ActiveMdiChild.Width > 500)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPassword_KeepsTheDialogOpen_ThenTypeThreeUserStartsOnPatients()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            ' One step makes all three tries in the same dialog. Each refused try leaves the
            ' dialog visible and raises one message box, which the driver answers.
            pDriver.WhenShown(Of DlgLogin)(Sub(dlg)
                                               LogIn(dlg, "staff", "wrong")
                                               Assert.True(dlg.Visible)
                                               LogIn(dlg, "", "")
                                               Assert.True(dlg.Visible)
                                               LogIn(dlg, "staff", "staff")
                                           End Sub)
            pMain.Show()
            ' Two messages: one for the wrong password and one for the empty fields. The accepted
            ' login adds none.
            Assert.Equal(2, pDriver.Messages.Count)
            Assert.Equal(3, GlobalData.bUserTypeId)
            Assert.True(pMain.TsbPatient.Visible And pMain.TsbAppointment.Visible And pMain.TsbLap.Visible)
            Assert.False(pMain.TsbReport.Visible Or pMain.TsbOptions.Visible)
            Assert.IsType(Of FrmPatient)(pMain.ActiveMdiChild)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ClosesTheProgram()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            pDriver.WhenShown(Of DlgLogin)(Sub(dlg) dlg.btnCancel.PerformClick())
            pMain.Show()
            ' Pumps pending messages so a close requested while the dialog was cancelled has run
            ' before IsDisposed is read.
            Application.DoEvents()
            Assert.True(pMain.IsDisposed)
            ' Zero means no user type was ever set, because no login succeeded.
            Assert.Equal(0, GlobalData.bUserTypeId)
        End Using
    End Sub
End Class
