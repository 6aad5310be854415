Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Clinic.Main

''' <summary>
''' Steps the screen tests share: logging in as a seeded user through MdiMain, and
''' drawing a card on a Bitmap, either from a print class or through a form's PrintPage handler
''' as PrintDocument.Print would raise it (no printer is needed).
''' </summary>
Public Module ScreenHelper
    ''' <summary>Logs in through MdiMain (password = user name), then clicks pButton when given.</summary>
    Public Sub LogIn(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver, ByVal sUser As String, Optional ByVal pButton As ToolStripButton = Nothing)
        pDriver.WhenShown(Of DlgLogin)(Sub(dlg)
                                           dlg.txtUserName.Text = sUser
                                           dlg.txtPassWord.Text = sUser
                                           dlg.btnSubmit.PerformClick()
                                       End Sub)
        pMain.Show()
        If pButton IsNot Nothing Then pButton.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises KeyUp on pControl as a key press there would.</summary>
    Public Sub KeyUp(ByVal pControl As Control, ByVal eKey As Keys)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pControl, New Object() {New KeyEventArgs(eKey)})
    End Sub

    ''' <summary>Raises KeyPress on pControl as typing cKey there would, and hands back the event.</summary>
    Public Function KeyPress(ByVal pControl As Control, ByVal cKey As Char) As KeyPressEventArgs
        Dim e As New KeyPressEventArgs(cKey)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pControl, New Object() {e})
        Return e
    End Function

    Public Function DrawCard(ByVal pDraw As Action(Of Graphics)) As Bitmap
        Dim bmp As New Bitmap(300, 320)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            pDraw(g)
        End Using
        Return bmp
    End Function

    ''' <summary>Runs the Private PrintPage handler sHandler of pForm for pDocument on a Bitmap.</summary>
    Public Function DrawPrintPage(ByVal pForm As Form, ByVal pDocument As PrintDocument, ByVal sHandler As String) As Bitmap
        Dim pHandler As MethodInfo = pForm.GetType().GetMethod(sHandler, BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim rPage As New Rectangle(0, 0, 300, 320)
        Return DrawCard(Sub(g) pHandler.Invoke(pForm, New Object() {pDocument, New PrintPageEventArgs(g, rPage, rPage, Nothing)}))
    End Function

    Public Function SameImage(ByVal a As Bitmap, ByVal b As Bitmap) As Boolean
        For y As Integer = 0 To a.Height - 1
            For x As Integer = 0 To a.Width - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function
End Module
