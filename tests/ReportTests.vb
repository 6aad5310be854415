Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The report screen as MdiMain opens it for a user of type 1: the list of reports and the five
''' panels, checked by what each panel's viewer or graph was given.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' The tests expect this as the only message the modal driver records whenever a search finds
    ''' nothing in the chosen range.
    ''' </summary>
    Private Const NO_DATA As String = "ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่"
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own database file, and
    ''' Create also points GlobalData at it for the LabRows helpers.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()

    ''' <summary>Logs in as admin, opens the report screen and picks the report with that id.</summary>
    Private Shared Function OpenPanel(Of T As Control)(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver, ByVal nReportId As Integer) As T
        ' Logs in only when no MDI child is open, so a second call in the same test reuses the
        ' session and the open report screen.
        If IsNothing(pMain.ActiveMdiChild) Then LogIn(pMain, pDriver, "admin", pMain.TsbReport)
        pMain.Report.LstReport.SelectedItems.Clear()
        ' Each item's Tag holds the report id; First throws if no report has that id.
        pMain.Report.LstReport.Items.Cast(Of ListViewItem).First(Function(i) CInt(i.Tag) = nReportId).Selected = True
        ' Pumps pending messages so the panel for the new selection is in place before it is read.
        Application.DoEvents()
        ' The panel is the first control of pnlReport; the cast throws if that report id opens
        ' another panel type.
        Return CType(pMain.Report.pnlReport.Controls(0), T)
    End Function

    <Fact>
    Public Sub ReportList_ShowsTheNames_AndAppointmentsInTheRangeGoToTheViewer()
        Dim nPatientId As Integer = LabRows.AddPatient("มาลี", "ศรีสุข", New Date(1981, 5, 6), "B")
        ' Appointments at 14:00 one day and ten days ahead, so only the first falls in the range
        ' searched below.
        For Each nDays As Integer In {1, 10}
            m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = nPatientId, .TreatmentId = LabRows.AddVisit(nPatientId, 4, Date.Now, 1),
                .UserId = 1, .AppointmentDate = Date.Today.AddDays(nDays).AddHours(14), .Remark = "ฟังผล " & nDays, .AppType = True})
        Next
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPanel As ReportAppointments = OpenPanel(Of ReportAppointments)(pMain, pDriver, 3)
            ' The list must show every ReportName of the Reports table, in the table's order.
            Assert.Equal(TestDatabase.Query("SELECT ReportName FROM Reports").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString),
                         pMain.Report.LstReport.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            pPanel.dtpFromDate.Value = Date.Today
            pPanel.dtpToDate.Value = Date.Today.AddDays(1)
            pPanel.btnShowReport.PerformClick()
            ' The 14:00 appointment on the to-date is expected, so the whole last day counts
            ' although dtpToDate holds midnight.
            Assert.Equal({"ฟังผล 1"}, LabRows.ViewerRows(pPanel.reportViewer).Rows.Cast(Of DataRow).Select(Function(r) r("Remark").ToString))
            Dim pTexts As Dictionary(Of String, String) = LabRows.ViewerTexts(pPanel.reportViewer)
            Assert.Equal({Date.Today.ToString("dd/MM/yy"), Date.Today.AddDays(1).ToString("dd/MM/yy")}, {pTexts("txtFromDate"), pTexts("txtToDate")})

            ' Days two to five hold no appointment: only the no-data message appears and the
            ' viewer keeps its previous single row.
            pPanel.dtpFromDate.Value = Date.Today.AddDays(2)
            pPanel.dtpToDate.Value = Date.Today.AddDays(5)
            pPanel.btnShowReport.PerformClick()
            Assert.Equal({NO_DATA}, pDriver.Messages)
            Assert.Equal(1, LabRows.ViewerRows(pPanel.reportViewer).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Sales_PerTestAndUser_ForOneDayAndForARange()
        Dim nPatientId As Integer = LabRows.AddPatient("สมชาย", "ใจดี", New Date(1990, 1, 2), "A")
        ' Three visits today and one three days ago, each with Glucose (list id 1), one also with
        ' Hemoglobin (65); user 1 prints as admin and user 2 as staff.
        LabRows.AddVisit(nPatientId, 2, Date.Now, 2, 1, "", 65, "")
        LabRows.AddVisit(nPatientId, 2, Date.Now, 2, 1, "")
        LabRows.AddVisit(nPatientId, 2, Date.Now, 1, 1, "")
        LabRows.AddVisit(nPatientId, 5, Date.Today.AddDays(-3), 2, 1, "")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pByDay As ReportSaleByDay = OpenPanel(Of ReportSaleByDay)(pMain, pDriver, 6)
            pByDay.dtpFormDate.Value = Date.Today
            pByDay.btnShowReport.PerformClick()
            ' Staff has two Glucose rows at 60 each, giving 120, and one Hemoglobin at 30; admin
            ' has one Glucose at 60.
            Assert.Equal({"Glucose(FBS) admin 1 60", "Glucose(FBS) staff 2 120", "Hemoglobin staff 1 30"}, SaleLines(pByDay.reportViewer))
            Assert.Equal(Date.Today.ToString("dd/MM/yy"), LabRows.ViewerTexts(pByDay.reportViewer)("txtToDate"))
            pByDay.dtpFormDate.Value = Date.Today.AddDays(-1)
            pByDay.btnShowReport.PerformClick()
            Assert.Equal({NO_DATA}, pDriver.Messages)

            ' Already logged in, so OpenPanel only switches to report 7.
            Dim pAll As ReportSaleAll = OpenPanel(Of ReportSaleAll)(pMain, pDriver, 7)
            pAll.dtpFromDate.Value = Date.Today.AddDays(-5)
            pAll.dtpToDate.Value = Date.Today
            pAll.btnShowReport.PerformClick()
            ' The five-day range adds the visit from three days ago, raising staff's Glucose to 3
            ' rows and 180.
            Assert.Equal({"Glucose(FBS) admin 1 60", "Glucose(FBS) staff 3 180", "Hemoglobin staff 1 30"}, SaleLines(pAll.reportViewer))
            Assert.Equal(Date.Today.AddDays(-5).ToString("dd/MM/yy"), LabRows.ViewerTexts(pAll.reportViewer)("txtFromDate"))
        End Using
    End Sub

    ''' <summary>"test user quantity total" for each row the sales viewer shows, in sorted order.</summary>
    Private Shared Function SaleLines(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As IEnumerable(Of String)
        ' The 0.## format drops trailing zeros, so 60.00 prints as 60; the ordinal sort makes the
        ' check independent of the viewer's row order.
        Return LabRows.ViewerRows(pViewer).Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0} {1} {2} {3:0.##}",
            r("TreatmentListName"), r("UserName"), r("Qty"), r("Total"))).OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
    End Function

    <Fact>
    Public Sub PatientGraph_CountsThePatientsOfTheRangePerBloodGroup()
        ' Four patients made today with blood groups A, O, A and empty; the group also goes in as
        ' the last name.
        For Each sBlood As String In {"A", "O", "A", ""}
            LabRows.AddPatient("คนไข้", sBlood, New Date(1990, 1, 2), sBlood)
        Next
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPanel As ReportPatient = OpenPanel(Of ReportPatient)(pMain, pDriver, 1)
            pPanel.dtpFromDate.Value = Date.Today
            pPanel.dtpToDate.Value = Date.Today
            pPanel.btnShowReport.PerformClick()
            Assert.Equal({"O", "A", "B", "AB", "ไม่ระบุ"}, pPanel.pnlGraph.Labels)
            ' O 1, A 2, B 0, AB 0, and the last bucket takes the one patient with an empty group.
            Assert.Equal({1D, 2D, 0D, 0D, 1D}, pPanel.pnlGraph.Values)
            ' A range ending yesterday holds none of today's patients: the no-data message shows
            ' and the graph keeps A at 2.
            pPanel.dtpFromDate.Value = Date.Today.AddYears(-1)
            pPanel.dtpToDate.Value = Date.Today.AddDays(-1)
            pPanel.btnShowReport.PerformClick()
            Assert.Equal({NO_DATA}, pDriver.Messages)
            Assert.Equal(2D, pPanel.pnlGraph.Values(1))
        End Using
    End Sub

    <Fact>
    Public Sub SalesGraph_ShowsTheYearsTakingsPerMonth()
        Dim nYear As Integer = Date.Today.Year
        ' March gets 100 and 250, November 40, and March of last year 999, which must not count
        ' for this year.
        For Each pSale As Tuple(Of Date, Decimal) In {Tuple.Create(New Date(nYear, 3, 10), 100D), Tuple.Create(New Date(nYear, 3, 20), 250D),
                                                       Tuple.Create(New Date(nYear, 11, 1), 40D), Tuple.Create(New Date(nYear - 1, 3, 1), 999D)}
            m_pDataAccess.AddTreatments(New Treatments With {.PatientId = 1, .UserId = 1, .TreatmentDate = pSale.Item1, .TotalPrice = pSale.Item2, .TreatmentStatus = 5})
        Next
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPanel As ReportByYearGraph = OpenPanel(Of ReportByYearGraph)(pMain, pDriver, 13)
            ' The day picked is in June, yet March and November sales count, so the whole year is
            ' read.
            pPanel.dtpYear.Value = New Date(nYear, 6, 1)
            pPanel.btnShowReport.PerformClick()
            ' Twelve monthly totals from January at index 0: March 100 + 250 = 350 at index 2,
            ' November 40 at index 10, last year's 999 left out.
            Assert.Equal({0D, 0D, 350D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 40D, 0D}, pPanel.pnlGraph.Values)
            Assert.Equal({"มกราคม", "มีนาคม"}, {pPanel.pnlGraph.Labels(0), pPanel.pnlGraph.Labels(2)})
            ' Two years back has no sales, as the 999 sale is one year back; the graph keeps 350
            ' for March.
            pPanel.dtpYear.Value = New Date(nYear - 2, 6, 1)
            pPanel.btnShowReport.PerformClick()
            Assert.Equal({NO_DATA}, pDriver.Messages)
            Assert.Equal(350D, pPanel.pnlGraph.Values(2))
        End Using
    End Sub
End Class
