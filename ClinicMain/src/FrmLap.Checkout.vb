' Handles the checkout side of the form: listing treatments by status, taking payment for the
' selected one, updating its stored record and printing a receipt or appointment card. The status
' list is filled by SearchCusTreatmentStatus through AddDataToListViewTreatmentStatus. Selecting a
' row there sets m_nCurrentPatientId and m_nCurrentTreatmentId, which the checkout and reprint
' handlers then read. Checkout only changes stored data while m_nCurrentTreatmentId is above zero,
' and it sets that id back to 0 afterwards. A new treatment also sets it to 0. DsBillDesc is
' shared between checkout, the receipt reprint and PrintReceipt.
Imports Clinic.Data
Imports Clinic.BLL
Imports System.Drawing.Printing
Imports System.Windows.Forms
Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

#Region " Properties "
#End Region

    Private Sub btnDeleteItemAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItemAll.Click
        ' Only an OK answer clears the items. TotalPrice runs afterwards so the totals match the
        ' emptied list.
        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            LstItem.Items.Clear()
            TotalPrice()
        End If
    End Sub
#Region " Printing Receipt "

    Public Sub PrintReceipt(ByVal pBill As Treatments, ByVal Ds As DataSet)
        Dim strPrinterReceipt As String
        Dim strPrinterA4 As String
        ' Printer names are looked up by key in stored settings. Only the receipt printer name is
        ' used below.
        strPrinterReceipt = DataAccess.GetPrinterByName("PrinterReceipt")
        strPrinterA4 = DataAccess.GetPrinterByName("PrintAway")

        ' With no receipt printer set, nothing is printed and no error is shown.
        If strPrinterReceipt.Length = 0 Then Exit Sub


        pdocPrintReceipt.PrinterSettings.PrinterName = strPrinterReceipt

        ' PrintDocument.Print raises the document's page events, so the bill description must be
        ' set before the call for the page drawing to see it.
        m_pPrintBillDesc = DsBillDesc
        pdocPrintReceipt.Print()

    End Sub

#End Region

#Region " appointment "

    Public Sub PrintAppointment(ByVal pAppointment As Appointment)
        Dim strPrinterReceipt As String
        Dim strPrinterA4 As String
        strPrinterReceipt = DataAccess.GetPrinterByName("PrinterReceipt")
        strPrinterA4 = DataAccess.GetPrinterByName("PrintAway")

        ' Same guard as PrintReceipt: an empty receipt printer name skips printing.
        If strPrinterReceipt.Length = 0 Then Exit Sub


        pdocPrintAppointment.PrinterSettings.PrinterName = strPrinterReceipt
        pdocPrintAppointment.Print()
    End Sub
#End Region

    Private Sub InitComboBox()

        Dim pDs As DataSet = DataAccess.GetUserDs()
        ' Inserts a new first row whose first two columns are 0, ahead of the real user rows.
        Dim row As DataRow = pDs.Tables(0).NewRow
        row.Item(0) = 0
        row.Item(1) = 0
        pDs.Tables(0).Rows.InsertAt(row, 0)
    End Sub

    Private Sub chkIsPayment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsPayment.CheckedChanged
        ' The payment controls can only be used while payment is ticked. btnCheckout also refuses
        ' to save without it.
        If chkIsPayment.Checked = True Then
            groupPayment.Enabled = True
        Else
            groupPayment.Enabled = False
        End If

    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearData()
    End Sub

    Private Sub txtTendered_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTendered.KeyUp
        ' Recomputes after every key release, so the totals follow each digit typed or deleted.
        SumPayment()
    End Sub

    Private Sub btn_print_his_receive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print_his_receive.Click
        Dim pTreatment As Treatments
        ' Uses the treatment picked in the status list. The bill lines are reloaded here rather
        ' than reusing the last checkout's DsBillDesc.
        pTreatment = DataAccess.GetTreatment(m_nCurrentTreatmentId)
        DsBillDesc = DataAccess.GetTreatmentsDescByTreatmentId(pTreatment.TreatmentId)
        PrintReceipt(pTreatment, DsBillDesc)
    End Sub

    Private Sub btn_print_his_appointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print_his_appointment.Click
        Dim pDs As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(m_nCurrentTreatmentId)
        ' A single Appointment is refilled on each pass, so with several rows the last row's
        ' values are printed. With no rows, a default Appointment is printed.
        Dim pApp As New Clinic.BLL.Appointment
        For I As Integer = 0 To pDs.Tables(0).Rows.Count - 1
            ' CInt on the text throws if a column is empty or not numeric. The date text is parsed
            ' by CType using the current culture.
            pApp.PatientId = CInt(pDs.Tables(0).Rows(I).Item("PatientId").ToString)
            pApp.Remark = (pDs.Tables(0).Rows(I).Item("Remark").ToString)
            pApp.TreatmentId = CInt(pDs.Tables(0).Rows(I).Item("TreatmentId").ToString)
            pApp.FullName = (pDs.Tables(0).Rows(I).Item("FirstName").ToString + " " + pDs.Tables(0).Rows(I).Item("LastName").ToString)
            pApp.UserId = CInt(pDs.Tables(0).Rows(I).Item("UserId").ToString)
            pApp.UserName = (pDs.Tables(0).Rows(I).Item("UserName").ToString)
            pApp.AppointmentDate = CType(pDs.Tables(0).Rows(I).Item("DateTime").ToString, DateTime)
        Next
        PrintAppointment(pApp)
    End Sub


    Private Sub SearchCusTreatmentStatus()


        Dim pDs As DataSet
        ' An empty condition is passed, so the search is not narrowed by this method.
        Dim wSql As String = ""
        pDs = DataAccess.SearchPatientAllTreatment(wSql)

        ' The list is rebuilt from scratch on every search. AddDataToListViewTreatmentStatus
        ' numbers rows from the current item count, so clearing first restarts numbering at 1.
        lstTreatmentStatus.Items.Clear()
        For I As Integer = 0 To pDs.Tables(0).Rows.Count - 1
            AddDataToListViewTreatmentStatus(pDs.Tables(0).Rows(I))
        Next


    End Sub

    Private Sub AddDataToListViewTreatmentStatus(ByVal dr As DataRow)
        Dim FullName As String = DataManager.ConvertToString(dr.Item("FirstName"), "") & " " & DataManager.ConvertToString(dr.Item("LastName"), "")
        ' The first column is a running number. For example, with four rows already listed, this
        ' row shows "5".
        Dim pItems As New ListViewItem(CStr(lstTreatmentStatus.Items.Count + 1))
        pItems.SubItems.Add(FullName)
        ' A missing or non-numeric status becomes 0, which falls into the empty Else branch.
        Dim treatmentstatus As Integer = DataManager.ConvertToInteger(dr.Item("TreatmentStatus"), 0)


        If treatmentstatus = 1 Then
            pItems.SubItems.Add("รอชัณสูตรโรค")
            ' Only the first cell is coloured, so the colour marks the status at the row's start.
            pItems.SubItems(0).BackColor = Color.Orange
        ElseIf treatmentstatus = 2 Then

            pItems.SubItems.Add("รอชำระเงิน")
            pItems.SubItems(0).BackColor = Color.AliceBlue
        ElseIf treatmentstatus = 3 Or treatmentstatus = 4 Then
            ' Statuses 3 and 4 are labelled from the treatment's first appointment row. Its
            ' AppType picks between the two appointment labels, True giving the green row and
            ' False the yellow one.
            Dim nTreatmentId As Integer = DataManager.ConvertToInteger(dr.Item("TreatmentId"), 0)

            Dim dsAppointment As DataSet = DataAccess.GetAppByTreatmentId(nTreatmentId)

            If dsAppointment.Tables(0).Rows.Count > 0 Then
                Dim bAppType As Boolean = DataManager.ConvertToBoolean(dsAppointment.Tables(0).Rows(0).Item("AppType"), False)
                If bAppType = True Then
                    pItems.SubItems.Add("นัดรับผล")
                    pItems.SubItems(0).BackColor = Color.PaleGreen
                Else
                    pItems.SubItems.Add("นัดตรวจใหม่")
                    pItems.SubItems(0).BackColor = Color.Yellow
                End If
            End If

        Else


        End If

        ' The treatment id must stay the fourth column, which
        ' lstTreatmentStatus_SelectedIndexChanged reads at index 3. Statuses outside 1 to 4, or 3
        ' and 4 with no appointment, get an empty status column.
        If pItems.SubItems.Count < 3 Then pItems.SubItems.Add("")
        pItems.SubItems.Add(CStr(DataManager.ConvertToInteger(dr.Item("TreatmentId"), 0)))

        ' The patient id travels in Tag, and lstTreatmentStatus_SelectedIndexChanged casts it back
        ' to Integer.
        pItems.Tag = dr.Item("PatientId")

        lstTreatmentStatus.Items.Add(pItems)


    End Sub

    Private Sub btnAddNewTreatment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewTreatment.Click

        ' Unticking payment also disables the payment group through chkIsPayment_CheckedChanged.
        chkIsPayment.Checked = False

        EnableBtnTreatmentList()
        btnDeleteItemAll.Enabled = True
        btnDeleteItem.Enabled = True
        btnSave.Enabled = True
        btnCancel.Enabled = True
        LstItem.Enabled = True
        LstItem.Items.Clear()
        ' Id 0 means no saved treatment is selected, so btnCheckout skips its update until a list
        ' row is chosen.
        m_nCurrentTreatmentId = 0
    End Sub

    Private Sub lstTreatmentStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTreatmentStatus.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, so the count check skips
        ' that case.
        If lstTreatmentStatus.SelectedItems.Count > 0 Then

            ' Clears the tendered and change boxes so amounts from the previously selected
            ' treatment are not carried over.
            txtTendered.Text = ""
            txtChange.Text = ""

            Dim nPatinetId As Integer = CType(lstTreatmentStatus.SelectedItems(0).Tag, Integer)

            m_nCurrentPatientId = nPatinetId
            ' SubItems(3) is the treatment id; AddDataToListViewTreatmentStatus puts a status
            ' column, empty for other statuses, before it.
            m_nCurrentTreatmentId = DataManager.ConvertToInteger(lstTreatmentStatus.SelectedItems(0).SubItems(3).Text, 0)
            ShowHisTreatmentStatusOnControl(m_nCurrentTreatmentId, nPatinetId)
        End If
    End Sub

    Private Sub btnSearchTreatmentStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchTreatmentStatus.Click
        SearchCusTreatmentStatus()
    End Sub


#Region "Checkout"
    Private Sub btnCheckout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckout.Click

        ' The checks run in order: payment must be ticked, then the tendered amount must cover the
        ' subtotal. Empty or non-numeric text counts as 0, so tendering 100 against a subtotal of
        ' 250 is refused.
        If (chkIsPayment.Checked = False) Then
            MessageBox.Show("กรุณาเลือกการชำระเงินก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (DataManager.ConvertToDecimal(txtTendered.Text, 0D) < DataManager.ConvertToDecimal(txtSubTotal.Text, 0D)) Then
            MessageBox.Show("ยอดชำระเงินน้อยกว่าจำนวนที่คุณซื้อ กรุณาตรวจสอบการชำระเงินอีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' Without a selected treatment, the click passes validation but saves and prints nothing.
        If m_nCurrentTreatmentId > 0 Then

            Dim pTreatment As New Treatments
            pTreatment = DataAccess.GetOnlyTreatment(m_nCurrentTreatmentId)
            'update Treatment Status = 5 จ่ายเงิน
            Dim pTrtDetail As New TreatmentDetail
            Dim strTreatmentDetailId As String = String.Empty
            Dim pTreatmentDesc As DataSet = DataAccess.GetTreatmentsDesc2(m_nCurrentTreatmentId)
            ' Builds a comma-terminated id list, for example "12,15,", which is trimmed to "12,15"
            ' before the bill lookup.
            For I As Integer = 0 To pTreatmentDesc.Tables(0).Rows.Count - 1
                strTreatmentDetailId &= CStr(DataManager.ConvertToInteger(pTreatmentDesc.Tables(0).Rows(I).Item("TreatmentDetailId").ToString(), 0)) & ","
            Next
            pTrtDetail = DataAccess.GetTreatmentDetail(m_nCurrentTreatmentId)
            If chkIsPayment.Checked = True Then

                If chkAppointment.Checked = True Then

                    ' The first appointment row of the treatment is read without a count check, so
                    ' an appointment row is expected to exist when the appointment box is ticked.
                    Dim dsAppointment As DataSet = DataAccess.GetAppByTreatmentId(m_nCurrentTreatmentId)

                    Dim bAppType As Boolean = DataManager.ConvertToBoolean(dsAppointment.Tables(0).Rows(0).Item("AppType"), False)
                    Dim pApp As New Appointment
                    pApp.TreatmentId = m_nCurrentTreatmentId
                    pApp.PatientId = m_nCurrentPatientId
                    pApp.FullName = GlobalData.sCurrentUserName
                    pApp.UserId = GlobalData.nCurrentUserId
                    pApp.UserName = GlobalData.sCurrentUserName
                    pApp.AppointmentDate = dptAppointmentDate.Value
                    pApp.Remark = txtAppointmentRemark.Text
                    pApp.AppType = bAppType
                    ' AppType False gives status 6 and True gives status 7. Without an
                    ' appointment, the status is 5.
                    If pApp.AppType = False Then
                        pTreatment.TreatmentStatus = 6  '6:นัดตรวจใหม่
                    Else
                        pTreatment.TreatmentStatus = 7  '7:นัดรับผล
                    End If
                    pTreatment.IsPaid = True
                    ' On the appointment path the stored total is kept. The other path takes the
                    ' subtotal shown on screen instead.
                    pTreatment.TotalPrice = pTreatment.TotalPrice
                    pTreatment.HasAppointment = True
                    DataAccess.UpdateTreatmentWithAppointment(pTreatment)

                    ' The card is printed from the values entered on screen, not from stored
                    ' appointment rows.
                    PrintAppointment(pApp)
                Else

                    pTreatment.TreatmentStatus = 5

                    pTreatment.IsPaid = True
                    pTreatment.TotalPrice = CType(txtSubTotal.Text, Decimal)
                    DataAccess.UpdateTreatmentPaid(pTreatment)
                End If

                txtTendered.Text = ""
                txtChange.Text = ""

                ' Refreshes the status list so the paid treatment shows its new status.
                SearchCusTreatmentStatus()

                ' Removes the trailing comma. At least one detail row is expected, because one
                ' character is always removed.
                strTreatmentDetailId = strTreatmentDetailId.Substring(0, strTreatmentDetailId.Length - 1)
                DsBillDesc = DataAccess.GetBillDetailByTreatmentId(strTreatmentDetailId)
                If chkPrintBill.Checked = True Then
                    PrintReceipt(pTreatment, DsBillDesc)
                End If


                'set ล้างข้อมูล
                m_nCurrentTreatmentId = 0

                ' The form is reset only after the update and printing. Setting the id to 0 makes
                ' a second click do nothing until another row is selected.
                LstTreatmentStatusItem.Items.Clear()
                txtAppointmentRemark.Text = ""
                txtSubTotal.Text = ""
                ' The appointment date defaults to one day after now.
                dptAppointmentDate.Value = DateTime.Now.AddDays(1)
                chkIsPayment.Checked = False

            End If
        End If

    End Sub
#End Region

    Private Sub txtTendered_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTendered.KeyPress

        ' Character codes 47 to 57 pass unchecked, which covers '/' and the digits 0 to 9.
        ' Backspace (8) is also let through. Any other key, such as '.' (46), shows the message
        ' and is dropped because Handled is set.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then

            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTendered.Select()
                e.Handled = True
            End If
        End If

    End Sub

End Class
