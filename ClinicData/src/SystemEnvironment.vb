''' <summary>
''' The data layer's view of the program's settings.
''' </summary>
Public Class SystemEnvironment
    Public Shared ReadOnly Property SysDataString() As String
        Get
            Return GlobalData.ConnectionString
        End Get
    End Property
End Class
