' Lets the user pick a prefix from a database-backed list and returns the choice through shared
' fields. On load, each prefix row becomes a list item whose Tag holds its id. Selecting an item
' looks that id up again and stores the record's id and name, or clears both when nothing is
' found. Submit, by button or double-click, closes with OK only when the id is non-zero.
Option Explicit On
Imports Clinic.BLL
Imports Clinic.Data

Public Class DlgShowTitle
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Shared, so the choice stays readable after the dialog closes; zero means nothing is chosen.
    ''' </summary>
    Public Shared m_nCurrentPrefixId As Integer
    Public Shared m_sPrefixName As String

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Created on first use and reused for every later query.
            If (IsNothing(m_pDataAccess)) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Public Property PrefixId() As Integer
        Get
            If (IsNothing(m_nCurrentPrefixId)) Then
                Return 0
            End If
            Return m_nCurrentPrefixId
        End Get
        Set(ByVal value As Integer)
            If Not (IsNothing(m_nCurrentPrefixId)) Then
                m_nCurrentPrefixId = value
            End If
        End Set
    End Property

    Public Property PrefixName() As String
        Get
            If (IsNothing(m_sPrefixName)) Then
                Return ""
            End If
            Return m_sPrefixName
        End Get
        Set(ByVal value As String)
            m_sPrefixName = value
        End Set
    End Property

    Private Sub DlgShowTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTitleData()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' ClearData and a failed lookup both leave zero, so this stops the dialog closing without
        ' a found record.
        If (m_nCurrentPrefixId = 0) Then
            MessageBox.Show("คุณยังไม่ได้เลือกข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Setting DialogResult closes a modal form and returns OK to the ShowDialog caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Public Sub ClearData()
        m_nCurrentPrefixId = 0
        m_sPrefixName = ""
    End Sub

    Public Sub LoadTitleData()
        Dim pData As DataSet
        pData = DataAccess.GetPrefixDs()
        LstTitle.Items.Clear()
        ' Only the first table is read, and it must have PrefixName and PrefixId columns.
        For Each row As DataRow In pData.Tables(0).Rows
            Dim item As ListViewItem = New ListViewItem(row("PrefixName").ToString())
            item.Tag = row("PrefixId")
            LstTitle.Items.Add(item)
        Next
    End Sub

    Public Sub ShowOnControls(ByVal nPrefixId As Integer)
        Dim oItem As Prefix = DataAccess.GetPrefixByPrefixId(nPrefixId)
        If Not (IsNothing(oItem)) Then
            m_nCurrentPrefixId = oItem.PrefixId
            m_sPrefixName = oItem.PrefixName
        Else
            ClearData()
        End If
    End Sub

    Private Sub LstTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTitle.SelectedIndexChanged
        ' The event also fires when the selection is removed; the stored choice is then kept.
        If LstTitle.SelectedItems.Count > 0 Then
            m_nCurrentPrefixId = CInt(LstTitle.SelectedItems.Item(0).Tag)
            ShowOnControls(m_nCurrentPrefixId)
        End If
    End Sub

    Private Sub LstTitle_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTitle.DoubleClick
        btnSubmit_Click(sender, e)
    End Sub
End Class
