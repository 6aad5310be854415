' Hosts the clinic's child forms in one MDI window and puts them behind a login dialog shown from
' the Load handler. Each form property creates its form the first time or after it has been
' disposed, sets this window as its MDI parent and returns the same instance, so toolbar handlers
' only need to show and raise it. After a successful login the user's id, name and type are copied
' into GlobalData. The user type then decides which toolbar buttons are visible and which form
' opens first. Logout closes the forms, clears the login fields and session values, and reruns the
' Load handler to prompt again.
Imports System.ComponentModel
Imports Clinic.Data
Imports Clinic.BLL
Imports Telerik.WinControls
Imports Clinic.Main.DlgLogin

Public Class MdiMain
    ''' <summary>
    ''' Each m_p form field holds one instance per child form; read them only through their
    ''' properties, which replace a missing or disposed instance.
    ''' </summary>
    Private m_pLap As FrmLap
    Private m_pLapDoc As FrmLapDoc
    Private m_pAppointment As FrmAppointment
    Private m_pResult As FrmResult
    Private m_pReport As FrmReport
    Private m_pOptions As FrmSelectOptions
    Private m_pPatient As FrmPatient
    Private m_pLoginDialog As DlgLogin
    Private pSelectedItem As String
    Private LogonUser As User
    Private m_pDataAccess As Clinic.Data.SqlDataAccess

    ''' <summary>
    ''' Builds a new options form whenever none exists or the previous one was closed and disposed,
    ''' then makes this window its MDI parent; the other form properties below follow the same
    ''' pattern.
    ''' </summary>
    Public ReadOnly Property SelectOptions() As FrmSelectOptions
        Get
            If IsNothing(m_pOptions) OrElse m_pOptions.IsDisposed Then
                m_pOptions = New FrmSelectOptions
                m_pOptions.MdiParent = Me
            End If

            Return m_pOptions
        End Get
    End Property

    Public ReadOnly Property Lap() As FrmLap
        Get
            If IsNothing(m_pLap) OrElse m_pLap.IsDisposed Then
                m_pLap = New FrmLap
                m_pLap.MdiParent = Me
            End If

            Return m_pLap
        End Get
    End Property

    Public ReadOnly Property LapDoc() As FrmLapDoc
        Get
            If IsNothing(m_pLapDoc) OrElse m_pLapDoc.IsDisposed Then
                m_pLapDoc = New FrmLapDoc
                m_pLapDoc.MdiParent = Me
            End If

            Return m_pLapDoc
        End Get
    End Property

    Public ReadOnly Property Result() As FrmResult
        Get
            If IsNothing(m_pResult) OrElse m_pResult.IsDisposed Then
                m_pResult = New FrmResult
                m_pResult.MdiParent = Me
            End If

            Return m_pResult
        End Get
    End Property

    Public ReadOnly Property Appointment() As FrmAppointment
        Get
            If IsNothing(m_pAppointment) OrElse m_pAppointment.IsDisposed Then
                m_pAppointment = New FrmAppointment
                m_pAppointment.MdiParent = Me
            End If

            Return m_pAppointment
        End Get
    End Property

    Public ReadOnly Property Report() As FrmReport
        Get
            If IsNothing(m_pReport) OrElse m_pReport.IsDisposed Then
                m_pReport = New FrmReport
                m_pReport.MdiParent = Me
            End If

            Return m_pReport
        End Get
    End Property


    Public ReadOnly Property Patient() As FrmPatient
        Get
            If IsNothing(m_pPatient) OrElse m_pPatient.IsDisposed Then
                m_pPatient = New FrmPatient
                m_pPatient.MdiParent = Me
            End If

            Return m_pPatient
        End Get
    End Property

    ''' <summary>
    ''' Unlike the child forms, the login dialog is kept once created and not checked for disposal,
    ''' because a form shown with ShowDialog is not disposed when it closes; logout relies on this
    ''' to clear its text boxes and show it again.
    ''' </summary>
    Private ReadOnly Property Login() As DlgLogin
        Get
            If IsNothing(m_pLoginDialog) Then m_pLoginDialog = New DlgLogin
            Return m_pLoginDialog
        End Get
    End Property

    ''' <summary>
    ''' Created on first use from GlobalData's connection string and reused for every later lookup.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runs at startup and again from logout; the window stays hidden until the modal login returns
    ''' OK.
    ''' </summary>
    Private Sub MdiMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bResult As Boolean
        'Hide the main form while the user can login or close the program
        Me.Hide()
        'Allways Start The View as Center of MainScreen
        Login.StartPosition = FormStartPosition.CenterScreen

        'Show the login screen
        bResult = Login.ShowDialog(Me) = Windows.Forms.DialogResult.OK

        'If login is successful save the UserId in the GlobalData Structer
        'Get The login properties and setup them in the main form.
        If bResult Then

            ' Loads the full user record for the id the dialog reports, then copies id, name and
            ' type into GlobalData, where CheckUserType and the click handlers read them.
            LogonUser = DataAccess.GetUserByUserId(Login.UserId)
            GlobalData.nCurrentUserId = LogonUser.UserId
            GlobalData.sCurrentUserName = LogonUser.UserName
            GlobalData.bUserTypeId = LogonUser.UserTypeId
            CheckUserType(GlobalData.bUserTypeId <> 0)
            Me.Show()
            ' The toolbar label shows the user name followed by a fixed suffix.
            TsbUserName.Text = GlobalData.sCurrentUserName + " '' ใช้งานอยู่ "
        Else
            ' Closed once Load has returned: Mono cannot close a maximized form inside its Load.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            ' Returning here skips opening a start form when login was cancelled.
            Return
        End If

        ' Picks the start form by user type: type 3 opens the patient form, type 4 or higher goes
        ' through TsbLap_Click to the lab form, and below 3 TsbLap_Click opens the lab doc form.
        ' The sender passed is never read; only the type in GlobalData decides.
        If GlobalData.bUserTypeId = 3 Then
            TsbPatient_Click(Me.Patient, Nothing)
            Return
        ElseIf GlobalData.bUserTypeId >= 3 Then
            TsbLap_Click(Me.Lap, Nothing)
        Else
            TsbLap_Click(Me.LapDoc, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Goes through TsbLap_Click, so a user below type 3 gets the lab doc form even though Lap is
    ''' passed.
    ''' </summary>
    Public Sub OnFrmPOSSaveButton_Clicked(ByVal sender As Object, ByVal e As ParamEventArgs)

        'Show the examination form again
        TsbLap_Click(Me.Lap, Nothing)

    End Sub

    ''' <summary>
    ''' One toolbar button serves two forms: type 3 and above get the lab form, and lower types get
    ''' the lab doc form, e.g. type 1 opens LapDoc.
    ''' </summary>
    Private Sub TsbLap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbLap.Click
        SetCheckedBarItem(TsbLap)
        If Not GlobalData.bUserTypeId >= 3 Then
            Me.LapDoc.Show()
            LapDoc.BringToFront()
            Return
        End If
        Me.Lap.Show()
        Lap.BringToFront()
    End Sub

    Private Sub TsbAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbAppointment.Click
        Me.Appointment.Show()
        SetCheckedBarItem(TsbAppointment)
        Appointment.BringToFront()
    End Sub

    Private Sub TsbOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbOptions.Click
        SelectOptions.Show()
        SetCheckedBarItem(TsbOptions)
        SelectOptions.BringToFront()
    End Sub
    Private Sub TsbReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbReport.Click
        Me.Report.Show()
        SetCheckedBarItem(TsbReport)
        Me.Report.BringToFront()
    End Sub

    Private Sub TsbPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbPatient.Click
        Me.Patient.Show()
        SetCheckedBarItem(TsbPatient)
        Me.Patient.BringToFront()
    End Sub

    ''' <summary>
    ''' Closes the form whose button is checked, testing lap, report, patient, then options; if the
    ''' appointment or result button is checked, nothing closes.
    ''' </summary>
    Private Sub CloseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TsbLap.Checked Then
            Lap.Close()
        ElseIf TsbReport.Checked Then
            Report.Close()
        ElseIf TsbPatient.Checked Then
            Patient.Close()
        ElseIf TsbOptions.Checked Then
            SelectOptions.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears all six toolbar buttons before checking the given one, so exactly one appears
    ''' checked.
    ''' </summary>
    Private Sub SetCheckedBarItem(ByVal pItem As System.Windows.Forms.ToolStripButton)
        TsbLap.Checked = False
        TsbPatient.Checked = False
        TsbAppointment.Checked = False
        TsbReport.Checked = False
        TsbOptions.Checked = False
        TsbResult.Checked = False
        pItem.Checked = True

    End Sub

    ''' <summary>
    ''' Starts from the default set of lab, result, report and options. For type 3 and above it
    ''' swaps report and options out for patient and appointment. For example, type 2 sees lab,
    ''' result, report and options.
    ''' </summary>
    Sub CheckUserType(ByVal pItem As Boolean)
        TsbLap.Visible = True
        TsbAppointment.Visible = False
        TsbResult.Visible = True
        TsbPatient.Visible = False
        TsbReport.Visible = True
        TsbOptions.Visible = True

        If GlobalData.bUserTypeId >= 3 Then
            TsbReport.Visible = False
            TsbOptions.Visible = False
            TsbPatient.Visible = True
            TsbAppointment.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the lab form directly, without the user type check that TsbLap_Click applies.
    ''' </summary>
    Private Sub TsmMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Lap.Show()
        SetCheckedBarItem(TsbLap)
        Me.Lap.BringToFront()
    End Sub

    ''' <summary>
    ''' Hides the main window first so it stays out of view while the login dialog reopens.
    ''' </summary>
    Private Sub tsbLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLogout.Click
        Me.Hide()

        Patient.Close()
        Lap.Close()
        LapDoc.Close()
        Appointment.Close()
        Result.Close()
        Report.Close()
        SelectOptions.Close()
        ' Blanks the credentials in the reused dialog before it is shown again; the user type in
        ' GlobalData is left for the next login to overwrite.
        Login.txtUserName.Text = ""
        Login.txtPassWord.Text = ""
        GlobalData.sCurrentUserName = ""
        GlobalData.nCurrentUserId = 0

        ' Reruns the login flow; if the user cancels, the main window closes.
        MdiMain_Load(sender, e)

    End Sub

    ''' <summary>
    ''' The result button stays visible for every user type, since CheckUserType never hides it.
    ''' </summary>
    Private Sub TsbResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbResult.Click
        Me.Result.Show()
        SetCheckedBarItem(TsbResult)
        Me.Result.BringToFront()
    End Sub

End Class
