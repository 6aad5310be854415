''' <summary>
''' Prints the appointment card: patient, appointment date, details and who made it, on the
''' same 290 wide layout as the membership card. When only App is set, its date, remark and user
''' fill the card.
''' </summary>
Public Class PrintAppointment
#Region "Private Variable"
    Private nPageWidth As Integer = 290
    Private nLeft As Integer = 0
#End Region
#Region "Properties"
    Private m_pApp As Clinic.BLL.Appointment
    Public Property App() As Clinic.BLL.Appointment
        Get
            Return m_pApp
        End Get
        Set(ByVal value As Clinic.BLL.Appointment)
            m_pApp = value
        End Set
    End Property
    Private m_sFirstName As String
    Public Property FirstName() As String
        Get
            Return m_sFirstName
        End Get
        Set(ByVal value As String)
            m_sFirstName = value
        End Set
    End Property
    Private m_sLastName As String
    Public Property LastName() As String
        Get
            Return m_sLastName
        End Get
        Set(ByVal value As String)
            m_sLastName = value
        End Set
    End Property
    Private m_sUserName As String
    Public Property UserName() As String
        Get
            Return m_sUserName
        End Get
        Set(ByVal value As String)
            m_sUserName = value
        End Set
    End Property
    Private m_sDetail As String
    Public Property Detail() As String
        Get
            Return m_sDetail
        End Get
        Set(ByVal value As String)
            m_sDetail = value
        End Set
    End Property
    Private m_tAppStartDate As Date
    Public Property AppStartDate() As Date
        Get
            Return m_tAppStartDate
        End Get
        Set(ByVal value As Date)
            m_tAppStartDate = value
        End Set
    End Property
    Private m_tAppEndDate As Date
    Public Property AppEndDate() As Date
        Get
            Return m_tAppEndDate
        End Get
        Set(ByVal value As Date)
            m_tAppEndDate = value
        End Set
    End Property
#End Region
#Region "Print"
    ''' <summary>
    ''' Each row draws its label without advancing and its value at column 90 with a WriteLine
    ''' call, as the membership card does. A date that was never set prints as "-".
    ''' </summary>
    Public Sub Print_AppCard(ByVal g As Drawing.Graphics)
        ' Locals take the fallbacks, so the properties keep what the caller set and a later call
        ' with another App starts again from the same fields.
        Dim tAppDate As Date = m_tAppEndDate
        Dim sDetail As String = m_sDetail
        Dim sUserName As String = m_sUserName
        If Not IsNothing(m_pApp) Then
            ' A Date field never set holds Date.MinValue, so only an unset AppEndDate is replaced
            ' by the appointment's date. A set AppEndDate always wins.
            If tAppDate = Date.MinValue Then tAppDate = m_pApp.AppointmentDate
            ' An empty Detail counts as unset, the same as Nothing, so a blank detail takes the
            ' appointment's remark.
            If String.IsNullOrEmpty(sDetail) Then sDetail = m_pApp.Remark
            If String.IsNullOrEmpty(sUserName) Then sUserName = m_pApp.UserName
        End If

        Dim pPrint As New PrintUtil(g)
        pPrint.PAPER_WIDTH = nPageWidth
        pPrint.CurrentX = nLeft
        ' Overrides PrintUtil's starting y of 20 so the address starts near the top edge.
        pPrint.CurrentY = 5
        ' Sets left alignment explicitly, so the card never relies on PrintUtil's starting format.
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("ศูนย์สุขภาพตัวอย่าง  99/9 ถนนตัวอย่าง ")
        ' WriteSmallText leaves y unchanged, so this NewLine moves down one LINE_HEIGHT (20)
        ' before the second address line.
        pPrint.NewLine()
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("ตำบลตัวอย่าง อำเภอตัวอย่าง จังหวัดตัวอย่าง 10000")
        pPrint.NewLine()

        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("วันที่ออกบัตร :")
        pPrint.CurrentX = nLeft + 90
        ' The issue date comes only from AppStartDate and has no App fallback.
        pPrint.WriteLineSmallText(DateText(m_tAppStartDate, "dd/MM/yyyy"))
        pPrint.CurrentX = nLeft
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - ")

        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("ชื่อ :")
        pPrint.CurrentX = nLeft + 90
        ' Trim drops the joining space when either name is empty. With both names Nothing the row
        ' prints blank.
        pPrint.WriteLineSmall(Trim(m_sFirstName & " " & m_sLastName))

        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("วันนัด :")
        pPrint.CurrentX = nLeft + 90
        ' A short value advances y by LINE_HEIGHT - 3 (17). A value that wraps within the 290
        ' width advances by its measured height.
        pPrint.WriteLineSmall(DateText(tAppDate, "dd/MM/yyyy HH:mm"))

        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("รายละเอียด :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmall(sDetail)

        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("ผู้นัด :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmall(sUserName)

        ' Raises the cursor 3 so the closing dashed line sits closer to the last row.
        pPrint.CurrentY -= 3
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nLeft
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - ")
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("เวลาเปิดทำการ : จ-ศ 8.00-17.00 น., ส-อา 8.00-12.00 น.")
        ' Releases PrintUtil's fonts, formats and brush but not g, which stays with the caller.
        ' Nothing may be drawn through pPrint after this.
        pPrint.Dispose()
    End Sub

    Private Shared Function DateText(ByVal tDate As Date, ByVal sFormat As String) As String
        ' Date.MinValue is the value of a Date field that was never assigned, so it serves as "not
        ' set" for both card dates.
        If tDate = Date.MinValue Then Return "-"
        Return tDate.ToString(sFormat)
    End Function
#End Region
End Class
