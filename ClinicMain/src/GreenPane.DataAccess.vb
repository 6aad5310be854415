' Lazily creates one SqlDataAccess per pane on first read and caches it for later reads.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Clinic.Data
Imports Clinic.BLL
Partial Public Class GreenPane
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get

            If IsNothing(m_pDataAccess) Then

                ' The connection string is read only here, so later changes don't reach the cached
                ' instance.
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If

            Return m_pDataAccess
        End Get
    End Property
End Class
