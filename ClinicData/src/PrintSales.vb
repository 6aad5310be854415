''' <summary>
''' Draws a sales receipt onto a caller-supplied Graphics. The caller sets BillDate, FullName, Bill
''' and BillDesc, then calls Print_Receipt. Print_Receipt writes the header, date and customer name,
''' then delegates to PrintReceiptHeader for column titles, PrintReceiptItem once per row of
''' BillDesc's first table, and PrintReceiptTotal for the bill total. All of these share one
''' PrintUtil whose CurrentY carries the position between them. Alignment and PAPER_WIDTH are also
''' mutable state on that PrintUtil: each helper sets them before drawing, and later code inherits
''' whatever the previous helper left behind.
''' </summary>
Public Class PrintSales
#Region "Private Variable"
    Private m_sDataAccess As SqlDataAccess
    Private nStartRight As Integer = 220
    ''' <summary>
    ''' Used as PAPER_WIDTH for the header lines and restored before the centred footer.
    ''' </summary>
    Private nPageWidth As Integer = 500
    Private nLeft As Integer = 0
#End Region
#Region "Private Function"
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_sDataAccess) Then
                m_sDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_sDataAccess
        End Get
    End Property
#End Region
#Region "Printore"
    Private m_pBill As Clinic.BLL.Treatments
    ''' <summary>
    ''' Print_Receipt iterates Tables(0).Rows, so this set needs a first table with
    ''' TreatmentListName, TreatmentTypeName and Price columns.
    ''' </summary>
    Private m_pBillDesc As DataSet
    Public Property Bill() As Clinic.BLL.Treatments
        Get
            Return m_pBill
        End Get
        Set(ByVal value As Clinic.BLL.Treatments)
            m_pBill = value
        End Set
    End Property
    Private m_dDiseasePrice As Decimal
    Public Property DiseasePrice() As Double
        Get
            Return m_dDiseasePrice
        End Get
        Set(ByVal value As Double)
            m_dDiseasePrice = value
        End Set
    End Property
    Private m_sDiseaseName As String
    Public Property DiseaseName() As String
        Get
            Return m_sDiseaseName
        End Get
        Set(ByVal value As String)
            m_sDiseaseName = value
        End Set
    End Property
    Public WriteOnly Property BillDesc() As DataSet
        Set(ByVal value As DataSet)
            m_pBillDesc = value
        End Set
    End Property

    Private m_sFullName As String
    Public Property FullName() As String
        Get
            Return m_sFullName
        End Get
        Set(ByVal value As String)
            m_sFullName = value
        End Set
    End Property

    Private m_dBillDate As Date
    Public Property BillDate() As Date
        Get
            Return m_dBillDate
        End Get
        Set(ByVal value As Date)
            m_dBillDate = value
        End Set
    End Property

    Private m_sItemCode As String
    Public Property ItemCode() As String
        Get
            Return m_sItemCode
        End Get
        Set(ByVal value As String)
            m_sItemCode = value
        End Set
    End Property

    Private m_sItemDesc As String
    Public Property ItemDesc() As String
        Get
            Return m_sItemDesc
        End Get
        Set(ByVal value As String)
            m_sItemDesc = value
        End Set
    End Property

    Private m_dItemPrice As Decimal
    Public Property ItemPrice() As Decimal
        Get
            Return m_dItemPrice
        End Get
        Set(ByVal value As Decimal)
            m_dItemPrice = value
        End Set
    End Property

    Private m_dTotal As Decimal
    Public Property Total() As Decimal
        Get
            Return m_dTotal
        End Get
        Set(ByVal value As Decimal)
            m_dTotal = value
        End Set
    End Property

    ''' <summary>
    ''' Steps run top to bottom on one cursor, and the helper calls depend on that order. The column
    ''' header must set CurrentY before the first item, and the items must finish before the total
    ''' row is placed.
    ''' </summary>
    Public Function Print_Receipt(ByVal g As Drawing.Graphics) As Integer
        Dim pPrint As New PrintUtil(g)
        Dim gap As Integer
        pPrint.PAPER_WIDTH = nPageWidth
        pPrint.CurrentX = nLeft
        pPrint.CurrentY = 5
        pPrint.SetLeftScreen()

        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("ศูนย์สุขภาพตัวอย่าง  ")
        pPrint.CurrentX = nLeft + 2
        pPrint.NewLine()
        pPrint.CurrentX = nLeft
        pPrint.WriteSmallText("99/9 ถนนตัวอย่าง ตำบลตัวอย่าง อำเภอตัวอย่าง จังหวัดตัวอย่าง  10000")
        pPrint.NewLine()
        pPrint.NewLine()

        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmallText("วันที่่ทำการขาย :")
        pPrint.CurrentX = nLeft + 90
        ' BillDate is a Date passed where a String is expected, so it is converted implicitly
        ' using the current culture's date format.
        pPrint.WriteLineSmallText(BillDate)

        pPrint.CurrentX = nLeft
        pPrint.CurrentX = nLeft + 2
        pPrint.WriteSmall("ชื่อ-สกุล :")
        pPrint.CurrentX = nLeft + 90
        ' VB's = treats Nothing as equal to "", so an unset name also prints the dashed
        ' placeholder. The property itself is overwritten, so the object keeps the placeholder
        ' after printing.
        If FullName = "" Then
            FullName = "-----"
        Else
            FullName = FullName
        End If
        pPrint.WriteLineSmall(FullName)

        pPrint.CurrentX = nLeft
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -")

        ' CurrentX is nLeft here, so the helpers use 0 as their base column nX.
        PrintReceiptHeader(pPrint, pPrint.CurrentY)
        ' PrintReceiptItem draws all three cells without moving CurrentY, so NewLineSmall is what
        ' steps to the next row. With LINE_HEIGHT 20, rows are 17 units apart: the first row sits
        ' at yHeader + 20, the second 17 below it.
        For Each drDesc As DataRow In m_pBillDesc.Tables(0).Rows
            PrintReceiptItem(drDesc, pPrint, pPrint.CurrentY)
            pPrint.NewLineSmall()

        Next

        ' At this point alignment is right and PAPER_WIDTH is 400, left by the header or the last
        ' item, so this rule is drawn right-aligned in a 400-wide box.
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -")
        PrintReceiptTotal(pPrint, pPrint.CurrentY)

        pPrint.NewLine()
        ' PrintReceiptTotal left PAPER_WIDTH at nX + 250, so it is reset to 500 here and the
        ' footer lines centre across the full receipt width.
        pPrint.SetCenterScreen()
        pPrint.PAPER_WIDTH = nPageWidth

        ' An empty string still advances by LINE_HEIGHT because of the minimum height, so these
        ' two calls leave at least 40 units of space above the signature line.
        pPrint.WriteLine("")
        pPrint.WriteLine("")
        pPrint.WriteLineSmallText("ผู้รับเงิน _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _")
        pPrint.SetCenterScreen()
        pPrint.WriteLineSmallText("** ขอบคุณที่ใช้บริการ **")
        pPrint.Dispose()
        Return gap
    End Function
    ''' <summary>
    ''' Draws a dashed rule, then steps back 5 units and writes three titles on one row. The item
    ''' title is at nX + 20 and the type title at nX + 250, both left-aligned. The price title is
    ''' right-aligned so it ends at nX + 400, matching the price cells below. With nX 0 and a rule
    ''' that measures under 20, the title row is at y + 15 and the first item at y + 35.
    ''' </summary>
    Private Sub PrintReceiptHeader(ByVal pPrint As PrintUtil, ByVal y As Integer)
        pPrint.CurrentY = y
        Dim nX As Integer = pPrint.CurrentX
        pPrint.PAPER_WIDTH = nX + 500
        pPrint.CurrentX = nX
        pPrint.WriteLine("- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -")

        Dim yHeader As Integer = pPrint.CurrentY - 5

        'write รายการ
        pPrint.SetLeftScreen()
        pPrint.PAPER_WIDTH = nX + 500
        pPrint.CurrentY = yHeader
        pPrint.CurrentX = nX + 20
        ' WriteLineSmall moves CurrentY down, but each title resets it to yHeader, so all three
        ' stay on the same row.
        pPrint.WriteLineSmall("รายการ")

        'write ประเภท
        pPrint.SetLeftScreen()
        pPrint.PAPER_WIDTH = nX + 500
        pPrint.CurrentY = yHeader
        pPrint.CurrentX = nX + 250
        pPrint.WriteLineSmall("ประเภท")


        'write ราคา
        pPrint.SetRightScreen()
        pPrint.CurrentY = yHeader
        pPrint.CurrentX = nX
        pPrint.PAPER_WIDTH = nX + 400
        ' With right alignment the text's right edge is CurrentX + PAPER_WIDTH, here nX + 400.
        pPrint.WriteSmall("ราคา")
        pPrint.SetRightScreen()
        pPrint.CurrentY = yHeader
        pPrint.CurrentX = nX

        ' The next row is placed a fixed 20 units below the titles, whatever the title writes
        ' advanced.
        pPrint.CurrentY = yHeader + 20

    End Sub
    ''' <summary>
    ''' Draws one item row at y without moving CurrentY; the caller advances it. The item and type
    ''' cells use whatever PAPER_WIDTH is current, which is 400 after the header or the previous
    ''' row.
    ''' </summary>
    Private Sub PrintReceiptItem(ByVal dr As DataRow, ByVal pPrint As PrintUtil, ByVal y As Integer)
        pPrint.CurrentY = y
        Dim nX As Integer = pPrint.CurrentX

        'write รายการ
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nX + 20
        ' A DBNull name converts to "", so it prints blank.
        pPrint.WriteSmall(Clinic.BLL.DataManager.ConvertToString(dr("TreatmentListName"), ""))

        'write ประเภท
        pPrint.SetLeftScreen()
        pPrint.CurrentX = nX + 250
        pPrint.WriteSmall(Clinic.BLL.DataManager.ConvertToString(dr("TreatmentTypeName"), ""))

        'write price
        pPrint.SetRightScreen()
        pPrint.CurrentX = nX
        pPrint.PAPER_WIDTH = nX + 400
        ' Price is an Object converted implicitly to text in its default form, not fixed to two
        ' decimals like the total.
        pPrint.WriteSmall(dr("Price"))
        pPrint.CurrentX = nX
    End Sub
    ''' <summary>
    ''' Draws the label right-aligned so it ends at nX + 160. It then resets CurrentY so the amount
    ''' lands on the same row, right-aligned to end at nX + 250. The label's WriteLineSmall advance
    ''' is undone by that reset, and the amount's advance is what the caller sees afterwards.
    ''' </summary>
    Private Sub PrintReceiptTotal(ByVal pPrint As PrintUtil, ByVal y As Integer)
        pPrint.CurrentY = y
        Dim nX As Integer = pPrint.CurrentX

        pPrint.SetRightScreen()
        pPrint.PAPER_WIDTH = 160
        pPrint.WriteLineSmall("ยอดรวมค่ารักษา :")

        pPrint.CurrentY = y
        pPrint.CurrentX = nX
        pPrint.SetRightScreen()
        pPrint.PAPER_WIDTH = nX + 250
        ' The amount comes from Bill.TotalPrice, not from the Total property or a sum of the rows,
        ' so Bill must be set. "0.00" prints two decimals; for example 1234.5 becomes 1234.50.
        pPrint.WriteLineSmall(m_pBill.TotalPrice.ToString("0.00"))

    End Sub

#End Region
End Class
