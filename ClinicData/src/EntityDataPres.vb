''' <summary>
''' Enums for data, tree and fetch kinds, and a presenter that records whether its master or detail
''' face is current.
''' </summary>
Public Enum DataType
    SYSTYPE
    BASISTYPE
    CUSTOMTYPE
End Enum

Public Enum TreeType
    SYSTYPE
    INITBASISTYPE
    BASISTYPE
    CUSTOMTYPE
End Enum

Public Enum FetchType
    FetchAll
    FetchSign
End Enum

Public Class EntityDataPres
    Inherits DataPres

    Public Enum FaceType
        Master
        Deital
    End Enum

    ''' <summary>
    ''' Until it is set, this is Master, the zero member.
    ''' </summary>
    Public Property CurFace() As FaceType

End Class
