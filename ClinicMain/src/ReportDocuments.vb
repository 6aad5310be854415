Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' A report whose header section (Section1) takes the text objects the screens fill.
''' </summary>
Public MustInherit Class ReportWithHeader
    Inherits ReportClass

    Protected Sub New()
        MyBase.New("Section1")
    End Sub

    Protected Sub New(ByVal sSectionNames() As String)
        MyBase.New(sSectionNames)
    End Sub

    Public ReadOnly Property Section1() As Section
        Get
            Return ReportDefinition.Sections("Section1")
        End Get
    End Property
End Class

''' <summary>
''' A result sheet: Section1 the patient's name, age, reporter and date; Section2 a tick
''' ("&lt;slug&gt;_chk") and a result ("&lt;slug&gt;_rs") for each test of the group.
''' </summary>
Public MustInherit Class ResultReport
    Inherits ReportWithHeader

    Protected Sub New()
        MyBase.New(New String() {"Section1", "Section2"})
    End Sub

    Public ReadOnly Property Section2() As Section
        Get
            Return ReportDefinition.Sections("Section2")
        End Get
    End Property
End Class

''' <summary>BIOCHEMICAL result sheet.</summary>
Public Class rptResultBlue
    Inherits ResultReport
End Class

''' <summary>IMMUNOLOGY result sheet.</summary>
Public Class rptResultGreen
    Inherits ResultReport
End Class

''' <summary>URINE ANALYSIS result sheet.</summary>
Public Class rptResultOrange
    Inherits ResultReport
End Class

''' <summary>HEMATOLOGY result sheet.</summary>
Public Class rptResultPink
    Inherits ResultReport
End Class

''' <summary>Appointments in a date range; the header shows the range.</summary>
Public Class rptAppointment
    Inherits ReportWithHeader
End Class

''' <summary>All sales per test and user; the header shows the range.</summary>
Public Class rptSaleForAdmin
    Inherits ReportWithHeader
End Class

''' <summary>Sales of a day per test and user; the header shows the day.</summary>
Public Class rptSaleForUser
    Inherits ReportWithHeader
End Class
