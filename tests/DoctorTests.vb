Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The doctor's jobs on FrmLapDoc as MdiMain opens it for the type-1 user: the waiting list,
''' results per colour group, saving with or without an appointment, the history tab, the
''' appointment-results tab and Cancel. Orders are stored as the lab screen stores them (status 1,
''' one detail row per test, no result yet).
''' </summary>
Public Class DoctorTests
    ''' <summary>
    ''' xUnit makes a new instance of the class per test, so each test starts on a fresh database.
    ''' Field initializers run in order of declaration, so this one must come before the patient
    ''' field below, which uses it.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()
    ''' <summary>
    ''' Every order in these tests belongs to this one patient, so each waiting order shows up as
    ''' one row with the same name.
    ''' </summary>
    Private ReadOnly m_nPatientId As Integer = m_pDataAccess.SavePatient(New Patientt With {.PrefixId = 1, .IdCard = "1100100100103",
        .FirstName = "สมชาย", .LastName = "ใจดี", .BirthDay = New Date(1980, 5, 6), .Address = "", .Phone = "0812345678", .Blood = "B", .Disease = ""})

    ' TreatmentListId of the seeded tests used here, one per colour group.
    Private Const GLUCOSE As Integer = 1, ANTI_HIV As Integer = 25, CA_125 As Integer = 34, PH As Integer = 47, HEMOGLOBIN As Integer = 65

    ''' <summary>
    ''' Stores a visit for user 2 with the given status and flags, then adds one TreatmentDetail per
    ''' test id, all holding the same result text. It returns the TreatmentId that the assertions
    ''' look up.
    ''' </summary>
    Private Function AddOrder(ByVal nStatus As Integer, ByVal bPaid As Boolean, ByVal bHasApp As Boolean, ByVal sResult As String, ParamArray nListIds() As Integer) As Integer
        Dim nId As Integer = m_pDataAccess.AddTreatments(New Treatments With {.PatientId = m_nPatientId, .UserId = 2, .TreatmentDate = Date.Now,
            .TreatmentStatus = nStatus, .IsPaid = bPaid, .HasAppointment = bHasApp})
        For Each nListId As Integer In nListIds
            m_pDataAccess.AddTreatmentDetail(New TreatmentDetail With {.TreatmentId = nId, .TreatmentListId = nListId, .Result = sResult})
        Next
        Return nId
    End Function

    Private Function AddWaitingOrder(ParamArray nListIds() As Integer) As Integer
        ' Status 1, unpaid, no appointment and an empty result: the state of an order the lab
        ' screen has just saved.
        Return AddOrder(1, False, False, "", nListIds)
    End Function

    Private Shared Function OpenDoctorScreen(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver) As FrmLapDoc
        ' After logging in as admin, the doctor screen must be the active MDI child. If another
        ' form were active, the cast would throw.
        LogIn(pMain, pDriver, "admin")
        Return CType(pMain.ActiveMdiChild, FrmLapDoc)
    End Function

    ''' <summary>Types a glucose result in the BIOCHEMICAL dialog opened by pButton and picks it.</summary>
    Private Shared Sub TypeGlucose(ByVal pDriver As ModalDriver, ByVal pButton As Button, ByVal sResult As String)
        ' The handler is registered before the click because the dialog is modal, so PerformClick
        ' does not return until the handler has submitted the dialog.
        pDriver.WhenShown(Of DlgShowDiseaseBlue)(Sub(dlg)
                                                     dlg.txt_glucose_result.Text = sResult
                                                     dlg.btnSubmit.PerformClick()
                                                 End Sub)
        pButton.PerformClick()
    End Sub

    Private Shared Sub PickVisit(ByVal frm As FrmLapDoc, ByVal nTreatmentId As Integer)
        ' The visit list sits on TabPage1, so that tab is selected first. The item is found by the
        ' TreatmentId in its Tag, and First throws if the visit is not listed.
        frm.TabControl1.SelectedTab = frm.TabPage1
        frm.LstTreatmentDate.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = nTreatmentId).Selected = True
    End Sub

    Private Shared Function Results(ByVal nTreatmentId As Integer) As String
        ' Results are joined with commas in TreatmentListId order, and an empty result leaves an
        ' empty slot. For example, "95," means the first test holds 95 and the second holds
        ' nothing.
        Return String.Join(",", TestDatabase.Query("SELECT Results FROM TreatmentDetail WHERE TreatmentId = " & nTreatmentId &
            " ORDER BY TreatmentListId").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
    End Function

    Private Shared Function Treatment(ByVal nTreatmentId As Integer) As DataRow
        ' The visit row is read straight from the table, so the assertions do not depend on
        ' SqlDataAccess.
        Return TestDatabase.Query("SELECT * FROM Treatments WHERE TreatmentId = " & nTreatmentId).Rows(0)
    End Function

    <Fact>
    Public Sub WaitingList_RefreshThenPick_ShowsHeaderOrderedTestsAndVisits()
        ' Only the status-1 order is waiting. The status-2 order stays off the waiting list, so
        ' the screen opens with one row.
        AddWaitingOrder(GLUCOSE)
        AddOrder(2, False, False, "90", GLUCOSE)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            Assert.Equal(1, frm.LstPatient.Items.Count)
            ' This order is added after the screen has loaded, so it appears only once Search
            ' reloads the list.
            AddWaitingOrder(GLUCOSE, PH)
            frm.btnSearch.PerformClick()
            Assert.Equal(2, frm.LstPatient.Items.Count)

            ' Item 1 is the later order. Picking it fills the header with two spaces between the
            ' names and lists that order's two tests. It also lists all three of the patient's
            ' visits, including the status-2 one, and enables the colour buttons.
            frm.LstPatient.Items(1).Selected = True
            Assert.Equal("สมชาย  ใจดี", frm.txtSearch.Text)
            Assert.Equal("0812345678", frm.txtPhoneNum.Text)
            Assert.Equal({"Glucose(FBS)", "pH"}, frm.LstItem.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal(3, frm.LstTreatmentDate.Items.Count)
            Assert.True(frm.btnBlue.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachColourDialog_TicksTheOrderedTests_AndTypedResultsComeBackIntoTheList()
        AddWaitingOrder(GLUCOSE, ANTI_HIV, CA_125, PH, HEMOGLOBIN)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            ' A handler is registered for each dialog just before its button is clicked. Each
            ' handler asserts the ticks and types results, then submits.
            pDriver.WhenShown(Of DlgShowDiseaseBlue)(Sub(dlg)
                                                         ' Only the tests in the order come up ticked with
                                                         ' their result box enabled. HbA1c was not ordered,
                                                         ' so its tick box and result box are both off.
                                                         Assert.True(dlg.txt_p_glucose.Checked And dlg.txt_glucose_result.Enabled)
                                                         Assert.False(dlg.txt_p_hba1c.Checked Or dlg.txt_hba1c_result.Enabled Or dlg.txt_p_hba1c.Enabled)
                                                         dlg.txt_glucose_result.Text = "95"
                                                         ' KeyUp runs the handler that judges the typed
                                                         ' value. A chloride value of 120 gets the same label
                                                         ' that CA-125 gets at 40.
                                                         dlg.txt_chloride_result.Text = "120" : KeyUp(dlg.txt_chloride_result, Keys.D0)
                                                         Assert.Equal("สูงกว่ามารตฐาน", dlg.rs_chloride.Text)
                                                         dlg.btnSubmit.PerformClick()
                                                     End Sub)
            frm.btnBlue.PerformClick()
            pDriver.WhenShown(Of DlgShowDiseaseGreen)(Sub(dlg)
                                                          Assert.True(dlg.txt_p_anti_hiv.Checked And dlg.txt_anti_hiv_result.Enabled)
                                                          dlg.txt_anti_hiv_result.Text = "Negative"
                                                          dlg.txt_ca_125_result.Text = "40" : KeyUp(dlg.txt_ca_125_result, Keys.D0)
                                                          Assert.Equal("สูงกว่ามารตฐาน", dlg.rs_ca_125.Text)
                                                          ' Clearing the box and raising KeyUp with Back must
                                                          ' blank the label, not leave the earlier judgement
                                                          ' in place.
                                                          dlg.txt_ca_125_result.Text = "" : KeyUp(dlg.txt_ca_125_result, Keys.Back)
                                                          Assert.Equal("", dlg.rs_ca_125.Text)
                                                          ' Free thyroid results take a decimal point and are judged with it.
                                                          Assert.False(KeyPress(dlg.txt_ft4_result, "."c).Handled)
                                                          ' FT3 at 0.5 and FT4 at 1.4 fall on opposite sides
                                                          ' of their ranges, so they get different labels.
                                                          dlg.txt_ft3_result.Text = "0.5" : KeyUp(dlg.txt_ft3_result, Keys.D5)
                                                          dlg.txt_ft4_result.Text = "1.4" : KeyUp(dlg.txt_ft4_result, Keys.D4)
                                                          Assert.Equal({"ต่ำกว่ามารตฐาน", "สูงกว่ามารตฐาน"}, {dlg.rs_ft3.Text, dlg.rs_ft4.Text})
                                                          dlg.btnSubmit.PerformClick()
                                                      End Sub)
            frm.btnGreen.PerformClick()
            pDriver.WhenShown(Of DlgShowDiseaseOrange)(Sub(dlg)
                                                           Assert.True(dlg.txt_p_ph.Checked And dlg.txt_ph_result.Enabled)
                                                           dlg.txt_ph_result.Text = "6.5"
                                                           dlg.btnSubmit.PerformClick()
                                                       End Sub)
            frm.btnOrange.PerformClick()
            pDriver.WhenShown(Of DlgShowDiseasePink)(Sub(dlg)
                                                         Assert.True(dlg.txt_p_hemoglobin.Checked And dlg.txt_hemoglobin_result.Enabled)
                                                         dlg.txt_hemoglobin_result.Text = "14.2"
                                                         dlg.btnSubmit.PerformClick()
                                                     End Sub)
            frm.btnPink.PerformClick()

            ' SubItems(3) is the result column. Five rows means one per ordered test; chloride,
            ' FT3 and FT4 were typed but not ordered, so they add no row.
            Dim pRows = frm.LstItem.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.Text, Function(i) i.SubItems(3).Text)
            Assert.Equal(5, pRows.Count)
            Assert.Equal("95", pRows("Glucose(FBS)"))
            Assert.Equal("Negative", pRows("ANTI-HIV"))
            Assert.Equal("6.5", pRows("pH"))
            Assert.Equal("14.2", pRows("Hemoglobin"))
            ' The whole flow must pass without a single message box.
            Assert.Empty(pDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WithoutAppointment_StoresResultsAndStatus2_ButNotWithoutAResult()
        Dim nId As Integer = AddWaitingOrder(GLUCOSE, PH)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            ' Saving before any result is typed is refused with a message, and the stored status
            ' stays 1.
            frm.btnSave.PerformClick()
            Assert.Equal({"กรุณากรอกผลการรักษาให้ครบ"}, pDriver.Messages)
            Assert.Equal(1, CInt(Treatment(nId)("TreatmentStatus")))

            ' A result for glucose alone is enough for the save to go through. The pH slot is
            ' stored empty, which gives "95,".
            TypeGlucose(pDriver, frm.btnBlue, "95")
            frm.btnSave.PerformClick()
            Assert.Equal("แก้ไขข้อมูลเรียบร้อย", pDriver.Messages.Last())
            Assert.Equal(2, CInt(Treatment(nId)("TreatmentStatus")))
            Assert.Equal("95,", Results(nId))
            Assert.Equal(0, TestDatabase.Query("SELECT * FROM Appointment").Rows.Count)
            ' A successful save sets status 2, writes no Appointment row and removes the order
            ' from the waiting list.
            Assert.Equal(0, frm.LstPatient.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WithAppointmentForANewExamOrToCollectResults_StoresTheAppointmentRow()
        Dim nNew As Integer = AddWaitingOrder(GLUCOSE)
        Dim nCollect As Integer = AddWaitingOrder(GLUCOSE)
        Dim tWhen As Date = Date.Today.AddDays(7).AddHours(9)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            ' Both cases run on one screen. Search reloads the waiting list before each pick
            ' because the first save removes its order. SubItems(3) of a waiting row holds the
            ' TreatmentId, so the pick does not depend on row order.
            For Each pCase In {New With {.Id = nNew, .Radio = frm.rdbAppointmentForNew, .Status = 3, .Remark = "งดอาหาร"},
                               New With {.Id = nCollect, .Radio = frm.rdbAppointmentForGetResult, .Status = 4, .Remark = "ฟังผล"}}
                frm.btnSearch.PerformClick()
                frm.LstPatient.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = CStr(pCase.Id)).Selected = True
                TypeGlucose(pDriver, frm.btnBlue, "101")
                ' The appointment box and the radio together choose the status (3 for a new exam,
                ' 4 for collecting results). The date and the remark are copied into the
                ' appointment row.
                frm.chkAppointment.Checked = True
                pCase.Radio.Checked = True
                frm.dptAppointmentDate.Value = tWhen
                frm.txtAppointmentRemark.Text = pCase.Remark
                frm.btnSave.PerformClick()

                Dim rowT As DataRow = Treatment(pCase.Id)
                Assert.Equal(pCase.Status, CInt(rowT("TreatmentStatus")))
                Assert.True(CBool(rowT("HasAppointment")))
                Assert.Equal("101", Results(pCase.Id))
                ' Single fails unless exactly one appointment row exists for the visit. AppType is
                ' True only for collecting results, and UserId is the logged-in admin (1), not the
                ' order's user 2.
                Dim rowApp As DataRow = m_pDataAccess.GetAppByTreatmentId(pCase.Id).Tables(0).Rows.Cast(Of DataRow)().Single()
                Assert.Equal(tWhen, CDate(rowApp("DateTime")))
                Assert.Equal(pCase.Remark, rowApp("Remark"))
                Assert.Equal(pCase.Status = 4, CBool(rowApp("AppType")))
                Assert.Equal(m_nPatientId, CInt(rowApp("PatientId")))
                Assert.Equal(1, CInt(rowApp("UserId")))
            Next
            ' One confirmation per save, and no other message.
            Assert.Equal(2, pDriver.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub History_PickAPastVisit_ListsItsResults()
        ' A finished visit with results in both slots. The waiting order is needed only so that
        ' the patient appears in the waiting list.
        Dim nPast As Integer = AddOrder(2, False, False, "95", GLUCOSE, PH)
        AddWaitingOrder(GLUCOSE)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            PickVisit(frm, nPast)
            ' In the history list SubItems(2) holds the stored result, and rows follow the test
            ' order.
            Assert.Equal({"Glucose(FBS) 95", "pH 95"}, frm.lstItemHist.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(2).Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentResults_LoadPickEnterSave_SetsStatus5AndLeavesTheList()
        ' Status 7, paid and with an appointment: the state the lab checkout leaves a visit in
        ' when it has an appointment. The appointment is today at 10:00, is for collecting
        ' results, and has AppStatus 1.
        Dim nId As Integer = AddOrder(7, True, True, "", GLUCOSE)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nId, .UserId = 1,
            .AppointmentDate = Date.Today.AddHours(10), .Remark = "ฟังผล", .AppType = True, .AppStatus = 1})
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.TabControl1.SelectedTab = frm.TabPage3
            ' Under a day/month culture the list still holds today's appointment.
            Dim pCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            ' The culture is set only around the load and restored in Finally. That way a failure
            ' cannot leave en-GB on the thread for later code.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Try
                frm.btnSearchTreatmentStatusApp.PerformClick()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = pCulture
            End Try
            Assert.Equal(1, frm.ListViewStatusApp.Items.Count)
            frm.ListViewStatusApp.Items(0).Selected = True
            Assert.Equal("Glucose(FBS)", frm.ListViewStatusAppItem.Items(0).Text)
            TypeGlucose(pDriver, frm.btnBlueWithApp, "88")
            ' Saving from this tab sets status 5, clears HasAppointment, stores the result and
            ' drops the visit from the list, with one confirmation.
            frm.btnUpdateResultApp.PerformClick()

            Assert.Equal({"แก้ไขข้อมูลเรียบร้อย"}, pDriver.Messages)
            Assert.Equal(5, CInt(Treatment(nId)("TreatmentStatus")))
            Assert.False(CBool(Treatment(nId)("HasAppointment")))
            Assert.Equal("88", Results(nId))
            Assert.Equal(0, frm.ListViewStatusApp.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_ClearsTheScreen_SoSaveAsksForAPatient()
        AddWaitingOrder(GLUCOSE)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            ' Cancel empties all three lists and the header fields. After that, Save asks for a
            ' patient, a different message from the one for missing results.
            frm.btnCancel.PerformClick()
            Assert.Equal(0, frm.LstPatient.Items.Count + frm.LstItem.Items.Count + frm.LstTreatmentDate.Items.Count)
            Assert.Equal("", frm.txtSearch.Text & frm.txtPhoneNum.Text & frm.lblCusNow.Text)
            frm.btnSave.PerformClick()
            Assert.Equal({"กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก"}, pDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub History_PastVisitWithAnAppointmentBeforeTomorrow_ShowsItWithoutThrowing()
        ' A paid status-6 visit whose appointment was yesterday. Showing it in the history must
        ' fill the remark and list its one test without an exception.
        Dim nPast As Integer = AddOrder(6, True, True, "95", GLUCOSE)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nPast, .UserId = 1,
            .AppointmentDate = Date.Today.AddDays(-1), .Remark = "ตรวจซ้ำ"})
        ' An unpaid status-4 visit with an appointment two days ahead, to check that the
        ' appointment shows whether or not the visit is paid.
        Dim nUnpaid As Integer = AddOrder(4, False, True, "95", GLUCOSE)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nUnpaid, .UserId = 1,
            .AppointmentDate = Date.Today.AddDays(2), .Remark = "ฟังผล", .AppType = True})
        AddWaitingOrder(GLUCOSE)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            PickVisit(frm, nPast)
            Assert.Equal("ตรวจซ้ำ", frm.txtAppointmentRemark.Text)
            Assert.Equal(1, frm.lstItemHist.Items.Count)
            ' A visit not paid yet shows its appointment too.
            PickVisit(frm, nUnpaid)
            Assert.Equal("ฟังผล", frm.txtAppointmentRemark.Text)
        End Using
    End Sub

    <Fact>
    Public Sub History_ViewedBeforeSave_TheSaveStillWritesThePickedOrder()
        Dim nPast As Integer = AddOrder(2, False, False, "90", GLUCOSE)
        Dim nId As Integer = AddWaitingOrder(GLUCOSE)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.LstPatient.Items(0).Selected = True
            ' Viewing a past visit must not change which order Save writes. The result goes to the
            ' waiting order, nId, and the past visit keeps 90.
            PickVisit(frm, nPast)
            ' Switching to TabPage2 is done before typing, as a user returns to the order after
            ' looking at the history.
            frm.TabControl1.SelectedTab = frm.TabPage2
            TypeGlucose(pDriver, frm.btnBlue, "77")
            frm.btnSave.PerformClick()
            Assert.Equal("77", Results(nId))
            Assert.Equal(2, CInt(Treatment(nId)("TreatmentStatus")))
            Assert.Equal("90", Results(nPast))
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentResults_SaveWithoutAResult_ShowsOnlyTheErrorAndKeepsTheVisit()
        ' The same appointment state as above, but no result is typed before saving.
        Dim nId As Integer = AddOrder(7, True, True, "", GLUCOSE)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nId, .UserId = 1,
            .AppointmentDate = Date.Today.AddHours(10), .Remark = "", .AppType = True, .AppStatus = 1})
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim frm As FrmLapDoc = OpenDoctorScreen(pMain, pDriver)
            frm.TabControl1.SelectedTab = frm.TabPage3
            frm.ListViewStatusApp.Items(0).Selected = True
            ' Without a result the save stops at one error message, with no confirmation after it.
            ' Status 7 stays, and the visit stays in the list.
            frm.btnUpdateResultApp.PerformClick()
            Assert.Equal({"กรุณากรอกผลการตรวจให้ครบ"}, pDriver.Messages)
            Assert.Equal(7, CInt(Treatment(nId)("TreatmentStatus")))
            Assert.Equal(1, frm.ListViewStatusApp.Items.Count)
        End Using
    End Sub
End Class
