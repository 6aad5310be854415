' Classifies lab results typed into the dialog's result text boxes for bilirubin, liver enzymes,
' electrolytes, total CO2 and CPK, and lets one check box tick or clear the check boxes held in
' six group boxes. Each KeyUp handler reads its own text box through DataManager.ConvertToInteger
' and compares the whole number with fixed bounds. It then writes a Thai text meaning below
' standard, above standard or normal into a matching rs_ label, red when out of range and green
' when normal. The handlers share no state apart from the controls they touch, so they can fire in
' any order, and each reacts only to its own box.
Imports System.Runtime.InteropServices
Imports Clinic.BLL
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.CompilerServices
Imports Telerik.WinControls

Partial Public Class DlgShowDiseaseBlue
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the total bilirubin label after every key release, so the label follows the text
    ''' as it is typed; positive values from 1 to 3 count as normal and values above 3 as high.
    ''' </summary>
    Private Sub txt_total_billrubin_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_total_billrubin_result.KeyUp
        ' Asc(CStr(e.KeyValue)) is the character code of the first decimal digit of the key code,
        ' not of the key itself: the A key (65) becomes "65" and then 54, and Backspace (8)
        ' becomes "8" and then 56, so both land in 47 to 57 and take the Else branch.
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' The text is converted by DataManager.ConvertToInteger with a second argument of
                ' 0, and every bound below is compared as a whole number.
                diease_value = DataManager.ConvertToInteger(txt_total_billrubin_result.Text, 0)
                ' A result of 0 or below gives no verdict: the label text is emptied and its
                ' colour is left as it was.
                If diease_value > 0 Then
                    If diease_value < 1 Then
                        rs_total_bilrubin.Text = "ต่ำกว่ามารตฐาน"
                        rs_total_bilrubin.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_total_bilrubin.Text = "สูงกว่ามารตฐาน"
                        rs_total_bilrubin.ForeColor = Color.Red
                    Else
                        rs_total_bilrubin.Text = "ปกติ"
                        rs_total_bilrubin.ForeColor = Color.Green
                    End If
                Else
                    rs_total_bilrubin.Text = ""
                End If
            End If
        Else
            e.Handled = False
            ' The value tested here is the digit-based code from the first test, so Backspace
            ' arrives as 56 and is classified like any other key.
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same conversion and bounds as the branch above; for example, text "4" gives 4,
                ' which is above 3, so the label shows the high text in red, while "2" shows the
                ' normal text in green.
                diease_value = DataManager.ConvertToInteger(txt_total_billrubin_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 1 Then
                        rs_total_bilrubin.Text = "ต่ำกว่ามารตฐาน"
                        rs_total_bilrubin.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_total_bilrubin.Text = "สูงกว่ามารตฐาน"
                        rs_total_bilrubin.ForeColor = Color.Red
                    Else
                        rs_total_bilrubin.Text = "ปกติ"
                        rs_total_bilrubin.ForeColor = Color.Green
                    End If
                Else
                    rs_total_bilrubin.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Direct bilirubin has one working bound: a positive whole number above 1 is high, so exactly
    ''' 1 is the only value shown as normal; otherwise the handler has the same shape as the total
    ''' bilirubin one.
    ''' </summary>
    Private Sub txt_direct_billirubin_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_direct_billirubin_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_direct_billirubin_result.Text, 0)
                ' Only positive values reach these comparisons, so the outcome is either 1, shown
                ' in green as normal, or 2 and above, shown in red as high.
                If diease_value > 0 Then
                    If diease_value < 1 Then
                        rs_direct_billirubin.Text = "ต่ำกว่ามารตฐาน"
                        rs_direct_billirubin.ForeColor = Color.Red
                    ElseIf diease_value > 1 Then
                        rs_direct_billirubin.Text = "สูงกว่ามารตฐาน"
                        rs_direct_billirubin.ForeColor = Color.Red
                    Else
                        rs_direct_billirubin.Text = "ปกติ"
                        rs_direct_billirubin.ForeColor = Color.Green
                    End If
                Else
                    rs_direct_billirubin.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Example: typing "3" converts to 3, passes the positive check, exceeds 1 and sets
                ' the red high text on rs_direct_billirubin.
                diease_value = DataManager.ConvertToInteger(txt_direct_billirubin_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 1 Then
                        rs_direct_billirubin.Text = "ต่ำกว่ามารตฐาน"
                        rs_direct_billirubin.ForeColor = Color.Red
                    ElseIf diease_value > 1 Then
                        rs_direct_billirubin.Text = "สูงกว่ามารตฐาน"
                        rs_direct_billirubin.ForeColor = Color.Red
                    Else
                        rs_direct_billirubin.Text = "ปกติ"
                        rs_direct_billirubin.ForeColor = Color.Green
                    End If
                Else
                    rs_direct_billirubin.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' SGOT results from 1 to 40 are shown as normal in green and anything above 40 as high in red;
    ''' the label is emptied when the converted value is not positive.
    ''' </summary>
    Private Sub txt_sgot_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_sgot_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "41" becomes 41, passes the positive check and exceeds 40, giving the
                ' high text; "40" stays normal because the upper bound itself counts as normal.
                diease_value = DataManager.ConvertToInteger(txt_sgot_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_sgot.Text = "ต่ำกว่ามารตฐาน"
                        rs_sgot.ForeColor = Color.Red
                    ElseIf diease_value > 40 Then
                        rs_sgot.Text = "สูงกว่ามารตฐาน"
                        rs_sgot.ForeColor = Color.Red
                    Else
                        rs_sgot.Text = "ปกติ"
                        rs_sgot.ForeColor = Color.Green
                    End If
                Else
                    rs_sgot.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same steps as the first branch, repeated so that ordinary digit keys also
                ' refresh the SGOT label on release.
                diease_value = DataManager.ConvertToInteger(txt_sgot_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_sgot.Text = "ต่ำกว่ามารตฐาน"
                        rs_sgot.ForeColor = Color.Red
                    ElseIf diease_value > 40 Then
                        rs_sgot.Text = "สูงกว่ามารตฐาน"
                        rs_sgot.ForeColor = Color.Red
                    Else
                        rs_sgot.Text = "ปกติ"
                        rs_sgot.ForeColor = Color.Green
                    End If
                Else
                    rs_sgot.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' SGPT follows the SGOT pattern with a different upper bound: positive values up to 35 are
    ''' normal and anything above 35 is high.
    ''' </summary>
    Private Sub txt_sgpt_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_sgpt_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "36" converts to 36 and exceeds 35, so rs_sgpt shows the red high text;
                ' "35" shows the green normal text.
                diease_value = DataManager.ConvertToInteger(txt_sgpt_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_sgpt.Text = "ต่ำกว่ามารตฐาน"
                        rs_sgpt.ForeColor = Color.Red
                    ElseIf diease_value > 35 Then
                        rs_sgpt.Text = "สูงกว่ามารตฐาน"
                        rs_sgpt.ForeColor = Color.Red
                    Else
                        rs_sgpt.Text = "ปกติ"
                        rs_sgpt.ForeColor = Color.Green
                    End If
                Else
                    rs_sgpt.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' The same bound of 35 is repeated here, so changing the limit means editing both
                ' branches of this handler.
                diease_value = DataManager.ConvertToInteger(txt_sgpt_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_sgpt.Text = "ต่ำกว่ามารตฐาน"
                        rs_sgpt.ForeColor = Color.Red
                    ElseIf diease_value > 35 Then
                        rs_sgpt.Text = "สูงกว่ามารตฐาน"
                        rs_sgpt.ForeColor = Color.Red
                    Else
                        rs_sgpt.Text = "ปกติ"
                        rs_sgpt.ForeColor = Color.Green
                    End If
                Else
                    rs_sgpt.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alkaline phosphatase is the first handler with all three outcomes in use: 1 to 52 is low, 53
    ''' to 128 normal, and 129 and above high.
    ''' </summary>
    Private Sub txt_alkaline_phos_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_alkaline_phos_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' The verdict goes to rs_akaline_phos, whose name is spelled differently from the
                ' text box; both names must match the designer controls.
                diease_value = DataManager.ConvertToInteger(txt_alkaline_phos_result.Text, 0)
                If diease_value > 0 Then
                    ' Example: "50" converts to 50, which is below 53, so the label shows the red
                    ' low text; "130" exceeds 128 and shows the red high text.
                    If diease_value < 53 Then
                        rs_akaline_phos.Text = "ต่ำกว่ามารตฐาน"
                        rs_akaline_phos.ForeColor = Color.Red
                    ElseIf diease_value > 128 Then
                        rs_akaline_phos.Text = "สูงกว่ามารตฐาน"
                        rs_akaline_phos.ForeColor = Color.Red
                    Else
                        rs_akaline_phos.Text = "ปกติ"
                        rs_akaline_phos.ForeColor = Color.Green
                    End If
                Else
                    rs_akaline_phos.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same conversion and bounds, 53 and 128 inclusive as normal, as in the branch
                ' above.
                diease_value = DataManager.ConvertToInteger(txt_alkaline_phos_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 53 Then
                        rs_akaline_phos.Text = "ต่ำกว่ามารตฐาน"
                        rs_akaline_phos.ForeColor = Color.Red
                    ElseIf diease_value > 128 Then
                        rs_akaline_phos.Text = "สูงกว่ามารตฐาน"
                        rs_akaline_phos.ForeColor = Color.Red
                    Else
                        rs_akaline_phos.Text = "ปกติ"
                        rs_akaline_phos.ForeColor = Color.Green
                    End If
                Else
                    rs_akaline_phos.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sodium is normal from 135 to 140 inclusive, low below 135 and high above 140, so the normal
    ''' band is only six whole numbers wide.
    ''' </summary>
    Private Sub txt_sodium_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_sodium_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "133" gives 133, below 135, so the label turns red with the low text;
                ' "142" is above 140 and shows the high text; "138" is green.
                diease_value = DataManager.ConvertToInteger(txt_sodium_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 135 Then
                        rs_sodium.Text = "ต่ำกว่ามารตฐาน"
                        rs_sodium.ForeColor = Color.Red
                    ElseIf diease_value > 140 Then
                        rs_sodium.Text = "สูงกว่ามารตฐาน"
                        rs_sodium.ForeColor = Color.Red
                    Else
                        rs_sodium.Text = "ปกติ"
                        rs_sodium.ForeColor = Color.Green
                    End If
                Else
                    rs_sodium.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Each key release reconverts the whole text, so while "138" is being typed the
                ' label passes through "1" (low) and "13" (low) before settling on normal.
                diease_value = DataManager.ConvertToInteger(txt_sodium_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 135 Then
                        rs_sodium.Text = "ต่ำกว่ามารตฐาน"
                        rs_sodium.ForeColor = Color.Red
                    ElseIf diease_value > 140 Then
                        rs_sodium.Text = "สูงกว่ามารตฐาน"
                        rs_sodium.ForeColor = Color.Red
                    Else
                        rs_sodium.Text = "ปกติ"
                        rs_sodium.ForeColor = Color.Green
                    End If
                Else
                    rs_sodium.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Potassium is compared as a whole number: 1 and 2 are low, 3 to 5 normal, and 6 and above
    ''' high.
    ''' </summary>
    Private Sub txt_potassium_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_potassium_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "2" converts to 2, below 3, so rs_potassium shows the red low text; "6"
                ' exceeds 5 and shows the red high text.
                diease_value = DataManager.ConvertToInteger(txt_potassium_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 3 Then
                        rs_potassium.Text = "ต่ำกว่ามารตฐาน"
                        rs_potassium.ForeColor = Color.Red
                    ElseIf diease_value > 5 Then
                        rs_potassium.Text = "สูงกว่ามารตฐาน"
                        rs_potassium.ForeColor = Color.Red
                    Else
                        rs_potassium.Text = "ปกติ"
                        rs_potassium.ForeColor = Color.Green
                    End If
                Else
                    rs_potassium.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same conversion and bounds of 3 and 5 as the branch above.
                diease_value = DataManager.ConvertToInteger(txt_potassium_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 3 Then
                        rs_potassium.Text = "ต่ำกว่ามารตฐาน"
                        rs_potassium.ForeColor = Color.Red
                    ElseIf diease_value > 5 Then
                        rs_potassium.Text = "สูงกว่ามารตฐาน"
                        rs_potassium.ForeColor = Color.Red
                    Else
                        rs_potassium.Text = "ปกติ"
                        rs_potassium.ForeColor = Color.Green
                    End If
                Else
                    rs_potassium.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chloride is normal from 95 to 108 inclusive, low below 95 and high above 108.
    ''' </summary>
    Private Sub txt_chloride_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_chloride_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "90" gives 90, below 95, so the low text appears in red; "110" exceeds
                ' 108 and shows the high text; "100" shows green normal.
                diease_value = DataManager.ConvertToInteger(txt_chloride_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 95 Then
                        rs_chloride.Text = "ต่ำกว่ามารตฐาน"
                        rs_chloride.ForeColor = Color.Red
                    ElseIf diease_value > 108 Then
                        rs_chloride.Text = "สูงกว่ามารตฐาน"
                        rs_chloride.ForeColor = Color.Red
                    Else
                        rs_chloride.Text = "ปกติ"
                        rs_chloride.ForeColor = Color.Green
                    End If
                Else
                    rs_chloride.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Both branches must keep the bounds 95 and 108 in step, since either may run for
                ' a given key.
                diease_value = DataManager.ConvertToInteger(txt_chloride_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 95 Then
                        rs_chloride.Text = "ต่ำกว่ามารตฐาน"
                        rs_chloride.ForeColor = Color.Red
                    ElseIf diease_value > 108 Then
                        rs_chloride.Text = "สูงกว่ามารตฐาน"
                        rs_chloride.ForeColor = Color.Red
                    Else
                        rs_chloride.Text = "ปกติ"
                        rs_chloride.ForeColor = Color.Green
                    End If
                Else
                    rs_chloride.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Total CO2 is normal from 21 to 31 inclusive, low below 21 and high above 31.
    ''' </summary>
    Private Sub txt_tco2_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_tco2_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "18" gives 18, below 21, so rs_tco2 shows the red low text; "33"
                ' exceeds 31 and shows the red high text.
                diease_value = DataManager.ConvertToInteger(txt_tco2_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 21 Then
                        rs_tco2.Text = "ต่ำกว่ามารตฐาน"
                        rs_tco2.ForeColor = Color.Red
                    ElseIf diease_value > 31 Then
                        rs_tco2.Text = "สูงกว่ามารตฐาน"
                        rs_tco2.ForeColor = Color.Red
                    Else
                        rs_tco2.Text = "ปกติ"
                        rs_tco2.ForeColor = Color.Green
                    End If
                Else
                    rs_tco2.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same conversion and bounds as the branch above; a non-positive result empties
                ' rs_tco2.
                diease_value = DataManager.ConvertToInteger(txt_tco2_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 21 Then
                        rs_tco2.Text = "ต่ำกว่ามารตฐาน"
                        rs_tco2.ForeColor = Color.Red
                    ElseIf diease_value > 31 Then
                        rs_tco2.Text = "สูงกว่ามารตฐาน"
                        rs_tco2.ForeColor = Color.Red
                    Else
                        rs_tco2.Text = "ปกติ"
                        rs_tco2.ForeColor = Color.Green
                    End If
                Else
                    rs_tco2.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CPK has one working bound: positive values up to 171 are normal and anything above 171 is
    ''' high.
    ''' </summary>
    Private Sub txt_cpk_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_cpk_result.KeyUp
        If (Asc(CStr(e.KeyValue)) < 47) Or (Asc(CStr(e.KeyValue)) > 57) Then
            e.Handled = True
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                ' Example: "200" converts to 200, exceeds 171, and rs_cpk shows the red high text;
                ' "150" stays green normal.
                diease_value = DataManager.ConvertToInteger(txt_cpk_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_cpk.Text = "ต่ำกว่ามารตฐาน"
                        rs_cpk.ForeColor = Color.Red
                    ElseIf diease_value > 171 Then
                        rs_cpk.Text = "สูงกว่ามารตฐาน"
                        rs_cpk.ForeColor = Color.Red
                    Else
                        rs_cpk.Text = "ปกติ"
                        rs_cpk.ForeColor = Color.Green
                    End If
                Else
                    rs_cpk.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(CStr(e.KeyValue)) = 8 Then
                e.Handled = False
            Else
                Dim diease_value As Integer = 0
                e.Handled = False
                ' Same conversion and bound of 171 as the branch above.
                diease_value = DataManager.ConvertToInteger(txt_cpk_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_cpk.Text = "ต่ำกว่ามารตฐาน"
                        rs_cpk.ForeColor = Color.Red
                    ElseIf diease_value > 171 Then
                        rs_cpk.Text = "สูงกว่ามารตฐาน"
                        rs_cpk.ForeColor = Color.Red
                    Else
                        rs_cpk.Text = "ปกติ"
                        rs_cpk.ForeColor = Color.Green
                    End If
                Else
                    rs_cpk.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors chkAll onto the check boxes of GroupBox1 through GroupBox6: checking it ticks every
    ''' one of them and unchecking it clears every one.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            ' OfType(Of CheckBox) walks only the direct children in each group box's Controls
            ' collection, so a check box inside a panel within a group box is not reached. Setting
            ' Checked raises that box's own CheckedChanged only when its value actually changes.
            For Each ctl As CheckBox In GroupBox1.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
            For Each ctl As CheckBox In GroupBox2.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
            For Each ctl As CheckBox In GroupBox3.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
            For Each ctl As CheckBox In GroupBox4.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
            For Each ctl As CheckBox In GroupBox5.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
            For Each ctl As CheckBox In GroupBox6.Controls.OfType(Of CheckBox)
                ctl.Checked = True
            Next
        Else
            ' Clearing runs over the same six group boxes in the same order as ticking, so a new
            ' group box must be added to both branches.
            For Each ctl As CheckBox In GroupBox1.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
            For Each ctl As CheckBox In GroupBox2.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
            For Each ctl As CheckBox In GroupBox3.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
            For Each ctl As CheckBox In GroupBox4.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
            For Each ctl As CheckBox In GroupBox5.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
            For Each ctl As CheckBox In GroupBox6.Controls.OfType(Of CheckBox)
                ctl.Checked = False
            Next
        End If
    End Sub


End Class
