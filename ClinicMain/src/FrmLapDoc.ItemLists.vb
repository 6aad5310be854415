' Fills and maintains the form's ListView controls for a patient's treatment items. Selecting a
' patient resets the current treatment state, enables the colour buttons and loads the patient's
' details, pending items and treatment history. Selecting a history date replays that treatment's
' items into lstItemHist and, when it has an appointment, shows its remark and date. Rows keep
' TreatmentListId in Tag, which AddListItem and AddListItemWithApp match to replace an existing
' entry. TotalPrice reads the price column that the row builders write.
Imports Clinic.Data
Imports Clinic.BLL
Imports Clinic.BLL.DataManager
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one LstItem row with the columns name, type, price, results and id. The price gets
    ''' thousands separators and two decimals, so 1234.5 becomes 1,234.50. The id string also goes
    ''' into Tag so AddListItem can find and replace the row, and TotalPrice reads the price from
    ''' sub-item index 2.
    ''' </summary>
    Private Sub AddTreatmentToListItem(ByVal dr As DataRow)
        Dim oItem As ListViewItem

        oItem = New ListViewItem(ConvertToString(dr("TreatmentListName"), ""))

        oItem.SubItems.Add(ConvertToString(dr("TreatmentTypeName"), ""))
        oItem.SubItems.Add(ConvertToDecimal(dr("Price")).ToString("#,##0.00"))
        oItem.SubItems.Add(dr("Results").ToString)
        oItem.SubItems.Add(dr("TreatmentListId").ToString)
        oItem.Tag = dr("TreatmentListId").ToString

        LstItem.Items.Add(oItem)
    End Sub
    ''' <summary>
    ''' Uses the same column layout as AddTreatmentToListItem but adds the row to
    ''' ListViewStatusAppItem, the list that AddListItemWithApp keys by Tag.
    ''' </summary>
    Private Sub AddTreatmentToListItemWithApp(ByVal dr As DataRow)
        Dim oItem As ListViewItem

        oItem = New ListViewItem(ConvertToString(dr("TreatmentListName"), ""))

        oItem.SubItems.Add(ConvertToString(dr("TreatmentTypeName"), ""))
        oItem.SubItems.Add(ConvertToDecimal(dr("Price")).ToString("#,##0.00"))
        oItem.SubItems.Add(dr("Results").ToString)
        oItem.SubItems.Add(dr("TreatmentListId").ToString)
        oItem.Tag = dr("TreatmentListId").ToString

        ListViewStatusAppItem.Items.Add(oItem)
    End Sub
    Private Sub LstPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPatient.SelectedIndexChanged
        ' State is reset before the selection check, so an emptied selection leaves no stale
        ' treatment or user id behind.
        m_nCurrentTreatmentId = 0
        pnlLapHistory.Enabled = True
        txt_treatment_date.Text = DateTime.Now
        txtAppointmentRemark.Text = ""

        LstItem.Items.Clear()
        m_nCurrencyUserId = 0
        If LstPatient.SelectedItems.Count > 0 Then
            btnBlue.Enabled = True
            btnOrange.Enabled = True
            btnPink.Enabled = True
            btnGreen.Enabled = True
            ' Tag holds the patient id, and the fourth column (index 3) holds the treatment id.
            ' Text that does not convert to an integer falls back to 0.
            m_nCurrentPatientId = LstPatient.SelectedItems(0).Tag
            m_nCurrentTreatmentId = ConvertToInteger(LstPatient.SelectedItems(0).SubItems(3).Text, 0)
            ' Patient details are shown first, then the pending treatment and the history list are
            ' loaded for the same ids.
            ShowDataOnControl(m_nCurrentPatientId)
            LoadTreatmentByPatientIdAndTreatmentId(m_nCurrentPatientId, m_nCurrentTreatmentId) 'treatment
            LoadTreatmentHistoryByPatientId(m_nCurrentPatientId)
        Else
            btnBlue.Enabled = False
            btnOrange.Enabled = False
            btnPink.Enabled = False
            btnGreen.Enabled = False
        End If
    End Sub
    Private Sub LstTreatmentDate_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LstTreatmentDate.SelectedIndexChanged
        If LstTreatmentDate.SelectedItems.Count > 0 Then
            ' Each treatment-date row carries its treatment id in Tag. The picked order's
            ' m_nCurrentTreatmentId stays, so a later Save still writes to that order.
            ShowHisTreatmentOnControl(LstTreatmentDate.SelectedItems(0).Tag)
        End If
    End Sub
    Public Sub ShowHisTreatmentOnControl(ByVal nTreatmentId As Integer)
        Dim dsTreatments As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(nTreatmentId)
        Dim rowTreatments As DataRow
        Dim i As Integer
        Dim nHasAppointment As Integer
        ' Only the item list is cleared here. The appointment remark and date are written only
        ' when the treatment has an appointment; a date before the picker's MinDate (tomorrow)
        ' is not shown.
        lstItemHist.Items.Clear()
        ' Each item row of the selected treatment is appended through ShowItemInListItem.
        For i = 0 To dsTreatments.Tables(0).Rows.Count - 1
            ShowItemInListItem(dsTreatments.Tables(0).Rows(i))
        Next
        Dim dsTreat As DataSet = DataAccess.GetTreatsByTreatmentId(nTreatmentId)
        rowTreatments = dsTreat.Tables(0).Rows(0)
        If Not IsNothing(dsTreat) Then
            ' Paid and unpaid treatments read HasAppointment differently: as a boolean for paid
            ' ones, and as an integer for unpaid ones, where non-zero means yes. Both branches
            ' then read the first appointment row and copy only its remark and date to the
            ' controls.
            If ConvertToBoolean(rowTreatments("IsPaid"), False) = True Then ' Lap

                nHasAppointment = CInt(ConvertToBoolean(rowTreatments("HasAppointment"), False))
                If nHasAppointment = True Then
                    Dim Ds_Appoint As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(nTreatmentId)
                    Dim AppointObj As Appointment
                    AppointObj = New Appointment
                    AppointObj.Remark = Ds_Appoint.Tables(0).Rows(0).Item("Remark").ToString
                    AppointObj.AppointmentDate = CDate(Ds_Appoint.Tables(0).Rows(0).Item("DateTime").ToString)
                    AppointObj.FullName = Ds_Appoint.Tables(0).Rows(0).Item("FirstName").ToString & " " & Ds_Appoint.Tables(0).Rows(0).Item("LastName").ToString
                    AppointObj.UserName = Ds_Appoint.Tables(0).Rows(0).Item("UserName").ToString
                    txtAppointmentRemark.Text = AppointObj.Remark
                    If AppointObj.AppointmentDate >= dptAppointmentDate.MinDate Then dptAppointmentDate.Value = AppointObj.AppointmentDate
                Else
                End If
            Else
                nHasAppointment = ConvertToInteger(rowTreatments("HasAppointment"), 0)
                If nHasAppointment <> 0 Then
                    Dim Ds_Appoint As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(nTreatmentId)
                    Dim AppointObj As Appointment
                    AppointObj = New Appointment
                    AppointObj.Remark = Ds_Appoint.Tables(0).Rows(0).Item("Remark").ToString
                    AppointObj.AppointmentDate = CDate(Ds_Appoint.Tables(0).Rows(0).Item("DateTime").ToString)
                    AppointObj.FullName = Ds_Appoint.Tables(0).Rows(0).Item("FirstName").ToString & " " & Ds_Appoint.Tables(0).Rows(0).Item("LastName").ToString
                    AppointObj.UserName = Ds_Appoint.Tables(0).Rows(0).Item("UserName").ToString
                    txtAppointmentRemark.Text = AppointObj.Remark
                    If AppointObj.AppointmentDate >= dptAppointmentDate.MinDate Then dptAppointmentDate.Value = AppointObj.AppointmentDate

                Else
                End If

            End If

        Else
            ' ClearData runs only in the branch where the treatment query returned Nothing.
            Call ClearData()
        End If


    End Sub
    ''' <summary>
    ''' History rows carry only the name, type and results columns, with no price column, so
    ''' TotalPrice's index 2 layout does not apply to lstItemHist.
    ''' </summary>
    Private Sub ShowItemInListItem(ByVal dr As DataRow)
        Dim oItem As ListViewItem

        oItem = New ListViewItem(ConvertToString(dr("TreatmentListName"), ""))

        oItem.SubItems.Add(ConvertToString(dr("TreatmentTypeName"), ""))
        oItem.SubItems.Add(ConvertToString(dr("Results"), ""))

        oItem.Tag = dr("TreatmentListId").ToString

        lstItemHist.Items.Add(oItem)
    End Sub

    ''' <summary>
    ''' Enter starts SearchCusTreatmentStatus, and other keys are ignored.
    ''' </summary>
    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then

            SearchCusTreatmentStatus()

        End If
    End Sub

    Private Sub txtLapAmout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Accepts the digits 0 to 9 (codes 48 to 57) and Backspace (code 8). Any other key shows a
        ' warning box and is swallowed by setting Handled.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Asc(e.KeyChar) <> 8 Then
            MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub FrmLap_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    ''' <summary>
    ''' Replaces by Tag: if an item with the same Tag exists, only the first match is removed and
    ''' the new item is appended at the end. An updated item therefore moves to the bottom of the
    ''' list instead of keeping its place.
    ''' </summary>
    Public Sub AddListItem(ByVal lv As ListViewItem)
        Dim nIndex As Integer = -1
        Dim sVal As String = ""
        For Each i As ListViewItem In LstItem.Items
            If i.Tag = lv.Tag Then
                nIndex = i.Index
                sVal = i.Text
                Exit For
            End If
        Next
        If nIndex >= 0 Then
            LstItem.Items(nIndex).Remove()
            LstItem.Items.Add(lv)
        Else
            LstItem.Items.Add(lv)
        End If

    End Sub

    ''' <summary>
    ''' Applies the same replace-by-Tag logic as AddListItem to ListViewStatusAppItem.
    ''' </summary>
    Public Sub AddListItemWithApp(ByVal lv As ListViewItem)
        Dim nIndex As Integer = -1
        Dim sVal As String = ""
        For Each i As ListViewItem In ListViewStatusAppItem.Items
            If i.Tag = lv.Tag Then
                nIndex = i.Index
                sVal = i.Text
                Exit For
            End If
        Next
        If nIndex >= 0 Then
            ListViewStatusAppItem.Items(nIndex).Remove()
            ListViewStatusAppItem.Items.Add(lv)
        Else
            ListViewStatusAppItem.Items.Add(lv)
        End If

    End Sub

    Public Sub TotalPrice()
        Dim nSum As Double
        For Each i As ListViewItem In LstItem.Items
            nSum += Convert.ToDouble(i.SubItems(2).Text)
        Next
        nSum += DiseasePrice.ToString("#,##0.00")
        Me.sumItem = nSum
    End Sub

End Class
