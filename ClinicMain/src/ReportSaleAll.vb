' Lets the user pick a date range, fetches sales rows for it, loads them into a Crystal report
' with the range printed in its header, and shows it in the viewer. The previously shown report is
' disposed on each swap.
Imports CrystalDecisions.CrystalReports.Engine
Imports Clinic.Data
Imports Clinic.BLL


Public Class ReportSaleAll

    Private m_pDataAccess As SqlDataAccess

    ''' <summary>
    ''' Created on the first click from the global connection string, then reused on later clicks.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Private Sub btnShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowReport.Click
        Dim oSaleForUsers As New rptSaleForAdmin
        Dim oDataSet As DataSet
        ' The end bound is the last second of the to-date. For example, 5 Mar becomes 6 Mar 00:00
        ' minus 1 s, which is 5 Mar 23:59:59, so the whole final day is included.
        oDataSet = DataAccess.GetReportSaleForUser(dtpFromDate.Value.Date, dtpToDate.Value.Date.AddDays(1).AddSeconds(-1))
        ' When there are no rows, the unused report is disposed and the viewer keeps whatever it
        ' showed before.
        If oDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            oSaleForUsers.Dispose()
            Exit Sub
        End If
        oSaleForUsers.SetDataSource(oDataSet.Tables(0))
        Dim txtFromDate As TextObject = oSaleForUsers.Section1.ReportObjects.Item("txtFromDate")
        txtFromDate.Text = dtpFromDate.Value.ToString("dd/MM/yy")
        Dim txtToDate As TextObject = oSaleForUsers.Section1.ReportObjects.Item("txtToDate")
        txtToDate.Text = dtpToDate.Value.ToString("dd/MM/yy")
        ' The old report is captured before the new source is assigned, so it is disposed only
        ' once the viewer no longer references it.
        Dim oOldReport As ReportDocument = TryCast(reportViewer.ReportSource, ReportDocument)
        reportViewer.ReportSource = oSaleForUsers
        If oOldReport IsNot Nothing Then oOldReport.Dispose()
    End Sub

End Class
