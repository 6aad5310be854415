' Restricts eight lab-result text boxes to digit keystrokes and classifies twelve others as below
' standard, normal or above standard while the user types. The KeyPress handlers cancel each
' character that is neither a digit nor backspace before the box inserts it. Each KeyUp handler
' reads the whole current text of its box through DataManager.ConvertToInteger, compares the whole
' number with fixed limits, and writes a Thai verdict in red or green to a paired rs_ label. The
' handlers share no state beyond these controls, so each box and label pair is independent and the
' order of editing does not matter.
Imports Clinic.BLL
Partial Public Class DlgShowDiseaseBlue
    Inherits Form


    ''' <summary>
    ''' Chr(48) to Chr(57) are the characters 0 to 9. Any other character except backspace is marked
    ''' handled, and the TextBox then does not insert it. A decimal point or minus sign therefore
    ''' cannot be typed here, so keyboard input only ever builds a non-negative whole number.
    ''' </summary>
    Private Sub txt_sgot_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_sgot_result.KeyPress
        ' The parentheses keep the two range tests together, so a character is rejected only when
        ' it is outside 0–9 and is also not backspace (code 8); without the backspace exemption
        ' the user could not delete a typed digit.
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter as the SGOT box. If this box must ever accept decimals, the
    ''' decimal separator has to be added to the allowed set here.
    ''' </summary>
    Private Sub txt_sgpt_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_sgpt_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Same digit-and-backspace filter, so any value entered here by keyboard is a whole number.
    ''' </summary>
    Private Sub txt_alkaline_phos_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_alkaline_phos_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter; each of these KeyPress handlers is wired by its own Handles
    ''' clause, so changing one does not change the others.
    ''' </summary>
    Private Sub txt_sodium_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_sodium_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter. A value with a fractional part cannot be typed into this
    ''' box.
    ''' </summary>
    Private Sub txt_potassium_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_potassium_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter applied to the chloride result box.
    ''' </summary>
    Private Sub txt_chloride_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_chloride_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter applied to the TCO2 result box.
    ''' </summary>
    Private Sub txt_tco2_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_tco2_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter applied to the CPK result box.
    ''' </summary>
    Private Sub txt_cpk_result_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cpk_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' KeyUp fires after the keystroke has already changed the text, so setting e.Handled here
    ''' neither adds nor removes characters. The real work is refreshing rs_glucose from the box's
    ''' current contents. The two outer paths only decide whether to recompute: the verdict is
    ''' refreshed when the Asc value is 8 (first path) or lies in 47–57 without being 8 (second
    ''' path). For any other Asc value the label keeps its previous verdict.
    ''' </summary>
    Private Sub txt_glucose_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_glucose_result.KeyUp

        ' First path: the Asc value is outside 47–57. Only the value 8 leads on to a recompute,
        ' which keeps the label current after a deletion.
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                ' The verdict is rebuilt from the full text rather than from the key, so it
                ' reflects digits removed as well as digits added.
                Dim diease_value As Integer = 0
                ' DataManager.ConvertToInteger is given 0 as its second argument; any result of 0
                ' or less falls to the Else below and blanks the verdict.
                diease_value = DataManager.ConvertToInteger(txt_glucose_result.Text, 0)
                ' Guarding on a positive value keeps an empty or zero entry from being labelled.
                ' Only a positive number gets any verdict.
                If diease_value > 0 Then
                    ' Worked limits: 65 shows below standard in red, 70 through 110 inclusive show
                    ' normal in green, and 111 or more shows above standard in red.
                    If diease_value < 70 Then
                        rs_glucose.Text = "ต่ำกว่ามารตฐาน"
                        rs_glucose.ForeColor = Color.Red
                    ElseIf diease_value > 110 Then
                        rs_glucose.Text = "สูงกว่ามารตฐาน"
                        rs_glucose.ForeColor = Color.Red
                    Else
                        rs_glucose.Text = "ปกติ"
                        rs_glucose.ForeColor = Color.Green
                    End If
                Else
                    ' Only the text is cleared, and ForeColor keeps its last value. This does not
                    ' show while the label is empty, and the next verdict sets the colour again.
                    rs_glucose.Text = ""
                End If
            End If
        Else
            ' Second path: the Asc value is within 47–57. Here 8 cannot occur, so the inner Else
            ' always runs and recomputes.
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                ' The 70 and 110 limits repeat those in the first path. A change to the glucose
                ' range must be made in both copies, or the verdict will depend on which path the
                ' key took.
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_glucose_result.Text, 0)
                If diease_value > 0 Then
                    If diease_value < 70 Then
                        rs_glucose.Text = "ต่ำกว่ามารตฐาน"
                        rs_glucose.ForeColor = Color.Red
                    ElseIf diease_value > 110 Then
                        rs_glucose.Text = "สูงกว่ามารตฐาน"
                        rs_glucose.ForeColor = Color.Red
                    Else
                        rs_glucose.Text = "ปกติ"
                        rs_glucose.ForeColor = Color.Green
                    End If
                Else
                    rs_glucose.Text = ""
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same two-path recompute as the glucose handler, with lower limit 3 and upper limit 6 applied
    ''' to txt_hba1c_result and written to rs_hba1c.
    ''' </summary>
    Private Sub txt_hba1c_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_hba1c_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_hba1c_result.Text, 0)
                If diease_value > 0 Then
                    ' The text is taken as a whole number. So 2 is below standard, 3 through 6 are
                    ' normal and 7 is above standard. Keep these limits in step with the copy in
                    ' the second path.
                    If diease_value < 3 Then
                        rs_hba1c.Text = "ต่ำกว่ามารตฐาน"
                        rs_hba1c.ForeColor = Color.Red
                    ElseIf diease_value > 6 Then
                        rs_hba1c.Text = "สูงกว่ามารตฐาน"
                        rs_hba1c.ForeColor = Color.Red
                    Else
                        rs_hba1c.Text = "ปกติ"
                        rs_hba1c.ForeColor = Color.Green
                    End If
                Else
                    rs_hba1c.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_hba1c_result.Text, 0)
                ' Same 3 and 6 limits as the first path; both copies must change together.
                If diease_value > 0 Then
                    If diease_value < 3 Then
                        rs_hba1c.Text = "ต่ำกว่ามารตฐาน"
                        rs_hba1c.ForeColor = Color.Red
                    ElseIf diease_value > 6 Then
                        rs_hba1c.Text = "สูงกว่ามารตฐาน"
                        rs_hba1c.ForeColor = Color.Red
                    Else
                        rs_hba1c.Text = "ปกติ"
                        rs_hba1c.ForeColor = Color.Green
                    End If
                Else
                    rs_hba1c.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute as the glucose handler, writing to rs_cholesterol with an upper
    ''' limit of 200.
    ''' </summary>
    Private Sub txt_cholesterol_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_cholesterol_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_cholesterol_result.Text, 0)
                ' Inside this positive-value guard the value can never be below 0, so only the 200
                ' limit decides the result. For example, 200 is normal in green and 201 is above
                ' standard in red.
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_cholesterol.Text = "ต่ำกว่ามารตฐาน"
                        rs_cholesterol.ForeColor = Color.Red
                    ElseIf diease_value > 200 Then
                        rs_cholesterol.Text = "สูงกว่ามารตฐาน"
                        rs_cholesterol.ForeColor = Color.Red
                    Else
                        rs_cholesterol.Text = "ปกติ"
                        rs_cholesterol.ForeColor = Color.Green
                    End If
                Else
                    ' A value of 0 or less blanks the cholesterol verdict instead of labelling it.
                    rs_cholesterol.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_cholesterol_result.Text, 0)
                ' Repeat of the first path's tests. Only the upper limit of 200 affects the
                ' outcome, and it must match the copy above.
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_cholesterol.Text = "ต่ำกว่ามารตฐาน"
                        rs_cholesterol.ForeColor = Color.Red
                    ElseIf diease_value > 200 Then
                        rs_cholesterol.Text = "สูงกว่ามารตฐาน"
                        rs_cholesterol.ForeColor = Color.Red
                    Else
                        rs_cholesterol.Text = "ปกติ"
                        rs_cholesterol.ForeColor = Color.Green
                    End If
                Else
                    rs_cholesterol.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute as the glucose handler, writing to rs_triglyceride and using the
    ''' same 200 upper limit as cholesterol.
    ''' </summary>
    Private Sub txt_triglyceride_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_triglyceride_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_triglyceride_result.Text, 0)
                ' Past this guard only values above 200 change the outcome. For example, 150 is
                ' normal and 250 is above standard.
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_triglyceride.Text = "ต่ำกว่ามารตฐาน"
                        rs_triglyceride.ForeColor = Color.Red
                    ElseIf diease_value > 200 Then
                        rs_triglyceride.Text = "สูงกว่ามารตฐาน"
                        rs_triglyceride.ForeColor = Color.Red
                    Else
                        rs_triglyceride.Text = "ปกติ"
                        rs_triglyceride.ForeColor = Color.Green
                    End If
                Else
                    rs_triglyceride.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_triglyceride_result.Text, 0)
                ' Second-path copy of the triglyceride limits; keep the 200 limit identical to the
                ' first path.
                If diease_value > 0 Then
                    If diease_value < 0 Then
                        rs_triglyceride.Text = "ต่ำกว่ามารตฐาน"
                        rs_triglyceride.ForeColor = Color.Red
                    ElseIf diease_value > 200 Then
                        rs_triglyceride.Text = "สูงกว่ามารตฐาน"
                        rs_triglyceride.ForeColor = Color.Red
                    Else
                        rs_triglyceride.Text = "ปกติ"
                        rs_triglyceride.ForeColor = Color.Green
                    End If
                Else
                    rs_triglyceride.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute, but with only a lower limit: HDL gets either below standard or
    ''' normal, never above standard.
    ''' </summary>
    Private Sub txt_hdl_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_hdl_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_hdl_result.Text, 0)
                If diease_value > 0 Then
                    ' For example, 34 shows below standard in red, and 35 or any larger value
                    ' shows normal in green.
                    If diease_value < 35 Then
                        rs_hdl.Text = "ต่ำกว่ามารตฐาน"
                        rs_hdl.ForeColor = Color.Red
                    Else
                        rs_hdl.Text = "ปกติ"
                        rs_hdl.ForeColor = Color.Green
                    End If
                Else
                    rs_hdl.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_hdl_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 35 lower limit, to be kept in step with the first
                    ' path.
                    If diease_value < 35 Then
                        rs_hdl.Text = "ต่ำกว่ามารตฐาน"
                        rs_hdl.ForeColor = Color.Red
                    Else
                        rs_hdl.Text = "ปกติ"
                        rs_hdl.ForeColor = Color.Green
                    End If
                Else
                    rs_hdl.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute, but with only an upper limit: LDL gets either normal or above
    ''' standard, never below standard.
    ''' </summary>
    Private Sub txt_ldl_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_ldl_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_ldl_result.Text, 0)
                If diease_value > 0 Then
                    ' For example, 150 is normal in green and 151 is above standard in red. Any
                    ' positive value up to 150 counts as normal.
                    If diease_value > 150 Then
                        rs_ldl.Text = "สูงกว่ามารตฐาน"
                        rs_ldl.ForeColor = Color.Red
                    Else
                        rs_ldl.Text = "ปกติ"
                        rs_ldl.ForeColor = Color.Green
                    End If
                Else
                    rs_ldl.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_ldl_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 150 upper limit, to be kept in step with the first
                    ' path.
                    If diease_value > 150 Then
                        rs_ldl.Text = "สูงกว่ามารตฐาน"
                        rs_ldl.ForeColor = Color.Red
                    Else
                        rs_ldl.Text = "ปกติ"
                        rs_ldl.ForeColor = Color.Green
                    End If
                Else
                    rs_ldl.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute as the glucose handler, writing to rs_bun with limits 5 and 25.
    ''' </summary>
    Private Sub txt_bun_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_bun_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_bun_result.Text, 0)
                If diease_value > 0 Then
                    ' For example, 4 is below standard, 5 through 25 inclusive are normal, and 26
                    ' is above standard.
                    If diease_value < 5 Then
                        rs_bun.Text = "ต่ำกว่ามารตฐาน"
                        rs_bun.ForeColor = Color.Red
                    ElseIf diease_value > 25 Then
                        rs_bun.Text = "สูงกว่ามารตฐาน"
                        rs_bun.ForeColor = Color.Red
                    Else
                        rs_bun.Text = "ปกติ"
                        rs_bun.ForeColor = Color.Green
                    End If
                Else
                    rs_bun.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_bun_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 5 and 25 limits; both copies must change together.
                    If diease_value < 5 Then
                        rs_bun.Text = "ต่ำกว่ามารตฐาน"
                        rs_bun.ForeColor = Color.Red
                    ElseIf diease_value > 25 Then
                        rs_bun.Text = "สูงกว่ามารตฐาน"
                        rs_bun.ForeColor = Color.Red
                    Else
                        rs_bun.Text = "ปกติ"
                        rs_bun.ForeColor = Color.Green
                    End If
                Else
                    rs_bun.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-path recompute, writing to rs_creatimine with limits 1 and 3.
    ''' </summary>
    Private Sub txt_creatimine_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_creatimine_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_creatimine_result.Text, 0)
                If diease_value > 0 Then
                    ' Only whole numbers above zero reach these tests, so none is below 1. In
                    ' practice 1 through 3 are normal and 4 or more is above standard.
                    If diease_value < 1 Then
                        rs_creatimine.Text = "ต่ำกว่ามารตฐาน"
                        rs_creatimine.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_creatimine.Text = "สูงกว่ามารตฐาน"
                        rs_creatimine.ForeColor = Color.Red
                    Else
                        rs_creatimine.Text = "ปกติ"
                        rs_creatimine.ForeColor = Color.Green
                    End If
                Else
                    rs_creatimine.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_creatimine_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 1 and 3 limits, to be kept identical to the first
                    ' path.
                    If diease_value < 1 Then
                        rs_creatimine.Text = "ต่ำกว่ามารตฐาน"
                        rs_creatimine.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_creatimine.Text = "สูงกว่ามารตฐาน"
                        rs_creatimine.ForeColor = Color.Red
                    Else
                        rs_creatimine.Text = "ปกติ"
                        rs_creatimine.ForeColor = Color.Green
                    End If
                Else
                    rs_creatimine.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-path recompute, reading txt_uric_acid_result and writing to rs_uric, with limits 3
    ''' and 8.
    ''' </summary>
    Private Sub txt_uric_acid_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_uric_acid_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_uric_acid_result.Text, 0)
                If diease_value > 0 Then
                    ' For example, 2 is below standard, 3 through 8 are normal and 9 is above
                    ' standard.
                    If diease_value < 3 Then
                        rs_uric.Text = "ต่ำกว่ามารตฐาน"
                        rs_uric.ForeColor = Color.Red
                    ElseIf diease_value > 8 Then
                        rs_uric.Text = "สูงกว่ามารตฐาน"
                        rs_uric.ForeColor = Color.Red
                    Else
                        rs_uric.Text = "ปกติ"
                        rs_uric.ForeColor = Color.Green
                    End If
                Else
                    rs_uric.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_uric_acid_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 3 and 8 limits; both copies must change together.
                    If diease_value < 3 Then
                        rs_uric.Text = "ต่ำกว่ามารตฐาน"
                        rs_uric.ForeColor = Color.Red
                    ElseIf diease_value > 8 Then
                        rs_uric.Text = "สูงกว่ามารตฐาน"
                        rs_uric.ForeColor = Color.Red
                    Else
                        rs_uric.Text = "ปกติ"
                        rs_uric.ForeColor = Color.Green
                    End If
                Else
                    rs_uric.Text = ""
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same two-path recompute, writing to rs_total_protein with limits 6 and 8.
    ''' </summary>
    Private Sub txt_total_protein_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_total_protein_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_total_protein_result.Text, 0)
                If diease_value > 0 Then
                    ' The text is taken as a whole number. So 5 is below standard, 6 through 8 are
                    ' normal and 9 is above standard.
                    If diease_value < 6 Then
                        rs_total_protein.Text = "ต่ำกว่ามารตฐาน"
                        rs_total_protein.ForeColor = Color.Red
                    ElseIf diease_value > 8 Then
                        rs_total_protein.Text = "สูงกว่ามารตฐาน"
                        rs_total_protein.ForeColor = Color.Red
                    Else
                        rs_total_protein.Text = "ปกติ"
                        rs_total_protein.ForeColor = Color.Green
                    End If
                Else
                    rs_total_protein.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_total_protein_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 6 and 8 limits, to be kept in step with the first
                    ' path.
                    If diease_value < 6 Then
                        rs_total_protein.Text = "ต่ำกว่ามารตฐาน"
                        rs_total_protein.ForeColor = Color.Red
                    ElseIf diease_value > 8 Then
                        rs_total_protein.Text = "สูงกว่ามารตฐาน"
                        rs_total_protein.ForeColor = Color.Red
                    Else
                        rs_total_protein.Text = "ปกติ"
                        rs_total_protein.ForeColor = Color.Green
                    End If
                Else
                    rs_total_protein.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-path recompute, writing to rs_albumin with limits 3 and 5.
    ''' </summary>
    Private Sub txt_albumin_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_albumin_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_albumin_result.Text, 0)
                If diease_value > 0 Then
                    ' For example, 2 is below standard, 3 through 5 are normal and 6 is above
                    ' standard.
                    If diease_value < 3 Then
                        rs_albumin.Text = "ต่ำกว่ามารตฐาน"
                        rs_albumin.ForeColor = Color.Red
                    ElseIf diease_value > 5 Then
                        rs_albumin.Text = "สูงกว่ามารตฐาน"
                        rs_albumin.ForeColor = Color.Red
                    Else
                        rs_albumin.Text = "ปกติ"
                        rs_albumin.ForeColor = Color.Green
                    End If
                Else
                    rs_albumin.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_albumin_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 3 and 5 limits; both copies must change together.
                    If diease_value < 3 Then
                        rs_albumin.Text = "ต่ำกว่ามารตฐาน"
                        rs_albumin.ForeColor = Color.Red
                    ElseIf diease_value > 5 Then
                        rs_albumin.Text = "สูงกว่ามารตฐาน"
                        rs_albumin.ForeColor = Color.Red
                    Else
                        rs_albumin.Text = "ปกติ"
                        rs_albumin.ForeColor = Color.Green
                    End If
                Else
                    rs_albumin.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-path recompute, writing to rs_globulin with limits 1 and 3.
    ''' </summary>
    Private Sub txt_globulin_result_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_globulin_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_globulin_result.Text, 0)
                If diease_value > 0 Then
                    ' Only whole numbers above zero reach these tests, so none is below 1. Here 1
                    ' through 3 are normal and 4 or more is above standard.
                    If diease_value < 1 Then
                        rs_globulin.Text = "ต่ำกว่ามารตฐาน"
                        rs_globulin.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_globulin.Text = "สูงกว่ามารตฐาน"
                        rs_globulin.ForeColor = Color.Red
                    Else
                        rs_globulin.Text = "ปกติ"
                        rs_globulin.ForeColor = Color.Green
                    End If
                Else
                    rs_globulin.Text = ""
                End If
            End If
        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim diease_value As Integer = 0
                diease_value = DataManager.ConvertToInteger(txt_globulin_result.Text, 0)
                If diease_value > 0 Then
                    ' Second-path copy of the 1 and 3 limits, to be kept identical to the first
                    ' path.
                    If diease_value < 1 Then
                        rs_globulin.Text = "ต่ำกว่ามารตฐาน"
                        rs_globulin.ForeColor = Color.Red
                    ElseIf diease_value > 3 Then
                        rs_globulin.Text = "สูงกว่ามารตฐาน"
                        rs_globulin.ForeColor = Color.Red
                    Else
                        rs_globulin.Text = "ปกติ"
                        rs_globulin.ForeColor = Color.Green
                    End If
                Else
                    rs_globulin.Text = ""
                End If
            End If
        End If
    End Sub

End Class
