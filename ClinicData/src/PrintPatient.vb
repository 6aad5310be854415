''' <summary>
''' Draws a customer card onto a caller-supplied Graphics surface. The caller first sets CustCode,
''' FirstName, LastName and Mobile. Print_Card then creates one PrintUtil and writes, in order, a
''' two-line header, the issue date, a lifetime expiry, a dashed rule, the patient fields in
''' label/value columns, and an opening-hours footer. It disposes the PrintUtil at the end. All
''' vertical placement comes from the PrintUtil cursor: some writes move it down and others do not.
''' </summary>
Public Class PrintPatient
#Region "Private Variable"
    ''' <summary>
    ''' Created on first read of DataAccess and reused after that.
    ''' </summary>
    Private m_sDataAccess As SqlDataAccess
    Private nStartRight As Integer = 220
    ''' <summary>
    ''' Becomes PrintUtil.PAPER_WIDTH, the width of every text box drawn on the card, so wrapping
    ''' and alignment happen within 290 units from nLeft.
    ''' </summary>
    Private nPageWidth As Integer = 290
    ''' <summary>
    ''' Base x of every column: labels sit at nLeft + 2 or nLeft + 20, and values sit at nLeft + 90.
    ''' </summary>
    Private nLeft As Integer = 0
#End Region
#Region "Private Function"
    ''' <summary>
    ''' Lazily builds one SqlDataAccess from GlobalData.ConnectionString and returns the same
    ''' instance on later reads.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_sDataAccess) Then
                m_sDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_sDataAccess
        End Get
    End Property
#End Region
#Region "Properties"
    Private m_pPatient As Clinic.BLL.Patientt
    Public Property Patient() As Clinic.BLL.Patientt
        Get
            Return m_pPatient
        End Get
        Set(ByVal value As Clinic.BLL.Patientt)
            m_pPatient = value
        End Set
    End Property
    Private m_sPrefixName As String
    Public Property PrefixName() As String
        Get
            Return m_sPrefixName
        End Get
        Set(ByVal Value As String)
            m_sPrefixName = Value
        End Set
    End Property
    Private m_sCustCode As String
    Public Property CustCode() As String
        Get
            Return m_sCustCode
        End Get
        Set(ByVal value As String)
            m_sCustCode = value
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
    Private m_sMobile As String
    Public Property Mobile() As String
        Get
            Return m_sMobile
        End Get
        Set(ByVal value As String)
            m_sMobile = value
        End Set
    End Property
#End Region
#Region "Print"
    ''' <summary>
    ''' Each row pairs a label write that leaves CurrentY in place with a value write that moves it
    ''' down, so label and value share a line. For example, starting at y 5, the header lines land
    ''' at 5 and then 25, because WriteSmallText does not advance and NewLine adds 20. The
    ''' issue-date row then starts at 45.
    ''' </summary>
    Public Function Print_CustCard(ByVal g As Drawing.Graphics) As Integer
        Dim pPrint As New PrintUtil(g)
        pPrint.PAPER_WIDTH = nPageWidth
        pPrint.CurrentX = nLeft
        pPrint.CurrentY = 5
        ' PrintUtil starts left-aligned, but the alignment is set explicitly because everything
        ' below relies on left alignment.
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("ศูนย์สุขภาพตัวอย่าง  99/9 ถนนตัวอย่าง ")
        pPrint.CurrentX = nLeft + 90
        ' WriteSmallText leaves CurrentY unchanged, so this NewLine is what moves the second
        ' header line down by LINE_HEIGHT.
        pPrint.NewLine()
        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("ตำบลตัวอย่าง อำเภอตัวอย่าง จังหวัดตัวอย่าง 10000")
        pPrint.NewLine()

        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("วันที่ออกบัตร :")
        pPrint.CurrentX = nLeft + 90
        ' The issue date is the moment of printing, not a stored value. The "/" in the pattern
        ' follows the current culture's date separator.
        pPrint.WriteLineSmallText(Now.ToString("dd/MM/yyyy"))

        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("วันหมดอายุ :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmallText("ตลอดชีพ")
        pPrint.CurrentX = nLeft
        ' WriteLine uses the normal font and advances by the measured height, with a floor of
        ' LINE_HEIGHT.
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - ")
        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("รหัสรับบริการ :")
        pPrint.CurrentX = nLeft + 90
        ' WriteLineSmall advances CurrentY by at least 17, so the next label starts on a new row.
        pPrint.WriteLineSmall(m_sCustCode)
        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("ชื่อ :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmall(m_sFirstName)

        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("นามสกุล :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmall(m_sLastName)

        pPrint.CurrentX = nLeft + 20
        pPrint.WriteSmall("เบอร์มือถือ :")
        pPrint.CurrentX = nLeft + 90
        pPrint.WriteLineSmall(m_sMobile)

        Dim gap As Integer
        ' Raises the cursor 3 units so the closing rule sits tighter under the mobile-number row.
        pPrint.CurrentY -= 3
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nLeft
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - ")
        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("เวลาเปิดทำการ : จ-ศ 8.00-17.00 น., ส-อา 8.00-12.00 น.")
        pPrint.CurrentX = nLeft
        ' Releases the fonts, brush and formats the PrintUtil created; the Graphics passed in is
        ' left to the caller.
        pPrint.Dispose()
        Return gap
    End Function
#End Region
End Class
