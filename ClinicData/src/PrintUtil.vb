' Wraps a caller-owned Graphics as a cursor-based text writer. The cursor is x and y, PAPER_WIDTH
' and LINE_HEIGHT set the size of each layout box, and a current StringFormat sets left, centre or
' right alignment within that box. Write and WriteSmallText-style calls draw at the cursor without
' moving it. WriteLine-style calls draw and then advance y by the measured text height, with a
' minimum close to LINE_HEIGHT. NewLine calls only advance, and WriteAtPosition calls draw at
' explicit coordinates. The alignment set through SetLeftScreen, SetCenterScreen or SetRightScreen
' persists until changed, so callers switch it back themselves.
Imports System.Drawing

Public Class PrintUtil
    Implements IDisposable

    ''' <summary>
    ''' Supplied by the caller and never disposed here.
    ''' </summary>
    Private m_pGraphics As System.Drawing.Graphics
    Private m_pBoldFont As System.Drawing.Font
    Private m_pNormalFont As System.Drawing.Font
    Private m_pSmallFont As System.Drawing.Font
    Private m_pBigFont As System.Drawing.Font
    Private m_pVeryBigFont As System.Drawing.Font
    ' NoClip: on Mono's printer graphics the clip of the first layout box stays in force, so no later line would print.
    Private m_MiddleFormat As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
    Private m_NormalFormat As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
    Private m_RightFormat As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
    ''' <summary>
    ''' Always points at one of the three shared formats and is used by every draw call; the
    ''' constructor starts it at left alignment.
    ''' </summary>
    Private m_CurrentFormat As System.Drawing.StringFormat
    Private m_pForeBrush As New System.Drawing.SolidBrush(Drawing.Color.Black)
    ''' <summary>
    ''' A Double that is mixed with Integer heights; with the value 20, NewLineSmall adds 17.
    ''' </summary>
    Public LINE_HEIGHT As Double = 20
    ''' <summary>
    ''' The width of each layout box measured from x, not of the page. Right-aligned text ends at x
    ''' + PAPER_WIDTH, and centred text is centred at x + PAPER_WIDTH / 2.
    ''' </summary>
    Public PAPER_WIDTH As Integer = 275

    ''' <summary>
    ''' The cursor starts at 20, 20 in the constructor; callers usually overwrite both values.
    ''' </summary>
    Private x As Integer
    Private y As Integer

    Public Property CurrentX() As Integer
        Get
            Return x
        End Get
        Set(ByVal value As Integer)
            x = value
        End Set
    End Property

    Public Property CurrentY() As Integer
        Get
            Return y
        End Get
        Set(ByVal value As Integer)
            y = value
        End Set
    End Property

    ''' <summary>
    ''' Releases the formats, brush and the five font fields; after this the instance cannot draw
    ''' text.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        m_MiddleFormat.Dispose()
        m_NormalFormat.Dispose()
        m_RightFormat.Dispose()

        m_pForeBrush.Dispose()

        m_pBoldFont.Dispose()
        m_pNormalFont.Dispose()
        m_pSmallFont.Dispose()

        m_pBigFont.Dispose()
        m_pVeryBigFont.Dispose()
    End Sub
    Public Property Graphics() As System.Drawing.Graphics
        Get
            Return m_pGraphics
        End Get
        Set(ByVal value As System.Drawing.Graphics)
            m_pGraphics = value
        End Set
    End Property

    Public Property BoldFont() As System.Drawing.Font
        Get
            Return m_pBoldFont
        End Get
        Set(ByVal value As System.Drawing.Font)
            m_pBoldFont = value
        End Set
    End Property

    Public Property NormalFont() As System.Drawing.Font
        Get
            Return m_pNormalFont
        End Get
        Set(ByVal value As System.Drawing.Font)
            m_pNormalFont = value
        End Set
    End Property
    ''' <summary>
    ''' Draws at the given coordinates and leaves the cursor unchanged.
    ''' </summary>
    Public Sub DrawImage(ByVal img As Drawing.Image, ByVal nX As Integer, ByVal nY As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer)
        Me.Graphics.DrawImage(img, nX, nY, nWidth, nHeight)
    End Sub

    Public Sub New(ByVal g As System.Drawing.Graphics)
        m_pGraphics = g

        m_NormalFormat.Alignment = System.Drawing.StringAlignment.Near
        m_MiddleFormat.Alignment = System.Drawing.StringAlignment.Center
        m_RightFormat.Alignment = System.Drawing.StringAlignment.Far
        ' Left alignment is the default until one of the Set*Screen methods is called.
        m_CurrentFormat = m_NormalFormat

        x = 20 'Left Margin
        y = 20 'Top Margin

        ' Point units mean the drawn size scales with the resolution of the Graphics passed in.
        m_pBoldFont = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        m_pNormalFont = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
        m_pSmallFont = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point)

        m_pBigFont = New System.Drawing.Font("Tahoma", 13, FontStyle.Bold, GraphicsUnit.Point)
        m_pVeryBigFont = New System.Drawing.Font("Tahoma", 20, FontStyle.Bold, GraphicsUnit.Point)
    End Sub

    ''' <summary>
    ''' The box is one LINE_HEIGHT tall and the cursor does not move, so a following write lands on
    ''' the same row unless y is changed.
    ''' </summary>
    Public Sub Write(ByVal input As String)
        Me.Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, Me.LINE_HEIGHT), m_CurrentFormat)
    End Sub

    Public Sub WriteBold(ByVal input As String)
        ' The box is 5 units taller than for normal text; the cursor still stays in place.
        Me.Graphics.DrawString(input, m_pBoldFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, Me.LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub
    Public Sub WriteBig(ByVal input As String)
        Me.Graphics.DrawString(input, m_pBigFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, Me.LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub

    Public Sub WriteVeryBig(ByVal input As String)
        ' Drawn with the stock gray brush instead of the black one used elsewhere.
        Me.Graphics.DrawString(input, m_pVeryBigFont, Brushes.Gray, New RectangleF(x, y, Me.PAPER_WIDTH, Me.LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub

    Public Sub WriteSmall(ByVal input As String)
        Me.Graphics.DrawString(input, m_pSmallFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, Me.LINE_HEIGHT), m_CurrentFormat)
    End Sub

    ''' <summary>
    ''' Measures the wrapped height at PAPER_WIDTH, raises it to at least LINE_HEIGHT, draws in a
    ''' box that tall, and moves y by that amount. A short line measured at 14 advances 20, while
    ''' text that wraps to a height of 28 advances 28.
    ''' </summary>
    Public Sub WriteLine(ByVal input As String)
        ' CInt rounds to the nearest whole number, with halves going to even.
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, m_pNormalFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h), m_CurrentFormat)
        y += h
    End Sub

    Public Sub WriteLineBold(ByVal input As String)
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, m_pBoldFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        ' The box is h + 5 tall but y advances only h, so the box extends 5 units into the next
        ' row.
        Me.Graphics.DrawString(input, m_pBoldFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub
    Public Sub WriteLineBig(ByVal input As String)
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, m_pBigFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, m_pBigFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Public Sub WriteLineVeryBig(ByVal input As String)
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, m_pVeryBigFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, m_pVeryBigFont, Brushes.Gray, New RectangleF(x, y, Me.PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Public Sub WriteLineSmall(ByVal input As String)
        ' Height is measured with the 9-point bold font even though the text is drawn in the
        ' 8-point small font. A measured height under 20 is replaced by 17, so 15 becomes 17,
        ' while 22 stays 22.
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, m_pBoldFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT - 3
        End If
        Me.Graphics.DrawString(input, m_pSmallFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub
    Public Sub NewLine()
        ' Advances one full line with nothing drawn.
        y += Me.LINE_HEIGHT
    End Sub

    Public Sub NewLineSmall()
        ' Advances 17 units when LINE_HEIGHT is 20, the same step WriteLineSmall uses for short
        ' text.
        y += (Me.LINE_HEIGHT - 3)
    End Sub
    Public Sub SetCenterScreen()
        ' Switches the shared alignment used by every later draw until another Set*Screen call.
        m_CurrentFormat = m_MiddleFormat
    End Sub

    Public Sub SetLeftScreen()
        m_CurrentFormat = m_NormalFormat
    End Sub

    Public Sub SetRightScreen()
        m_CurrentFormat = m_RightFormat
    End Sub

    ''' <summary>
    ''' Draws at column inputX on the current row with its own width, ignoring x. y is not moved;
    ''' the row bottom (y + h) is returned for the caller. A width of 0 is replaced by PAPER_WIDTH
    ''' before the height is measured.
    ''' </summary>
    Public Function WriteAtPositionX(ByVal inputX As Integer, ByVal inputWidth As Integer, ByVal input As String) As Integer
        Dim h As Integer = Me.LINE_HEIGHT
        If inputWidth = 0 Then
            inputWidth = Me.PAPER_WIDTH
        End If
        h = CInt(Me.Graphics.MeasureString(input, m_pNormalFont, inputWidth).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(inputX, y, inputWidth, h), m_CurrentFormat)
        Return y + h
    End Function

    ''' <summary>
    ''' Moves neither cursor coordinate. Height is measured only when wordWrap is True; otherwise
    ''' the box is one LINE_HEIGHT tall. The measurement always uses the normal font, even when
    ''' intFont is given, so a larger intFont gets a box sized for normal text.
    ''' </summary>
    Public Sub WriteAtPositionXY(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean, ByVal intFont As Drawing.Font)
        Dim h As Integer = Me.LINE_HEIGHT

        If wordWrap Then
            Dim size As Drawing.SizeF = Me.Graphics.MeasureString(input, Me.m_pNormalFont, inputWidth)
            ' SizeF.Height is a Single and is converted implicitly to Integer here.
            h = size.Height
            If h < Me.LINE_HEIGHT Then
                h = Me.LINE_HEIGHT
            End If
        End If

        ' When no font is passed, for example through the shorter overload, the normal font is
        ' used.
        If Not IsNothing(intFont) Then
            Me.Graphics.DrawString(input, intFont, Me.m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)
        Else
            Me.Graphics.DrawString(input, Me.m_pNormalFont, Me.m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)
        End If
    End Sub
    Public Sub WriteAtPositionXY(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean)
        Me.WriteAtPositionXY(posX, posY, inputWidth, input, wordWrap, Nothing)
    End Sub
    ''' <summary>
    ''' เขียนข้อความด้วย font ตัวเอียง ที่ตำแหน่ง posX, posY
    ''' </summary>
    ''' <remarks>Italic</remarks>
    Public Sub WriteAtPositionXYItalic(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean)
        Dim h As Integer = Me.LINE_HEIGHT
        If wordWrap Then
            Dim size As Drawing.SizeF = Me.Graphics.MeasureString(input, Me.m_pNormalFont, inputWidth)
            h = CInt(size.Height)
            If h < Me.LINE_HEIGHT Then
                h = Me.LINE_HEIGHT
            End If
        End If

        ' The italic font is derived from the normal font and disposed right after drawing.
        Dim font As Drawing.Font = New Drawing.Font(Me.m_pNormalFont, FontStyle.Italic)

        Me.Graphics.DrawString(input, font, Me.m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)
        font.Dispose()
    End Sub

    Public Sub WriteLineSmallText(ByVal input As String)
        ' A 7-point font from the normal font's family is built and disposed on every call; its
        ' height has a floor of LINE_HEIGHT, and y then advances by that height.
        Dim newFont As Drawing.Font = New Drawing.Font(Me.m_pNormalFont.FontFamily, 7) 'ขนาดตัวอักษร
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, newFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, newFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h), m_CurrentFormat)
        newFont.Dispose()
        y += h
    End Sub

    Public Sub WriteLineVerySmallText(ByVal input As String)
        ' Same as WriteLineSmallText but at 6.5 points.
        Dim newFont As Drawing.Font = New Drawing.Font(Me.m_pNormalFont.FontFamily, 6.5) 'ขนาดตัวอักษร
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, newFont, Me.PAPER_WIDTH).Height)
        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, newFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h), m_CurrentFormat)
        newFont.Dispose()
        y += h
    End Sub
    Public Sub WriteSmallText(ByVal input As String)
        Dim newFont As Drawing.Font = New Drawing.Font(Me.m_pNormalFont.FontFamily, 7) 'ขนาดตัวอักษร
        ' h only sizes the drawing box; y is not advanced, so callers follow this with NewLine or
        ' a WriteLine call to leave the row.
        Dim h As Integer = CInt(Me.Graphics.MeasureString(input, newFont, Me.PAPER_WIDTH).Height)

        If h < Me.LINE_HEIGHT Then
            h = Me.LINE_HEIGHT
        End If
        Me.Graphics.DrawString(input, newFont, m_pForeBrush, New RectangleF(x, y, Me.PAPER_WIDTH, h), m_CurrentFormat)
        newFont.Dispose()
    End Sub
End Class
