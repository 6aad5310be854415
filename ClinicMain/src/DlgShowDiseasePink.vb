Public Class DlgShowDiseasePink

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        ' Under ShowDialog, setting DialogResult closes the dialog and returns OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Ticks or clears all 22 tests with it; chkAll sits in GroupBox5 too and already matches.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        For Each chk As CheckBox In GroupBox5.Controls.OfType(Of CheckBox)()
            chk.Checked = chkAll.Checked
        Next
    End Sub

End Class
