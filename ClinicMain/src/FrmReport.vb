' Shows a list of reports and, when one is picked, places the matching report panel inside
' pnlReport. The list is filled on load from one of two name queries, chosen by the user type in
' GlobalData, and each item's Tag carries its report id. Selecting an item looks the report up by
' that id and swaps in a panel taken from a lazily built property. Each panel type is therefore
' created once per form and keeps its state between selections. Closing the form disposes any
' panels that were built and clears their fields so that they would be rebuilt.
Imports Clinic.Data

Public Class FrmReport

    ''' <summary>
    ''' Created on first use by the DataAccess property and shared by the list load and the report
    ''' lookup.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Each panel field stays Nothing until its property is first read, and FrmReport_FormClosed
    ''' resets it to Nothing.
    ''' </summary>
    Private m_pReportAppointments As ReportAppointments

    Private m_pPatient As ReportPatient
    Private m_pSaleAll As ReportSaleAll
    Private m_pSaleAllGrap As ReportByYearGraph
    Private m_pSaleByDay As ReportSaleByDay

    Public Property DataAccess() As SqlDataAccess
        Get
            ' Builds the data access from the global connection string on the first read and
            ' returns the same instance after that.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
        Set(ByVal value As SqlDataAccess)

        End Set
    End Property

    ''' <summary>
    ''' The first read creates the panel, makes it fill its parent and gives it a transparent
    ''' background. Later reads return the same instance, so criteria entered in it survive
    ''' switching to another report and back. The four properties below follow the same pattern.
    ''' </summary>
    Public ReadOnly Property ReportApp() As ReportAppointments
        Get
            If IsNothing(m_pReportAppointments) Then
                m_pReportAppointments = New ReportAppointments()
                m_pReportAppointments.Dock = DockStyle.Fill
                m_pReportAppointments.BringToFront()
                m_pReportAppointments.BackColor = Color.Transparent
            End If
            Return m_pReportAppointments
        End Get
    End Property

    Public ReadOnly Property ReportPatient() As ReportPatient
        Get
            If IsNothing(m_pPatient) Then
                m_pPatient = New ReportPatient()
                m_pPatient.Dock = DockStyle.Fill
                m_pPatient.BringToFront()
                m_pPatient.BackColor = Color.Transparent
            End If
            Return m_pPatient
        End Get
    End Property

    Public ReadOnly Property ReportSaleAll() As ReportSaleAll
        Get
            If IsNothing(m_pSaleAll) Then
                m_pSaleAll = New ReportSaleAll()
                m_pSaleAll.Dock = DockStyle.Fill
                m_pSaleAll.BringToFront()
                m_pSaleAll.BackColor = Color.Transparent
            End If
            Return m_pSaleAll
        End Get
    End Property

    Public ReadOnly Property ReportSaleAllGrap() As ReportByYearGraph
        Get
            If IsNothing(m_pSaleAllGrap) Then
                m_pSaleAllGrap = New ReportByYearGraph()
                m_pSaleAllGrap.Dock = DockStyle.Fill
                m_pSaleAllGrap.BringToFront()
                m_pSaleAllGrap.BackColor = Color.Transparent
            End If
            Return m_pSaleAllGrap
        End Get
    End Property

    Public ReadOnly Property ReportSaleByDay() As ReportSaleByDay
        Get
            If IsNothing(m_pSaleByDay) Then
                m_pSaleByDay = New ReportSaleByDay()
                m_pSaleByDay.Dock = DockStyle.Fill
                m_pSaleByDay.BringToFront()
                m_pSaleByDay.BackColor = Color.Transparent
            End If
            Return m_pSaleByDay
        End Get
    End Property

    Private Sub FrmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' LoadReportToList picks between its two lists from GlobalData.bUserTypeId itself, not
        ' from this Boolean argument.
        LoadReportToList(GlobalData.bUserTypeId <> 0)
    End Sub

    Private Sub FrmReport_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Panels detached from pnlReport by Controls.Clear are no longer children of the form, so
        ' they are disposed here explicitly. Nothing entries, for panels never opened, are
        ' skipped.
        For Each pPanel As Control In New Control() {m_pReportAppointments, m_pPatient, m_pSaleAll, m_pSaleAllGrap, m_pSaleByDay}
            If Not IsNothing(pPanel) Then pPanel.Dispose()
        Next
        ' Clearing the fields makes a later property read build a fresh panel instead of returning
        ' a disposed one.
        m_pReportAppointments = Nothing
        m_pPatient = Nothing
        m_pSaleAll = Nothing
        m_pSaleAllGrap = Nothing
        m_pSaleByDay = Nothing
    End Sub

    Private Sub LoadReportToList(ByVal bUserTypeId As Boolean)
        Dim dsAll As DataSet = DataAccess.GetReportName()
        Dim dsUser As DataSet = DataAccess.GetReportNameForUser()
        Me.LstReport.Items.Clear()
        ' A user type of 3 or more gets the rows from GetReportNameForUser, while a lower value
        ' such as 0 or 1 gets every row from GetReportName. Both queries must return ReportName
        ' and ReportId columns in their first table.
        If GlobalData.bUserTypeId >= 3 Then
            For Each drRow As DataRow In dsUser.Tables(0).Rows
                Dim lstItem As New ListViewItem(drRow("ReportName").ToString())
                ' The Tag holds the ReportId that LstReport_SelectedIndexChanged converts back
                ' with CInt.
                lstItem.Tag = drRow("ReportId")
                Me.LstReport.Items.Add(lstItem)
            Next
        Else
            For Each drRow As DataRow In dsAll.Tables(0).Rows
                Dim lstItem As New ListViewItem(drRow("ReportName").ToString())
                lstItem.Tag = drRow("ReportId")
                Me.LstReport.Items.Add(lstItem)
            Next
        End If
    End Sub

    Private Sub LoadCriterilReport(ByVal nReportId As Integer)
        Dim pReport As BLL.Reports = DataAccess.GetReportById(nReportId)
        If Not IsNothing(pReport) Then
            ' The caption is set from the report name even when the id has no matching panel
            ' below.
            pnlReport.Text = pReport.ReportName
            Dim strName As String = pReport.ReportName
            Dim nId As Integer = pReport.ReportId
            ' Clear only detaches the previous panel. Its field still references it, and it is
            ' reused the next time its report is chosen.
            pnlReport.Controls.Clear()
            ' The string labels are compared as numbers against the Integer id, so id 6 matches
            ' Case "6" and adds the sale-by-day panel.
            Select Case nId
                Case "1" 'กราฟข้อมูลคนไข้แบ่งตามประเภท
                    If (Not pnlReport.Controls.Contains(ReportPatient)) Then
                        pnlReport.Controls.Add(Me.ReportPatient())
                    End If
                Case "3" 'รายการรายงานการนัด
                    If (Not pnlReport.Controls.Contains(ReportApp)) Then
                        pnlReport.Controls.Add(ReportApp)
                    End If
                Case "6" 'รายงานยอดขายตามวัน
                    If (Not pnlReport.Controls.Contains(ReportSaleByDay)) Then
                        pnlReport.Controls.Add(Me.ReportSaleByDay)
                    End If
                Case "7" 'รายงานยอดขายทั้งหมด
                    If (Not pnlReport.Controls.Contains(ReportSaleAll)) Then
                        pnlReport.Controls.Add(Me.ReportSaleAll)
                    End If
                Case "13" 'ยอดขายแบบกราฟ
                    If (Not pnlReport.Controls.Contains(ReportSaleAllGrap)) Then
                        pnlReport.Controls.Add(Me.ReportSaleAllGrap)
                    End If
                ' An id with no panel, such as 2, leaves pnlReport empty apart from its caption.
                Case Else
                    pnlReport.Controls.Clear()
            End Select

        End If
    End Sub

    Private Sub LstReport_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstReport.SelectedIndexChanged
        ' Deselecting raises this event with no items selected, so the count check avoids indexing
        ' an empty collection.
        If LstReport.SelectedItems.Count > 0 Then
            Dim nReportId As Integer = CInt(LstReport.SelectedItems(0).Tag)
            LoadCriterilReport(nReportId)

        End If
    End Sub
End Class
