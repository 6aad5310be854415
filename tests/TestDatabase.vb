Imports System.IO
Imports Mono.Data.Sqlite
Imports Clinic.Data

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh database made from the shipped script, which the program's classes then use through
''' GlobalData, as they do when the program runs.
''' </summary>
Public Module TestDatabase
    Public Function Create() As SqlDataAccess
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "clinic-test-" & Guid.NewGuid().ToString("N") & ".db")
        Dim sScript As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "Clinic.sql"))
        Using cn As New SqliteConnection("Data Source=" & sFile & ";Version=3")
            cn.Open()
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = sScript
                cmd.ExecuteNonQuery()
            End Using
        End Using
        GlobalData.ConnectionString = "Data Source=" & sFile
        GlobalData.nCurrentUserId = 0
        GlobalData.sCurrentUserName = ""
        GlobalData.bUserTypeId = 0
        Return New SqlDataAccess(GlobalData.ConnectionString)
    End Function

    ''' <summary>Runs a query on the current test database, for checking what landed.</summary>
    Public Function Query(ByVal sSql As String) As DataTable
        Return Microsoft.ApplicationBlocks.Data.SqlHelper.ExecuteDataset(GlobalData.ConnectionString, CommandType.Text, sSql).Tables(0)
    End Function
End Module
