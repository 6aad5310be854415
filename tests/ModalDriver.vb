Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Plays the user at modal windows. A WinForms timer on the test's thread ticks inside the modal
''' loop of ShowDialog and MessageBox.Show: it answers each message box (keeping its text in
''' Messages) and hands each dialog that opens to the step queued for its type. A modal window
''' that no step expects is closed after a few seconds, so a test fails instead of hanging.
''' </summary>
Public NotInheritable Class ModalDriver
    Implements IDisposable

    Private ReadOnly m_pTimer As New Timer With {.Interval = 20}
    Private ReadOnly m_pSteps As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly m_pSeen As New Dictionary(Of Form, Date)

    ''' <summary>The text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Answers questions (Yes/No, OK/Cancel) with the second button while set.</summary>
    Public AnswerNo As Boolean

    Public Sub New()
        AddHandler m_pTimer.Tick, AddressOf OnTick
        m_pTimer.Start()
    End Sub

    ''' <summary>Runs pAction on the next dialog of type T that opens modally.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal pAction As Action(Of T))
        m_pSteps.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) pAction(CType(f, T))))
    End Sub

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        For Each pForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not pForm.Visible OrElse Not pForm.Modal Then Continue For
            If pForm.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(pForm, "msgbox_text")))
                Dim pButtons() As Button = CType(Field(pForm, "buttons"), Button())
                pButtons(If(AnswerNo AndAlso pButtons.Length > 1, 1, 0)).PerformClick()
                Return
            End If
            Dim nStep As Integer = m_pSteps.FindIndex(Function(s) s.Key Is pForm.GetType())
            If nStep >= 0 Then
                Dim pAction As Action(Of Form) = m_pSteps(nStep).Value
                m_pSteps.RemoveAt(nStep)
                ' Run after this tick returns, so that the timer ticks again inside any modal loop
                ' the step opens.
                pForm.BeginInvoke(pAction, pForm)
                Return
            End If
            If Not m_pSeen.ContainsKey(pForm) Then m_pSeen(pForm) = Date.Now
            If (Date.Now - m_pSeen(pForm)).TotalSeconds > 5 Then
                Messages.Add("unexpected dialog: " & pForm.GetType().Name)
                pForm.Close()
            End If
        Next
    End Sub

    Private Shared Function Field(ByVal pForm As Form, ByVal sName As String) As Object
        Return pForm.GetType().GetField(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(pForm)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_pTimer.Dispose()
    End Sub
End Class
