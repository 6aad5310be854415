' Base for query classes that carry the SQL text, connection string and parameters. SetParameters
' asks the subclass's GetParameter to build parameters from an entity and caches them through
' SqlHelper. GetSqlSetting goes through GetQuerySql to ReplaceSql, which matches a bracket pattern
' in the table name from the entity's RelationAttribute.
Imports Microsoft.ApplicationBlocks.Data
Imports System.Text.RegularExpressions

Public MustInherit Class DAQueryBase
    Inherits DABase

    Protected countSQL, dataSQL, basisSQL As String

    Public Event ParameterEvent As ParameterEventHandler

    Protected commandSQL As String
    Protected objParam() As SqlClient.SqlParameter

    Protected _Connectinstring As String

    Public Property Connectionstring() As String
        Get
            Return _Connectinstring
        End Get
        Set(ByVal value As String)
            _Connectinstring = value

        End Set
    End Property

    Public Sub SetParameters(ByVal entity As Object)

        ' The cache key is Connectionstring with commandSQL, so both must be set before this call.
        SqlHelper.CacheParameterSet(Connectionstring, commandSQL, GetParameter(entity))

    End Sub

    Protected Overridable Function GetParameter(ByVal entity As Object) As SqlClient.SqlParameter()
        ' It always throws here, so a subclass must override it before SetParameters is used.
        Throw New Exception("目标层必须去重载生成参数的方法！")

    End Function

    Protected Sub GetSqlSetting(ByVal entity As Object)
        GetQuerySql(entity)

    End Sub

#Region ""
    Private Sub GetQuerySql(ByVal entity As Object)
        ReplaceSql(entity)

    End Sub
    Private Shared Sub ReplaceSql(ByVal entity As Object)
        ' The entity must carry at least one RelationAttribute, since element 0 is read without a
        ' check.
        Dim matchs As MatchCollection = Regex.Matches(entity.GetType.GetCustomAttributes(GetType(RelationAttribute), False)(0).Tablename, "\[.*\]?")

    End Sub
#End Region

End Class
