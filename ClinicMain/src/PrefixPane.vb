' Lets the user maintain a list of name prefixes with a list view and one text box, adding,
' renaming, deleting and searching records through a lazily created SqlDataAccess. Loading fills
' the list with one item per row and stores each PrefixId in the item's Tag. Selecting an item
' copies that id into m_nCurrentPrefixId and shows its name. That shared id decides what Save
' does: above zero it updates that record, and zero adds a new one. After each successful add,
' update or delete, ClearData resets the id to zero so the next save adds again.
Imports Clinic.BLL
Public Class PrefixPane

    Private m_pDataAccess As Data.SqlDataAccess
    ''' <summary>
    ''' Id of the selected prefix, or 0 when none is selected; the selection handler sets it,
    ''' ClearData resets it, and it steers btnSave_Click and DeleteData.
    ''' </summary>
    Private m_nCurrentPrefixId As Integer

    Private ReadOnly Property DataAccess() As Data.SqlDataAccess
        Get
            ' The connection object is created on first use only, and the same instance then
            ' serves every later call in this pane.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New Data.SqlDataAccess(Data.GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Private Sub TitlePane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPrefixName.Select()
        LoadPrefix()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearData()
        txtPrefixName.Select()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' For example, selecting an item whose Tag is 5 sets the id to 5, so saving renames record
        ' 5; after Cancel the id is 0 and saving adds a new record.
        If m_nCurrentPrefixId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchPrefixName()
    End Sub

    Private Sub LstPrefix_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPrefix.SelectedIndexChanged
        If LstPrefix.SelectedItems.Count > 0 Then
            ' The Tag holds the PrefixId column value set in AddToListView or AddDataToListView,
            ' and CInt converts it from the boxed database value.
            m_nCurrentPrefixId = CInt(LstPrefix.SelectedItems(0).Tag)
            ShowDataToControls(m_nCurrentPrefixId)
        End If
    End Sub

    Private Sub LstPrefix_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstPrefix.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            DeleteData()
        End If
    End Sub

    Public Sub ClearData()
        m_nCurrentPrefixId = 0
        txtPrefixName.Text = ""
    End Sub

    Public Sub SaveData()
        ' An empty name stops the add before any database call, and the duplicate check that
        ' follows refuses a name already stored.
        If txtPrefixName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูล", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If Not ExistPrefixName() Then
            Exit Sub
        End If
        Dim pPre As New Prefix
        pPre = GetObjectForSave()
        DataAccess.AddPrefix(pPre)
        MessageBox.Show("บันทึกข้อเรียบร้อย", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is reloaded from the database so the new row appears with the PrefixId the
        ' database gave it.
        LoadPrefix()
        txtPrefixName.Select()
        ClearData()

    End Sub

    Public Sub UpdateData()
        ' This checks the list's selection rather than the id field, so an update needs a
        ' highlighted item.
        If LstPrefix.SelectedItems.Count = 0 Then
            MessageBox.Show("กรุณาเลือกรายการที่ต้องการแก้ไข", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If txtPrefixName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูล", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPrefixName.Select()
            Exit Sub
        End If

        Dim pPre As New Prefix
        pPre = GetObjectForUpdate()
        If Not ExistPrefixName() Then
            Exit Sub
        End If
        DataAccess.UpdatePrefix(pPre)
        MessageBox.Show("ทำการแก้ไขข้อมูลเรียบร้อย", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        LoadPrefix()

        ClearData()
        txtPrefixName.Select()

    End Sub

    Public Sub DeleteData()
        ' Zero means nothing is selected, as after ClearData or a fresh load.
        If m_nCurrentPrefixId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการที่ต้องการลบ", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If MessageBox.Show("คุณแน่ใจว่าต้องการลบ", "ผลการทำงาน", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
            ' A returned count above zero is taken as success, and the matching item is then
            ' removed from the list directly instead of reloading all rows.
            If DataAccess.DeletePrefixByPrefixId(m_nCurrentPrefixId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If LstPrefix.SelectedItems.Count > 0 Then
                    LstPrefix.Items.Remove(LstPrefix.SelectedItems(0))
                End If
                ClearData()
                txtPrefixName.Select()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "ผลการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Public Sub LoadPrefix()
        ' Only the first table of the returned DataSet is read, and an empty table leaves the list
        ' empty.
        Dim pDs As DataSet = DataAccess.GetPrefixDs() 'เอาดาต้าเข้าเซ็ทของเรา
        LstPrefix.Items.Clear() 'เคลียร์อีทเทมของเราก่อน
        For i As Integer = 0 To pDs.Tables(0).Rows.Count - 1 'ลูปเพื่อ ดึงแถวข้อมูลที่ละ แถว
            AddToListView(pDs.Tables(0).Rows(i))
        Next
    End Sub

    Public Sub AddToListView(ByVal dr As DataRow)
        Dim li As New ListViewItem(DataManager.ConvertToString(dr("PrefixName"), "")) 'ตัวที่ สองเป็น ค่าที่ถ้าไมมีให้หยอดค่านี้เข้าไป
        li.Tag = dr("PrefixId")
        LstPrefix.Items.Add(li)
    End Sub

    Public Function GetObjectForSave() As Prefix
        Dim pPre As New Prefix
        pPre.PrefixName = txtPrefixName.Text
        Return pPre 'ส่งคืนกลับ
    End Function

    Public Function GetObjectForUpdate() As Prefix
        Dim pPre As New Prefix
        pPre.PrefixId = m_nCurrentPrefixId
        pPre.PrefixName = txtPrefixName.Text
        Return pPre 'ส่งคืนกลับ
    End Function

    Public Sub ShowDataToControls(ByVal nPrefixId As Integer) 'เมื่อเราเลือกจาก listview เพื่อ แก้ไข ให้โผล่มาในกล่อง บนขวา
        ' The record is looked up by m_nCurrentPrefixId, which the selection handler sets to the
        ' same value just before calling; if no record is found, the box is cleared and the id is
        ' reset to 0.
        Dim pPre As Prefix = DataAccess.GetPrefixByPrefixId(m_nCurrentPrefixId)
        If Not IsNothing(pPre) Then 'เช็คก่อนว่า ว่าง หรือ ไม่
            txtPrefixName.Text = pPre.PrefixName
        Else
            ClearData()
        End If
    End Sub

    Public Function ExistPrefixName() As Boolean
        ' This returns True when the trimmed name is not yet stored, so callers go on only on
        ' True; on a clash it warns and puts focus back in the name box.
        If DataAccess.IsExistPrefixName(txtPrefixName.Text.Trim()) Then
            MessageBox.Show("ชื่อนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPrefixName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub SearchPrefixName()
        Dim sqlWhere As String = ""
        ' Blank search text leaves the filter empty, and the list is refilled from whatever the
        ' data access call returns for it.
        If txtSearch.Text.Trim() <> "" Then
            ' Each single quote is doubled so the search text stays inside the N'...' literal, and
            ' the % on both sides matches the text anywhere in PrefixName; for example, "Mr" finds
            ' any name containing "Mr".
            sqlWhere = String.Format(" WHERE PrefixName LIKE N'%{0}%' ",
                                     txtSearch.Text.Trim().Replace("'", "''"))
        End If

        Dim pDs As DataSet = Me.DataAccess.SearchPrefixName(sqlWhere)

        LstPrefix.Items.Clear()
        For i As Integer = 0 To pDs.Tables(0).Rows.Count - 1
            AddDataToListView(pDs.Tables(0).Rows(i))
        Next
    End Sub

    Private Sub AddDataToListView(ByVal dr As DataRow)
        ' Items are built the same way as in AddToListView, so selection and delete work the same
        ' after a search.
        Dim li As New ListViewItem(DataManager.ConvertToString(dr("PrefixName"), ""))
        li.Tag = dr("PrefixId")
        LstPrefix.Items.Add(li)
    End Sub

    Private Sub txtPrefixName_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPrefixName.KeyUp
        ' Pressing Enter in the name box runs the same add-or-update choice as the Save button.
        If e.KeyCode = Keys.Enter Then
            btnSave_Click(sender, e)
        End If
    End Sub

    Private Sub txtSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyUp
        ' Pressing Enter in the search box runs the same filtered reload as the Search button.
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub
End Class
