Imports Clinic.Data
Imports Clinic.BLL

''' <summary>
''' Criteria panel for the sales graph (report 13), hosted in FrmReport's pnlReport: the total of
''' each month of the chosen year as a bar.
''' </summary>
Public Class ReportByYearGraph

    Private m_pDataAccess As SqlDataAccess

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Private Sub btnShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowReport.Click
        ' The query gives all twelve months, with a Total of 0 for a month without sales.
        Dim oTable As DataTable = DataAccess.GetReportByYearGraph(dtpYear.Value.Year).Tables(0)
        Dim sMonths(oTable.Rows.Count - 1) As String
        Dim dTotals(oTable.Rows.Count - 1) As Decimal
        Dim dSum As Decimal = 0
        For i As Integer = 0 To oTable.Rows.Count - 1
            sMonths(i) = oTable.Rows(i)("Month").ToString()
            dTotals(i) = DataManager.ConvertToDecimal(oTable.Rows(i)("Total"))
            dSum += dTotals(i)
        Next
        ' A year without sales counts as an empty result: warn and keep the graph shown before.
        If dSum = 0 Then
            MessageBox.Show("ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        pnlGraph.SetValues(sMonths, dTotals)
    End Sub

End Class
