' Turns typed lab results into low, normal or high flags for a set of test boxes, and carries one
' disease's id and name back to the caller through two Shared fields. The caller calls
' ShowOnControls with a disease id, shows the dialog, and reads TreatmentListId and Results once
' btnSubmit has set DialogResult to OK. Each numeric result box has a KeyPress handler that drops
' non-digit characters, and a KeyUp handler that converts the text and sets the matching rs_
' label's text and colour. Red is low, blue is high and green is normal. Because the two fields
' are Shared, every open instance of this dialog reads and writes the same id and name.
Imports Clinic.Data
Imports Clinic.BLL
Public Class DlgShowDiseaseGreen


    ''' <summary>
    ''' Backing field for DataAccess. It stays Nothing until the property is first read, and then
    ''' holds the one instance this form reuses.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' The data access object is created lazily from GlobalData.ConnectionString on first
            ' use, so a form that never looks up a disease never builds one.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Shared, so the value survives between instances of the dialog and is visible to all of them.
    ''' ShowOnControls and ClearData write it directly, bypassing the property.
    ''' </summary>
    Public Shared m_nCurrentTreatmentListId As Integer
    ''' <summary>
    ''' Instance property that reads and writes the Shared id field, so setting it on one dialog
    ''' changes what every other instance returns.
    ''' </summary>
    Public Property TreatmentListId() As Integer
        Get
            If IsNothing(m_nCurrentTreatmentListId) Then
                Return ""
            Else
                Return m_nCurrentTreatmentListId
            End If
        End Get
        Set(ByVal Value As Integer)
            ' IsNothing on an Integer field is never true, so this guard always lets the
            ' assignment through.
            If Not IsNothing(m_nCurrentTreatmentListId) Then
                m_nCurrentTreatmentListId = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shared holder for the disease name. It stays Nothing until ShowOnControls assigns it, and
    ''' the Results getter turns that Nothing into an empty string.
    ''' </summary>
    Public Shared m_sCurrentResults As String
    Public Property Results() As String
        Get
            If IsNothing(m_sCurrentResults) Then
                Return ""
            Else
                Return m_sCurrentResults
            End If
        End Get
        Set(ByVal Value As String)
            ' The setter stores a value only after the field already holds a string. Before
            ' ShowOnControls has run once, assigning Results leaves it at Nothing and the getter
            ' keeps returning an empty string.
            If Not IsNothing(m_sCurrentResults) Then
                m_sCurrentResults = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Setting DialogResult to OK closes a dialog shown with ShowDialog and signals acceptance.
    ''' Nothing is saved here; the caller reads TreatmentListId and Results afterwards.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    ''' <summary>
    ''' Resets only the shared id to 0. The shared name keeps whatever ShowOnControls last wrote, so
    ''' Results can still return an earlier disease's name after a failed lookup.
    ''' </summary>
    Public Sub ClearData()
        m_nCurrentTreatmentListId = 0

    End Sub
    ''' <summary>
    ''' Looks the disease up through DataAccess and copies its id and name into the Shared fields.
    ''' It writes no controls itself, so the caller should run it before reading TreatmentListId or
    ''' Results.
    ''' </summary>
    Public Sub ShowOnControls(ByVal nDiseaseId As Integer)
        Dim refOrderlab As Diseases = DataAccess.GetDiseasesById(nDiseaseId)
        ' When the lookup returns Nothing, only the id is cleared to 0 and the name is left
        ' unchanged.
        If Not IsNothing(refOrderlab) Then

            m_nCurrentTreatmentListId = refOrderlab.DiseaseId
            m_sCurrentResults = refOrderlab.DiseaseName


        Else
            ClearData()
        End If

    End Sub
    ''' <summary>
    ''' Mirrors chkAll's state onto the check boxes in GroupBox5. Each box whose state changes
    ''' raises its own CheckedChanged event.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then

            ' OfType only walks GroupBox5's direct children, so check boxes nested inside another
            ' container in the group are not touched.
            For Each pCheckbox In GroupBox5.Controls.OfType(Of CheckBox)
                pCheckbox.Checked = True
            Next
        Else
            For Each pCheckbox In GroupBox5.Controls.OfType(Of CheckBox)
                pCheckbox.Checked = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Turns on all 21 result boxes in one call. DisableResult lists the same boxes, so a box added
    ''' to one list must be added to the other to keep them in step.
    ''' </summary>
    Private Sub EnableResult()
        txt_vdrl_rpr_result.Enabled = True
        txt_syphilis_result.Enabled = True
        txt_anti_hiv_result.Enabled = True
        txt_hbs_ag_result.Enabled = True
        txt_hbs_ab_result.Enabled = True
        txt_hbc_ab_result.Enabled = True
        txt_hbe_ag_result.Enabled = True
        txt_hbe_ab_result.Enabled = True
        txt_hav_ab_result.Enabled = True
        txt_hcv_ab_result.Enabled = True
        txt_rhumatoid_factor_result.Enabled = True
        txt_ca_125_result.Enabled = True
        txt_t3_result.Enabled = True
        txt_t4_result.Enabled = True
        txt_ft3_result.Enabled = True
        txt_ft4_result.Enabled = True
        txt_tsh_result.Enabled = True
        txt_afp_result.Enabled = True
        txt_cea_result.Enabled = True
        txt_psa_result.Enabled = True
        txt_gamma_gt_result.Enabled = True
    End Sub
    ''' <summary>
    ''' Counterpart of EnableResult that turns the same 21 boxes off together.
    ''' </summary>
    Private Sub DisableResult()
        txt_vdrl_rpr_result.Enabled = False
        txt_syphilis_result.Enabled = False
        txt_anti_hiv_result.Enabled = False
        txt_hbs_ag_result.Enabled = False
        txt_hbs_ab_result.Enabled = False
        txt_hbc_ab_result.Enabled = False
        txt_hbe_ag_result.Enabled = False
        txt_hbe_ab_result.Enabled = False
        txt_hav_ab_result.Enabled = False
        txt_hcv_ab_result.Enabled = False
        txt_rhumatoid_factor_result.Enabled = False
        txt_ca_125_result.Enabled = False
        txt_t3_result.Enabled = False
        txt_t4_result.Enabled = False
        txt_ft3_result.Enabled = False
        txt_ft4_result.Enabled = False
        txt_tsh_result.Enabled = False
        txt_afp_result.Enabled = False
        txt_cea_result.Enabled = False
        txt_psa_result.Enabled = False
        txt_gamma_gt_result.Enabled = False
    End Sub
    ''' <summary>
    ''' Does no work, so the shared id and name set by ShowOnControls before the dialog is shown are
    ''' not reset when the form loads.
    ''' </summary>
    Private Sub DlgShowDiseaseGreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Chr(48) to Chr(57) are the digits 0 to 9 and Chr(8) is Backspace. Any other character is
    ''' marked handled and never reaches the box, so typing "a" is dropped while typing "7" goes
    ''' through.
    ''' </summary>
    Private Sub txt_ca_125_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ca_125_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Reclassifies the CA-125 value on key release. The two branches use different upper limits:
    ''' above 30 in the first and above 35 in the second.
    ''' </summary>
    Private Sub txt_ca_125_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ca_125_result.KeyUp
        ' The Asc value of the key decides the branch. In the first branch only a value of 8
        ' reclassifies, while in the second branch any value except 8 does.
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim ca_125_result As Integer = 0

                ca_125_result = DataManager.ConvertToInteger(txt_ca_125_result.Text, 0)
                ' No value reaches the low text because the outer test already requires 0 or more.
                ' In this branch 0 to 30 reads normal and 31 or more reads high. This branch has
                ' no blank-text check, so an empty box shows whatever the conversion result maps
                ' to.
                If ca_125_result >= 0 Then
                    If ca_125_result < 0 Then
                        rs_ca_125.Text = "ต่ำกว่ามารตฐาน"
                        rs_ca_125.ForeColor = Color.Red
                    ElseIf ca_125_result > 30 Then
                        rs_ca_125.Text = "สูงกว่ามารตฐาน"
                        rs_ca_125.ForeColor = Color.Blue
                    Else
                        rs_ca_125.Text = "ปกติ"
                        rs_ca_125.ForeColor = Color.Green
                    End If
                Else
                    rs_ca_125.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim ca_125_result As Integer = 0

                ca_125_result = DataManager.ConvertToInteger(txt_ca_125_result.Text, 0)
                ' The blank check means an empty box clears the label instead of being judged. For
                ' example, "20" gives 20, which reads green and normal, while "40" is above 35 and
                ' reads blue and high.
                If txt_ca_125_result.Text.Trim() <> "" AndAlso ca_125_result >= 0 Then
                    If ca_125_result < 0 Then
                        rs_ca_125.Text = "ต่ำกว่ามารตฐาน"
                        rs_ca_125.ForeColor = Color.Red
                    ElseIf ca_125_result > 35 Then
                        rs_ca_125.Text = "สูงกว่ามารตฐาน"
                        rs_ca_125.ForeColor = Color.Blue
                    Else
                        rs_ca_125.Text = "ปกติ"
                        rs_ca_125.ForeColor = Color.Green
                    End If
                Else
                    rs_ca_125.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter as CA-125. T3 results therefore cannot contain a decimal
    ''' point, which fits the Integer conversion in its KeyUp handler.
    ''' </summary>
    Private Sub txt_t3_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_t3_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_t4_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_t4_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' FT3 and FT4 also accept ".", because their KeyUp handlers convert with ConvertToDecimal. The
    ''' filter does not limit how many points are typed.
    ''' </summary>
    Private Sub txt_ft3_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ft3_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_ft4_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ft4_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' TSH, AFP, CEA, PSA and gamma-GT use the same whole-number filter. Only TSH and AFP among
    ''' these have KeyUp handlers here that update a label.
    ''' </summary>
    Private Sub txt_tsh_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tsh_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_afp_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_afp_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_cea_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cea_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_psa_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_psa_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_gamma_gt_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_gamma_gt_result.KeyPress
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Classifies T3 against a range of 1 to 2 in both branches. For example, "0" is below 1 and
    ''' shows red low, "2" shows green normal, and "3" is above 2 and shows blue high.
    ''' </summary>
    Private Sub txt_t3_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_t3_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim t3_result As Integer = 0

                t3_result = DataManager.ConvertToInteger(txt_t3_result.Text, 0)
                If t3_result >= 0 Then
                    If t3_result < 1 Then
                        rs_t3.Text = "ต่ำกว่ามารตฐาน"
                        rs_t3.ForeColor = Color.Red
                    ElseIf t3_result > 2 Then
                        rs_t3.Text = "สูงกว่ามารตฐาน"
                        rs_t3.ForeColor = Color.Blue
                    Else
                        rs_t3.Text = "ปกติ"
                        rs_t3.ForeColor = Color.Green
                    End If
                Else
                    rs_t3.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim t3_result As Integer = 0

                t3_result = DataManager.ConvertToInteger(txt_t3_result.Text, 0)
                ' Because the text holds only digits, the Integer conversion judges whole numbers.
                ' A blank box clears rs_t3 rather than being read as a low 0.
                If txt_t3_result.Text.Trim() <> "" AndAlso t3_result >= 0 Then
                    If t3_result < 1 Then
                        rs_t3.Text = "ต่ำกว่ามารตฐาน"
                        rs_t3.ForeColor = Color.Red
                    ElseIf t3_result > 2 Then
                        rs_t3.Text = "สูงกว่ามารตฐาน"
                        rs_t3.ForeColor = Color.Blue
                    Else
                        rs_t3.Text = "ปกติ"
                        rs_t3.ForeColor = Color.Green
                    End If
                Else
                    rs_t3.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' Classifies T4 against a range of 4 to 12. For example, "3" shows red low, "8" shows green
    ''' normal, and "13" shows blue high. The second branch also clears the label when the box is
    ''' blank.
    ''' </summary>
    Private Sub txt_t4_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_t4_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim t4_result As Integer = 0

                t4_result = DataManager.ConvertToInteger(txt_t4_result.Text, 0)
                If t4_result >= 0 Then
                    If t4_result < 4 Then
                        rs_t4.Text = "ต่ำกว่ามารตฐาน"
                        rs_t4.ForeColor = Color.Red
                    ElseIf t4_result > 12 Then
                        rs_t4.Text = "สูงกว่ามารตฐาน"
                        rs_t4.ForeColor = Color.Blue
                    Else
                        rs_t4.Text = "ปกติ"
                        rs_t4.ForeColor = Color.Green
                    End If
                Else
                    rs_t4.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim t4_result As Integer = 0

                t4_result = DataManager.ConvertToInteger(txt_t4_result.Text, 0)
                If txt_t4_result.Text.Trim() <> "" AndAlso t4_result >= 0 Then
                    If t4_result < 4 Then
                        rs_t4.Text = "ต่ำกว่ามารตฐาน"
                        rs_t4.ForeColor = Color.Red
                    ElseIf t4_result > 12 Then
                        rs_t4.Text = "สูงกว่ามารตฐาน"
                        rs_t4.ForeColor = Color.Blue
                    Else
                        rs_t4.Text = "ปกติ"
                        rs_t4.ForeColor = Color.Green
                    End If
                Else
                    rs_t4.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' FT3 is converted as a Decimal, so "0.5" reads low, "2.5" normal and "3.2" high. Both
    ''' branches require a value above 0, so a result of 0 clears the label rather than being
    ''' flagged.
    ''' </summary>
    Private Sub txt_ft3_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ft3_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim ft3_result As Decimal = 0

                ft3_result = DataManager.ConvertToDecimal(txt_ft3_result.Text, 0)
                ' This first branch applies the same above-0 test and the same 1 and 3 limits as
                ' the branch below.
                If ft3_result > 0 Then
                    If ft3_result < 1 Then
                        rs_ft3.Text = "ต่ำกว่ามารตฐาน"
                        rs_ft3.ForeColor = Color.Red
                    ElseIf ft3_result > 3 Then
                        rs_ft3.Text = "สูงกว่ามารตฐาน"
                        rs_ft3.ForeColor = Color.Blue
                    Else
                        rs_ft3.Text = "ปกติ"
                        rs_ft3.ForeColor = Color.Green
                    End If
                Else
                    rs_ft3.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim ft3_result As Decimal = 0

                ft3_result = DataManager.ConvertToDecimal(txt_ft3_result.Text, 0)
                ' Unlike the other tests, this needs more than 0, so a result of 0 clears the
                ' label. Above 0 and below 1 is low, 1 to 3 is normal and above 3 is high.
                If ft3_result > 0 Then
                    If ft3_result < 1 Then
                        rs_ft3.Text = "ต่ำกว่ามารตฐาน"
                        rs_ft3.ForeColor = Color.Red
                    ElseIf ft3_result > 3 Then
                        rs_ft3.Text = "สูงกว่ามารตฐาน"
                        rs_ft3.ForeColor = Color.Blue
                    Else
                        rs_ft3.Text = "ปกติ"
                        rs_ft3.ForeColor = Color.Green
                    End If
                Else
                    rs_ft3.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' FT4 is converted as a Decimal and judged against an upper limit of 1. For example, "0.8"
    ''' shows green normal and "1.2" shows blue high.
    ''' </summary>
    Private Sub txt_ft4_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ft4_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim ft4_result As Decimal = 0

                ft4_result = DataManager.ConvertToDecimal(txt_ft4_result.Text, 0)
                ' The first branch has no blank-text check, so its result for an empty box depends
                ' only on what ConvertToDecimal returns for that text.
                If ft4_result >= 0 Then
                    If ft4_result < 0 Then
                        rs_ft4.Text = "ต่ำกว่ามารตฐาน"
                        rs_ft4.ForeColor = Color.Red
                    ElseIf ft4_result > 1 Then
                        rs_ft4.Text = "สูงกว่ามารตฐาน"
                        rs_ft4.ForeColor = Color.Blue
                    Else
                        rs_ft4.Text = "ปกติ"
                        rs_ft4.ForeColor = Color.Green
                    End If
                Else
                    rs_ft4.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim ft4_result As Decimal = 0

                ft4_result = DataManager.ConvertToDecimal(txt_ft4_result.Text, 0)
                ' FT4 is never marked low. 0 to 1 is normal and above 1 is high, against the "0
                ' - 1 ng/dL" label.
                If txt_ft4_result.Text.Trim() <> "" AndAlso ft4_result >= 0 Then
                    If ft4_result < 0 Then
                        rs_ft4.Text = "ต่ำกว่ามารตฐาน"
                        rs_ft4.ForeColor = Color.Red
                    ElseIf ft4_result > 1 Then
                        rs_ft4.Text = "สูงกว่ามารตฐาน"
                        rs_ft4.ForeColor = Color.Blue
                    Else
                        rs_ft4.Text = "ปกติ"
                        rs_ft4.ForeColor = Color.Green
                    End If
                Else
                    rs_ft4.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' TSH uses whole numbers only. Any value from 0 to 4 reads normal and 5 or more reads high,
    ''' for example "3" is green and "6" is blue. No value reaches the low text because the outer
    ''' test already requires 0 or more.
    ''' </summary>
    Private Sub txt_tsh_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_tsh_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim tsh_result As Integer = 0

                tsh_result = DataManager.ConvertToInteger(txt_tsh_result.Text, 0)
                If tsh_result >= 0 Then
                    If tsh_result < 0 Then
                        rs_tsh.Text = "ต่ำกว่ามารตฐาน"
                        rs_tsh.ForeColor = Color.Red
                    ElseIf tsh_result > 4 Then
                        rs_tsh.Text = "สูงกว่ามารตฐาน"
                        rs_tsh.ForeColor = Color.Blue
                    Else
                        rs_tsh.Text = "ปกติ"
                        rs_tsh.ForeColor = Color.Green
                    End If
                Else
                    rs_tsh.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim tsh_result As Integer = 0

                tsh_result = DataManager.ConvertToInteger(txt_tsh_result.Text, 0)
                ' A blank TSH box clears rs_tsh instead of being judged.
                If txt_tsh_result.Text.Trim() <> "" AndAlso tsh_result >= 0 Then
                    If tsh_result < 0 Then
                        rs_tsh.Text = "ต่ำกว่ามารตฐาน"
                        rs_tsh.ForeColor = Color.Red
                    ElseIf tsh_result > 4 Then
                        rs_tsh.Text = "สูงกว่ามารตฐาน"
                        rs_tsh.ForeColor = Color.Blue
                    Else
                        rs_tsh.Text = "ปกติ"
                        rs_tsh.ForeColor = Color.Green
                    End If
                Else
                    rs_tsh.Text = ""
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' AFP uses whole numbers only. 0 to 10 reads green normal and 11 or more reads blue high, for
    ''' example "12". The low text is never shown because the outer test already excludes negative
    ''' values.
    ''' </summary>
    Private Sub txt_afp_result_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_afp_result.KeyUp
        If Asc(e.KeyValue) < 47 Or Asc(e.KeyValue) > 57 Then
            e.Handled = True
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
                Dim afp_result As Integer = 0

                afp_result = DataManager.ConvertToInteger(txt_afp_result.Text, 0)
                If afp_result >= 0 Then
                    If afp_result < 0 Then
                        rs_afp.Text = "ต่ำกว่ามารตฐาน"
                        rs_afp.ForeColor = Color.Red
                    ElseIf afp_result > 10 Then
                        rs_afp.Text = "สูงกว่ามารตฐาน"
                        rs_afp.ForeColor = Color.Blue
                    Else
                        rs_afp.Text = "ปกติ"
                        rs_afp.ForeColor = Color.Green
                    End If
                Else
                    rs_afp.Text = ""
                End If


            End If

        Else
            e.Handled = False
            If Asc(e.KeyValue) = 8 Then
                e.Handled = False
            Else
                e.Handled = False
                Dim afp_result As Integer = 0

                afp_result = DataManager.ConvertToInteger(txt_afp_result.Text, 0)
                ' Only this branch checks for a blank box first, so deleting the whole AFP entry
                ' clears rs_afp.
                If txt_afp_result.Text.Trim() <> "" AndAlso afp_result >= 0 Then
                    If afp_result < 0 Then
                        rs_afp.Text = "ต่ำกว่ามารตฐาน"
                        rs_afp.ForeColor = Color.Red
                    ElseIf afp_result > 10 Then
                        rs_afp.Text = "สูงกว่ามารตฐาน"
                        rs_afp.ForeColor = Color.Blue
                    Else
                        rs_afp.Text = "ปกติ"
                        rs_afp.ForeColor = Color.Green
                    End If
                Else
                    rs_afp.Text = ""
                End If

            End If


        End If
    End Sub
End Class
