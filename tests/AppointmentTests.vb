Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The appointment jobs through FrmAppointment as MdiMain opens it for the type-3 user, on paid
''' treatments with an appointment for tomorrow, saved through SqlDataAccess as the doctor and lab
''' screens save them.
''' </summary>
Public Class AppointmentTests
    ''' <summary>
    ''' xUnit makes a new instance of the class for each Fact, so each test gets its own
    ''' TestDatabase.Create call through this initializer.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()
    ''' <summary>
    ''' Tomorrow at midnight, read once per instance so that every date a test builds and compares
    ''' agrees, even if the clock passes midnight during the run.
    ''' </summary>
    Private ReadOnly m_tTomorrow As Date = Date.Today.AddDays(1)

    ''' <summary>Returns the TreatmentId of a paid visit of a new patient with one appointment.</summary>
    Private Function AddAppointment(ByVal sFirstName As String, ByVal bResult As Boolean, ByVal nHour As Integer) As Integer
        ' The hour is appended to the id card so that two patients of one test get different
        ' cards, e.g. 9 gives "111111111119" and 10 gives "1111111111110". Two calls with the same
        ' hour would repeat the card.
        Dim nPatientId As Integer = m_pDataAccess.SavePatient(New Patientt With {.PrefixId = 1, .IdCard = "11111111111" & nHour, .FirstName = sFirstName,
            .LastName = "ใจดี", .BirthDay = New Date(1980, 1, 1), .Disease = "", .Address = "", .Phone = "0812345678", .Blood = ""})
        ' A result appointment gets TreatmentStatus 7 and any other gets 6. Each visit is paid and
        ' flagged HasAppointment, which the first test checks after printing.
        Dim nTreatmentId As Integer = m_pDataAccess.AddTreatments(New Treatments With {.PatientId = nPatientId, .UserId = 1, .TreatmentDate = Date.Now,
            .TotalPrice = 140, .TreatmentStatus = If(bResult, 7, 6), .IsPaid = True, .HasAppointment = True})
        ' The appointment falls at nHour on the next day, e.g. 9 gives tomorrow at 09:00. Its
        ' remark is the same "นัด " plus name text that the card test expects as Detail.
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = nPatientId, .TreatmentId = nTreatmentId, .UserId = 1,
            .Remark = "นัด " & sFirstName, .AppointmentDate = m_tTomorrow.AddHours(nHour), .AppType = bResult, .AppStatus = 0})
        Return nTreatmentId
    End Function

    ''' <summary>
    ''' The join puts the Appointment and Treatments columns of one treatment in a single row.
    ''' Rows(0) throws when the treatment has no appointment.
    ''' </summary>
    Private Shared Function Row(ByVal nTreatmentId As Integer) As DataRow
        Return TestDatabase.Query("SELECT * FROM Appointment INNER JOIN Treatments ON Treatments.TreatmentId = Appointment.TreatmentId WHERE Appointment.TreatmentId = " & nTreatmentId).Rows(0)
    End Function

    ''' <summary>
    ''' DoEvents lets the click's child form open before ActiveMdiChild is read.
    ''' </summary>
    Private Shared Function OpenAppointments(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver) As FrmAppointment
        LogIn(pMain, pDriver, "staff")
        pMain.TsbAppointment.PerformClick()
        Application.DoEvents()
        Return pMain.ActiveMdiChild
    End Function

    ''' <summary>
    ''' The ten o'clock appointment is expected first in the list, so item 0 is nPicked. After its
    ''' print, HasAppointment is cleared on nPicked only, and the second search's item 0 is nFirst.
    ''' </summary>
    <Fact>
    Public Sub NewExamTab_CameActsOnThePickedRow_RescheduleSavesDateAndRemark()
        Dim nFirst As Integer = AddAppointment("สมชาย", False, 9)
        Dim nPicked As Integer = AddAppointment("สมหญิง", False, 10)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim f As FrmAppointment = OpenAppointments(pMain, pDriver)
            f.btnSearch.PerformClick()
            Assert.Equal({"สมหญิง ใจดี", "สมชาย ใจดี"}, f.LstPatient.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            f.LstPatient.Items(0).Selected = True
            f.btnPrintAppointment.PerformClick()
            Assert.False(CBool(Row(nPicked)("HasAppointment")))
            Assert.True(CBool(Row(nFirst)("HasAppointment")))

            f.btnSearch.PerformClick()
            f.LstPatient.Items(0).Selected = True
            ' Rescheduling stores the new date and remark on nFirst, and each of the two clicks
            ' adds one message, in that order.
            f.chkChangeApp.Checked = True
            f.dptAppointmentDate.Value = m_tTomorrow.AddDays(4).AddHours(9)
            f.txtAppointmentRemark.Text = "ติดธุระ"
            f.btnPrintAppointment.PerformClick()
            Assert.Equal(m_tTomorrow.AddDays(4).AddHours(9), CDate(Row(nFirst)("DateTime")))
            Assert.Equal("ติดธุระ", Row(nFirst)("Remark"))
            Assert.Equal({"บันทึกข้อมูลเรียบร้อย", "เลื่อนนัดเรียบร้อย"}, pDriver.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' On the result tab, printing sets AppStatus 1 on the picked row alone. nPicked stays first in
    ''' the list after the second search, so index 1 is nFirst.
    ''' </summary>
    <Fact>
    Public Sub ResultTab_CameActsOnThePickedRow_CancelKeepsTheRemark()
        Dim nFirst As Integer = AddAppointment("สมชาย", True, 9)
        Dim nPicked As Integer = AddAppointment("สมหญิง", True, 10)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim f As FrmAppointment = OpenAppointments(pMain, pDriver)
            f.TabControl1.SelectedTab = f.TabPage2
            f.btnSearchResult.PerformClick()
            f.LstPatientResult.Items(0).Selected = True
            f.btnPrintAppointmentResult.PerformClick()
            Assert.Equal(1, CInt(Row(nPicked)("AppStatus")))
            Assert.Equal(0, CInt(Row(nFirst)("AppStatus")))

            f.btnSearchResult.PerformClick()
            f.LstPatientResult.Items(1).Selected = True
            f.chkChangeAppResult.Checked = True
            f.txtAppointmentRemarkResult.Text = "ผู้ป่วยขอยกเลิก"
            ' With cancel ticked, the row gets AppStatus 2 and HasAppointment False, and it keeps
            ' the remark typed here.
            f.chkCancelAppResult.Checked = True
            f.btnPrintAppointmentResult.PerformClick()
            Assert.Equal({"2", "ผู้ป่วยขอยกเลิก", "False"}, {Row(nFirst)("AppStatus"), Row(nFirst)("Remark"), Row(nFirst)("HasAppointment")}.Select(Function(o) CStr(o)))
            Assert.Equal({"บันทึกข้อมูลเรียบร้อย", "ยกเลิกนัดเรียบร้อย"}, pDriver.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' A row is selected on the first tab before switching tabs. The printed card must still match
    ''' the one built from the result tab's ten o'clock appointment.
    ''' </summary>
    <Fact>
    Public Sub ResultTab_RescheduleCard_ShowsTheResultTabsAppointment()
        AddAppointment("สมชาย", False, 9)
        AddAppointment("สมหญิง", True, 10)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim f As FrmAppointment = OpenAppointments(pMain, pDriver)
            f.btnSearch.PerformClick()
            f.LstPatient.Items(0).Selected = True
            f.TabControl1.SelectedTab = f.TabPage2
            f.btnSearchResult.PerformClick()
            f.LstPatientResult.Items(0).Selected = True
            f.chkChangeAppResult.Checked = True
            Dim pCard As New PrintAppointment With {.UserName = "admin", .FirstName = "สมหญิง ใจดี", .Detail = "นัด สมหญิง",
                .AppStartDate = Date.Now, .AppEndDate = m_tTomorrow.AddHours(10)}
            Using bmpExpected = DrawCard(Sub(g) pCard.Print_AppCard(g)), bmpPrinted = DrawPrintPage(f, f.pdocPrintAppointment, "pdocPrintAppointment_PrintPage")
                Assert.True(SameImage(bmpExpected, bmpPrinted))
            End Using
        End Using
    End Sub
End Class
