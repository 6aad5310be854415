' A dialog whose Submit button closes it with an OK result, whose master checkbox checks or
' unchecks every checkbox directly inside GroupBox5, and which exposes two methods that switch the
' result text boxes between editable and read-only. The dialog never calls DisableResult or
' EnableResult itself, so the caller decides which mode applies before or while showing it.
Imports Telerik.WinControls
Public Class DlgShowDiseaseOrange

    ''' <summary>
    ''' When the form is shown with ShowDialog, setting DialogResult closes it and hands OK back to
    ''' the caller.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Only direct children of GroupBox5 are reached, because Controls.OfType does not search
    ''' nested containers; unchecking one child leaves chkAll checked.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then
            For Each chk As CheckBox In GroupBox5.Controls.OfType(Of CheckBox)()
                chk.Checked = True
            Next
        Else
            For Each chk As CheckBox In GroupBox5.Controls.OfType(Of CheckBox)()
                chk.Checked = False
            Next
        End If

    End Sub
    ''' <summary>
    ''' Must list the same 21 text boxes as EnableResult, so a new result field needs adding to both
    ''' methods.
    ''' </summary>
    Public Sub DisableResult()
        txt_color_result.Enabled = False
        txt_appearance_result.Enabled = False
        txt_specific_gravity_result.Enabled = False
        txt_ph_result.Enabled = False
        txt_protein_result.Enabled = False
        txt_sugar_result.Enabled = False
        txt_wbc_hpf_result.Enabled = False
        txt_rbc_hpf_result.Enabled = False
        txt_squarmous_result.Enabled = False
        txt_renal_epithelial_result.Enabled = False
        txt_bladder_epithelial_result.Enabled = False
        txt_mucous_result.Enabled = False
        txt_amoprhus_result.Enabled = False
        txt_cast_lpf_result.Enabled = False
        txt_crystal_hpf_result.Enabled = False
        txt_bacteria_result.Enabled = False
        txt_fugus_yeast_result.Enabled = False
        txt_pregnancy_test_result.Enabled = False
        txt_metamphetamine_result.Enabled = False
        txt_thc_result.Enabled = False
        txt_morphine_result.Enabled = False

    End Sub
    ''' <summary>
    ''' Reverses DisableResult box for box.
    ''' </summary>
    Public Sub EnableResult()
        txt_color_result.Enabled = True
        txt_appearance_result.Enabled = True
        txt_specific_gravity_result.Enabled = True
        txt_ph_result.Enabled = True
        txt_protein_result.Enabled = True
        txt_sugar_result.Enabled = True
        txt_wbc_hpf_result.Enabled = True
        txt_rbc_hpf_result.Enabled = True
        txt_squarmous_result.Enabled = True
        txt_renal_epithelial_result.Enabled = True
        txt_bladder_epithelial_result.Enabled = True
        txt_mucous_result.Enabled = True
        txt_amoprhus_result.Enabled = True
        txt_cast_lpf_result.Enabled = True
        txt_crystal_hpf_result.Enabled = True
        txt_bacteria_result.Enabled = True
        txt_fugus_yeast_result.Enabled = True
        txt_pregnancy_test_result.Enabled = True
        txt_metamphetamine_result.Enabled = True
        txt_thc_result.Enabled = True
        txt_morphine_result.Enabled = True

    End Sub

End Class
