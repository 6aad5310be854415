Imports System.Drawing
Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The lab/checkout screen's jobs through FrmLap as MdiMain opens it for the type-3 user, with the
''' colour dialogs driven as a user drives them, checking what lands in the database.
''' </summary>
Public Class LabTests
    ''' <summary>
    ''' Each test instance gets its own fresh database. This initializer must come before the
    ''' patient field, which uses it.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()
    ''' <summary>
    ''' Latin names let the searches below match on the fragments "Jai" and "Som".
    ''' </summary>
    Private ReadOnly m_nPatientId As Integer = m_pDataAccess.SavePatient(New Patientt With {.PrefixId = 1, .IdCard = "1100700123456",
        .FirstName = "Somchai", .LastName = "Jaidee", .BirthDay = New Date(1980, 5, 6), .Disease = "", .Address = "", .Phone = "0812345678", .Blood = "O"})

    ''' <summary>Logs in as staff and presses the Lap button, as a user does.</summary>
    Private Shared Function OpenLap(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver) As FrmLap
        ' Logs in as staff and then presses TsbLap. The form is reached through the main window's
        ' Lap member, not ActiveMdiChild.
        LogIn(pMain, pDriver, "staff", pMain.TsbLap)
        Return pMain.Lap
    End Function

    Private Shared Sub PickPatient(ByVal pLap As FrmLap, ByVal sName As String)
        ' Searches and picks the first hit, so the search must find at least one patient or
        ' indexing Items(0) throws.
        pLap.txtSearch.Text = sName
        pLap.btnSearch.PerformClick()
        pLap.LstPatient.Items(0).Selected = True
    End Sub

    ''' <summary>An order as the doctor screen leaves it: its tests, their total, a status.</summary>
    Private Function AddOrder(ByVal nStatus As Integer, ByVal bHasAppointment As Boolean, ByVal ParamArray nListIds() As Integer) As Integer
        ' The total is the sum of the current list prices of the given tests. The ids are joined
        ' into an IN list, so at least one id must be passed or the SQL is malformed.
        Dim dTotal As Decimal = CDec(TestDatabase.Query("SELECT SUM(Price) FROM TreatmentList WHERE TreatmentListId IN (" & String.Join(",", nListIds) & ")").Rows(0)(0))
        Dim nId As Integer = m_pDataAccess.AddTreatments(New Treatments With {.PatientId = m_nPatientId, .UserId = 2, .TreatmentDate = Date.Now,
            .TotalPrice = dTotal, .TreatmentStatus = nStatus, .IsPaid = nStatus >= 5, .HasAppointment = bHasAppointment})
        For Each nListId As Integer In nListIds
            m_pDataAccess.AddTreatmentDetail(New TreatmentDetail With {.TreatmentId = nId, .TreatmentListId = nListId, .Result = ""})
        Next
        Return nId
    End Function

    Private Shared Function Treatment(ByVal nId As Integer) As DataRow
        Return TestDatabase.Query("SELECT * FROM Treatments WHERE TreatmentId = " & nId).Rows(0)
    End Function

    Private Shared Sub TickAll(ByVal chkAll As CheckBox, ByVal btnSubmit As Button)
        ' Ticking the dialog's all box and submitting adds every test of that colour group.
        chkAll.Checked = True
        btnSubmit.PerformClick()
    End Sub

    <Fact>
    Public Sub FindPatient_ShowsDetailsAndVisits_AndEnablesTheTestButtons()
        ' A paid visit, so the patient has exactly one entry in the visit list.
        AddOrder(5, False, 1)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            ' The colour buttons stay disabled until a patient is picked.
            Assert.False(pLap.btnBlue.Enabled)
            PickPatient(pLap, "Jai")
            Assert.Equal(1, pLap.LstPatient.Items.Count)
            Assert.Equal("0812345678", pLap.txtPhoneNum.Text)
            Assert.Contains("Somchai", pLap.lblCusNow.Text)
            Assert.Equal(1, pLap.LstTreatmentDate.Items.Count)
            Assert.True(pLap.btnBlue.Enabled And pLap.btnGreen.Enabled And pLap.btnOrange.Enabled And pLap.btnPink.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FourDialogs_ListEachTickedTestWithGroupAndPrice_ThenRemoveOneOrAll()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            PickPatient(pLap, "Som")
            pDriver.WhenShown(Of DlgShowDiseaseBlue)(Sub(d)
                                                         d.txt_p_glucose.Checked = True
                                                         d.txt_p_sgot.Checked = True
                                                         d.btnSubmit.PerformClick()
                                                     End Sub)
            pLap.btnBlue.PerformClick()
            ' SubItems(2) is the price, formatted with two decimals. The first row costs 60.00,
            ' and the two ticked tests together come to 140.00.
            Assert.Equal("60.00", pLap.LstItem.Items(0).SubItems(2).Text)
            Assert.Equal("140.00", pLap.txtSubTotal.Text)
            ' Ticking all in each of the four groups gives 86 rows. Tests already listed are not
            ' added twice, so glucose and SGOT appear only once.
            pDriver.WhenShown(Of DlgShowDiseaseBlue)(Sub(d) TickAll(d.chkAll, d.btnSubmit))
            pDriver.WhenShown(Of DlgShowDiseaseGreen)(Sub(d) TickAll(d.chkAll, d.btnSubmit))
            pDriver.WhenShown(Of DlgShowDiseaseOrange)(Sub(d) TickAll(d.chkAll, d.btnSubmit))
            pDriver.WhenShown(Of DlgShowDiseasePink)(Sub(d) TickAll(d.chkAll, d.btnSubmit))
            pLap.btnBlue.PerformClick()
            pLap.btnGreen.PerformClick()
            pLap.btnOrange.PerformClick()
            pLap.btnPink.PerformClick()
            ' Every test once, whatever was ticked before, at the prices of TreatmentList.
            Assert.Equal(86, pLap.LstItem.Items.Count)
            ' Distinct group names, in the order the dialogs were submitted.
            Assert.Equal(New String() {"BIOCHEMICAL", "IMMUNOLOGY", "URINE ANALYSIS", "HEMATOLOGY"},
                         pLap.LstItem.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).Distinct().ToArray())
            ' The subtotal uses a group separator and two decimals.
            Assert.Equal("9,800.00", pLap.txtSubTotal.Text)

            Dim pItem As ListViewItem = pLap.LstItem.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "PREGNANCY TEST")
            pItem.Selected = True
            ' Removing PREGNANCY TEST lowers the subtotal by 100, from 9,800.00 to 9,700.00.
            pLap.btnDeleteItem.PerformClick()
            Assert.Equal(85, pLap.LstItem.Items.Count)
            Assert.Equal("9,700.00", pLap.txtSubTotal.Text)
            pLap.LstItem.Items(0).Selected = True
            ' Delete-all clears the list and returns the subtotal to 0.00. Only two messages
            ' appear in the whole test.
            pLap.btnDeleteItemAll.PerformClick()
            Assert.Equal(0, pLap.LstItem.Items.Count)
            Assert.Equal("0.00", pLap.txtSubTotal.Text)
            Assert.Equal(2, pDriver.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SaveNewOrder_WritesStatusOneAndOneDetailPerTest_AfterItsChecks()
        ' The colour test's price changes before the screen opens. The saved total is therefore
        ' 20.25 plus 20 for pH, which gives the 40.25 asserted below.
        m_pDataAccess.UpdateTreatmentList(New TreatmentList With {.TreatmentListSlug = "txt_p_color", .TreatmentListPrice = 20.25D})
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            pLap.TabControl1.SelectedIndex = 1
            ' Three saves, whose messages must come in this order: no patient picked yet, patient
            ' but no tests, and success.
            pLap.btnSave.PerformClick()
            PickPatient(pLap, "Som")
            pLap.btnSave.PerformClick()
            pDriver.WhenShown(Of DlgShowDiseaseOrange)(Sub(d)
                                                           d.txt_p_color.Checked = True
                                                           d.txt_p_ph.Checked = True
                                                           d.btnSubmit.PerformClick()
                                                       End Sub)
            pLap.btnOrange.PerformClick()
            pLap.btnSave.PerformClick()
            Assert.Equal(New String() {"กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก", "กรุณาเลือกรายตรวจก่อนการบันทึก", "บันทึกข้อมูลเรียบร้อย"}, pDriver.Messages.ToArray())

            Dim row As DataRow = TestDatabase.Query("SELECT * FROM Treatments").Rows(0)
            ' The new order is stored for the picked patient, by the staff user (2), with status
            ' 1, unpaid, at the summed price.
            Assert.Equal(New Object() {m_nPatientId, 2, 1, 40.25D, False},
                         New Object() {CInt(row("PatientId")), CInt(row("UserId")), CInt(row("TreatmentStatus")), CDec(row("TotalPrice")), CBool(row("IsPaid"))})
            ' There is one detail row for each ticked test, matched through its slug.
            Assert.Equal(2, TestDatabase.Query("SELECT * FROM TreatmentDetail d JOIN TreatmentList l ON l.TreatmentListId = d.TreatmentListId " &
                                               "WHERE l.Slug_name IN ('txt_p_color', 'txt_p_ph') AND d.TreatmentId = " & row("TreatmentId")).Rows.Count)
            ' After a save, the patient's visit list holds the new order and the item list is
            ' emptied for the next one.
            Assert.Equal(1, pLap.LstTreatmentDate.Items.Count)
            Assert.Equal(0, pLap.LstItem.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StatusList_ShowsTheUnpaidWithTheirStatus_AndAPickShowsTestsTotalAndAppointment()
        ' Four visits: status 1 unpaid, status 5 paid, status 4 unpaid with an appointment, and a
        ' status-5 visit reopened as unpaid. The paid one is left off the list, which gives 3
        ' rows.
        AddOrder(1, False, 1)
        AddOrder(5, False, 1)
        ' With test 23 at 99.75 and test 24 at its list price of 150.00, the appointment visit
        ' totals 249.75.
        m_pDataAccess.UpdateTreatmentList(New TreatmentList With {.TreatmentListSlug = "txt_p_vdrl_rpr", .TreatmentListPrice = 99.75D})
        Dim nAppId As Integer = AddOrder(4, True, 23, 24)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nAppId, .UserId = 1,
            .AppointmentDate = Date.Today.AddDays(3), .Remark = "Fasting 8 hours", .AppType = True})
        ' A paid visit saved again without payment is unpaid with status 5.
        Dim nReopenedId As Integer = AddOrder(5, False, 1)
        ' Setting IsPaid back to False keeps status 5 but puts the visit back on the unpaid list.
        m_pDataAccess.UpdateTreatmentPaid(New Treatments With {.TreatmentId = nReopenedId, .IsPaid = False, .TotalPrice = 70D, .TreatmentStatus = 5})
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            pLap.btnSearchTreatmentStatus.PerformClick()
            Assert.Equal(3, pLap.lstTreatmentStatus.Items.Count)
            ' Rows follow the order the visits were added. SubItems(2) holds the status text, and
            ' the back colour marks the status (orange for status 1, pale green for status 4).
            Assert.Equal("รอชัณสูตรโรค", pLap.lstTreatmentStatus.Items(0).SubItems(2).Text)
            Assert.Equal(Color.Orange, pLap.lstTreatmentStatus.Items(0).BackColor)
            Assert.Equal("นัดรับผล", pLap.lstTreatmentStatus.Items(1).SubItems(2).Text)
            Assert.Equal(Color.PaleGreen, pLap.lstTreatmentStatus.Items(1).BackColor)

            pLap.lstTreatmentStatus.Items(1).Selected = True
            ' SubItems(3) of the item list is the price. The subtotal is their sum.
            Assert.Equal(New String() {"99.75", "150.00"}, pLap.LstTreatmentStatusItem.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text).ToArray())
            Assert.Equal("249.75", pLap.txtSubTotal.Text)
            Assert.True(pLap.chkAppointment.Checked And pLap.btnCheckout.Enabled)
            Assert.Equal("Fasting 8 hours", pLap.txtAppointmentRemark.Text)
            ' The appointment date must equal today plus three days at midnight, so no time part
            ' may remain on the control's value.
            Assert.Equal(Date.Today.AddDays(3), pLap.dptAppointmentDate.Value)

            pLap.lstTreatmentStatus.Items(1).Selected = False
            pLap.lstTreatmentStatus.Items(2).Selected = True
            ' Picking a visit sets m_nCurrentTreatmentId. Checkout is disabled for the reopened
            ' status-5 visit.
            Assert.Equal(nReopenedId, pLap.m_nCurrentTreatmentId)
            Assert.False(pLap.btnCheckout.Enabled)
            ' Paid elsewhere since the list was loaded: picking it clears the screen.
            m_pDataAccess.UpdateTreatmentPaid(New Treatments With {.TreatmentId = nReopenedId, .IsPaid = True, .TotalPrice = 70D, .TreatmentStatus = 5})
            pLap.lstTreatmentStatus.Items(2).Selected = False
            ' Deselecting and then reselecting raises the selection again. The screen rereads the
            ' visit, finds it paid, and resets the current id and the subtotal.
            pLap.lstTreatmentStatus.Items(2).Selected = True
            Assert.Equal(0, pLap.m_nCurrentTreatmentId)
            Assert.Equal("0.00", pLap.txtSubTotal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateOrder_ReplacesItsTestsAndTotal()
        Dim nId As Integer = AddOrder(1, False, 1, 3)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            PickPatient(pLap, "Som")
            ' Picking the unpaid order from the status list loads its tests, so the blue dialog
            ' opens with both of them ticked.
            pLap.lstTreatmentStatus.Items(0).Selected = True
            pDriver.WhenShown(Of DlgShowDiseaseBlue)(Sub(d)
                                                         Assert.True(d.txt_p_glucose.Checked And d.txt_p_cholesterol.Checked)
                                                         d.txt_p_cholesterol.Checked = False
                                                         d.txt_p_sgot.Checked = True
                                                         d.btnSubmit.PerformClick()
                                                     End Sub)
            ' Swapping test 3 for test 15 keeps the total at 140, because both pairs of prices add
            ' up to it.
            pLap.btnBlue.PerformClick()
            pLap.btnSave.PerformClick()
            Assert.Equal("แก้ไขข้อมูลเรียบร้อย", pDriver.Messages.Single())
        End Using
        ' The asserts run after the Using block, against the table alone. The details are
        ' replaced, not appended, and the status stays 1.
        Assert.Equal(New Object() {1, 15}, TestDatabase.Query("SELECT TreatmentListId FROM TreatmentDetail WHERE TreatmentId = " & nId &
                                                              " ORDER BY TreatmentListId").Rows.Cast(Of DataRow).Select(Function(r) CObj(CInt(r(0)))).ToArray())
        Assert.Equal(140D, CDec(Treatment(nId)("TotalPrice")))
        Assert.Equal(1, CInt(Treatment(nId)("TreatmentStatus")))
    End Sub

    <Fact>
    Public Sub Checkout_RefusesTooLittle_ThenMarksPaidWithStatusFive_OrSevenWithAnAppointment()
        ' A status-2 order costing 140, and an appointment order of test 23 alone at 99.75.
        Dim nPlainId As Integer = AddOrder(2, False, 1, 3)
        m_pDataAccess.UpdateTreatmentList(New TreatmentList With {.TreatmentListSlug = "txt_p_vdrl_rpr", .TreatmentListPrice = 99.75D})
        Dim nAppId As Integer = AddOrder(4, True, 23)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nAppId, .UserId = 1,
            .AppointmentDate = Date.Today.AddDays(3), .Remark = "", .AppType = True})
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            pLap.lstTreatmentStatus.Items(0).Selected = True
            pLap.chkIsPayment.Checked = True
            pLap.txtTendered.Text = "100"
            KeyUp(pLap.txtTendered, Keys.D0)
            ' Change is clamped at 0.00 when the tendered amount is under the bill. Checkout is
            ' then refused, and the visit stays unpaid.
            Assert.Equal("0.00", pLap.txtChange.Text)
            pLap.btnCheckout.PerformClick()
            Assert.Equal("ยอดชำระเงินน้อยกว่าจำนวนที่คุณซื้อ กรุณาตรวจสอบการชำระเงินอีกครั้ง", pDriver.Messages.Single())
            Assert.False(CBool(Treatment(nPlainId)("IsPaid")))

            pLap.txtTendered.Text = "200"
            KeyUp(pLap.txtTendered, Keys.D0)
            ' 200 tendered against 140 gives 60.00 change. Checkout then takes the visit off the
            ' list, leaving one row.
            Assert.Equal("60.00", pLap.txtChange.Text)
            pLap.btnCheckout.PerformClick()
            Assert.Equal(1, pLap.lstTreatmentStatus.Items.Count)

            pLap.lstTreatmentStatus.Items(0).Selected = True
            pLap.chkIsPayment.Checked = True
            pLap.txtTendered.Text = "100"
            KeyUp(pLap.txtTendered, Keys.D0)
            ' 100 tendered against 99.75 gives 0.25 change.
            Assert.Equal("0.25", pLap.txtChange.Text)
            pLap.btnCheckout.PerformClick()
            Assert.Equal(0, pLap.lstTreatmentStatus.Items.Count)
            ' The refusal is the only message; successful checkouts show none.
            Assert.Single(pDriver.Messages)
        End Using
        ' A plain visit ends with status 5 and an appointment visit with status 7. Both are marked
        ' paid, and HasAppointment is kept.
        Assert.Equal(New Object() {5, True, 140D}, New Object() {CInt(Treatment(nPlainId)("TreatmentStatus")), CBool(Treatment(nPlainId)("IsPaid")), CDec(Treatment(nPlainId)("TotalPrice"))})
        Assert.Equal(New Object() {7, True, True}, New Object() {CInt(Treatment(nAppId)("TreatmentStatus")), CBool(Treatment(nAppId)("IsPaid")), CBool(Treatment(nAppId)("HasAppointment"))})
    End Sub

    <Fact>
    Public Sub PastVisit_ShowsItsTestsAndReprints_TheReceiptDrawsItsBill()
        ' A paid visit with two tests totalling 140.
        Dim nId As Integer = AddOrder(5, False, 1, 3)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            PickPatient(pLap, "Som")
            pLap.LstTreatmentDate.Items(0).Selected = True
            Assert.Equal(2, pLap.LstItem.Items.Count)
            Assert.Equal("140.00", pLap.txtSubTotal.Text)
            ' A past visit opens read-only. Save and the item list are disabled, the appointment
            ' reprint is off because the visit has no appointment, and only the receipt reprint is
            ' on.
            Assert.False(pLap.btnSave.Enabled Or pLap.LstItem.Enabled Or pLap.btn_print_his_appointment.Enabled)
            Assert.True(pLap.btn_print_his_receive.Enabled)
            pLap.btn_print_his_receive.PerformClick()

            ' What the receipt's PrintPage hands PrintSales on a reprint.
            Dim pSale As New PrintSales With {.Bill = m_pDataAccess.GetBillById(pLap.m_nCurrentTreatmentId), .FullName = pLap.lblPatientName.Text,
                .BillDesc = m_pDataAccess.GetTreatmentsDescByTreatmentId(pLap.m_nCurrentTreatmentId)}
            ' lblPatientName holds the first and last name separated by one space.
            Assert.Equal("Somchai Jaidee", pSale.FullName)
            Assert.Equal(140D, pSale.Bill.TotalPrice)
            ' Drawing on a white bitmap means any dark pixel must be ink that Print_Receipt put
            ' there.
            Using bmp As New Bitmap(520, 400), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                pSale.Print_Receipt(g)
                ' The price column holds ink on both item rows.
                Assert.True({164, 181}.All(Function(y) Enumerable.Range(360, 40).Any(Function(x) bmp.GetPixel(x, y).R < 128)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReprintedAppointmentCard_IsSentToTheReceiptPrinterChosenInOptions()
        ' A paid visit with an appointment, so its appointment card can be reprinted.
        Dim nId As Integer = AddOrder(7, True, 23)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = m_nPatientId, .TreatmentId = nId, .UserId = 1,
            .AppointmentDate = Date.Today.AddDays(3), .Remark = "", .AppType = True})
        ' The receipt printer is saved before the screen opens. The reprint then picks up this
        ' name when it prints.
        m_pDataAccess.SavePrinter("PrinterReceipt", "NoSuchPrinter")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            PickPatient(pLap, "Som")
            pLap.LstTreatmentDate.Items(0).Selected = True
            ' No such printer: printing fails (Mono already as the name is set), and the name stays
            ' on the document it was set on.
            Assert.ThrowsAny(Of Exception)(Sub() pLap.btn_print_his_appointment.PerformClick())
            Assert.Equal("NoSuchPrinter", pLap.pdocPrintAppointment.PrinterSettings.PrinterName)
        End Using
    End Sub

    <Fact>
    Public Sub NewOrderThenCancel_ClearTheScreen()
        AddOrder(5, False, 1)
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pLap As FrmLap = OpenLap(pMain, pDriver)
            PickPatient(pLap, "Som")
            pLap.LstTreatmentDate.Items(0).Selected = True
            ' Starting a new order after viewing a past visit turns editing back on, empties the
            ' item list and resets the current id to 0.
            pLap.btnAddNewTreatment.PerformClick()
            Assert.True(pLap.btnSave.Enabled And pLap.LstItem.Enabled And pLap.btnBlue.Enabled)
            Assert.Equal(0, pLap.LstItem.Items.Count)
            Assert.Equal(0, pLap.m_nCurrentTreatmentId)

            pLap.btnCancel.PerformClick()
            ' Cancel empties the patient and visit lists, the header fields and the subtotal. Save
            ' then asks for a patient first.
            Assert.Equal(0, pLap.LstPatient.Items.Count + pLap.LstTreatmentDate.Items.Count)
            Assert.Equal("", pLap.txtPhoneNum.Text & pLap.lblCusNow.Text)
            Assert.Equal("0.00", pLap.txtSubTotal.Text)
            pLap.btnSave.PerformClick()
            Assert.Equal("กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก", pDriver.Messages.Single())
        End Using
    End Sub
End Class
