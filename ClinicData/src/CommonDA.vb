' Holds the connection string that data access classes share, read once from
' SystemEnvironment.SysDataString, and a pair of a type label with a count.
Imports Microsoft.ApplicationBlocks.Data


Public Structure DataCount
    Dim DataType As String
    Dim DataCount As Integer
End Structure

Public Class CommonDA
    Inherits DABase

#Region " Fileds "

    Public Shared ConnectionString As String = SystemEnvironment.SysDataString

#End Region

#Region " Public Methods "

#Region " Common "

#End Region

#End Region

End Class
