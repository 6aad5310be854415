Imports Clinic.Data

''' <summary>
''' Criteria panel for the patient graph (report 1), hosted in FrmReport's pnlReport: the patients
''' registered in the date range, counted per blood group.
''' </summary>
Public Class ReportPatient

    ' The blood groups FrmPatient offers, then the bar for an empty or any other value.
    Private Shared ReadOnly s_sBloodGroups() As String = {"O", "A", "B", "AB", "ไม่ระบุ"}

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
        ' The end bound is the last second of the To day, so that whole day is included.
        Dim oDataSet As DataSet = DataAccess.GetPatientReportByDay(dtpFromDate.Value.Date, dtpToDate.Value.Date.AddDays(1).AddSeconds(-1))
        ' With no rows, warn and return, so the graph keeps what it showed before.
        If oDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลในช่วงเวลาที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim dCounts(s_sBloodGroups.Length - 1) As Decimal
        For Each drRow As DataRow In oDataSet.Tables(0).Rows
            Dim nIndex As Integer = Array.IndexOf(s_sBloodGroups, drRow("Blood").ToString().Trim().ToUpper())
            If nIndex < 0 Then
                nIndex = s_sBloodGroups.Length - 1
            End If
            dCounts(nIndex) += 1
        Next
        pnlGraph.SetValues(s_sBloodGroups, dCounts)
    End Sub

End Class
