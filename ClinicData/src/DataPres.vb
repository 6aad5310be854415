''' <summary>
''' Exposes a protected DataTable, which subclasses must assign, through read-only properties for
''' the table itself and its row count.
''' </summary>
Public Class DataPres
    Inherits DABase

    Protected _dt As DataTable
    Public ReadOnly Property CurDataTable() As DataTable
        Get
            Return Me._dt
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            ' Throws NullReferenceException until a subclass assigns _dt.
            Return Me._dt.Rows.Count
        End Get
    End Property

End Class
