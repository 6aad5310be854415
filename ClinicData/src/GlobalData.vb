Imports System.Configuration

''' <summary>
''' What every screen shares: the connection string of the running program (App.config,
''' connection string "Clinic") and the user who logged in.
''' </summary>
Public Class GlobalData
#Region "Connection"
    Private Shared m_sConnectionString As String
    Public Shared Property ConnectionString() As String
        Get
            If IsNothing(m_sConnectionString) Then
                Dim pSetting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("Clinic")
                If Not IsNothing(pSetting) Then m_sConnectionString = pSetting.ConnectionString
            End If
            Return m_sConnectionString
        End Get
        Set(ByVal value As String)
            m_sConnectionString = value
        End Set
    End Property
#End Region
#Region "Current User"
    Public Shared nCurrentUserId As Integer
    Public Shared sCurrentUserName As String
    Public Shared sCurrentFullName As String
    Public Shared bUserTypeId As Integer
#End Region
End Class
