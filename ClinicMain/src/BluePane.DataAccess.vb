' Lazily builds a shared SqlDataAccess from the global connection string and starts loading data
' when the control loads.
Imports Clinic.Data

Partial Public Class BluePane
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Created on first read and cached, so later reads reuse one instance.
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property


    Private Sub BluePane_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
         
    End Sub

    
End Class
