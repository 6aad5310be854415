' Base for the data access classes: it builds the @RevisionNumber flag parameter and turns raw
' values, such as database fields, into strings or typed values.
Imports Microsoft.ApplicationBlocks.Data

Public MustInherit Class DABase

    ''' <summary>
    ''' A new parameter is made on each read, with 1 for True and 0 for False.
    ''' </summary>
    Public ReadOnly Property GetRevisionNumberFlagParameter(ByVal Flag As Boolean) As SqlClient.SqlParameter
        Get
            If Flag Then
                Return New SqlClient.SqlParameter("@RevisionNumber", 1)
            Else
                Return New SqlClient.SqlParameter("@RevisionNumber", 0)
            End If
        End Get
    End Property

    Protected Shared Function GetValue(ByVal objValue As Object) As String
        If objValue Is Nothing Then Return ""

        Return objValue.ToString

    End Function

    ''' <summary>
    ''' Only Nothing is caught: it gives T's default, 0 for numbers. Any other value that won't
    ''' parse throws the parse's exception.
    ''' </summary>
    Protected Shared Function GetValue(Of T)(ByVal objValue As Object) As T
        If objValue Is Nothing Then Return Nothing
        ' The branch is chosen by T's lowercased type name. For example, GetValue(Of
        ' Double)("3.5") matches "double", is parsed to 3.5, then boxed and cast to T.
        Select Case GetType(T).Name.ToLower
            Case "int16", "int32", "int64", "uint16", "uint32", "uint64"
                ' Each integer type is parsed as T itself, so the full range of T can be read.
                Return CType(Convert.ChangeType(objValue.ToString, GetType(T)), T)
            Case "double"
                Return CType(CObj(Double.Parse(objValue.ToString)), T)
            Case "single"
                Return CType(CObj(Single.Parse(objValue.ToString)), T)
            Case "bigint"
                Return CType(CObj(Long.Parse(objValue.ToString)), T)
            Case "decimal"
                Return CType(CObj(Decimal.Parse(objValue.ToString)), T)
            Case "datetime"
                Return CType(CObj(DateTime.Parse(objValue.ToString)), T)
            Case Else
                ' Other types are cast directly, so the boxed value must already convert to T.
                Return CType(objValue, T)
        End Select

    End Function

    ''' <summary>
    ''' Unlike the one-argument overload, the caller picks the text returned for Nothing.
    ''' </summary>
    Protected Shared Function GetValue(ByVal objValue As Object, ByVal nullValue As String) As String
        If objValue Is Nothing Then Return nullValue
        Return objValue.ToString
    End Function

End Class
