' Staff use this form to look up appointments in a date range on two parallel tabs. They mark a
' chosen appointment as attended, rescheduled or cancelled, and can print an appointment card.
' Each tab has its own search, list, option boxes and selection fields: the plain members serve
' the first tab and the members ending in Result serve the second. A search fills a list view
' whose Tag holds the appointment id and whose fourth column holds the treatment id. Selecting a
' row copies those ids into fields, which the save button reads and then resets. All database work
' goes through one lazily created SqlDataAccess.
Imports Clinic.BLL
Imports Clinic.Data

Public Class FrmAppointment
    ''' <summary>
    ''' Backing field for DataAccess; it stays Nothing until the property is first read, so other
    ''' code should go through the property.
    ''' </summary>
    Private pDataAccess As Clinic.Data.SqlDataAccess
    Private m_nCurrentPatientId As Integer
    ''' <summary>
    ''' Appointment id of the row selected on the first tab, taken from the list item's Tag and
    ''' reset to 0 after every save.
    ''' </summary>
    Private m_nAppointmentId As Integer
    ''' <summary>
    ''' Treatment id of the first tab's selected row; 0 means nothing is selected, which the save
    ''' guard checks and the print handler reads when the first tab is active.
    ''' </summary>
    Public m_nCurrentTreatmentId As Integer
    Private m_nCurrentPatientIdResult As Integer
    Private m_nAppointmentIdResult As Integer
    ''' <summary>
    ''' Second-tab counterpart of m_nCurrentTreatmentId, read by the print handler only while
    ''' TabPage2 is the selected tab.
    ''' </summary>
    Public m_nCurrentTreatmentIdResult As Integer

#Region "Property"
    ''' <summary>
    ''' Creates the helper from GlobalData.ConnectionString on first use and returns the same
    ''' instance afterwards, so every call in the form shares one object.
    ''' </summary>
    Public ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(pDataAccess) Then
                pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return pDataAccess
        End Get
    End Property
#End Region
    Private Sub FrmAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The end of each search range cannot be set earlier than one day from now.
        dtpAppointmentTo.MinDate = DateTime.Now.AddDays(1)
        ' The reschedule inputs stay hidden and the status group stays disabled until a row is
        ' selected.
        groupChangeAppointment.Visible = False
        groupWrapStatus.Enabled = False

        dtpAppointmentToResult.MinDate = DateTime.Now.AddDays(1)
        groupChangeAppointmentResult.Visible = False
        groupWrapStatusResult.Enabled = False

        WindowState = FormWindowState.Maximized
        ' Date and remark inputs start disabled; chkChangeApp_CheckedChanged enables them when
        ' neither of the other two boxes is checked.
        DisableChangeAppDate()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchCustName()
    End Sub

#Region "ค้นหาชื่อ"
    Private Sub SearchCustName()
        ' From is cut to midnight and To is stretched to the last second of its day. For example,
        ' a To of 10 Mar 14:30 becomes 10 Mar 00:00, plus one day, minus one second, giving 10 Mar
        ' 23:59:59, so late appointments on the end day are included.
        Dim ds As DataSet = DataAccess.GetAppTypeNew(dtpAppointmentFrom.Value.Date, dtpAppointmentTo.Value.Date.AddDays(1).AddSeconds(-1))
        ' On an empty result only the message shows, and the list keeps its earlier rows because
        ' clearing happens after this check.
        If ds.Tables(0).Rows.Count <= 0 Then
            MessageBox.Show("ไม่พบรายการนัดหมายในช่วงเวลาทีท่านเลือก กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        LstPatient.Items.Clear()
        For X As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddDataToListView(ds.Tables(0).Rows(X))
        Next
    End Sub

    ''' <summary>
    ''' Column order matters: name at index 0, Remark at 1, AppType at 2, TreatmentId at 3.
    ''' LstPatient_SelectedIndexChanged reads the treatment id back from index 3 and the appointment
    ''' id from Tag.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim sFullName As String
        ' Null name parts become empty strings, so a row with no last name still yields the first
        ' name followed by a space.
        sFullName = DataManager.ConvertToString(dr("FirstName"), "") & " " & DataManager.ConvertToString(dr("LastName"), "")
        Dim lvItem As New ListViewItem(sFullName)
        ' Remark, AppType and TreatmentId are added directly, without the ConvertToString step
        ' used for the name.
        lvItem.SubItems.Add(dr("Remark"))
        lvItem.SubItems.Add(dr("AppType"))
        lvItem.SubItems.Add(dr("TreatmentId"))
        lvItem.Tag = dr("AppId")
        LstPatient.Items.Add(lvItem)
    End Sub

    ''' <summary>
    ''' Pressing Enter runs the same search as the button.
    ''' </summary>
    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SearchCustName()
        End If
    End Sub
#End Region

    Private Sub LstPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPatient.SelectedIndexChanged
        If LstPatient.SelectedItems.Count > 0 Then
            groupWrapStatus.Enabled = True
            ' Tag holds the AppId stored by AddDataToListView and is converted implicitly to
            ' Integer.
            m_nAppointmentId = LstPatient.SelectedItems.Item(0).Tag
            ' The treatment id is parsed back from column text; text that does not parse gives 0,
            ' which the save button then treats as no selection.
            m_nCurrentTreatmentId = DataManager.ConvertToInteger(LstPatient.SelectedItems.Item(0).SubItems.Item(3).Text, 0)
            txt_app_detail.Text = LstPatient.SelectedItems.Item(0).SubItems.Item(1).Text
            Dim sAppointType As String = LstPatient.SelectedItems.Item(0).SubItems.Item(2).Text

        Else
            ' Clearing the selection only disables the group; the ids from the previous selection
            ' stay in the fields.
            groupWrapStatus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fetches the patient's treatments that have an appointment and passes each row to
    ''' AddToListTreatmentDate.
    ''' </summary>
    Public Sub LoadTreatmentByPatientId(ByVal nPatientId As Integer)
        Dim ds As DataSet = DataAccess.GetTreatmentsWithHasAppointmentByPatientId(nPatientId)
        For X As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddToListTreatmentDate(ds.Tables(0).Rows(X))
        Next
    End Sub
    ''' <summary>
    ''' Builds a list item whose text is the appointment date (converted through ConvertToDateTime,
    ''' then CStr) and whose Tag is the treatment id, and returns it to the caller.
    ''' </summary>
    Private Function AddToListTreatmentDate(ByVal dr As DataRow)
        Dim lvItem As New ListViewItem(CStr(DataManager.ConvertToDateTime(dr("AppointmentDate"))))
        lvItem.Tag = dr("TreatmentId")
        Return lvItem
    End Function

    ''' <summary>
    ''' Enable and Disable form a pair for the reschedule date and remark inputs; Load calls the
    ''' Disable half.
    ''' </summary>
    Private Sub EnableChangeAppDate()
        dptAppointmentDate.Enabled = True
        txtAppointmentRemark.Enabled = True
    End Sub
    Private Sub DisableChangeAppDate()
        dptAppointmentDate.Enabled = False
        txtAppointmentRemark.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs when the reschedule box changes. The inputs are enabled only when neither the attended
    ''' box (chkApp) nor the cancel box is checked.
    ''' </summary>
    Private Sub chkChangeApp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeApp.CheckedChanged
        If chkApp.Checked = True Then
            txtAppointmentRemark.Enabled = False
            dptAppointmentDate.Enabled = False
        ElseIf chkCancelApp.Checked = True Then
            txtAppointmentRemark.Enabled = False
            dptAppointmentDate.Enabled = False
        Else
            txtAppointmentRemark.Enabled = True
            dptAppointmentDate.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' First-tab save. The checked box picks one outcome, tested in order: reschedule, then cancel.
    ''' Anything else is treated as attended.
    ''' </summary>
    Private Sub btnPrintAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAppointment.Click
        'ตรวจสอบก่อนว่า ข้อมูลถูกต้องหรือไม่
        If m_nCurrentTreatmentId <= 0 Then
            MessageBox.Show("กรุณาเลือกอย่างน้อย 1 รายการ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim nResult As Integer = 0
            If chkChangeApp.Checked = True Then ' บันทึกการเลื่อนนัด
                Dim objTreatment As New BLL.Appointment
                objTreatment.AppointmentDate = dptAppointmentDate.Value
                objTreatment.Remark = txtAppointmentRemark.Text
                objTreatment.TreatmentId = m_nCurrentTreatmentId
                ' The card prints only when the reschedule call returns a value above zero.
                nResult = DataAccess.ChangeAppByTreatmentId(objTreatment)
                If nResult > 0 Then
                    PrintAppointment()
                    MessageBox.Show("เลื่อนนัดเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            ElseIf chkCancelApp.Checked = True Then
                Dim objTreatment As New BLL.Treatments
                objTreatment.HasAppointment = False
                objTreatment.TreatmentId = m_nCurrentTreatmentId
                ' Cancelling makes two calls: the first clears the treatment's HasAppointment
                ' flag, and the second stores status 2 with the remark. The success message shows
                ' whatever CancelAppByTreatmentId returns.
                DataAccess.UpdateCancelApp(objTreatment)

                Dim objTreatmentApp As New BLL.Appointment
                objTreatmentApp.Remark = txtAppointmentRemark.Text
                objTreatmentApp.TreatmentId = m_nCurrentTreatmentId
                objTreatmentApp.AppStatus = 2 '// ยกเลิกนัด
                nResult = DataAccess.CancelAppByTreatmentId(objTreatmentApp)
                MessageBox.Show("ยกเลิกนัดเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' กรณีมาตามนัด
                Dim objTreatment As New BLL.Treatments
                objTreatment.HasAppointment = False
                objTreatment.TreatmentId = m_nCurrentTreatmentId
                ' Attended path: UpdateTreatmentAppDone clears HasAppointment on the treatment,
                ' and only a positive return leads to the success message.
                Dim nResultUpdateTreatment As Integer = DataAccess.UpdateTreatmentAppDone(objTreatment)
                If nResultUpdateTreatment > 0 Then
                    Dim objAppointment As New Clinic.BLL.Appointment
                    objAppointment = DataAccess.GetAppByTreatmentIdObj(objAppointment.TreatmentId)
                    objAppointment.AppStatus = 1 ' มาตามนัด
                    MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' The ids are reset so that a second click without reselecting a row hits the guard
            ' above.
            m_nAppointmentId = 0
            m_nCurrentTreatmentId = 0
        End If
        ' ClearData runs on every path, including a failed guard, so the user must search again
        ' after each click.
        ClearData()
    End Sub

    ''' <summary>
    ''' Loads a treatment's appointment into the reschedule date and remark inputs, reading the
    ''' first row of the first table.
    ''' </summary>
    Public Sub ShowHisTreatmentOnControl(ByVal nTreatmentId As Integer)
        Dim dsApp As DataSet = DataAccess.GetAppByTreatmentId(nTreatmentId)
        Dim dr As DataRow = dsApp.Tables(0).Rows(0)

        If Not IsNothing(dsApp) Then
            ' The appointment time comes from the DateTime column and a null remark becomes an
            ' empty string.
            dptAppointmentDate.Value = DataManager.ConvertToDateTime(dr("DateTime"))
            txtAppointmentRemark.Text = DataManager.ConvertToString(dr("Remark"), "")
        End If
    End Sub

    ''' <summary>
    ''' Prints to the printer stored under the name PrinterReceipt; if that setting is empty, the
    ''' method returns without printing. Print raises pdocPrintAppointment_PrintPage.
    ''' </summary>
    Public Sub PrintAppointment()
        Dim strPrinterReceipt As String = DataAccess.GetPrinterByName("PrinterReceipt")
        Dim strPrintAway As String = DataAccess.GetPrinterByName("PrintAway")
        If strPrinterReceipt.Length = 0 Then
            Exit Sub
        End If
        pdocPrintAppointment.PrinterSettings.PrinterName = strPrinterReceipt
        pdocPrintAppointment.Print()
    End Sub
    Private Sub pdocPrintAppointment_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocPrintAppointment.PrintPage
        ' When TabPage2 is selected, the second tab's treatment id is used, otherwise the first
        ' tab's. PrintAppointment is called before the save handlers reset these ids, so they
        ' still hold the rescheduled treatment.
        Dim ds As DataSet = DataAccess.GetAppByTreatmentIdForAppCard(If(TabControl1.SelectedTab Is TabPage2, m_nCurrentTreatmentIdResult, m_nCurrentTreatmentId))
        Dim PrintApp As New Clinic.Data.PrintAppointment
        ' Each row overwrites the same object, so with several rows the card shows the last row;
        ' the start date is always the moment of printing.
        For X As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow = ds.Tables(0).Rows(X)
            PrintApp.UserName = dr("UserName")
            PrintApp.FirstName = dr("FirstName") + " " + dr("LastName")
            PrintApp.Detail = dr("Remark")
            PrintApp.AppStartDate = Date.Now
            PrintApp.AppEndDate = dr("DateTime")
        Next
        ' Draws the card on this page's Graphics; HasMorePages is never set, so one page is
        ' printed.
        PrintApp.Print_AppCard(e.Graphics)
    End Sub

    ''' <summary>
    ''' Resets the first tab; setting chkApp.Checked to True hides the reschedule group through
    ''' chkApp_CheckedChanged.
    ''' </summary>
    Private Sub ClearData()
        LstPatient.Items.Clear()
        txtAppointmentRemark.Text = ""
        dptAppointmentDate.Value = DateTime.Now
        chkApp.Checked = True
    End Sub
    ''' <summary>
    ''' Second-tab counterpart of ClearData, called at the end of btnPrintAppointmentResult_Click.
    ''' </summary>
    Private Sub ClearDataResult()
        LstPatientResult.Items.Clear()
        txtAppointmentRemarkResult.Text = ""
        dptAppointmentDateResult.Value = DateTime.Now
        chkAppResult.Checked = True
    End Sub

    ''' <summary>
    ''' This box and chkCancelApp both drive the visibility of the same group, so whichever box
    ''' changed last decides it.
    ''' </summary>
    Private Sub chkApp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApp.CheckedChanged
        If chkApp.Checked = True Then
            groupChangeAppointment.Visible = False
        Else
            groupChangeAppointment.Visible = True
        End If
    End Sub

    Private Sub chkCancelApp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCancelApp.CheckedChanged
        If chkCancelApp.Checked = True Then
            groupChangeAppointment.Visible = False
        Else
            groupChangeAppointment.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Second-tab version of chkApp_CheckedChanged, sharing groupChangeAppointmentResult with
    ''' chkCancelAppResult_CheckedChanged.
    ''' </summary>
    Private Sub chkAppResult_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppResult.CheckedChanged
        If chkAppResult.Checked = True Then
            groupChangeAppointmentResult.Visible = False
        Else
            groupChangeAppointmentResult.Visible = True
        End If

    End Sub

    Private Sub chkCancelAppResult_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCancelAppResult.CheckedChanged
        If chkCancelAppResult.Checked = True Then
            groupChangeAppointmentResult.Visible = False
        Else
            groupChangeAppointmentResult.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Second-tab counterpart of chkChangeApp_CheckedChanged, with the same order of checks.
    ''' </summary>
    Private Sub chkChangeAppResult_CheckedChanged(sender As Object, e As EventArgs) Handles chkChangeAppResult.CheckedChanged
        If chkAppResult.Checked = True Then

            txtAppointmentRemarkResult.Enabled = False
            dptAppointmentDateResult.Enabled = False
        ElseIf chkCancelAppResult.Checked = True Then
            txtAppointmentRemarkResult.Enabled = False
            dptAppointmentDateResult.Enabled = False
        Else
            txtAppointmentRemarkResult.Enabled = True
            dptAppointmentDateResult.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors LstPatient_SelectedIndexChanged, using the same column indexes that
    ''' AddDataToListViewResult fills.
    ''' </summary>
    Private Sub LstPatientResult_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstPatientResult.SelectedIndexChanged
        If LstPatientResult.SelectedItems.Count > 0 Then
            groupWrapStatusResult.Enabled = True
            m_nAppointmentIdResult = LstPatientResult.SelectedItems.Item(0).Tag
            m_nCurrentTreatmentIdResult = DataManager.ConvertToInteger(LstPatientResult.SelectedItems.Item(0).SubItems.Item(3).Text, 0)
            txt_app_detail_result.Text = LstPatientResult.SelectedItems.Item(0).SubItems.Item(1).Text
            Dim sAppointType As String = LstPatientResult.SelectedItems.Item(0).SubItems.Item(2).Text

        Else
            groupWrapStatusResult.Enabled = False
        End If
    End Sub

#Region "ค้นหาชื่อ"
    ''' <summary>
    ''' Uses the same inclusive end-of-day range rule as SearchCustName, but queries
    ''' GetAppTypeResult.
    ''' </summary>
    Private Sub SearchCustNameResult()
        Dim ds As DataSet = DataAccess.GetAppTypeResult(dtpAppointmentFromResult.Value.Date, dtpAppointmentToResult.Value.Date.AddDays(1).AddSeconds(-1))
        If ds.Tables(0).Rows.Count <= 0 Then
            MessageBox.Show("ไม่พบรายการนัดหมายในช่วงเวลาทีท่านเลือก กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        LstPatientResult.Items.Clear()
        For X As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddDataToListViewResult(ds.Tables(0).Rows(X))
        Next
    End Sub

    ''' <summary>
    ''' Keeps the same column layout as AddDataToListView so that both selection handlers can read
    ''' index 3 and Tag the same way.
    ''' </summary>
    Private Sub AddDataToListViewResult(ByVal dr As DataRow)
        Dim sFullName As String
        sFullName = DataManager.ConvertToString(dr("FirstName"), "") & " " & DataManager.ConvertToString(dr("LastName"), "")
        Dim lvItem As New ListViewItem(sFullName)
        lvItem.SubItems.Add(dr("Remark"))
        lvItem.SubItems.Add(dr("AppType"))
        lvItem.SubItems.Add(dr("TreatmentId"))
        lvItem.Tag = dr("AppId")
        LstPatientResult.Items.Add(lvItem)
    End Sub

    Private Sub btnSearchResult_Click(sender As Object, e As EventArgs) Handles btnSearchResult.Click
        SearchCustNameResult()
    End Sub

    ''' <summary>
    ''' Second-tab save. The reschedule and cancel paths match the first tab, but the attended path
    ''' differs (see below).
    ''' </summary>
    Private Sub btnPrintAppointmentResult_Click(sender As Object, e As EventArgs) Handles btnPrintAppointmentResult.Click
        'ตรวจสอบก่อนว่า ข้อมูลถูกต้องหรือไม่
        If m_nCurrentTreatmentIdResult <= 0 Then
            MessageBox.Show("กรุณาเลือกอย่างน้อย 1 รายการ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim nResult As Integer = 0
            If chkChangeAppResult.Checked = True Then ' บันทึกการเลื่อนนัด
                Dim objTreatment As New BLL.Appointment
                objTreatment.AppointmentDate = dptAppointmentDateResult.Value
                objTreatment.Remark = txtAppointmentRemarkResult.Text
                objTreatment.TreatmentId = m_nCurrentTreatmentIdResult
                nResult = DataAccess.ChangeAppByTreatmentId(objTreatment)
                If nResult > 0 Then
                    ' The card shows this tab's treatment only while TabPage2 is selected, because
                    ' the print handler chooses its id by the selected tab.
                    PrintAppointment()
                    MessageBox.Show("เลื่อนนัดเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            ElseIf chkCancelAppResult.Checked = True Then
                Dim objTreatment As New BLL.Treatments
                objTreatment.HasAppointment = False
                objTreatment.TreatmentId = m_nCurrentTreatmentIdResult
                DataAccess.UpdateCancelApp(objTreatment)

                Dim objTreatmentApp As New BLL.Appointment
                objTreatmentApp.Remark = txtAppointmentRemarkResult.Text
                objTreatmentApp.TreatmentId = m_nCurrentTreatmentIdResult
                objTreatmentApp.AppStatus = 2 '// ยกเลิกนัด
                nResult = DataAccess.CancelAppByTreatmentId(objTreatmentApp)
                MessageBox.Show("ยกเลิกนัดเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' กรณีมาตามนัด
                Dim objApp As New BLL.Appointment
                objApp.TreatmentId = m_nCurrentTreatmentIdResult
                objApp.AppStatus = 1
                ' Here attended means storing status 1 on the appointment through
                ' UpdateAppOkByTreatmentId; the treatment row is not touched, and the return value
                ' is not checked before the success message.
                DataAccess.UpdateAppOkByTreatmentId(objApp)
                MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Resetting the ids makes the next click without a new selection fail the guard, after
            ' which ClearDataResult empties the list.
            m_nAppointmentIdResult = 0
            m_nCurrentTreatmentIdResult = 0
        End If
        ClearDataResult()
    End Sub

#End Region


End Class
