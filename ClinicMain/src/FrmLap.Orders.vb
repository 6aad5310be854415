' Drives a lab-treatment entry screen that searches patients, shows a chosen patient's details and
' treatment history, and records or re-saves a treatment with one detail row per entry in LstItem.
' Choosing a patient in LstPatient sets m_nCurrentPatientId, and choosing a history date in
' LstTreatmentDate sets m_nCurrentTreatmentId. btnSave_Click uses these fields to choose between
' SaveData, which creates a treatment, and UpdateData, which rewrites an existing one. Every
' database call goes through the lazily created DataAccess instance.
Imports Clinic.Data
Imports Clinic.BLL
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmLap
    Inherits Form

    ''' <summary>
    ''' Creates one SqlDataAccess from GlobalData.ConnectionString on first access, keeps it in
    ''' pDataAccess, and returns that same instance on every later call.
    ''' </summary>
    Public ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(pDataAccess) Then
                pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return pDataAccess
        End Get
    End Property
    ''' <summary>
    ''' Its body is empty, so the value passed from FrmLap_Load has no effect here.
    ''' </summary>
    Public Sub CheckUserTypeAppointment(ByVal pItem As Boolean)

    End Sub
    ''' <summary>
    ''' Turns the four colour buttons off together; EnableBtnTreatmentList turns them back on when a
    ''' patient is chosen or a history date is deselected.
    ''' </summary>
    Private Sub DisableBtnTreatmentList()
        btnBlue.Enabled = False
        btnPink.Enabled = False
        btnOrange.Enabled = False
        btnGreen.Enabled = False

    End Sub
    Private Sub EnableBtnTreatmentList()
        btnBlue.Enabled = True
        btnPink.Enabled = True
        btnOrange.Enabled = True
        btnGreen.Enabled = True

    End Sub
    ''' <summary>
    ''' Checkout, the treatment buttons, the print buttons and the payment group start disabled, and
    ''' both ids are reset to 0, which btnSave_Click checks before saving anything.
    ''' </summary>
    Private Sub FrmLap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCheckout.Enabled = False
        DisableBtnTreatmentList()
        Call SearchCusTreatmentStatus()
        ' Double negation gives back the same truth value as GlobalData.bUserTypeId, as a Boolean
        ' for the parameter.
        CheckUserTypeAppointment(Not (Not (GlobalData.bUserTypeId)))
        lblCusNow.Text = ""
        btn_print_his_appointment.Enabled = False
        btn_print_his_receive.Enabled = False
        txt_treatment_by.Text = Clinic.Data.GlobalData.sCurrentUserName
        txt_treatment_date.Text = DateTime.Now
        groupPayment.Enabled = False

        InitComboBox()
        m_nCurrentPatientId = 0
        m_nCurrencyUserId = 0
        Me.WindowState = FormWindowState.Maximized
        txtSearch.Select()
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call SearchCustName()
    End Sub
    ''' <summary>
    ''' A patient id above 0 and at least one LstItem row are required. A treatment id above 0 means
    ''' an existing treatment is rewritten and the form is then fully cleared. Otherwise a new
    ''' treatment is created and the patient stays loaded.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If m_nCurrentPatientId <= 0 Then
            MessageBox.Show("กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If m_nCurrentTreatmentId > 0 Then
            If LstItem.Items.Count <= 0 Then
                MessageBox.Show("กรุณาเลือกรายตรวจก่อนการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            UpdateData()
            MessageBox.Show("แก้ไขข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClearData()
        Else

            If LstItem.Items.Count <= 0 Then
                MessageBox.Show("กรุณาเลือกรายตรวจก่อนการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            SaveData()
            ' SaveData leaves the new id in m_nCurrentTreatmentId; this call resets it to 0 and
            ' refreshes the history list, so the next save creates another treatment.
            LoadTreatmentDateByPatientId()
            MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry area (items, payment boxes, subtotal, print buttons, treatment id) while
    ''' keeping m_nCurrentPatientId, then reloads that patient's details and history.
    ''' </summary>
    Private Sub LoadTreatmentDateByPatientId()
        btn_print_his_receive.Enabled = False
        btn_print_his_appointment.Enabled = False
        m_nCurrentTreatmentId = 0
        pnlLapHistory.Enabled = True
        txt_treatment_date.Text = DateTime.Now
        LstItem.Items.Clear()
        txtTendered.Text = ""
        txtChange.Text = ""
        txtSubTotal.Text = "0.00"
        m_nCurrencyUserId = 0
        EnableBtnTreatmentList()

        Call ShowDataOnControl(m_nCurrentPatientId)
        Call LoadTreatmentByPatientId(m_nCurrentPatientId)
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearData()
    End Sub
    ''' <summary>
    ''' Converting the subtotal text to Integer goes through Double with banker's rounding, so
    ''' "12.60" gives 13 and "12.50" gives 12; a negative result is clamped to 0.
    ''' </summary>
    Private Function GetAmountDue() As Integer
        Dim iAmountTotal As Integer
        iAmountTotal = txtSubTotal.Text
        If iAmountTotal < 0 Then iAmountTotal = 0
        Return iAmountTotal
    End Function
    ''' <summary>
    ''' Single quotes are doubled before the text goes into the LIKE pattern, so O'Neil becomes
    ''' N'%O''Neil%'; blank text passes an empty filter string.
    ''' </summary>
    Private Sub SearchCustCode()
        Dim dsSearch As DataSet
        Dim sSqlWhere As String = ""
        If txtSearch.Text.Trim <> "" Then
            sSqlWhere = String.Format(" WHERE CustCode LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If
        dsSearch = DataAccess.SearchPatientCode(sSqlWhere)
        LstPatient.Items.Clear()
        For i As Integer = 0 To dsSearch.Tables(0).Rows.Count - 1
            AddDataToListView(dsSearch.Tables(0).Rows(i))
        Next
    End Sub
    ''' <summary>
    ''' The same escaped text fills both {0} slots, so a row matches when either the first or the
    ''' last name contains it.
    ''' </summary>
    Private Sub SearchCustName()
        Dim dsSearch As DataSet
        Dim sSqlWhere As String = ""
        If txtSearch.Text.Trim <> "" Then
            sSqlWhere = String.Format(" WHERE FirstName LIKE N'%{0}%' OR LastName LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If
        dsSearch = DataAccess.SearchPatientName(sSqlWhere)
        LstPatient.Items.Clear()
        For i As Integer = 0 To dsSearch.Tables(0).Rows.Count - 1
            AddDataToListView(dsSearch.Tables(0).Rows(i))
        Next

    End Sub
    ''' <summary>
    ''' The list is cleared before this is called in a loop, so the count plus one numbers rows 1,
    ''' 2, 3 and so on; Tag keeps PatientId for LstPatient_SelectedIndexChanged.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim sName As String
        sName = DataManager.ConvertToString(dr("FirstName"), "") & " " & DataManager.ConvertToString(dr("LastName"), "")
        Dim lvItem As New ListViewItem(CStr(LstPatient.Items.Count + 1))
        lvItem.SubItems.Add(sName)
        lvItem.Tag = dr("PatientId")
        LstPatient.Items.Add(lvItem)

    End Sub

    ''' <summary>
    ''' Resets all three id fields to 0 and empties the lists and input boxes, with the subtotal
    ''' back at "0.00"; button enabled states are left as they are.
    ''' </summary>
    Private Sub ClearData()
        lblCusNow.Text = ""
        m_nCurrentPatientId = 0
        txtPhoneNum.Text = ""
        LstPatient.Items.Clear()
        txtSearch.Text = ""
        LstPatient.Items.Clear()
        LstTreatmentDate.Items.Clear()
        LstItem.Items.Clear()
        txt_treatment_date.Text = DateTime.Now
        txtBlood.Text = ""
        txtPhoneNum.Text = ""
        txtTendered.Text = ""
        txtChange.Text = ""
        txtSubTotal.Text = "0.00"
        m_nCurrencyUserId = 0
        m_nCurrentPatientId = 0
        m_nCurrentTreatmentId = 0
        LstPatient.Items.Clear()
        LstTreatmentDate.Items.Clear()
        LstItem.Items.Clear()
        txt_treatment_date.Text = DateTime.Now
        txtSearch.Text = ""
        txtBlood.Text = ""
        txtPhoneNum.Text = ""
        txtTendered.Text = ""
        txtChange.Text = ""
        txtSubTotal.Text = "0.00"

    End Sub
    ''' <summary>
    ''' Fills the patient fields and labels from GetPatient; when no patient comes back, ClearData
    ''' also zeroes m_nCurrentPatientId, so saving is refused until another patient is chosen.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nPatientId As Integer)
        Dim patient As Patientt = DataAccess.GetPatient(nPatientId)
        If IsNothing(patient) = False Then
            txtSearch.Text = patient.FirstName & "  " & patient.LastName
            txtPhoneNum.Text = patient.Phone
            txtBlood.Text = patient.Blood
            ' Sex set to True selects the female radio button, and False selects the male one.
            If patient.Sex Then
                rdbFemale.Checked = True
            Else : rdbMale.Checked = True
            End If
            lblCusNow.Text = "ทำการตรวจคุณ : " & patient.FirstName & "  " & patient.LastName
            lblPatientName.Text = patient.FirstName & " " & patient.LastName

        Else
            ClearData()
        End If
    End Sub

    ''' <summary>
    ''' Loads the stored treatment, calls DeleteByTreatmentId, and then re-adds one detail per
    ''' LstItem row. Column 3 supplies the result and column 4 the treatment list id. It finally
    ''' saves IsPaid and TotalPrice according to chkIsPayment.
    ''' </summary>
    Public Sub UpdateData()
        If m_nCurrentTreatmentId > 0 Then
            Dim toUpdateTreatment As New Treatments
            toUpdateTreatment = DataAccess.GetOnlyTreatment(m_nCurrentTreatmentId)
            DataAccess.DeleteByTreatmentId(m_nCurrentTreatmentId)


            ' One TreatmentDetail object is reused; every field it carries is overwritten on each
            ' pass before AddTreatmentDetail is called.
            Dim TreatmentDetailUpdate As New TreatmentDetail
            Dim detailIds As String = String.Empty
            For Each item As ListViewItem In LstItem.Items


                Dim TreatmentResult As String = item.SubItems(3).Text
                Dim treatmentListId As String = item.SubItems(4).Text
                Dim detailId As String

                TreatmentDetailUpdate.TreatmentListId = treatmentListId
                TreatmentDetailUpdate.TreatmentId = m_nCurrentTreatmentId
                TreatmentDetailUpdate.Result = TreatmentResult
                detailId = DataAccess.AddTreatmentDetail(TreatmentDetailUpdate)

                ' Builds a comma-separated id list, for example returned ids 15 and 16 give
                ' "15,16,".
                detailIds = detailIds + detailId + ","

            Next
            If chkIsPayment.Checked = True Then
                toUpdateTreatment.IsPaid = True
                toUpdateTreatment.TotalPrice = txtSubTotal.Text
                DataAccess.UpdateTreatmentWithAppointment(toUpdateTreatment)
                ' Drops the trailing comma ("15,16," becomes "15,16"); btnSave_Click's row-count
                ' check keeps the string non-empty here.
                detailIds = detailIds.Substring(0, detailIds.Length - 1)
                ' DsBillDesc holds the bill lines for these detail ids and is passed to
                ' PrintReceipt when chkPrintBill is ticked.
                DsBillDesc = DataAccess.GetBillDetailByTreatmentId(detailIds)
                If chkPrintBill.Checked = True Then
                    Call PrintReceipt(toUpdateTreatment, DsBillDesc)
                End If
            Else
                toUpdateTreatment.IsPaid = False
                toUpdateTreatment.TotalPrice = txtSubTotal.Text
                DataAccess.UpdateTreatmentWithAppointment(toUpdateTreatment)
            End If

        End If

    End Sub
    ''' <summary>
    ''' AddTreatments returns the new treatment id, which is stored before the loop so that every
    ''' detail row references it.
    ''' </summary>
    Public Sub SaveData()

        Dim LapTreatment As Treatments = GetTreatmentForSave()
        m_nCurrentTreatmentId = DataAccess.AddTreatments(LapTreatment)
        Dim treatmentDetail As New TreatmentDetail
        Dim detailIds As String = String.Empty

        For Each item As ListViewItem In LstItem.Items
            Dim TreatmentResult As String = item.SubItems(3).Text
            Dim treatmentListId As String = item.SubItems(4).Text
            Dim detailId As String

            treatmentDetail.TreatmentListId = treatmentListId
            treatmentDetail.TreatmentId = m_nCurrentTreatmentId
            treatmentDetail.Result = TreatmentResult
            detailId = DataAccess.AddTreatmentDetail(treatmentDetail)

            detailIds = detailIds + detailId + ","

        Next

    End Sub
    ''' <summary>
    ''' Stamps the current time, patient and logged-in user, takes TotalPrice from the subtotal
    ''' text, and sets status 1 with no appointment.
    ''' </summary>
    Private Function GetTreatmentForSave() As Treatments
        Dim LapTreatment As New Treatments
        LapTreatment.TreatmentDate = DateTime.Now
        LapTreatment.PatientId = m_nCurrentPatientId
        LapTreatment.UserId = Clinic.Data.GlobalData.nCurrentUserId
        LapTreatment.TotalPrice = txtSubTotal.Text
        LapTreatment.TreatmentStatus = 1
        LapTreatment.HasAppointment = False
        Return LapTreatment

    End Function
    ''' <summary>
    ''' The treatment list id comes from the default instance of DlgShowDiseaseBlue; Result and
    ''' ResultStatus start empty.
    ''' </summary>
    Private Function GetTreatmentDetailForSave() As TreatmentDetail
        Dim ToSaveTreatmentDetail As New TreatmentDetail
        ToSaveTreatmentDetail.TreatmentId = m_nCurrentTreatmentId
        ToSaveTreatmentDetail.TreatmentListId = My.Forms.DlgShowDiseaseBlue.TreatmentListId
        ToSaveTreatmentDetail.Result = ""
        ToSaveTreatmentDetail.ResultStatus = ""
        Return ToSaveTreatmentDetail

    End Function
    ''' <summary>
    ''' Rebuilds the history list from scratch, so the numbering restarts at 1 for each patient.
    ''' </summary>
    Public Sub LoadTreatmentByPatientId(ByVal nPatientId As Integer)
        Dim dsTreatments As DataSet = DataAccess.GetTreatmentsByPatientId(nPatientId)
        LstTreatmentDate.Items.Clear()
        If dsTreatments.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To dsTreatments.Tables(0).Rows.Count - 1
                AddToListTreatmentDate(dsTreatments.Tables(0).Rows(i))
            Next
        End If


    End Sub

    ''' <summary>
    ''' Shows the date with a two-digit year and seconds; Tag keeps TreatmentId for
    ''' LstTreatmentDate_SelectedIndexChanged.
    ''' </summary>
    Private Function AddToListTreatmentDate(ByVal dr As DataRow) As Object
        Dim lvItem As New ListViewItem(CStr(LstTreatmentDate.Items.Count + 1))
        lvItem.SubItems.Add(DataManager.ConvertToDateTime(dr("TreatmentDate")).ToString("dd/MM/yy HH:mm:ss"))
        lvItem.Tag = dr("TreatmentId")
        LstTreatmentDate.Items.Add(lvItem)
        Return lvItem

    End Function

    ''' <summary>
    ''' SelectedIndexChanged also fires on deselection, so entry state is reset first and the
    ''' patient is loaded only when an item is still selected; otherwise the treatment buttons are
    ''' disabled.
    ''' </summary>
    Private Sub LstPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPatient.SelectedIndexChanged
        TabControl1.SelectedIndex = 1
        btn_print_his_receive.Enabled = False
        btn_print_his_appointment.Enabled = False
        pnlLapHistory.Enabled = True
        txt_treatment_date.Text = DateTime.Now
        txtTendered.Text = ""
        txtChange.Text = ""
        txtSubTotal.Text = "0.00"
        m_nCurrencyUserId = 0
        m_nCurrentTreatmentId = 0
        LstItem.Items.Clear()

        If LstPatient.SelectedItems.Count > 0 Then
            ' Tag holds the PatientId stored by AddDataToListView and is converted to Integer on
            ' assignment.
            m_nCurrentPatientId = LstPatient.SelectedItems(0).Tag
            EnableBtnTreatmentList()
            ShowDataOnControl(m_nCurrentPatientId)
            LoadTreatmentByPatientId(m_nCurrentPatientId)
        Else
            DisableBtnTreatmentList()
        End If
    End Sub

    ''' <summary>
    ''' Selecting a date puts the form into read-only history mode (editing buttons, save and
    ''' LstItem disabled). Deselecting restores editing and zeroes the treatment id so the next save
    ''' creates a new treatment.
    ''' </summary>
    Private Sub LstTreatmentDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTreatmentDate.SelectedIndexChanged
        If LstTreatmentDate.SelectedItems.Count > 0 Then

            DisableBtnTreatmentList()
            btnDeleteItemAll.Enabled = False
            btnDeleteItem.Enabled = False
            btnSave.Enabled = False
            btnCancel.Enabled = False
            LstItem.Enabled = False

            m_nCurrentTreatmentId = LstTreatmentDate.SelectedItems(0).Tag
            ShowHisTreatmentOnControl(m_nCurrentTreatmentId)
        Else
            EnableBtnTreatmentList()
            btnDeleteItemAll.Enabled = True
            btnDeleteItem.Enabled = True
            btnSave.Enabled = True
            btnCancel.Enabled = True
            LstItem.Enabled = True

            LstItem.Items.Clear()
            m_nCurrentTreatmentId = 0

        End If

    End Sub

    ''' <summary>
    ''' Fills LstItem from the detail rows through ShowItemInListItem. It then reads the first
    ''' treatment row for the total and flags: the receipt button follows IsPaid and the appointment
    ''' button follows HasAppointment.
    ''' </summary>
    Public Sub ShowHisTreatmentOnControl(ByVal nTreatmentId As Integer)
        Dim dsTreatmentsDesc As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(nTreatmentId)
        LstItem.Items.Clear()

        For i As Integer = 0 To dsTreatmentsDesc.Tables(0).Rows.Count - 1
            ShowItemInListItem(dsTreatmentsDesc.Tables(0).Rows(i))
        Next
        Dim dsTreatments As DataSet = DataAccess.GetTreatsByTreatmentId(nTreatmentId)
        Dim dr As DataRow = dsTreatments.Tables(0).Rows(0)

        If IsNothing(dsTreatments) = False Then
            ' Formats the total with grouping and two decimals, so 1250 shows as "1,250.00".
            txtSubTotal.Text = DataManager.ConvertToDecimal(dr("TotalPrice")).ToString("#,##0.00")
            If DataManager.ConvertToBoolean(dr("IsPaid"), False) = True Then
                ' CInt of a VB Boolean True is -1, so an appointment is detected by comparing with
                ' -1 below.
                Dim nHasAppointment As Integer = CInt(DataManager.ConvertToBoolean(dr("HasAppointment"), False))
                Dim nTreatmentStatus As Integer = CInt(DataManager.ConvertToBoolean(dr("TreatmentStatus"), False))
                btn_print_his_receive.Enabled = True
                If nHasAppointment = -1 Then
                    btn_print_his_appointment.Enabled = True
                    ' Reads the first appointment-card row into an Appointment object: remark,
                    ' date text, full name and user name.
                    Dim dsAppTreatment As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(nTreatmentId)
                    Dim appHistory As New Appointment
                    appHistory.Remark = dsAppTreatment.Tables(0).Rows(0).Item("Remark").ToString
                    appHistory.AppointmentDate = dsAppTreatment.Tables(0).Rows(0).Item("DateTime").ToString
                    appHistory.FullName = dsAppTreatment.Tables(0).Rows(0).Item("FirstName").ToString + " " + dsAppTreatment.Tables(0).Rows(0).Item("LastName").ToString
                    appHistory.UserName = dsAppTreatment.Tables(0).Rows(0).Item("UserName").ToString
                Else
                    btn_print_his_appointment.Enabled = False
                End If
            Else
                ' In the unpaid branch the flag is tested directly as a Boolean, and the receipt
                ' button stays disabled.
                Dim bHasAppointment As Boolean = DataManager.ConvertToBoolean(dr("HasAppointment"), False)
                Dim nTreatmentStatus As Integer = DataManager.ConvertToInteger(dr("TreatmentStatus"), 0)
                btn_print_his_receive.Enabled = False
                If bHasAppointment Then
                    btn_print_his_appointment.Enabled = True
                    Dim dsAppTreatment As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(nTreatmentId)
                    Dim appHistory As New Appointment
                    appHistory.Remark = dsAppTreatment.Tables(0).Rows(0).Item("Remark").ToString
                    appHistory.AppointmentDate = dsAppTreatment.Tables(0).Rows(0).Item("DateTime").ToString
                    appHistory.FullName = dsAppTreatment.Tables(0).Rows(0).Item("FirstName").ToString + " " + dsAppTreatment.Tables(0).Rows(0).Item("LastName").ToString
                    appHistory.UserName = dsAppTreatment.Tables(0).Rows(0).Item("UserName").ToString
                Else
                    btn_print_his_appointment.Enabled = False
                End If
            End If

        Else

            ClearData()

        End If

    End Sub
End Class
