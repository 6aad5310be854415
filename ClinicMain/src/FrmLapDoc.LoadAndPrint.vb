' Handles a lab-document form: removing priced items, searching treatments, printing receipts and
' appointment cards, and preparing the form at load. Both print routines look up a printer name
' through DataAccess, do nothing when it is empty, and otherwise point their PrintDocument at that
' printer and call Print. The two history print handlers build their data from the shared
' m_nCurrentTreatmentId. The receipt path reads bill detail from the shared DsBillDesc field, so
' that field must be filled before PrintReceipt runs.
Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.BLL.DataManager
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Net.Mail
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

#Region " Member Variables "

    Public Sub DeleteItem()
        ' SelectedItems.Item(0) below would throw on an empty selection, so the user is warned and
        ' the method returns first.
        If LstItem.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
            ' Only the first selected item is removed, even when several are selected.
            LstItem.Items.Remove(LstItem.SelectedItems.Item(0))
            ' Recomputes the total so it matches the shortened list.
            TotalPrice()
        End If
    End Sub

#End Region

#Region "Treatment"
    Private Sub txtSearch_KeyUp_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' The search runs only when Enter is released, not on every keystroke.
        If e.KeyCode = Keys.Enter Then
            SearchCusTreatmentStatus()
        End If
    End Sub

    Private Sub btnDeleteItemAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
            ' Every item is removed at once, and TotalPrice then recomputes the total for the
            ' empty list.
            LstItem.Items.Clear()
            TotalPrice()
        End If

    End Sub

#End Region

#Region "Print"
    Public Sub PrintReceipt(ByVal pBill As Treatments, ByVal Ds As DataSet)
        Dim PrinterName As String = DataAccess.GetPrinterByName("PrinterReceipt")
        Dim PrintAway As String = DataAccess.GetPrinterByName("PrintAway")
        ' An empty printer name ends the call without printing or showing any message.
        If PrinterName.Length = 0 Then
            Return
        End If
        pdocPrintReceipt.PrinterSettings.PrinterName = PrinterName

        ' The receipt copies the shared DsBillDesc field rather than the Ds argument, so its
        ' content depends on what callers stored there.
        m_pPrintBillDesc = DsBillDesc

        pdocPrintReceipt.Print()

    End Sub

    Public Sub PrintAppointment(ByVal pAppointment As Appointment)
        Dim PrinterName As String = DataAccess.GetPrinterByName("PrinterReceipt")
        Dim PrintAway As String = DataAccess.GetPrinterByName("PrintAway")
        If PrinterName.Length = 0 Then
            Return
        End If
        pdocPrintAppointment.PrinterSettings.PrinterName = PrinterName
        pdocPrintAppointment.Print()
    End Sub


#End Region

#Region " Form Events "

    Private Sub InitComboBox()
        Dim UserDs As DataSet = DataAccess.GetUserDs()

        ' A row holding 0 in its first two columns is inserted at index 0, so it heads the user
        ' table.
        Dim drBlank As DataRow = UserDs.Tables(0).NewRow()
        drBlank.Item(0) = 0
        drBlank.Item(1) = 0
        UserDs.Tables(0).Rows.InsertAt(drBlank, 0)
    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearData()
    End Sub

    Private Sub btn_print_his_receive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pBill As Treatments = DataAccess.GetTreatment(m_nCurrentTreatmentId)
        ' DsBillDesc is filled here because PrintReceipt reads that field, not its parameter.
        DsBillDesc = DataAccess.GetTreatmentsDescByTreatmentId(pBill.TreatmentId)
        PrintReceipt(pBill, DsBillDesc)
    End Sub

    Private Sub btn_print_his_appointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds As DataSet
        Dim pAppointment As Appointment
        ds = DataAccess.GetAppByTreatmentIdForAppCard(m_nCurrentTreatmentId)
        pAppointment = New Appointment
        ' Each pass overwrites the same Appointment, so only the last row's values are printed;
        ' with no rows an empty Appointment is printed.
        For i = 0 To ds.Tables(0).Rows.Count - 1

            pAppointment.PatientId = ds.Tables(0).Rows(i).Item("PatientId").ToString
            pAppointment.Remark = ds.Tables(0).Rows(i).Item("Remark").ToString
            pAppointment.TreatmentId = ds.Tables(0).Rows(i).Item("TreatmentId").ToString
            pAppointment.FullName = ds.Tables(0).Rows(i).Item("FirstName").ToString & " " & ds.Tables(0).Rows(i).Item("LastName").ToString
            pAppointment.UserId = ds.Tables(0).Rows(i).Item("UserId").ToString
            pAppointment.UserName = ds.Tables(0).Rows(i).Item("UserName").ToString
            pAppointment.AppointmentDate = ds.Tables(0).Rows(i).Item("DateTime").ToString
        Next
        PrintAppointment(pAppointment)
    End Sub


    Private Sub FrmLapDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting the minimum to tomorrow keeps today and earlier dates out of the appointment
        ' picker.
        dptAppointmentDate.MinDate = System.DateTime.Now.AddDays(1)
        SearchCusTreatmentStatus()
        SearchCusTreatmentStatusApp()

        btnBlue.Enabled = False
        btnOrange.Enabled = False
        btnPink.Enabled = False
        btnGreen.Enabled = False
        SearchCusTreatmentStatus()
        CheckUserTypeAppointment(GlobalData.bUserTypeId)
        lblCusNow.Text = ""
        txt_treatment_by.Text = GlobalData.sCurrentUserName
        txt_treatment_date.Text = Date.Now
        InitComboBox()
        ' The current patient and user ids start at 0 each time the form loads.
        m_nCurrentPatientId = 0
        m_nCurrencyUserId = 0

        Me.WindowState = FormWindowState.Maximized
        txtSearch.Select()
        ' The appointment inputs start disabled along with the date picker and remark box.
        rdbAppointmentForNew.Enabled = False
        rdbAppointmentForGetResult.Enabled = False
        dptAppointmentDate.Enabled = False
        txtAppointmentRemark.Enabled = False
    End Sub

    Private Sub FrmLapDoc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form when it closes, so this instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub btnSearchTreatmentStatusApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchTreatmentStatusApp.Click
        SearchCusTreatmentStatusApp()
    End Sub

    Private Sub ListViewStatusApp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewStatusApp.SelectedIndexChanged

        ' SelectedIndexChanged also fires when the selection is cleared, so SelectedItems(0) is
        ' read only when an item is selected.
        If ListViewStatusApp.SelectedItems.Count > 0 Then
            Dim nPatientId As Integer = ListViewStatusApp.SelectedItems(0).Tag
            ' The third column holds the treatment id; text that is not a number becomes 0.
            m_nCurrentTreatmentIdWithApp = DataManager.ConvertToInteger(ListViewStatusApp.SelectedItems(0).SubItems(2).Text, 0)

            LoadTreatmentByPatientIdAndTreatmentIdWithApp(nPatientId, m_nCurrentTreatmentIdWithApp)
        End If
    End Sub
#End Region


End Class
