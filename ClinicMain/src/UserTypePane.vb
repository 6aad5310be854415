''' <summary>
''' A Windows Forms pane that lists, adds, renames and deletes user-type records through a
''' Data.SqlDataAccess created on first use. The list view shows each record's name as its text and
''' keeps its id in Tag. Selecting a row copies that id into m_nCurrentUserTypeId and fills the name
''' box. Save inserts a record when that id is 0 and updates it otherwise, and each successful add,
''' update or delete ends in ClearData, which resets the id to 0. Add and update reload the whole
''' list from the database, while delete only removes the selected row from the list.
''' </summary>
Public Class UserTypePane
    Inherits System.Windows.Forms.UserControl

    Private m_pDataAccess As Data.SqlDataAccess
    ''' <summary>
    ''' Built on first access from GlobalData.ConnectionString, then reused for every later call.
    ''' </summary>
    Private ReadOnly Property DataAccess() As Data.SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New Data.SqlDataAccess(Data.GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property
    ''' <summary>
    ''' A value of 0 means no record is selected, so Save inserts; positive values come from a list
    ''' item's Tag.
    ''' </summary>
    Private m_nCurrentUserTypeId As Integer

#Region "<User interface>"
    Private Sub UserTypePane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtUserTypeName.Select()
        Me.LoadUserTypeData()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Me.DeleteData()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If m_nCurrentUserTypeId > 0 Then
            Me.UpdateData()
        Else
            Me.SaveData()
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.ClearData()
        Me.txtUserTypeName.Select()
    End Sub

#End Region

#Region "<Clear data>"
    Public Sub ClearData()
        m_nCurrentUserTypeId = 0
        txtUserTypeName.Text = ""
        txtUserTypeName.Select()
    End Sub

#End Region

#Region "<Save data>"
    Public Sub SaveData()
        Me.ValidateSaveData()
        ' ValidateSaveData only shows the message, and its Exit Sub leaves just that method. This
        ' check is what actually stops an empty name from being saved.
        If txtUserTypeName.Text = "" Then Exit Sub
        Dim nNewId As Integer
        Dim pNewUserType As New BLL.UserType
        pNewUserType.UserTypeName = txtUserTypeName.Text
        nNewId = DataAccess.AddUserType(pNewUserType)
        ' A result above 0 is taken as the new id and counts as success. A result of 0 or less
        ' shows a failure box and keeps the typed name so the user can retry.
        If nNewId > 0 Then
            MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LoadUserTypeData()
            Me.ClearData()
        Else
            MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region "<Update data>"
    Public Sub UpdateData()
        Me.ValidateUpdateData()
        ' This repeats the checks in ValidateUpdateData, which shows messages but cannot stop this
        ' method by itself.
        If LstUserTypeData.SelectedItems.Count = 0 OrElse txtUserTypeName.Text = "" Then Exit Sub
        Dim pUserType As New BLL.UserType
        pUserType.UserTypeId = m_nCurrentUserTypeId
        pUserType.UserTypeName = txtUserTypeName.Text
        ' The update result is not read, so the success message and reload follow whatever the
        ' call returns.
        DataAccess.UpdateUserType(pUserType)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.LoadUserTypeData()
        Me.ClearData()
    End Sub

#End Region

#Region "<Delete data>"
    Public Sub DeleteData()
        If LstUserTypeData.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการลบก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtUserTypeName.Select()
            Exit Sub
        End If
        If MessageBox.Show("คุณแน่ใจหรือไม่ว่าต้องการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            ' The id comes from the last selection change, not from the selected item's Tag at
            ' this moment.
            Dim nResult As Integer = DataAccess.DeleteUserType(m_nCurrentUserTypeId)
            If nResult > 0 Then
                MessageBox.Show("ลบข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Only the local row is removed, with no reload. A result of 0 or less leaves the
                ' list and the form unchanged without any message.
                Me.LstUserTypeData.Items.Remove(Me.LstUserTypeData.SelectedItems(0))
                Me.ClearData()
            End If
        End If
    End Sub

#End Region

#Region "<Load data>"
    Public Sub LoadUserTypeData()
        Dim pDs As DataSet = DataAccess.GetUserType
        ' Clearing before refilling keeps rows from being duplicated, and it also drops the
        ' current selection.
        Me.LstUserTypeData.Items.Clear()
        For Each pRowResult As DataRow In pDs.Tables(0).Rows
            Dim pItem As New ListViewItem(pRowResult("UserTypeName").ToString)
            ' Tag keeps the raw column value, and the selection handler converts it with CInt.
            pItem.Tag = pRowResult("UserTypeId")
            Me.LstUserTypeData.Items.Add(pItem)
        Next
    End Sub

#End Region

#Region "<Show data on controls>"
    Public Sub ShowOnControls(ByVal nUserTypeId As Integer)
        Dim pResult As BLL.UserType = DataAccess.GetByUserTypeId(nUserTypeId)
        ' When the lookup returns Nothing, ClearData runs, so the id goes back to 0 and a later
        ' Save would insert.
        If Not IsNothing(pResult) Then
            txtUserTypeName.Text = pResult.UserTypeName
        Else
            Me.ClearData()
        End If
    End Sub

#End Region

#Region "<Validate save data>"
    Public Sub ValidateSaveData()
        If txtUserTypeName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtUserTypeName.Select()
            Exit Sub
        End If
    End Sub

#End Region

#Region "<Validate update data>"
    ''' <summary>
    ''' Only the first failing condition shows a message, because each branch exits.
    ''' </summary>
    Public Sub ValidateUpdateData()
        If LstUserTypeData.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtUserTypeName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtUserTypeName.Select()
            Exit Sub
        End If
    End Sub

#End Region

    Private Sub LstUserTypeData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUserTypeData.SelectedIndexChanged
        ' Deselecting also raises this event with no selected items, and in that case the current
        ' id is left as it was.
        If LstUserTypeData.SelectedItems.Count > 0 Then
            m_nCurrentUserTypeId = CInt(LstUserTypeData.SelectedItems(0).Tag)
            Me.ShowOnControls(m_nCurrentUserTypeId)
        End If
    End Sub
End Class
