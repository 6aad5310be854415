''' <summary>
''' A panel that draws one bar per value with GDI+: the value above each bar, its label under it
''' and a scale on the left. The graph reports use it because Mono's Chart control does not work.
''' </summary>
Friend Class BarGraph
    Inherits Panel

    ' The scale has at most this many steps above zero.
    Private Const SCALE_STEPS As Integer = 5
    Private Const VALUE_FORMAT As String = "#,##0.##"

    Private m_sLabels() As String = New String() {}
    Private m_dValues() As Decimal = New Decimal() {}

    Public Sub New()
        MyBase.New()
        Me.DoubleBuffered = True
        Me.ResizeRedraw = True
    End Sub

    ''' <summary>
    ''' The text under each bar, in the order drawn. Empty until SetValues is called.
    ''' </summary>
    Public ReadOnly Property Labels() As String()
        Get
            Return m_sLabels
        End Get
    End Property

    ''' <summary>
    ''' The height of each bar, paired by index with Labels.
    ''' </summary>
    Public ReadOnly Property Values() As Decimal()
        Get
            Return m_dValues
        End Get
    End Property

    Public Sub SetValues(ByVal sLabels() As String, ByVal dValues() As Decimal)
        m_sLabels = sLabels
        m_dValues = dValues
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If m_dValues.Length = 0 Then
            Return
        End If
        Dim g As Graphics = e.Graphics
        Dim dMax As Decimal = 0
        For Each dValue As Decimal In m_dValues
            dMax = Math.Max(dMax, dValue)
        Next
        Dim dStep As Decimal = GetScaleStep(dMax)
        Dim nSteps As Integer = Math.Max(1, CInt(Math.Ceiling(dMax / dStep)))
        Dim dTop As Decimal = dStep * nSteps

        ' Room on the left for the scale, above the bars for their values and below for two lines
        ' of label.
        Dim fLine As Single = Me.Font.GetHeight(g)
        Dim fScaleWidth As Single = g.MeasureString(dTop.ToString(VALUE_FORMAT), Me.Font).Width + 8
        Dim rcPlot As New RectangleF(fScaleWidth, fLine * 2, Me.ClientSize.Width - fScaleWidth - 10, Me.ClientSize.Height - fLine * 5)
        If rcPlot.Width <= 0 OrElse rcPlot.Height <= 0 Then
            Return
        End If

        Using pCenter As New StringFormat(), pRight As New StringFormat(), pBarBrush As New SolidBrush(Color.SteelBlue)
            pCenter.Alignment = StringAlignment.Center
            pRight.Alignment = StringAlignment.Far
            pRight.LineAlignment = StringAlignment.Center

            For i As Integer = 0 To nSteps
                Dim fY As Single = rcPlot.Bottom - rcPlot.Height * i / nSteps
                g.DrawLine(Pens.LightGray, rcPlot.Left, fY, rcPlot.Right, fY)
                g.DrawString((dStep * i).ToString(VALUE_FORMAT), Me.Font, Brushes.Black, New RectangleF(0, fY - fLine, rcPlot.Left - 4, fLine * 2), pRight)
            Next
            g.DrawLine(Pens.Black, rcPlot.Left, rcPlot.Top, rcPlot.Left, rcPlot.Bottom)
            g.DrawLine(Pens.Black, rcPlot.Left, rcPlot.Bottom, rcPlot.Right, rcPlot.Bottom)

            Dim fSlot As Single = rcPlot.Width / m_dValues.Length
            For i As Integer = 0 To m_dValues.Length - 1
                Dim fLeft As Single = rcPlot.Left + fSlot * i
                Dim fHeight As Single = CSng(rcPlot.Height * m_dValues(i) / dTop)
                g.FillRectangle(pBarBrush, fLeft + fSlot * 0.2!, rcPlot.Bottom - fHeight, fSlot * 0.6!, fHeight)
                g.DrawString(m_dValues(i).ToString(VALUE_FORMAT), Me.Font, Brushes.Black, New RectangleF(fLeft, rcPlot.Bottom - fHeight - fLine - 2, fSlot, fLine), pCenter)
                If i < m_sLabels.Length Then
                    g.DrawString(m_sLabels(i), Me.Font, Brushes.Black, New RectangleF(fLeft, rcPlot.Bottom + 4, fSlot, fLine * 2), pCenter)
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A round step of 1, 2 or 5 times a power of ten, so that SCALE_STEPS steps reach dMax. Never
    ''' below 1, because the graphs count patients or baht.
    ''' </summary>
    Private Shared Function GetScaleStep(ByVal dMax As Decimal) As Decimal
        Dim dRaw As Double = CDbl(dMax) / SCALE_STEPS
        If dRaw <= 1 Then
            Return 1D
        End If
        Dim dPower As Double = Math.Pow(10, Math.Floor(Math.Log10(dRaw)))
        Dim dStep As Double = dPower
        If dStep < dRaw Then dStep = dPower * 2
        If dStep < dRaw Then dStep = dPower * 5
        If dStep < dRaw Then dStep = dPower * 10
        Return CDec(dStep)
    End Function
End Class
