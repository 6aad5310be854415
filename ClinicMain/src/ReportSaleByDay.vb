' Shows a single day's sales using the same flow as the date-range sales form, but with a per-user
' report and one date picker supplying both bounds. When the form is disposed, it also detaches
' and disposes the report it is displaying.
Imports CrystalDecisions.CrystalReports.Engine
Imports Clinic.Data
Imports Clinic.BLL
Public Class ReportSaleByDay
    Private m_pDataAccess As SqlDataAccess

    ''' <summary>
    ''' Lazily created on first use and then kept for the form's lifetime.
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
        Dim oSaleForUsers As New rptSaleForUser
        Dim oDataSet As DataSet
        ' Both bounds come from dtpFormDate. For example, 5 Mar gives 5 Mar 00:00:00 to 5 Mar
        ' 23:59:59, covering exactly that day.
        oDataSet = DataAccess.GetReportSaleForUser(dtpFormDate.Value.Date, dtpFormDate.Value.Date.AddDays(1).AddSeconds(-1))
        If oDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            oSaleForUsers.Dispose()
            Exit Sub
        End If
        oSaleForUsers.SetDataSource(oDataSet.Tables(0))
        Dim txtFromDate As TextObject = oSaleForUsers.Section1.ReportObjects.Item("txtFromDate")
        txtFromDate.Text = dtpFormDate.Value.ToString("dd/MM/yy")
        Dim txtToDate As TextObject = oSaleForUsers.Section1.ReportObjects.Item("txtToDate")
        ' The to-date text repeats the single picked date, so the header shows the same day twice.
        txtToDate.Text = dtpFormDate.Value.ToString("dd/MM/yy")
        Dim oOldReport As ReportDocument = TryCast(reportViewer.ReportSource, ReportDocument)
        reportViewer.ReportSource = oSaleForUsers
        ' Disposing only after the swap keeps the viewer from rendering a released report.
        If oOldReport IsNot Nothing Then oOldReport.Dispose()
    End Sub

    Private Sub ReportSaleByDay_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The report is detached from the viewer before being disposed, so the viewer never
        ' references a disposed document while the form tears down.
        Dim oReport As ReportDocument = TryCast(reportViewer.ReportSource, ReportDocument)
        reportViewer.ReportSource = Nothing
        If oReport IsNot Nothing Then oReport.Dispose()
    End Sub

End Class
