' Runs the order-entry side of the form, where a patient's test items are saved as a new treatment
' or as results for an existing one, optionally with a follow-up appointment. The search methods
' fill LstPatient or ListViewStatusApp from DataAccess rows, and each row's Tag keeps the
' PatientId for later selection. The Load methods fill LstItem, ListViewStatusAppItem and
' LstTreatmentDate for one patient. btnSave_Click then routes to SaveData or UpdateData using the
' shared m_nCurrentPatientId and m_nCurrentTreatmentId fields. ClearData resets those fields, so
' every save needs a patient to be selected again.
Imports Clinic.BLL

Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

#Region "Properties"

    ''' <summary>
    ''' Creates the data-access object on first read, using the global connection string, and stores
    ''' it in pDataAccess. Every later read in this form reuses that same instance.
    ''' </summary>
    Public ReadOnly Property DataAccess() As Data.SqlDataAccess
        Get
            If IsNothing(pDataAccess) Then pDataAccess = New Data.SqlDataAccess(Data.GlobalData.ConnectionString)
            Return pDataAccess
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Shows the four appointment controls first and then hides them again for user types 3 and
    ''' above. For example, type 2 keeps them visible and type 3 does not. The pItem argument is not
    ''' read.
    ''' </summary>
    Public Sub CheckUserTypeAppointment(ByVal pItem As Boolean)
        chkAppointment.Visible = True
        dptAppointmentDate.Visible = True
        lblAppointmentDesc.Visible = True
        txtAppointmentRemark.Visible = True
        If Data.GlobalData.bUserTypeId >= 3 Then
            chkAppointment.Visible = False
            dptAppointmentDate.Visible = False
            lblAppointmentDesc.Visible = False
            txtAppointmentRemark.Visible = False
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        SearchCusTreatmentStatus()
    End Sub

    ''' <summary>
    ''' Routes the save by state. With no patient it shows an error. With a loaded treatment (id
    ''' &gt; 0) it goes to UpdateData, which shows its own messages and clears the form. Otherwise
    ''' it creates a new treatment. Both save paths refuse an empty LstItem, and SaveData relies on
    ''' that check.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If m_nCurrentPatientId <= 0 Then
            MessageBox.Show("กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf m_nCurrentTreatmentId > 0 Then
            If LstItem.Items.Count <= 0 Then
                MessageBox.Show("กรุณาเลือกรายตรวจก่อนการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                UpdateData()
            End If
        Else
            If LstItem.Items.Count <= 0 Then
                MessageBox.Show("กรุณาเลือกรายตรวจก่อนการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                SaveData()
                MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ClearData()
            End If

        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        ClearData()
    End Sub



    ''' <summary>
    ''' An empty search box sends an empty filter, so no WHERE clause is added.
    ''' </summary>
    Private Sub SearchCustCode()

        Dim sWhereCause As String = ""
        If Not txtSearch.Text.Trim = "" Then
            ' Single quotes are doubled so the text stays inside the N'...' literal. For example,
            ' A01 gives " WHERE CustCode LIKE N'%A01%' ", a contains-match on CustCode.
            sWhereCause = String.Format(" WHERE CustCode LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If
        Dim dsCust As DataSet = DataAccess.SearchPatientCode(sWhereCause)
        LstPatient.Items.Clear()
        For index As Integer = 0 To dsCust.Tables(0).Rows.Count - 1
            AddDataToListView(dsCust.Tables(0).Rows(index))
        Next

    End Sub

    Private Sub SearchCusTreatmentStatus()

        Dim sWhereCause As String = ""

        ' An empty filter string is passed, so every row returned by SearchPatientWaitingResult is
        ' listed.
        Dim dsCust As DataSet = DataAccess.SearchPatientWaitingResult(sWhereCause)
        LstPatient.Items.Clear()
        For index As Integer = 0 To dsCust.Tables(0).Rows.Count - 1
            AddDataToListView(dsCust.Tables(0).Rows(index))
        Next

    End Sub

    Private Sub SearchCusTreatmentStatusApp()

        Dim dsCust As DataSet = DataAccess.SearchPatientWaitingResultWithApp()
        ListViewStatusApp.Items.Clear()
        For index As Integer = 0 To dsCust.Tables(0).Rows.Count - 1
            AddDataToListViewWithApp(dsCust.Tables(0).Rows(index))
        Next

    End Sub


    ''' <summary>
    ''' Each DataRow must have FirstName, LastName, TreatmentStatus, TreatmentId and PatientId
    ''' columns.
    ''' </summary>
    Private Sub AddDataToListView(dr As DataRow)

        Dim TreatmentStatus As Integer

        Dim sFullName As String = DataManager.ConvertToString(dr("FirstName"), "") & " " & DataManager.ConvertToString(dr("LastName"), "")
        ' The first column is a running number taken before the add, so the first row shows "1",
        ' the second "2", and so on.
        Dim item As New ListViewItem(CStr(LstPatient.Items.Count + 1))
        item.SubItems.Add(sFullName)
        ' TreatmentStatus is read, but the status column always gets the same fixed label.
        TreatmentStatus = DataManager.ConvertToInteger(dr("TreatmentStatus"), 0)
        item.SubItems.Add("รอผลตรวจ")
        item.SubItems.Add(DataManager.ConvertToInteger(dr("TreatmentId"), 0))
        ' PatientId goes into the Tag, not a visible column, so code that reads the selected row
        ' can recover it.
        item.Tag = dr("PatientId")
        LstPatient.Items.Add(item)

    End Sub

    ''' <summary>
    ''' Works like AddDataToListView for the appointment list but has no status column, so
    ''' TreatmentId is the third column here.
    ''' </summary>
    Private Sub AddDataToListViewWithApp(dr As DataRow)

        Dim sFullName As String = DataManager.ConvertToString(dr("FirstName"), "") & " " & DataManager.ConvertToString(dr("LastName"), "")
        Dim item As New ListViewItem(CStr(ListViewStatusApp.Items.Count + 1))
        item.SubItems.Add(sFullName)
        item.SubItems.Add(DataManager.ConvertToInteger(dr("TreatmentId"), 0))
        item.Tag = dr("PatientId")
        ListViewStatusApp.Items.Add(item)

    End Sub

    ''' <summary>
    ''' Resets every input and the three id fields. After this, btnSave_Click takes the "no patient"
    ''' branch until a patient is chosen again. The appointment date goes back to tomorrow.
    ''' chkAppointment is not unchecked here.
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
        txtAppointmentRemark.Text = ""
        m_nCurrencyUserId = 0
        m_nCurrentPatientId = 0
        m_nCurrentTreatmentId = 0
        LstPatient.Items.Clear()
        LstTreatmentDate.Items.Clear()
        LstItem.Items.Clear()
        txt_treatment_date.Text = DateTime.Now
        dptAppointmentDate.Value = DateTime.Now.AddDays(1)
        txtSearch.Text = ""
        txtBlood.Text = ""
        txtPhoneNum.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the patient fields from GetPatient. If no patient is found, the whole form is cleared
    ''' instead.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nPatientId As Integer)
        Dim pat As Patientt = DataAccess.GetPatient(nPatientId)
        If Not IsNothing(pat) Then
            txtSearch.Text = pat.FirstName + "  " + pat.LastName
            txtPhoneNum.Text = pat.Phone
            txtBlood.Text = pat.Blood
            ' A Sex value of True selects the female radio button, and any other value selects
            ' male.
            If pat.Sex = True Then rdbFemale.Checked = True Else rdbMale.Checked = True
            lblCusNow.Text = "ทำการตรวจคุณ : " + pat.FirstName + "  " + pat.LastName
        Else
            ClearData()
        End If
    End Sub

    ''' <summary>
    ''' Rewrites an existing treatment. It loads the stored Treatments record, then picks one of
    ''' three paths from chkAppointment and rdbAppointmentForNew. Each path sets its own
    ''' TreatmentStatus: 3, 4 or 2. Detail rows are replaced by deleting all of them for the
    ''' treatment and inserting again from LstItem, so LstItem must hold every row to keep.
    ''' </summary>
    Public Sub UpdateData()

        Dim objTreatment As Treatments
        If m_nCurrentTreatmentId > 0 Then
            objTreatment = New Treatments()
            objTreatment = DataAccess.GetOnlyTreatment(m_nCurrentTreatmentId)
            Dim result As String
            Dim strID As String
            If chkAppointment.Checked = True Then
                Dim appointData As String = String.Empty

                ' The results from column index 3 are joined into one string. The check below only
                ' fails when every result is empty. For example, "" and "pos" join to "pos" and
                ' pass.
                For Each Item As ListViewItem In LstItem.Items
                    result = DataManager.ConvertToString(Item.SubItems(3).Text, "")
                    appointData = appointData & result
                Next

                If rdbAppointmentForNew.Checked = True Then
                    If appointData = "" Then
                        MessageBox.Show("กรุณากรอกผลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                    objTreatment.IsPaid = False 'กำหนดเป็น false เสมอัน ไม่งั้น จ่ายตุ้งไปวันนัดแล้วมันเป็น true
                    objTreatment.TotalPrice = objTreatment.TotalPrice
                    objTreatment.HasAppointment = True
                    ' With an appointment and rdbAppointmentForNew checked, the treatment is
                    ' marked status 3 and saved before the appointment and the details.
                    objTreatment.TreatmentStatus = 3
                    DataAccess.UpdateTreatmentWithAppointment(objTreatment)


                    ' The existing appointment rows for this treatment are looked up before
                    ' saving. This decides whether the appointment is updated or inserted.
                    Dim dsApp As DataSet = DataAccess.GetAppByTreatmentId(m_nCurrentTreatmentId)

                    'save appointment
                    Dim objApp As New Appointment
                    If rdbAppointmentForNew.Checked = True Then
                        objApp.AppType = False
                        If appointData = "" Then
                            MessageBox.Show("กรุณากรอกผลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        End If
                    Else
                        objApp.AppType = True
                    End If

                    objApp.PatientId = m_nCurrentPatientId
                    objApp.FullName = Data.GlobalData.sCurrentUserName
                    objApp.Remark = txtAppointmentRemark.Text
                    objApp.TreatmentId = m_nCurrentTreatmentId
                    objApp.UserId = Data.GlobalData.nCurrentUserId
                    objApp.UserName = Data.GlobalData.sCurrentUserName 'User เป็นคนนัด
                    objApp.AppointmentDate = dptAppointmentDate.Value

                    ' If one or more rows exist, the appointment is updated. If there are zero
                    ' rows, a new one is saved.
                    If dsApp.Tables(0).Rows.Count > 0 Then
                        DataAccess.UpdateAppByPatientId(objApp)
                    Else
                        DataAccess.SaveAppByPatientId(objApp)
                    End If


                    'end Save Appointment

                    DataAccess.DeleteByTreatmentId(m_nCurrentTreatmentId)
                    Dim objTreatmentNew As TreatmentDetail = New TreatmentDetail()
                    Dim ResultTotal As String = String.Empty
                    For Each item As ListViewItem In LstItem.Items
                        Dim ResultStatus As String = item.SubItems(3).Text
                        ' Column index 4 holds the treatment-list id as text. CType will throw if
                        ' that cell is not numeric.
                        Dim treatmentListId As String = item.SubItems(4).Text
                        objTreatmentNew.TreatmentListId = CType(treatmentListId, Integer)
                        objTreatmentNew.TreatmentId = m_nCurrentTreatmentId
                        objTreatmentNew.Result = ResultStatus
                        strID = DataAccess.AddTreatmentDetail(objTreatmentNew)
                        ResultTotal = ResultTotal & strID & ","
                    Next
                    MessageBox.Show("แก้ไขข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ClearData()
                Else
                    objTreatment.IsPaid = False
                    objTreatment.TotalPrice = objTreatment.TotalPrice
                    objTreatment.HasAppointment = True
                    ' Any other appointment case sets status 4 and an appointment with AppType
                    ' True and AppStatus 0. No check for filled results is made on this path.
                    objTreatment.TreatmentStatus = 4
                    DataAccess.UpdateTreatmentWithAppointment(objTreatment)

                    Dim dsApp As DataSet = DataAccess.GetAppByTreatmentId(m_nCurrentTreatmentId)

                    'save appointment
                    Dim objApp As New Appointment
                    objApp.AppType = True
                    objApp.AppStatus = 0


                    objApp.PatientId = m_nCurrentPatientId
                    objApp.FullName = Data.GlobalData.sCurrentUserName
                    objApp.Remark = txtAppointmentRemark.Text
                    objApp.TreatmentId = m_nCurrentTreatmentId
                    objApp.UserId = Data.GlobalData.nCurrentUserId
                    objApp.UserName = Data.GlobalData.sCurrentUserName 'User เป็นคนนัด
                    objApp.AppointmentDate = dptAppointmentDate.Value

                    If dsApp.Tables(0).Rows.Count > 0 Then
                        DataAccess.UpdateAppByPatientId(objApp)
                    Else
                        DataAccess.SaveAppByPatientId(objApp)
                    End If


                    'end Save Appointment

                    DataAccess.DeleteByTreatmentId(m_nCurrentTreatmentId)
                    Dim objTreatmentNew As TreatmentDetail = New TreatmentDetail()
                    Dim ResultTotal As String = String.Empty
                    For Each item As ListViewItem In LstItem.Items
                        Dim ResultStatus As String = item.SubItems(3).Text
                        Dim treatmentListId As String = item.SubItems(4).Text
                        objTreatmentNew.TreatmentListId = CType(treatmentListId, Integer)
                        objTreatmentNew.TreatmentId = m_nCurrentTreatmentId
                        objTreatmentNew.Result = ResultStatus
                        strID = DataAccess.AddTreatmentDetail(objTreatmentNew)
                        ResultTotal = ResultTotal & strID & ","
                    Next
                    MessageBox.Show("แก้ไขข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ClearData()
                    ' ClearData does not reset chkAppointment, so it is unchecked here. The remark
                    ' and date are also set again.
                    chkAppointment.Checked = False
                    txtAppointmentRemark.Text = ""
                    dptAppointmentDate.Value = DateTime.Now.AddDays(1)
                End If

            Else
                ' Without an appointment, at least one result must be filled. The details are
                ' rewritten before the treatment update, which sets status 2 through
                ' UpdateTreatmentWithoutAppointment.
                Dim appointData As String = String.Empty

                For Each Item As ListViewItem In LstItem.Items
                    result = DataManager.ConvertToString(Item.SubItems(3).Text, "")
                    appointData = appointData & result
                Next

                If appointData = "" Then
                    MessageBox.Show("กรุณากรอกผลการรักษาให้ครบ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                DataAccess.DeleteByTreatmentId(m_nCurrentTreatmentId)
                Dim objTreatmentNew As TreatmentDetail = New TreatmentDetail()
                Dim ResultTotal As String = String.Empty
                For Each item As ListViewItem In LstItem.Items
                    Dim ResultStatus As String = item.SubItems(3).Text
                    Dim treatmentListId As String = item.SubItems(4).Text
                    objTreatmentNew.TreatmentListId = CType(treatmentListId, Integer)
                    objTreatmentNew.TreatmentId = m_nCurrentTreatmentId
                    objTreatmentNew.Result = ResultStatus
                    strID = DataAccess.AddTreatmentDetail(objTreatmentNew)
                    ResultTotal = ResultTotal & strID & ","
                Next
                objTreatment.IsPaid = False 'กำหนดเป็น false เสมอ
                objTreatment.TreatmentStatus = 2
                DataAccess.UpdateTreatmentWithoutAppointment(objTreatment)
                MessageBox.Show("แก้ไขข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ClearData()
            End If

        Else
            ' Reached when no treatment is loaded (id 0 or less).
            MessageBox.Show("กรุณาเลือกการรักษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Saves results for a treatment picked from the appointment list. It uses
    ''' m_nCurrentTreatmentIdWithApp and ListViewStatusAppItem, not the main list and id. It uses
    ''' the same "at least one non-empty result" check, then deletes and re-inserts the details. It
    ''' then sets status 5 with HasAppointment False and refreshes that list. No confirmation
    ''' message is shown.
    ''' </summary>
    Public Sub UpdateDataWithApp()
        Dim objTreatment As Treatments
        If m_nCurrentTreatmentIdWithApp > 0 Then

            Dim appointData As String = String.Empty

            For Each Item As ListViewItem In ListViewStatusAppItem.Items
                Dim result As String = DataManager.ConvertToString(Item.SubItems(3).Text, "")
                appointData = appointData & result
            Next

            If appointData = "" Then
                MessageBox.Show("กรุณากรอกผลการตรวจให้ครบ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            objTreatment = New Treatments()
            ' The Treatments loaded here replaces the new one created on the line above. The flags
            ' set below are applied on top of its stored fields.
            objTreatment = DataAccess.GetOnlyTreatment(m_nCurrentTreatmentIdWithApp)

            DataAccess.DeleteByTreatmentId(m_nCurrentTreatmentIdWithApp)
            Dim objTreatmentNew As TreatmentDetail = New TreatmentDetail()
            For Each item As ListViewItem In ListViewStatusAppItem.Items
                Dim ResultStatus As String = item.SubItems(3).Text
                Dim treatmentListId As String = item.SubItems(4).Text
                objTreatmentNew.TreatmentListId = CType(treatmentListId, Integer)
                objTreatmentNew.TreatmentId = m_nCurrentTreatmentIdWithApp
                objTreatmentNew.Result = ResultStatus
                DataAccess.AddTreatmentDetail(objTreatmentNew)
            Next

            objTreatment.HasAppointment = False
            objTreatment.TreatmentStatus = 5
            DataAccess.UpdateTreatmentResultWithAppDone(objTreatment)
            ClearUpdateResult()
        Else
            MessageBox.Show("กรุณาเลือกการรักษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Clears the appointment-side selection, then refills ListViewStatusApp from
    ''' SearchPatientWaitingResultWithApp.
    ''' </summary>
    Public Sub ClearUpdateResult()
        m_nCurrentTreatmentIdWithApp = 0

        ListViewStatusAppItem.Items.Clear()
        SearchCusTreatmentStatusApp()

    End Sub

    ''' <summary>
    ''' Creates a new treatment, then its details, then an optional appointment. The new id from
    ''' AddTreatments is stored in m_nCurrentTreatmentId before the loop, so each detail and the
    ''' appointment point at it.
    ''' </summary>
    Public Sub SaveData()

        Dim objTreatment As Treatments = GetTreatmentForSave()
        m_nCurrentTreatmentId = DataAccess.AddTreatments(objTreatment)

        Dim objTreatmentDetail As TreatmentDetail = New TreatmentDetail()
        Dim ResultTotal As String = String.Empty
        For Each item As ListViewItem In LstItem.Items
            Dim ResultStatus As String = item.SubItems(3).Text
            Dim treatmentListId As String = item.SubItems(4).Text
            objTreatmentDetail.TreatmentListId = CType(treatmentListId, Integer)
            objTreatmentDetail.TreatmentId = m_nCurrentTreatmentId
            objTreatmentDetail.Result = ResultStatus
            ' Each returned detail id is added to ResultTotal with a comma. For example, ids 12
            ' and 13 give "12,13,".
            Dim strID As String = DataAccess.AddTreatmentDetail(objTreatmentDetail)
            ResultTotal = ResultTotal & strID & ","
        Next

        'save appointment
        If chkAppointment.Checked Then

            Dim objApp As New Appointment
            objApp.PatientId = m_nCurrentPatientId
            objApp.Remark = txtAppointmentRemark.Text
            objApp.TreatmentId = m_nCurrentTreatmentId
            objApp.FullName = Data.GlobalData.sCurrentFullName
            ' The appointment's UserId comes from the form field m_nCurrencyUserId, not from the
            ' global current user used for the treatment.
            objApp.UserId = m_nCurrencyUserId
            objApp.UserName = Data.GlobalData.sCurrentUserName
            objApp.AppointmentDate = dptAppointmentDate.Value
            DataAccess.SaveAppByPatientId(objApp)

            ' The appointment is printed only after it has been saved.
            PrintAppointment(objApp)

        End If
        'end Save Appointment

        ResultTotal = ResultTotal.Substring(0, ResultTotal.Length - 1)
        ' The bill details for those detail ids are kept in DsBillDesc. btnSave_Click's ClearData
        ' that follows does not reset it.
        DsBillDesc = DataAccess.GetBillDetailByTreatmentId(ResultTotal)

    End Sub

    ''' <summary>
    ''' Builds an unsaved treatment stamped with the current time and user. It starts unpaid, and
    ''' HasAppointment follows chkAppointment. TotalPrice is left at its default.
    ''' </summary>
    Private Function GetTreatmentForSave() As Treatments
        Dim objTreatment As New Treatments
        objTreatment.TreatmentDate = DateTime.Now
        objTreatment.PatientId = m_nCurrentPatientId
        objTreatment.UserId = Data.GlobalData.nCurrentUserId
        objTreatment.IsPaid = False
        objTreatment.HasAppointment = False
        If chkAppointment.Checked Then
            objTreatment.HasAppointment = True
        End If

        Return objTreatment
    End Function

    ''' <summary>
    ''' Reads m_nCurrentTreatmentId, so it only gives a usable detail after a treatment id has been
    ''' set. The list id comes from DlgShowDiseaseBlue, and both result fields start empty.
    ''' </summary>
    Private Function GetTreatmentDetailForSave() As TreatmentDetail
        Dim objTreatmentDetail As New TreatmentDetail
        objTreatmentDetail.TreatmentId = m_nCurrentTreatmentId
        objTreatmentDetail.TreatmentListId = DlgShowDiseaseBlue.TreatmentListId
        objTreatmentDetail.Result = ""
        objTreatmentDetail.ResultStatus = ""
        Return objTreatmentDetail
    End Function


    ''' <summary>
    ''' Replaces LstItem's contents with the items of one treatment. The columns are added by
    ''' AddTreatmentToListItem, and the save methods read indexes 3 and 4 from them.
    ''' </summary>
    Public Sub LoadTreatmentByPatientIdAndTreatmentId(ByVal nPatientId As Integer, ByVal nTreatmentId As Integer)

        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndPatientId(nTreatmentId, nPatientId)
        LstItem.Items.Clear()
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddTreatmentToListItem(ds.Tables(0).Rows(index))
        Next

    End Sub
    ''' <summary>
    ''' Same query as the method above, but it fills the appointment-side item list used by
    ''' UpdateDataWithApp.
    ''' </summary>
    Public Sub LoadTreatmentByPatientIdAndTreatmentIdWithApp(ByVal nPatientId As Integer, ByVal nTreatmentId As Integer)

        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndPatientId(nTreatmentId, nPatientId)
        ListViewStatusAppItem.Items.Clear()
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddTreatmentToListItemWithApp(ds.Tables(0).Rows(index))
        Next

    End Sub
    ''' <summary>
    ''' Replaces LstTreatmentDate with the patient's treatments, one row per DataSet row.
    ''' </summary>
    Public Sub LoadTreatmentHistoryByPatientId(ByVal nPatientId As Integer)

        Dim ds As DataSet = DataAccess.GetTreatmentsByPatientId(nPatientId)
        LstTreatmentDate.Items.Clear()
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddToListTreatmentDate(ds.Tables(0).Rows(index))
        Next


    End Sub
    Private Function AddToListTreatmentDate(ByVal dr As DataRow)
        ' The date is shown as day/month, a two-digit year, and 24-hour time. TreatmentId is kept
        ' in the Tag so a selected date can be mapped back to its treatment.
        Dim item As New ListViewItem(DataManager.ConvertToDateTime(dr("TreatmentDate")).ToString("dd/MM/yy HH:mm:ss"))
        item.Tag = dr("TreatmentId")
        LstTreatmentDate.Items.Add(item)
        Return item
    End Function


End Class
