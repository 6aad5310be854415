Imports CrystalDecisions.CrystalReports.Engine
Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The result screen as MdiMain opens it: today's results and the four colour sheets, and the
''' result history, checked by what the report viewer was given.
''' </summary>
Public Class ResultTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each starts on its own database, which LabRows
    ''' reaches through GlobalData.ConnectionString.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    <Fact>
    Public Sub ResultTab_ListsTodaysResults_AndEachColourShowsItsSheet()
        ' Born 45 years ago today, at the time of day a birthday picker stores: 45 on the sheet.
        Dim nPatientId As Integer = LabRows.AddPatient("มาลี", "ศรีสุข", Date.Now.AddYears(-45), "B")
        Dim tVisit As Date = Date.Today.AddHours(9)
        ' Status 4 visit with five results as TreatmentListId and result pairs: glucose 1,
        ' cholesterol 3, hemoglobin 65, HBsAg 26 and colour 44.
        Dim nVisit As Integer = LabRows.AddVisit(nPatientId, 4, tVisit, 2, 1, "95", 3, "180", 65, "13.5", 26, "Negative", 44, "Yellow")
        ' A status 1 visit today and one yesterday; the tab is expected to list neither, leaving
        ' one row.
        LabRows.AddVisit(nPatientId, 1, tVisit, 2, 1, "")
        LabRows.AddVisit(nPatientId, 3, tVisit.AddDays(-1), 2, 1, "99")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            LogIn(pMain, pDriver, "staff", pMain.TsbResult)
            Dim pResult As FrmResult = pMain.Result
            Assert.Equal(1, pResult.LstPatientResult.Items.Count)
            ' Colour buttons stay disabled until a visit is picked.
            Assert.False(pResult.btnBlue.Enabled)
            ' A status 5 visit added after the tab opened appears only once btnLoadResult reloads
            ' the list.
            LabRows.AddVisit(nPatientId, 5, tVisit, 2, 67, "7200")
            pResult.btnLoadResult.PerformClick()
            Assert.Equal(2, pResult.LstPatientResult.Items.Count)
            ' The third column holds the visit id.
            pResult.LstPatientResult.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = nVisit.ToString).Selected = True
            Assert.True(pResult.btnBlue.Enabled And pResult.btnPink.Enabled)
            ' One item per detail row of the picked visit: five.
            Assert.Equal(5, pResult.LstItemResult.Items.Count)

            pResult.btnBlue.PerformClick()
            Dim pTexts As Dictionary(Of String, String) = LabRows.ViewerTexts(pResult.reportViewer)
            Assert.Equal("มาลี ศรีสุข", pTexts("txt_cus_name"))
            Assert.Equal("45", pTexts("txt_cus_age"))
            Assert.Equal("staff", pTexts("txt_report_by"))
            ' The visit date prints through Date.ToString() in the current culture, time included.
            Assert.Equal(tVisit.ToString(), pTexts("txt_treatment_date"))
            ' The blue sheet marks glucose and cholesterol with "/" beside each result, and the
            ' viewer gets two rows for them.
            Assert.Equal({"/", "95", "/", "180"}, {pTexts("txt_p_glucose_chk"), pTexts("txt_p_glucose_rs"), pTexts("txt_p_cholesterol_chk"), pTexts("txt_p_cholesterol_rs")})
            ' Hemoglobin belongs to another sheet, so the blue one has no text object for it.
            Assert.False(pTexts.ContainsKey("txt_p_hemoglobin_chk"))
            Assert.Equal(2, LabRows.ViewerRows(pResult.reportViewer).Rows.Count)
            ' Each other colour carries one of the visit's results in text objects named prefix
            ' plus _chk and _rs, with a single data row.
            For Each pCase As Tuple(Of Telerik.WinControls.UI.RadButton, String, String) In {Tuple.Create(pResult.btnPink, "txt_p_hemoglobin", "13.5"), Tuple.Create(pResult.btnGreen, "txt_p_hbs_ag", "Negative"),
                               Tuple.Create(pResult.btnOrange, "txt_p_color", "Yellow")}
                pCase.Item1.PerformClick()
                pTexts = LabRows.ViewerTexts(pResult.reportViewer)
                Assert.Equal({"มาลี ศรีสุข", "/", pCase.Item3}, {pTexts("txt_cus_name"), pTexts(pCase.Item2 & "_chk"), pTexts(pCase.Item2 & "_rs")})
                Assert.Equal(1, LabRows.ViewerRows(pResult.reportViewer).Rows.Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub HistoryTab_SearchPatientPickVisit_ShowsThatVisitsSheet()
        Dim nPatientId As Integer = LabRows.AddPatient("สมชาย", "ใจดี", New Date(1990, 1, 2), "A")
        ' This patient only checks that the last-name search filters down to one match.
        LabRows.AddPatient("มานี", "มีนา", New Date(1985, 3, 4), "O")
        ' A visit 30 days ago with glucose 100 and hemoglobin 12, and one today with glucose 120
        ' only.
        LabRows.AddVisit(nPatientId, 7, Date.Today.AddDays(-30), 1, 1, "100", 65, "12")
        LabRows.AddVisit(nPatientId, 5, Date.Now, 1, 1, "120")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            LogIn(pMain, pDriver, "admin", pMain.TsbResult)
            Dim pResult As FrmResult = pMain.Result
            pResult.TabControl1.SelectedTab = pResult.TabPage2
            pResult.txtSearch.Text = "ใจดี"
            pResult.btnSearch.PerformClick()
            Assert.Equal(1, pResult.LstPatient.Items.Count)
            pResult.LstPatient.Items(0).Selected = True
            Assert.Equal(2, pResult.LstTreatmentDate.Items.Count)
            ' Index 1 is expected to be the older visit, since it has the two items, so the dates
            ' list shows the newest first.
            pResult.LstTreatmentDate.Items(1).Selected = True
            Assert.Equal(2, pResult.LstItem.Items.Count)

            pResult.btnBlue.PerformClick()
            Dim pTexts As Dictionary(Of String, String) = LabRows.ViewerTexts(pResult.reportViewer)
            ' The blue sheet shows the older visit's glucose, 100, not today's 120.
            Assert.Equal({"สมชาย ใจดี", "admin", "100"}, {pTexts("txt_cus_name"), pTexts("txt_report_by"), pTexts("txt_p_glucose_rs")})
            pResult.btnGreen.PerformClick()
            ' That visit has no HBsAg result, and the green sheet's report then carries no text
            ' objects.
            Assert.Equal(0, LabRows.ViewerTexts(pResult.reportViewer).Count)
        End Using
    End Sub
End Class

''' <summary>
''' Rows the result and report screens read, written through SqlDataAccess as the lab screens
''' write them, and what the report viewer was given.
''' </summary>
Friend Module LabRows
    ''' <summary>
    ''' Uses fixed prefix, id card and phone and returns the new patient id; a fresh SqlDataAccess
    ''' on the current connection string follows the latest TestDatabase.Create.
    ''' </summary>
    Friend Function AddPatient(ByVal sFirstName As String, ByVal sLastName As String, ByVal tBirthDay As Date, ByVal sBlood As String) As Integer
        Return New SqlDataAccess(GlobalData.ConnectionString).SavePatient(New Patientt With {.PrefixId = 1, .IdCard = "1100100100101",
            .FirstName = sFirstName, .LastName = sLastName, .BirthDay = tBirthDay, .Disease = "", .Address = "", .Phone = "0800000000", .Blood = sBlood})
    End Function

    ''' <summary>A visit with one detail row per TreatmentListId and result pair in oDetails.</summary>
    Friend Function AddVisit(ByVal nPatientId As Integer, ByVal nStatus As Integer, ByVal tDate As Date, ByVal nUserId As Integer, ByVal ParamArray oDetails() As Object) As Integer
        Dim pDataAccess As New SqlDataAccess(GlobalData.ConnectionString)
        ' HasAppointment is set only for status 3 or 4.
        Dim nId As Integer = pDataAccess.AddTreatments(New Treatments With {.PatientId = nPatientId, .UserId = nUserId, .TreatmentDate = tDate,
            .TreatmentStatus = nStatus, .HasAppointment = nStatus = 3 Or nStatus = 4})
        ' oDetails must hold an even count, id at i and result at i + 1; (1, "95", 3, "180") makes
        ' two rows, while an odd count runs past the end.
        For i As Integer = 0 To oDetails.Length - 1 Step 2
            pDataAccess.AddTreatmentDetail(New TreatmentDetail With {.TreatmentId = nId, .TreatmentListId = CInt(oDetails(i)), .Result = CStr(oDetails(i + 1))})
        Next
        Return nId
    End Function

    ''' <summary>Name and text of every text object of the report the viewer shows.</summary>
    Friend Function ViewerTexts(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As Dictionary(Of String, String)
        Dim pTexts As New Dictionary(Of String, String)
        ' Walks every section's objects; a later object with an already seen name overwrites the
        ' earlier text.
        For Each pSection As Section In CType(pViewer.ReportSource, ReportDocument).ReportDefinition.Sections
            For Each pObject As TextObject In pSection.ReportObjects
                pTexts(pObject.Name) = pObject.Text
            Next
        Next
        Return pTexts
    End Function

    ''' <summary>
    ''' The data the screen gave the report, used to count and read its rows.
    ''' </summary>
    Friend Function ViewerRows(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataTable
        Return CType(pViewer.ReportSource, ReportDocument).DataSource
    End Function
End Module
