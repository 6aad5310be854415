''' <summary>
''' Names the table an entity class maps to; DAQueryBase reads it.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
Public Class RelationAttribute
    Inherits Attribute

    Private m_sTablename As String
    Public Property Tablename() As String
        Get
            Return m_sTablename
        End Get
        Set(ByVal value As String)
            m_sTablename = value
        End Set
    End Property
End Class
