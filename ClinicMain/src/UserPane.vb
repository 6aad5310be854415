Imports Clinic.Data
Imports Clinic.BLL
Public Class UserPane
   

#Region "Member Variable"
    Private m_pDataAccess As SqlDataAccess
    Private m_nCurrentUserId As Integer
    Private m_nCurrentPrefixId As Integer
    Private m_nCurrentUserTypeId As Integer
#End Region

#Region "Private Peoperties"
    ''' <summary>
    '''     Gets the data for user data
    ''' </summary>
    ''' <value> A SqlDataAccess. </value>
    ''' <remarks></remarks>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property
#End Region

#Region "Event"

    ''' <summary>
    '''     Event when user control is load
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub UserPane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFirtName.Select()
        txtFirtName.Focus()
        LoadUserData()
        InitComboBox()
    End Sub
    ''' <summary>
    '''     Event when user data is select from list view
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub LstUserData_SelectedIndexChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles LstUserData.SelectedIndexChanged
        If LstUserData.SelectedItems.Count > 0 Then
            m_nCurrentUserId = CInt(LstUserData.SelectedItems(0).Tag)

            ShowDataOnControl(m_nCurrentUserId)
        End If
    End Sub
    ''' <summary>
    '''     Delete data in database
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub
    ''' <summary>
    '''     Check to save or update data
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If m_nCurrentUserId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub
    ''' <summary>
    '''     Cancel the changes and clear the controls.
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearData()
    End Sub
    ''' <summary>
    '''     Search data if have item in txtSearch
    ''' </summary>
    ''' <param name="sender"> The source of the event. </param>
    ''' <param name="e">      Event information to send to registered event handlers. </param>
    ''' <remarks></remarks>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        If (rdbName.Checked) Then
            SearchName()
        ElseIf (rdbUserName.Checked) Then
            SearchUserName()
        Else
            MessageBox.Show("คุณไม่ได้เลือกเงื่อนไขในการค้นหา", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtSearch.Select()
        End If
    End Sub


#End Region

#Region "SaveData"
    ''' <summary>
    '''     Save user to database.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveData()
        If txtFirtName.Text = "" Or txtLastName.Text = "" Or txtUserName.Text = "" Or _
            txtPassword.Text = "" Or txtAddress.Text = "" Or cbxPrefix.SelectedIndex <= 0 Or cbxUserType.SelectedIndex <= 0 Then

            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", _
                          MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Not ExistUserName() Then
            Return
        End If
        If Not ExistIdCard() Then
            Return
        End If
        Dim pUser As User = New User
        pUser.PrefixId = CInt(cbxPrefix.SelectedValue)
        pUser.UserTypeId = CInt(cbxUserType.SelectedValue)
        pUser.FirstName = txtFirtName.Text
        pUser.LastName = txtLastName.Text
        pUser.UserName = txtUserName.Text
        pUser.Password = txtPassword.Text
        pUser.Address = txtAddress.Text
        pUser.License = txtLicence.Text
        pUser.IdCard = txtIdCard.Text

        DataAccess.AddUser(pUser)
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        LoadUserData()
        ClearData()
    End Sub
#End Region

#Region "UpdateData"
    ''' <summary>
    ''' UPDATE user data in database for select idex in gridview
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateData()
        If LstUserData.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtFirtName.Text = "" Or txtLastName.Text = "" Or txtUserName.Text = "" Or _
            txtPassword.Text = "" Or txtAddress.Text = "" Or cbxPrefix.SelectedIndex <= 0 Or cbxUserType.SelectedIndex <= 0 Then

            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", _
                         MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFirtName.Select()
            Return
        End If
        Dim resultIdcard As Boolean = DataAccess.IsExistUpdateUserIdCard(txtIdCard.Text, m_nCurrentUserId)
        If resultIdcard = True Then
            MessageBox.Show("เลขบัตรประชาชนมีผู้ใช้ไปแล้ว กรุณาลองใหม่", "แจ้งเตือน", _
             MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Exit Sub
        End If
        Dim pUser As User = New User
        pUser.UserId = m_nCurrentUserId
        pUser.PrefixId = CInt(cbxPrefix.SelectedValue)
        pUser.UserTypeId = CInt(cbxUserType.SelectedValue)
        pUser.FirstName = txtFirtName.Text
        pUser.LastName = txtLastName.Text
        pUser.UserName = txtUserName.Text
        pUser.Password = txtPassword.Text
        pUser.Address = txtAddress.Text
        pUser.License = txtLicence.Text
        pUser.IdCard = txtIdCard.Text
        DataAccess.UpdateUser(pUser)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        LoadUserData()
        ClearData()
    End Sub
#End Region

#Region "DeleteData"
    ''' <summary>
    ''' DELETE a data from database same update
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteData()
        If (m_nCurrentUserId = 0) Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If (MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", _
                            MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK) Then
            If (DataAccess.DeleteUser(DataManager.ConvertToInteger(m_nCurrentUserId)) > 0) Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadUserData()
                ClearData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub
#End Region

#Region "ClearData"
    ''' <summary>
    ''' CLEAR all values from controls and member variable and set default value
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearData()
        m_nCurrentUserId = 0
        cbxPrefix.SelectedIndex = 0
        cbxUserType.SelectedIndex = 0
        txtFirtName.Text = ""
        txtLastName.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtAddress.Text = ""
        txtLicence.Text = ""
        txtIdCard.Text = ""
        txtFirtName.Select()
    End Sub
#End Region

#Region "LoadUserData"
    ''' <summary>
    ''' LOAD user data list in ListView control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadUserData()
        Dim ds As DataSet = DataAccess.GetUserDs()
        LstUserData.Items.Clear()
        Dim item As ListViewItem
        For Each dr As DataRow In ds.Tables(0).Rows
            item = New ListViewItem(dr("FirstName").ToString)
            item.SubItems.Add(dr("LastName").ToString)
            item.SubItems.Add(dr("UserName").ToString)
            item.Tag = dr("UserId")
            Me.LstUserData.Items.Add(item)
        Next
    End Sub
#End Region

#Region "ShowDataOnControl"
    ''' <summary>
    ''' SHOW data on controls for select item
    ''' </summary>
    ''' <param name="nUserId">User Id in database</param>
    ''' <remarks></remarks>
    Public Sub ShowDataOnControl(ByVal nUserId As Integer)
        Dim user As User = DataAccess.GetUserByUserId(nUserId)

        If Not IsNothing(user) Then
            Dim prefix As Prefix = DataAccess.GetPrefixByPrefixId(user.PrefixId)
            Dim userType As UserType = DataAccess.GetByUserTypeId(user.UserTypeId)
            cbxPrefix.SelectedValue = prefix.PrefixId
            cbxUserType.SelectedValue = userType.UserTypeId

            m_nCurrentPrefixId = prefix.PrefixId
            m_nCurrentUserTypeId = userType.UserTypeId

            txtFirtName.Text = user.FirstName
            txtLastName.Text = user.LastName
            txtUserName.Text = user.UserName
            txtPassword.Text = user.Password
            txtAddress.Text = user.Address
            txtIdCard.Text = user.IdCard
            txtLicence.Text = user.License
        Else
            ClearData()
        End If
    End Sub
#End Region

#Region " ExistUserName "
    ''' <summary>
    '''   Check if already exist user-name in database.
    ''' </summary>
    ''' <returns> False if exist, True if not exist. </returns>
    ''' <remarks></remarks>
    Public Function ExistUserName() As Boolean
        If (DataAccess.IsExistUserName(txtUserName.Text.Trim)) Then
            MessageBox.Show("ชื่อนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtUserName.Focus()
            Return False
        End If
        Return True
    End Function
#End Region
#Region "ExistIDCARD "
    ''' <summary>
    '''   Check if already exist id card in database.
    ''' </summary>
    ''' <returns> False if exist, True if not exist. </returns>
    ''' <remarks></remarks>
    Public Function ExistIdCard() As Boolean
        If (DataAccess.IsExistUserIdCard(txtIdCard.Text.Trim)) Then
            MessageBox.Show("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtIdCard.Focus()
            Return False
        End If
        Return True
    End Function
#End Region

#Region "SearchName"
    ''' <summary>
    ''' SEARCH data from database in detail 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchName()
        Dim ds As DataSet
        Dim Where As String = ""
        If txtSearch.Text.Trim <> "" Then
            Where = String.Format(" WHERE FirstName LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If

        ds = DataAccess.SearchName(Where)
        LstUserData.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddDataToListView(ds.Tables(0).Rows(i))
        Next
    End Sub
#End Region


#Region "SearchUserName"
    ''' <summary>
    ''' SEARCH data from database in detail 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchUserName()

        Dim ds As DataSet
        Dim Where As String = ""
        If txtSearch.Text.Trim <> "" Then
            Where = String.Format(" WHERE UserName LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If

        ds = DataAccess.SearchUserName(Where)
        LstUserData.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddDataToListView(ds.Tables(0).Rows(i))
        Next
    End Sub
#End Region
#Region "AddDataToListView"
    ''' <summary>
    '''   Add data from data row to listview.
    ''' </summary>
    ''' <param name="dr"> The data-row. </param>
    ''' <remarks></remarks>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim item As ListViewItem = New _
                ListViewItem(DataManager.ConvertToString(dr("FirstName"), ""))
        item.SubItems.Add(DataManager.ConvertToString(dr("LastName"), ""))
        item.SubItems.Add(DataManager.ConvertToString(dr("UserName"), ""))
        item.Tag = dr("UserId")
        LstUserData.Items.Add(item)
    End Sub
#End Region

#Region "InitComboBox"
    ''' <summary>
    ''' SHOW type of prefix and display at ComboBox
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitComboBox()

        Dim ds As DataSet = DataAccess.GetPrefixDs
        Dim dr As DataRow = ds.Tables(0).NewRow()
        dr(0) = 0
        dr(1) = "--เลือกคำนำหน้าชื่อ--"
        ds.Tables(0).Rows.InsertAt(dr, 0)

        Me.cbxPrefix.DataSource = ds.Tables(0).Copy
        Me.cbxPrefix.DisplayMember = "PrefixName"
        Me.cbxPrefix.ValueMember = "PrefixId"

        Dim dsUserType As DataSet = DataAccess.GetUserType
        Dim UserTypeRow As DataRow = dsUserType.Tables(0).NewRow
        UserTypeRow(0) = 0
        UserTypeRow(1) = "--เลือกสิทธิการใช้งาน--"
        dsUserType.Tables(0).Rows.InsertAt(UserTypeRow, 0)

        Me.cbxUserType.DataSource = dsUserType.Tables(0).Copy
        Me.cbxUserType.DisplayMember = "UserTypeName"
        Me.cbxUserType.ValueMember = "UserTypeId"
    End Sub
#End Region


#Region "KeyEvent"

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub txtIdCard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCard.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                MessageBox.Show("กรุณาใส่ตัวเลขเท่านั้น", "แจ้งเตือน", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtIdCard.Select()
                e.Handled = True
            End If
        End If
    End Sub

  
    Private Sub txtFirtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirtName.KeyPress
        If Not Char.IsLetter(e.KeyChar) And Not e.KeyChar = "." And _
                                Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        If Not Char.IsLetter(e.KeyChar) And Not e.KeyChar = "." And _
                              Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

#End Region

End Class
