' Fills and controls the lab form's list views for the selected treatment, and screens a few
' keyboard inputs. ShowHisTreatmentStatusOnControl reloads the treatment's items through
' ShowItemStatusInListItem. It then reads the first unpaid-summary row to set the subtotal, to
' enable payment and checkout, and to show or reset the appointment controls. If that row is
' missing, it calls ClearData instead. ShowItemInListItem builds the same price and id columns for
' LstItem, with no running number.
Imports Clinic.BLL

Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

    Public Sub ShowHisTreatmentStatusOnControl(ByVal nTreatmentId As Integer, ByVal nPatientId As Integer)

        Dim drUnpaid As DataRow
        Dim dsUnpaid As DataSet
        Dim bHasAppointment As Boolean
        Dim nStatus As Integer

        ' Needs a selected row in lstTreatmentStatus. Its second column is taken as the patient
        ' name.
        lblPatientName.Text = lstTreatmentStatus.SelectedItems(0).SubItems(1).Text

        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndPatientId(nTreatmentId, nPatientId)

        ' Clearing first restarts the running number in ShowItemStatusInListItem at 1, and keeps
        ' rows from an earlier treatment out of the list.
        LstTreatmentStatusItem.Items.Clear()

        For nr As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ShowItemStatusInListItem(ds.Tables(0).Rows(nr))
        Next

        dsUnpaid = DataAccess.GetTreatsWithoutPaidByTreatmentId(nTreatmentId)

        ' Only the first unpaid row is read. Its total, appointment flag and status drive all the
        ' controls below.
        If dsUnpaid.Tables(0).Rows.Count > 0 Then
            drUnpaid = dsUnpaid.Tables(0).Rows(0)
            txtSubTotal.Text = DataManager.ConvertToDecimal(drUnpaid("TotalPrice")).ToString("#,##0.00")
            bHasAppointment = DataManager.ConvertToBoolean(drUnpaid("HasAppointment"), False)

            nStatus = DataManager.ConvertToInteger(drUnpaid("TreatmentStatus"), 0)
            ' Only status 2 enables payment and checkout here. Any other status, or a missing
            ' value (read as 0), disables them.
            If nStatus = 2 Then
                chkIsPayment.Enabled = True
                btnCheckout.Enabled = True

            Else
                chkIsPayment.Enabled = False
                btnCheckout.Enabled = False
            End If

            btn_print_his_receive.Enabled = False
            ' An appointment re-enables payment and checkout even when the status check above
            ' disabled them.
            If bHasAppointment Then
                groupHasAppointment.Visible = True
                chkIsPayment.Enabled = True
                btnCheckout.Enabled = True
                btn_print_his_appointment.Enabled = True

                ' Reads the first row of the appointment data. Only the date and remark reach the
                ' controls. FullName and UserName are set on the Appointment but not shown.
                Dim appTable As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(nTreatmentId)
                Dim app As Appointment = New Appointment()

                app.Remark = appTable.Tables(0).Rows(0)("Remark").ToString()
                app.AppointmentDate = CDate(appTable.Tables(0).Rows(0)("DateTime").ToString())
                app.FullName = appTable.Tables(0).Rows(0)("FirstName").ToString() + " " + appTable.Tables(0).Rows(0)("LastName").ToString()
                app.UserName = appTable.Tables(0).Rows(0)("UserName").ToString()

                chkAppointment.Checked = True
                dptAppointmentDate.Value = app.AppointmentDate
                txtAppointmentRemark.Text = app.Remark
            Else
                groupHasAppointment.Visible = False
                chkAppointment.Checked = False
                ' With no appointment, the picker resets to the current time and the remark is
                ' emptied.
                dptAppointmentDate.Value = DateTime.Now
                txtAppointmentRemark.Text = ""
                btn_print_his_appointment.Enabled = False
            End If
        Else
            Call ClearData()
        End If
    End Sub

    Private Sub ShowItemInListItem(ByVal dr As DataRow)

        ' The columns are name, type, formatted price, raw price and id. For example, a price of
        ' 1234.5 shows as "1,234.50". The Tag repeats the id as a string.
        Dim itemlist As ListViewItem = New ListViewItem(DataManager.ConvertToString(dr("TreatmentListName"), ""))
        itemlist.SubItems.Add(DataManager.ConvertToString(dr("TreatmentTypeName"), ""))
        itemlist.SubItems.Add(DataManager.ConvertToDecimal(dr("Price")).ToString("#,##0.00"))
        itemlist.SubItems.Add(dr("Price").ToString())
        itemlist.SubItems.Add(dr("TreatmentListId").ToString())
        itemlist.Tag = dr("TreatmentListId").ToString()
        LstItem.Items.Add(itemlist)
    End Sub

    Private Sub ShowItemStatusInListItem(ByVal dr As DataRow)
        ' The first column is a 1-based running number taken from the current item count. Each
        ' added row therefore gets the next number.
        Dim itemlist As ListViewItem = New ListViewItem(CStr(LstTreatmentStatusItem.Items.Count + 1))
        itemlist.SubItems.Add(DataManager.ConvertToString(dr("TreatmentListName"), ""))
        itemlist.SubItems.Add(DataManager.ConvertToString(dr("TreatmentTypeName"), ""))
        itemlist.SubItems.Add(DataManager.ConvertToDecimal(dr("Price")).ToString("#,##0.00"))
        itemlist.SubItems.Add(dr("Price").ToString())
        itemlist.SubItems.Add(dr("TreatmentListId").ToString())
        itemlist.Tag = dr("TreatmentListId").ToString()
        LstTreatmentStatusItem.Items.Add(itemlist)
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Pressing Enter in the search box starts the customer search.
        If e.KeyCode = Keys.Enter Then
            SearchCustName()
        End If

    End Sub

    Private Sub txtLapAmout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Lets only the digits 0–9 and backspace (code 8) through. Any other key shows a warning
        ' and is marked handled, so the box ignores it.
        If (Asc(e.KeyChar) < Asc("0") Or Asc(e.KeyChar) > Asc("9")) And Asc(e.KeyChar) <> 8 Then
            MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Asc(Chr(8)) Then
            e.Handled = False
        End If

    End Sub

    Private Sub FrmLap_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form while it closes, which also releases its controls.
        Me.Dispose()
    End Sub

End Class
