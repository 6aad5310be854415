' Lets the user pick a date range and shows the matching appointment rows in a Crystal Reports
' viewer. Each click on the show button builds a new rptAppointment document, fills it from
' GetReportApp, and sets its header date texts. It then hands the document to the viewer and
' releases the document it replaces. The field m_pReportDocument holds whichever document the
' viewer currently shows, and that document is closed when this control is disposed.
Imports Clinic.Data
Imports Clinic.BLL
Imports System.Data.Sql
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Public Class ReportAppointments

    Private m_pDataAccess As SqlDataAccess
    Private m_pReportDocument As ReportDocument

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Private Sub btnShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowReport.Click
        Dim rptDocument As rptAppointment = New rptAppointment()
        ' The end bound is the last second of the To day, so that whole day is included.
        Dim dataSet As DataSet = DataAccess.GetReportApp(dtpFromDate.Value.Date, dtpToDate.Value.Date.AddDays(1).AddSeconds(-1))

        ' With no rows, the new document is closed and disposed unused, and the viewer keeps
        ' showing the previous report.
        If dataSet.Tables(0).Rows.Count = 0 Then

            MessageBox.Show("ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rptDocument.Close()
            rptDocument.Dispose()
            Return
        End If
        rptDocument.SetDataSource(dataSet.Tables(0))

        ' The report must define text objects named txtFromDate and txtToDate in Section1. The
        ' dates appear with a two-digit day, month and year.
        Dim txtFromDate As TextObject = CType(rptDocument.Section1.ReportObjects("txtFromDate"), TextObject)
        txtFromDate.Text = dtpFromDate.Value.ToString("dd/MM/yy")
        Dim txtToDate As TextObject = CType(rptDocument.Section1.ReportObjects("txtToDate"), TextObject)
        txtToDate.Text = dtpToDate.Value.ToString("dd/MM/yy")

        ' The new document is attached before the old one is closed, so the viewer never points at
        ' a disposed document.
        Dim previousDocument As ReportDocument = m_pReportDocument
        Me.reportViewer.ReportSource = rptDocument
        m_pReportDocument = rptDocument
        If previousDocument IsNot Nothing Then
            previousDocument.Close()
            previousDocument.Dispose()
        End If
    End Sub

    Private Sub ReportAppointments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The range defaults to today through tomorrow. Because the end bound is stretched to
        ' 23:59:59, that covers both whole days.
        dtpFromDate.Value = DateTime.Now
        dtpToDate.Value = DateTime.Now.AddDays(1)
    End Sub

    Private Sub ReportAppointments_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Runs when FrmReport disposes this panel on closing, and releases the document the viewer
        ' still shows.
        If m_pReportDocument IsNot Nothing Then
            m_pReportDocument.Close()
            m_pReportDocument.Dispose()
            m_pReportDocument = Nothing
        End If
    End Sub
End Class
