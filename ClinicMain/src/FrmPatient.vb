' Maintains patient records in a Windows form that combines a patient list view, an edit panel of
' text boxes and combo boxes, and buttons to save, delete, cancel, search and print a card.
' Picking a row in the list stores its PatientId in m_nCurrentPatientId. That id decides whether
' Save inserts or updates, what Delete removes, and which patient the print handlers read. All
' database work goes through one SqlDataAccess that the DataAccess property creates on first use.
' After each successful insert, update or delete, the list is reloaded and ClearData resets the
' panel and sets the id back to 0, which returns the form to add mode.
Imports Clinic.BLL
Imports Clinic.Data
Imports System.Data.SqlClient
Public Class FrmPatient
    Dim sMale As String
    Dim sFemale As String

    ''' <summary>
    ''' Cached data-access object, shared by every method through the DataAccess property rather
    ''' than used directly.
    ''' </summary>
    Dim m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' 0 means no patient is selected (add mode), and a value above 0 means the panel shows that
    ''' patient (update mode). It is set by LstPatient_SelectedIndexChanged and reset by ClearData.
    ''' </summary>
    Dim m_nCurrentPatientId As Integer
    Dim m_nCurrentPrefixId As Integer

    ''' <summary>
    ''' Creates the SqlDataAccess on first use, so GlobalData.ConnectionString is read only once.
    ''' Later calls return the same instance.
    ''' </summary>
    ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If

            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' InitComboBox must run before any code reads cbxTitle, because its blank first row is what
    ''' the title checks depend on. The print button stays disabled until a list row is selected.
    ''' </summary>
    Private Sub FrmPatient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitComboBox()
        txtIdCard.Select()
        btnPrintCustCard.Enabled = False
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ' ------ Save Patient ------
    Sub SaveData()

        ' Index 0 is the blank placeholder row inserted by InitComboBox and -1 means no selection,
        ' so any index of 0 or less counts as no title chosen. The checks form one ElseIf chain,
        ' so only the first failing rule is reported.
        If (cbxTitle.SelectedIndex <= 0) Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtIdCard.Text = "") Then
            MessageBox.Show("กรุณากรอกเลขบัตรประชาชน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtIdCard.Text.Length < 13) Then
            MessageBox.Show("กรุณาใส่ตัวเลขให้ครบ 13 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        ElseIf (txtIdCard.Text.Length > 13) Then
            MessageBox.Show("เลขบัตรประชาชนไม่ควรเกิน 13 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        ElseIf (txtFirstName.Text = "") Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtLastName.Text = "") Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtPhoneNum.Text = "") Then
            MessageBox.Show("กรุณากรอกเบอร์มือถือ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtPhoneNum.Text.Length < 10) Then
            MessageBox.Show("กรุณาใส่ตัวเลขให้ครบ 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPhoneNum.Select()
        ElseIf (txtPhoneNum.Text.Length > 10) Then
            MessageBox.Show("เบอร์มือถือไม่ควรเกิน 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        Else
            ' The duplicate check comes before the insert. ExistAddIdCard shows its own warning,
            ' so this method just stops.
            If Not ExistAddIdCard() Then Exit Sub
            AddToDataBase()
        End If
    End Sub
    ' ------ 1.   เลือกออบเจค และ แปลงความหมายไปยัง Database
    Sub AddToDataBase()
        ' GetObject builds the instance that is actually saved. Its Object return value is
        ' converted to Patientt on assignment.
        Dim patient As New Patientt
        patient = GetObject()                      ' แปลงความหมาย
        DataAccess.SavePatient(patient)            ' บันทึก 
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is reloaded first so it shows the new row. ClearData then sets the current id
        ' to 0, so the next Save inserts again.
        LoadPatientToListView()
        ClearData()                            ' เคลียร์หน้าจอ
    End Sub

    ' ------ Update Staff -- 3. เลือกออบเจค และ แปลงความหมายไปยัง Database
    Sub UpdateData()

        ' btnSave_Click only routes here when the current id is above 0. The same field rules as
        ' SaveData apply, in a different order, with a list selection required first.
        If (LstPatient.SelectedItems.Count = 0) Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtIdCard.Text = "") Then
            MessageBox.Show("กรุณากรอกเลขบัตรประชาชน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtIdCard.Text.Length < 13) Then
            MessageBox.Show("กรุณาใส่ตัวเลขให้ครบ 13 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        ElseIf (txtIdCard.Text.Length > 13) Then
            MessageBox.Show("เลขบัตรประชาชนไม่ควรเกิน 13 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        ElseIf (cbxTitle.SelectedIndex <= 0) Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtFirstName.Text = "") Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtLastName.Text = "") Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtPhoneNum.Text = "") Then
            MessageBox.Show("กรุณากรอกเบอร์มือถือ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtPhoneNum.Text.Length < 10) Then
            MessageBox.Show("กรุณาใส่ตัวเลขให้ครบ 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPhoneNum.Select()
            Exit Sub
        ElseIf (txtPhoneNum.Text.Length > 10) Then
            MessageBox.Show("เบอร์มือถือไม่ควรเกิน 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        Else
            ' The current id is passed along with the card number, which the insert check does not
            ' do.
            If Not ExistUpdateIdCard(m_nCurrentPatientId) Then Exit Sub
            UpdateToDataBase()
        End If

    End Sub
    ' ------ 4.   แปลงความตรงกัน -------
    Sub UpdateToDataBase()
        Dim patient As New Patientt
        ' Because m_nCurrentPatientId is above 0, GetObject sets PatientId, and that id tells
        ' UpdatePatient which row to change.
        patient = GetObject()
        DataAccess.UpdatePatient(patient)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        LoadPatientToListView()
        ClearData()                            ' เคลียร์หน้าจอ
    End Sub


    ' ------ Delete Staff -- 4.   แปลงความตรงกัน -------
    Sub DeleteData()

        ' The id is 0 after ClearData or before any row is chosen, so this blocks deleting with
        ' nothing selected.
        If m_nCurrentPatientId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Only OK continues; Cancel or closing the dialog leaves everything as it is.
            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                ' A return value above 0 is treated as success. Anything else shows the error and
                ' leaves the list and panel unchanged.
                If DataAccess.DeletePatient(DataManager.ConvertToInteger(m_nCurrentPatientId)) > 0 Then
                    MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LoadPatientToListView()
                    ClearData()
                Else
                    MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If
    End Sub

    ' ------ Clear Data ---
    Sub ClearData()
        ' Clear Data
        m_nCurrentPatientId = 0
        ' The id reset just above is what switches btnSave back to the insert path.
        txtIdCard.Text = ""
        ' Index 0 selects the blank placeholder row, so the title must be chosen again before the
        ' next save passes validation.
        cbxTitle.SelectedIndex = 0
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtAddress.Text = ""
        txtPhoneNum.Text = ""
        ' The birthday resets to the current date and time, and the sex resets to male, which
        ' GetObject stores as 0.
        dptBirthday.Value = Date.Now
        txtDiseaseDetail.Text = ""
        rdbMale.Checked = True
        rdbFemale.Checked = False
    End Sub

    ' ------ Get Object --
    Function GetObject() As Object
        Dim patient As New Patientt

        ' For a new patient, PatientId is left at its default value.
        If m_nCurrentPatientId > 0 Then ' Update
            patient.PatientId = m_nCurrentPatientId
        End If

        ' Each cbxTitle item is a row from the bound prefix table, and item 0 is its first column,
        ' the same column InitComboBox fills with 0 for the placeholder.
        patient.PrefixId = cbxTitle.SelectedItem(0)
        patient.IdCard = txtIdCard.Text
        patient.FirstName = txtFirstName.Text
        patient.LastName = txtLastName.Text

        ' Male is stored as 0 and any other choice as 1. ShowDataOnControl reads the value back as
        ' a Boolean, with False meaning male.
        If rdbMale.Checked = True Then ' เพศชาย
            patient.Sex = 0            ' false = 0
        Else                           ' เพศหญิง และ ไม่ระบุ 
            patient.Sex = 1            ' true = 1
        End If
        patient.Address = txtAddress.Text
        patient.Phone = txtPhoneNum.Text
        ' An index of -1 means no blood group was picked, which is stored as an empty string.
        ' Otherwise the value is one of O, A, B or AB.
        If cbxBlood.SelectedIndex = -1 Then
            patient.Blood = ""
        Else
            patient.Blood = CStr(cbxBlood.SelectedItem)
        End If
        patient.Disease = txtDiseaseDetail.Text
        patient.BirthDay = dptBirthday.Value

        Return patient
    End Function

    Function ExistUpdateIdCard(ByVal nPatientId As Integer) As Boolean
        ' The lookup uses the trimmed card number, while the length checks in UpdateData use the
        ' text as typed.
        If DataAccess.IsExistUpdatePatientIdCard(txtIdCard.Text.Trim, nPatientId) Then
            ' หาเลข IdCard นี้ ใน แถวที่ต้องการ update ==> True
            ' ไม่มี แถวที่ต้องการ updateก็จะ ==> False
            MessageBox.Show("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Returning False makes UpdateData exit without writing anything.
            txtIdCard.Focus()
            Return False  ' ไม่สามารถ update เป็นเลขบัตรประชาชนนี้ได้

        Else
            Return True   ' สามารถ update เป็นเลขบัตรประชาชนนี้ได้

        End If
    End Function

    Function ExistAddIdCard() As Boolean
        ' A True result means the card number is already on file, so the insert is refused.
        If DataAccess.IsExistAddPatientIdCard(txtIdCard.Text.Trim) Then
            ' หาเลข IdCard นี้ ใน แถวที่ต้องการ add ==> True
            MessageBox.Show("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtIdCard.Focus()
            Return False  ' ไม่สามารถเพิ่มด้วยเลขบัตรประชาชนนี้ได้
        Else
            Return True   ' สามารถเพิ่มด้วยเลขบัตรประชาชนนี้ได้
        End If
    End Function

    ' ------ Show Data On Controls ----
    Sub ShowDataOnControl(ByVal nPatientId As Integer)
        ' If no patient comes back for the id, the panel is cleared instead of filled.
        Dim patient As Patientt = DataAccess.GetPatient(nPatientId)
        Dim prefix As Prefix

        If Not IsNothing(patient) Then  ' = not be 'Nothing' 
            txtIdCard.Text = patient.IdCard
            ' The title is restored by looking up the prefix row and setting SelectedValue. This
            ' works because InitComboBox made PrefixId the ValueMember.
            prefix = DataAccess.GetPrefixByPrefixId(patient.PrefixId)
            cbxTitle.SelectedValue = prefix.PrefixId
            ' IndexOf returns -1 for a value not in the list, such as an empty string, which
            ' leaves the blood combo with no selection.
            cbxBlood.SelectedIndex = cbxBlood.Items.IndexOf(patient.Blood)
            txtFirstName.Text = patient.FirstName
            txtLastName.Text = patient.LastName
            ' Sex is compared as a Boolean here, so the 0 written by GetObject shows as male and 1
            ' shows as female.
            If (patient.Sex = False) Then
                rdbMale.Checked = True
            Else
                rdbFemale.Checked = True
            End If
            txtAddress.Text = patient.Address
            dptBirthday.Value = patient.BirthDay
            txtPhoneNum.Text = patient.Phone
            txtDiseaseDetail.Text = patient.Disease
        Else
            ClearData()

        End If
    End Sub

    ' Show data on listview
    Sub LoadPatientToListView()
        ' Rows are numbered by the current item count, so the first three rows show 1, 2 and 3.
        ' Tag holds PatientId, which the selection handler reads back.
        Dim ds As DataSet = DataAccess.GetPatient()
        Dim lstItem As ListViewItem
        LstPatient.Items.Clear()
        For Each dr As DataRow In ds.Tables(0).Rows
            ' The running number is converted to text for the item's first column.
            lstItem = New ListViewItem(LstPatient.Items.Count + 1)
            lstItem.SubItems.Add(dr("FirstName").ToString)
            lstItem.SubItems.Add(dr("LastName").ToString)
            lstItem.SubItems.Add(dr("Phone").ToString)
            lstItem.Tag = dr("PatientId")
            LstPatient.Items.Add(lstItem)
        Next
    End Sub

    ' ค้นหาเลขบัตรประชาชน
    Private Sub SearchPatientCode()     ' ให้คนไข้ ค้นเลขประชาชน มาแสดง
        Dim ds As DataSet
        Dim strSearchPatient As String = ""
        Dim dr As DataRow

        If txtSearch.Text.Trim <> "" Then
            ' Apostrophes are doubled so the typed text stays inside the N'...' literal; for
            ' example, O'Neil becomes O''Neil. An empty search box passes an empty string as the
            ' filter.
            strSearchPatient = String.Format(" WHERE PatientId LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If

        ' The filter is a raw WHERE clause that is handed to the data layer as text.
        ds = DataAccess.SearchPatientCode(strSearchPatient)
        LstPatient.Items.Clear()
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dr = ds.Tables(0).Rows(i)
            AddDataToListView(dr)
        Next
    End Sub

    ' ค้นหาชื่อ
    Private Sub SearchPatientName()     ' ให้คนไข้ ค้นชื่อ มาแสดง
        Dim ds As DataSet
        Dim strSearchPatient As String = ""
        Dim dr As DataRow

        If txtSearch.Text.Trim <> "" Then
            ' Same construction as SearchPatientCode, but the LIKE match is on FirstName, so any
            ' part of a first name matches.
            strSearchPatient = String.Format(" WHERE FirstName LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If

        ds = DataAccess.SearchPatientName(strSearchPatient)
        LstPatient.Items.Clear()
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dr = ds.Tables(0).Rows(i)
            AddDataToListView(dr)
        Next
    End Sub

    ''' <summary>
    ''' ConvertToString with a default of "" turns null columns into empty text.
    ''' LoadPatientToListView calls ToString directly instead.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        ' Numbering continues from the current item count, so callers clear the list first to
        ' restart the numbering at 1.
        Dim lstItem As New ListViewItem(LstPatient.Items.Count + 1)
        lstItem.SubItems.Add(DataManager.ConvertToString(dr("FirstName"), ""))
        lstItem.SubItems.Add(DataManager.ConvertToString(dr("LastName"), ""))
        lstItem.SubItems.Add(DataManager.ConvertToString(dr("Phone"), ""))
        lstItem.Tag = dr("PatientId")
        LstPatient.Items.Add(lstItem)
    End Sub


    ' Load Treatment By Patient Id
    Sub LoadTreatmentByPatientId(ByVal nPatientId As Integer)
        ' Each treatment row for the patient goes through AddToListTreatmentDate, which builds an
        ' item from the row.
        Dim ds As DataSet = DataAccess.GetTreatmentsByPatientId(nPatientId)
        For i = 0 To ds.Tables(0).Rows.Count - 1
            AddToListTreatmentDate(ds.Tables(0).Rows(i))
        Next
    End Sub
    Private Function AddToListTreatmentDate(ByVal dr As DataRow)
        ' The item text is the converted TreatmentDate, and Tag carries TreatmentId so a chosen
        ' date can be traced back to its treatment.
        Dim Item As New ListViewItem(Clinic.BLL.DataManager.ConvertToDateTime(dr("TreatmentDate")))

        Item.Tag = dr("TreatmentId")
        Return Item
    End Function

    ' ShowHisDateTreatment
    Public Sub ShowHisTreatmentOnControl(ByVal nTreatmentId As Integer)
        ' Prescription rows are handled first, then the treatment header row. If no header row
        ' exists, the panel is cleared.
        Dim ds As DataSet = DataAccess.GetPreScriptionByTreatmentId(nTreatmentId)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            ShowItemInListItem(ds.Tables(0).Rows(i))
        Next

        Dim dsTreatment As DataSet = DataAccess.GetTreatsByTreatmentId(nTreatmentId)
        Dim dr As DataRow
        If dsTreatment.Tables(0).Rows.Count > 0 Then
            dr = dsTreatment.Tables(0).Rows(0)
        Else
            ClearData()
        End If


    End Sub
    Private Sub ShowItemInListItem(ByVal dr As DataRow)

        ' ItemDesc becomes the item text and Qty a subitem, with null values defaulting to "" and
        ' 0.
        Dim lstItem As New ListViewItem(DataManager.ConvertToString(dr("ItemDesc"), ""))
        lstItem.SubItems.Add(DataManager.ConvertToInteger(dr("Qty"), 0))

    End Sub

    Private Sub LstPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPatient.SelectedIndexChanged
        If LstPatient.SelectedItems.Count > 0 Then
            ' Tag was set from the row's PatientId when the list was filled, so this sets the form
            ' into update mode for that patient.
            m_nCurrentPatientId = LstPatient.SelectedItems(0).Tag
            'Show Patient Data
            If m_nCurrentPatientId > 0 Then
                btnPrintCustCard.Enabled = False
            Else
                btnPrintCustCard.Enabled = True
            End If
            ' The panel is filled from the database rather than from the list columns, and then
            ' that patient's treatments are loaded.
            ShowDataOnControl(m_nCurrentPatientId)
            LoadTreatmentByPatientId(m_nCurrentPatientId)
            btnPrintCustCard.Enabled = True
        End If
    End Sub

    Sub LoadAppointments(ByVal nPatientId As Integer)
        Dim objDataVo As Appointment = DataAccess.GetAppByPatientId(nPatientId)

    End Sub

    Sub ContUserTypenable()

    End Sub


    '  ------ Click Delete ----
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()            ' Delete
    End Sub

    '  ------ Click Cancel -------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearData()             ' Clear Data
        txtIdCard.Select()

    End Sub

    '  ------ Click Save or Update ----
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The current id decides the path: above 0 edits the selected patient, otherwise a new one
        ' is added.
        If m_nCurrentPatientId > 0 Then
            UpdateData()                ' ถ้า > 0 ให้ Update
        Else
            SaveData()                 ' ไม่ > 0 ให้ Save()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Both this button and Enter in txtSearch search by first name.
        SearchPatientName()       ' Search Patient_FirstName
    End Sub

    Private Sub btnPrintCustCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCustCard.Click
        ' A card is printed only when a patient is selected; otherwise a warning is shown.
        If m_nCurrentPatientId > 0 Then

            PrintToCustCard(sender, e)

        Else
            MessageBox.Show("กรุณาเลือกรายชื่อบุคคลทางการทำการออกบัตร", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        If e.KeyCode = Keys.Enter Then
            SearchPatientName()
        End If
    End Sub

    Private Sub txtPhoneNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhoneNum.KeyPress
        ' Codes 48 to 57 are the digits 0 to 9 and pass untouched. Backspace (8) is allowed, and
        ' Enter (13) triggers the 10-digit length check. With exactly 10 characters, Enter falls
        ' through with Handled still False.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                If e.KeyChar = ChrW(13) Then
                    If (txtPhoneNum.Text.Length < 10) Then
                        MessageBox.Show("กรุณาใส่ตัวเลขให้ครบ 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPhoneNum.Select()
                        e.Handled = True
                    ElseIf (txtPhoneNum.Text.Length > 10) Then
                        MessageBox.Show("เบอร์มือถือไม่ควรเกิน 10 หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIdCard.Select()
                        e.Handled = True
                    End If
                Else
                    MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPhoneNum.Select()
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtMobile_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The first check rejects every non-digit key, and the last line undoes that rejection for
        ' Backspace so deleting still works.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Handled = True
        End If
        ' ลบ ตัวเลข ได้กด 'Back Space' เพื่อลบ
        If Asc(e.KeyChar) = 8 Then e.Handled = False
    End Sub

    Private Sub txtZipCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Same digit-only filter as txtMobile_KeyPress, with Backspace let through by the final
        ' line.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Handled = True
        End If

        ' ลบ ตัวเลข ได้กด 'Back Space' เพื่อลบ
        If Asc(e.KeyChar) = 8 Then e.Handled = False

    End Sub

    ''' <summary>
    ''' Raised by pdocPrintPatient.Print. The patient record is reread from the database for the
    ''' current id, while the code, name and mobile number come from the panel text boxes, so
    ''' unsaved edits appear on the card.
    ''' </summary>
    Private Sub pdocPrintPatient_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocPrintPatient.PrintPage
        Dim ptr As New PrintPatient
        ptr.Patient = DataAccess.GetPatient(m_nCurrentPatientId)

        ptr.CustCode = txtIdCard.Text
        ptr.FirstName = txtFirstName.Text
        ptr.LastName = txtLastName.Text
        ptr.Mobile = txtPhoneNum.Text

        ptr.Print_CustCard(e.Graphics)

    End Sub

    Private Sub PrintToCustCard(ByVal sender As Object, ByVal e As Object)
        ' The printer name is looked up under the key PrinterReceipt. An empty name means nothing
        ' is printed and no message is shown.
        Dim sPrinterName As String = DataAccess.GetPrinterByName("PrinterReceipt")
        If sPrinterName.Length = 0 Then
            Exit Sub
        End If

        pdocPrintPatient.PrinterSettings.PrinterName = sPrinterName
        ' Print raises pdocPrintPatient_PrintPage, which draws the card.
        pdocPrintPatient.Print()

    End Sub

    ''' <summary>
    ''' Raised by pdocPrintApp.Print. The appointment is read for the current patient, and the names
    ''' come from the panel.
    ''' </summary>
    Private Sub pdocPrintApp_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocPrintApp.PrintPage
        Dim app As New PrintAppointment
        app.App = DataAccess.GetAppByPatientId(m_nCurrentPatientId)
        app.FirstName = txtFirstName.Text
        app.LastName = txtLastName.Text
        app.Print_AppCard(e.Graphics)
    End Sub

    Private Sub PrintToAppCard(ByVal sender As Object, ByVal e As Object)
        ' Uses the same printer key and the same silent exit on an empty name as PrintToCustCard.
        Dim sPrinterName As String = DataAccess.GetPrinterByName("PrinterReceipt")
        If sPrinterName.Length = 0 Then
            Exit Sub
        End If

        pdocPrintApp.PrinterSettings.PrinterName = sPrinterName
        pdocPrintApp.Print()
    End Sub

    Private Sub txtIdCard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCard.KeyPress
        ' Only digits and Backspace are accepted, which is what the 13-digit length checks in
        ' SaveData and UpdateData rely on.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            ' ลบ ตัวเลข ได้กด 'Back Space' เพื่อลบ
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtIdCard.Select()
                e.Handled = True
            End If

        End If
    End Sub

    Private Sub InitComboBox()
        Dim ds As DataSet = DataAccess.GetPrefixDs()
        ' The placeholder row is filled by column position, with id 0 in the first column and an
        ' empty name in the second. The prefix query must therefore return PrefixId first, which
        ' is the column GetObject reads as item 0.
        Dim dr As DataRow = ds.Tables(0).NewRow
        dr(0) = 0
        dr(1) = ""
        ' Putting the placeholder at index 0 makes SelectedIndex 0 mean no title, which is the
        ' rule the save checks and ClearData depend on.
        ds.Tables(0).Rows.InsertAt(dr, 0)
        Me.cbxTitle.DataSource = ds.Tables(0).Copy
        Me.cbxTitle.DisplayMember = "PrefixName"
        Me.cbxTitle.ValueMember = "PrefixId"

        ' AddRange appends items, so the four blood groups appear once only because this method
        ' runs once, from the Load handler.
        cbxBlood.Items.AddRange(New String() {"O", "A", "B", "AB"})

    End Sub

    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstName.KeyPress
        ' Each typed character is tested alone, so digits are blocked while letters, spaces and
        ' Thai characters pass.
        If System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9]+$") Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLastName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged

    End Sub

    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        ' Same digit block as txtFirstName_KeyPress, applied to the last name.
        If System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9]+$") Then
            e.Handled = True
        End If
    End Sub

End Class
