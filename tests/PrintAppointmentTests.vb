Imports System.Drawing
Imports Clinic.Data

''' <summary>
''' Checks that Print_AppCard leaves visible ink on a white 300 by 320 bitmap once the card's names,
''' detail and start and end dates are set.
''' </summary>
Public Class PrintAppointmentTests
    <Fact>
    Public Sub AppCard_DrawsOnAReceiptWideGraphics()
        Dim pCard As New PrintAppointment
        pCard.FirstName = "มานี มีนา"
        pCard.UserName = "ผู้ดูแล ระบบ"
        pCard.Detail = "ฟังผลเลือด"
        pCard.AppStartDate = Date.Now
        pCard.AppEndDate = Date.Today.AddDays(7)
        Using bmp As New Bitmap(300, 320), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            pCard.Print_AppCard(g)
            Dim nInk As Integer = 0
            ' Samples every second pixel each way, 150 by 160 = 24,000 points, and counts dark
            ' ones (red below 128) as ink.
            For y As Integer = 0 To bmp.Height - 1 Step 2
                For x As Integer = 0 To bmp.Width - 1 Step 2
                    If bmp.GetPixel(x, y).R < 128 Then nInk += 1
                Next
            Next
            Assert.True(nInk > 100)
        End Using
    End Sub
End Class
