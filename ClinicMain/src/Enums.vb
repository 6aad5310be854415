''' <summary>
''' Named values the screens share.
''' </summary>
Public Class Enums
    ''' <summary>
    ''' The test groups, by their TreatmentTypeId.
    ''' </summary>
    Public Enum TreatmentsGroupEnum
        Analysis = 2 ' HEMATOLOGY
    End Enum
End Class
