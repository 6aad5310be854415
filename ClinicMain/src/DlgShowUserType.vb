' Lets the user pick a user type from a database-backed list and returns the choice through shared
' fields read after the dialog closes. Loading fills the list with one item per row, keeping the
' id in each item's Tag. Selecting an item re-reads that id and stores the record's id and name,
' or zeroes the id when no record is found. Submit closes with OK only for a non-zero id, and
' Cancel zeroes the id before closing.
Option Explicit On
Imports Clinic.BLL
Imports Clinic.Data

Public Class DlgShowUserType
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Shared across instances; zero is the "nothing chosen" value that submit rejects.
    ''' </summary>
    Public Shared m_nCurrentUserTypeId As Integer
    Public Shared m_sUserTypeName As String

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If (IsNothing(m_pDataAccess)) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Public Property UserTypeId() As Integer
        Get
            If (IsNothing(m_nCurrentUserTypeId)) Then
                Return 0
            End If
            Return m_nCurrentUserTypeId
        End Get
        Set(ByVal value As Integer)
            If Not (IsNothing(m_nCurrentUserTypeId)) Then
                m_nCurrentUserTypeId = value
            End If
        End Set
    End Property

    Public Property UserTypeName() As String
        Get
            If (IsNothing(m_sUserTypeName)) Then
                Return ""
            End If
            Return m_sUserTypeName
        End Get
        Set(ByVal value As String)
            m_sUserTypeName = value
        End Set
    End Property

    Private Sub DlgShowUserType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadUserTypeData()
    End Sub

    Public Sub ShowOnControls(ByVal nUserTypeId As Integer)
        ' The stored id is replaced by the record's own id, so a Tag id with no matching record
        ' ends as zero.
        Dim item As UserType = DataAccess.GetByUserTypeId(nUserTypeId)
        If Not (IsNothing(item)) Then
            m_nCurrentUserTypeId = item.UserTypeId
            m_sUserTypeName = item.UserTypeName
        Else
            ClearData()
        End If
    End Sub

    Public Sub ClearData()
        ' Only the id is reset; the name keeps its last value, and submit tests the id alone.
        m_nCurrentUserTypeId = 0
    End Sub

    Public Sub LoadUserTypeData()
        Dim pData As DataSet
        pData = DataAccess.GetUserType()
        LstUserType.Items.Clear()
        ' Only the first table is read, and it must have UserTypeName and UserTypeId columns.
        For Each row As DataRow In pData.Tables(0).Rows
            Dim item As ListViewItem = New ListViewItem(row("UserTypeName").ToString())
            item.Tag = row("UserTypeId")
            LstUserType.Items.Add(item)
        Next
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If (m_nCurrentUserTypeId = 0) Then
            MessageBox.Show("คุณยังไม่ได้เลือกข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCencel.Click
        ' Zeroing the id first means a caller reading the shared field after Cancel sees no
        ' choice.
        ClearData()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub LstUserType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUserType.SelectedIndexChanged
        If LstUserType.SelectedItems.Count > 0 Then
            m_nCurrentUserTypeId = CInt(LstUserType.SelectedItems.Item(0).Tag)
            ShowOnControls(m_nCurrentUserTypeId)
        End If
    End Sub

    Private Sub LstUserType_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUserType.DoubleClick
        ' Goes through the submit check, so a double-click confirms only a found selection.
        btnSubmit_Click(sender, e)
    End Sub

End Class
