''' <summary>
''' Fades a form in or out by stepping its Opacity in a loop on the calling thread, refreshing after
''' each step so each level paints. FadeIn first shows a hidden form at zero opacity; FadeOut acts
''' only on a visible form and leaves it visible.
''' </summary>
Public Class FormFader
    Private i As Double = 0
    Private nMinOpacity As Integer = 0
    Private nMaxOpacity As Integer = 1
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub FadeIn(ByVal TargetForm As Form, ByVal FadeStep As Double)
        If TargetForm.Visible Then
        Else
            TargetForm.Opacity = 0.0
            TargetForm.Visible = True
        End If

        For i = 0 To nMaxOpacity Step FadeStep
            TargetForm.Opacity = i
            TargetForm.Refresh()
        Next
    End Sub
    Public Sub FadeOut(ByVal TargetForm As Form, ByVal FadeStep As Double)
        If TargetForm.Visible Then
            For i = 1 To nMinOpacity Step -FadeStep
                TargetForm.Opacity = i
                TargetForm.Refresh()
            Next
        End If
    End Sub

End Class
