' Shows and edits the price and the minimum and maximum values for a fixed set of lab tests.
' LoadData reads rows from the data layer and copies each row's Price, MinValue and MaxValue into
' three text boxes, picking the boxes by the row's Slug_name. UpdateData goes the other way: it
' builds one TreatmentList per test from the same boxes and the same slug strings, and hands each
' to DataAccess.UpdateTreatmentList. The text boxes are the only shared state, so the slug strings
' must stay identical across both methods and the database rows.
Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class BluePane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' LoadData
    ''' </summary>
    Public Sub LoadData()
        ' Only the first table of the returned DataSet is read; the argument 4 is passed through
        ' unchanged. If that table has no rows, the loop body never runs and every box keeps its
        ' current text.
        Dim List As DataSet = DataAccess.GetTreatmentListWithColor(4)
        ' Each row is checked against all 22 slug tests below, not just the first that matches. If
        ' two rows carry the same slug, the later row's values overwrite the earlier ones.
        For Each item As DataRow In List.Tables(0).Rows
            ' A slug that equals none of the strings below is skipped without any error, so a new
            ' test row in the database needs its own block here and in UpdateData.
            Dim titleSl = item("Slug_name").ToString()
            ' These three values stay typed as Object and are converted to String when assigned to
            ' a Text property. A DBNull field fails that implicit conversion and throws, which
            ' stops the rest of the loop.
            Dim price = item("Price")
            Dim minValue = item("MinValue")
            Dim maxValue = item("MaxValue")

            ' Each slug string is the name of the test's price text box. That makes the database
            ' key and the control name the same value, which UpdateData depends on.
            If titleSl = "txt_p_glucose" Then
                Me.txt_p_glucose.Text = price
                Me.txt_n_min_glucose.Text = minValue
                Me.txt_n_max_glucose.Text = maxValue
            End If
            If titleSl = "txt_p_hba1c" Then
                Me.txt_p_hba1c.Text = price
                Me.txt_n_min_hba1c.Text = minValue
                Me.txt_n_max_hba1c.Text = maxValue
            End If
            If titleSl = "txt_p_cholesterol" Then
                Me.txt_p_cholesterol.Text = price
                Me.txt_n_min_cholesterol.Text = minValue
                Me.txt_n_max_cholesterol.Text = maxValue
            End If
            If titleSl = "txt_p_triglyceride" Then
                Me.txt_p_triglyceride.Text = price
                Me.txt_n_min_triglyceride.Text = minValue
                Me.txt_n_max_triglyceride.Text = maxValue
            End If
            If titleSl = "txt_p_hdl" Then
                Me.txt_p_hdl.Text = price
                Me.txt_n_min_hdl.Text = minValue
                Me.txt_n_max_hdl.Text = maxValue
            End If
            If titleSl = "txt_p_ldl" Then
                Me.txt_p_ldl.Text = price
                Me.txt_n_min_ldl.Text = minValue
                Me.txt_n_max_ldl.Text = maxValue
            End If
            If titleSl = "txt_p_bun" Then
                Me.txt_p_bun.Text = price
                Me.txt_n_min_bun.Text = minValue
                Me.txt_n_max_bun.Text = maxValue
            End If
            ' The spelling "creatimine" must match the stored Slug_name exactly; correcting it
            ' here alone would make this block never match.
            If titleSl = "txt_p_creatimine" Then
                Me.txt_p_creatimine.Text = price
                Me.txt_n_min_creatimine.Text = minValue
                Me.txt_n_max_creatimine.Text = maxValue
            End If
            If titleSl = "txt_p_uric_acid" Then
                Me.txt_p_uric_acid.Text = price
                Me.txt_n_min_uric_acid.Text = minValue
                Me.txt_n_max_uric_acid.Text = maxValue
            End If
            If titleSl = "txt_p_total_protein" Then
                Me.txt_p_total_protein.Text = price
                Me.txt_n_min_total_protein.Text = minValue
                Me.txt_n_max_total_protein.Text = maxValue
            End If
            If titleSl = "txt_p_albumin" Then
                Me.txt_p_albumin.Text = price
                Me.txt_n_min_albumin.Text = minValue
                Me.txt_n_max_albumin.Text = maxValue
            End If
            If titleSl = "txt_p_globlin" Then
                Me.txt_p_globlin.Text = price
                Me.txt_n_min_globlin.Text = minValue
                Me.txt_n_max_globlin.Text = maxValue
            End If
            If titleSl = "txt_p_total_billrubin" Then
                Me.txt_p_total_billrubin.Text = price
                Me.txt_n_min_total_billrubin.Text = minValue
                Me.txt_n_max_total_billrubin.Text = maxValue
            End If
            ' "billinubin" here and "billrubin" in the block above are two distinct slugs. Each
            ' has to match its own database row exactly as spelled.
            If titleSl = "txt_p_direct_billinubin" Then
                Me.txt_p_direct_billinubin.Text = price
                Me.txt_n_min_direct_billinubin.Text = minValue
                Me.txt_n_max_direct_billinubin.Text = maxValue
            End If
            If titleSl = "txt_p_sgot" Then
                Me.txt_p_sgot.Text = price
                Me.txt_n_min_sgot.Text = minValue
                Me.txt_n_max_sgot.Text = maxValue
            End If
            If titleSl = "txt_p_sgpt" Then
                Me.txt_p_sgpt.Text = price
                Me.txt_n_min_sgpt.Text = minValue
                Me.txt_n_max_sgpt.Text = maxValue
            End If
            If titleSl = "txt_p_alkaline_phos" Then
                Me.txt_p_alkaline_phos.Text = price
                Me.txt_n_min_alkaline_phos.Text = minValue
                Me.txt_n_max_alkaline_phos.Text = maxValue
            End If
            ' From sodium onward, the min and max boxes use the txt_n_m_ prefix instead of txt_n_.
            ' UpdateData reads these same boxes, so renaming a control means editing both methods.
            If titleSl = "txt_p_sodium" Then
                Me.txt_p_sodium.Text = price
                Me.txt_n_m_min_sodium.Text = minValue
                Me.txt_n_m_max_sodium.Text = maxValue
            End If
            If titleSl = "txt_p_potassium" Then
                Me.txt_p_potassium.Text = price
                Me.txt_n_m_min_potassium.Text = minValue
                Me.txt_n_m_max_potassium.Text = maxValue
            End If
            If titleSl = "txt_p_chloride" Then
                Me.txt_p_chloride.Text = price
                Me.txt_n_m_min_chloride.Text = minValue
                Me.txt_n_m_max_chloride.Text = maxValue
            End If
            If titleSl = "txt_p_tco2" Then
                Me.txt_p_tco2.Text = price
                Me.txt_n_m_min_tco2.Text = minValue
                Me.txt_n_m_max_tco2.Text = maxValue
            End If
            ' CPK is the last of the 22 tests. The same 22 slugs, in the same order, are written
            ' back by UpdateData.
            If titleSl = "txt_p_cpk" Then
                Me.txt_p_cpk.Text = price
                Me.txt_n_m_min_cpk.Text = minValue
                Me.txt_n_m_max_cpk.Text = maxValue
            End If
        Next
    End Sub


    ''' <summary>
    ''' แก้ไขข้อมูลลง Access DB
    ''' </summary>
    Public Sub UpdateData()
        ' Save Glucose.
        Dim glucose As New TreatmentList
        ' Box text is handed over as typed, with no check here. Any conversion or validation
        ' depends on the TreatmentList property and on DataAccess.
        glucose.TreatmentListPrice = txt_p_glucose.Text
        ' The slug picks which stored row gets updated. It must equal the Slug_name that LoadData
        ' matched for these boxes, or the edit lands on a different row or on none.
        glucose.TreatmentListSlug = "txt_p_glucose"
        ' MinValueM and MaxValueM take the boxes that LoadData filled from the MinValue and
        ' MaxValue columns, so a load followed by a save writes the same values back.
        glucose.MinValueM = txt_n_min_glucose.Text
        glucose.MaxValueM = txt_n_max_glucose.Text
        ' Every test is saved by its own call, 22 calls in all, with no grouping in this code. If
        ' a later call throws, the earlier ones have already been applied and the confirmation is
        ' not shown.
        DataAccess.UpdateTreatmentList(glucose)

        ' Save Hba1c.
        Dim hba1c As New TreatmentList
        hba1c.TreatmentListPrice = txt_p_hba1c.Text
        hba1c.TreatmentListSlug = "txt_p_hba1c"
        hba1c.MinValueM = txt_n_min_hba1c.Text
        hba1c.MaxValueM = txt_n_max_hba1c.Text
        DataAccess.UpdateTreatmentList(hba1c)

        'cholesterol.
        Dim cholesterol As New TreatmentList
        cholesterol.TreatmentListPrice = txt_p_cholesterol.Text
        cholesterol.TreatmentListSlug = "txt_p_cholesterol"
        cholesterol.MinValueM = txt_n_min_cholesterol.Text
        cholesterol.MaxValueM = txt_n_max_cholesterol.Text
        DataAccess.UpdateTreatmentList(cholesterol)

        'Triglyceride.
        Dim triglyceride As New TreatmentList
        triglyceride.TreatmentListPrice = txt_p_triglyceride.Text
        triglyceride.TreatmentListSlug = "txt_p_triglyceride"
        triglyceride.MinValueM = txt_n_min_triglyceride.Text
        triglyceride.MaxValueM = txt_n_max_triglyceride.Text
        DataAccess.UpdateTreatmentList(triglyceride)

        'HDL.
        Dim hdl As New TreatmentList
        hdl.TreatmentListPrice = txt_p_hdl.Text
        hdl.TreatmentListSlug = "txt_p_hdl"
        hdl.MinValueM = txt_n_min_hdl.Text
        hdl.MaxValueM = txt_n_max_hdl.Text
        DataAccess.UpdateTreatmentList(hdl)

        ' LDL.
        Dim ldl As New TreatmentList
        ldl.TreatmentListPrice = txt_p_ldl.Text
        ldl.TreatmentListSlug = "txt_p_ldl"
        ldl.MinValueM = txt_n_min_ldl.Text
        ldl.MaxValueM = txt_n_max_ldl.Text
        DataAccess.UpdateTreatmentList(ldl)

        ' BUN.
        Dim bun As New TreatmentList
        bun.TreatmentListPrice = txt_p_bun.Text
        bun.TreatmentListSlug = "txt_p_bun"
        bun.MinValueM = txt_n_min_bun.Text
        bun.MaxValueM = txt_n_max_bun.Text
        DataAccess.UpdateTreatmentList(bun)

        ' Creatimine.
        Dim creatimine As New TreatmentList
        ' Uses the same "creatimine" slug spelling as LoadData, so the load and the save stay
        ' aligned on one row.
        creatimine.TreatmentListPrice = txt_p_creatimine.Text
        creatimine.TreatmentListSlug = "txt_p_creatimine"
        creatimine.MinValueM = txt_n_min_creatimine.Text
        creatimine.MaxValueM = txt_n_max_creatimine.Text
        DataAccess.UpdateTreatmentList(creatimine)

        'Uric Acid.
        Dim uric_acid As New TreatmentList
        uric_acid.TreatmentListPrice = txt_p_uric_acid.Text
        uric_acid.TreatmentListSlug = "txt_p_uric_acid"
        uric_acid.MinValueM = txt_n_min_uric_acid.Text
        uric_acid.MaxValueM = txt_n_max_uric_acid.Text
        DataAccess.UpdateTreatmentList(uric_acid)

        ' Total_Protein.
        Dim total_protein As New TreatmentList
        total_protein.TreatmentListPrice = txt_p_total_protein.Text
        total_protein.TreatmentListSlug = "txt_p_total_protein"
        total_protein.MinValueM = txt_n_min_total_protein.Text
        total_protein.MaxValueM = txt_n_max_total_protein.Text
        DataAccess.UpdateTreatmentList(total_protein)

        ' Albumin.
        Dim albumin As New TreatmentList
        albumin.TreatmentListPrice = txt_p_albumin.Text
        albumin.TreatmentListSlug = "txt_p_albumin"
        albumin.MinValueM = txt_n_min_albumin.Text
        albumin.MaxValueM = txt_n_max_albumin.Text
        DataAccess.UpdateTreatmentList(albumin)

        ' Globlin.
        Dim globlin As New TreatmentList
        globlin.TreatmentListPrice = txt_p_globlin.Text
        globlin.TreatmentListSlug = "txt_p_globlin"
        globlin.MinValueM = txt_n_min_globlin.Text
        globlin.MaxValueM = txt_n_max_globlin.Text
        DataAccess.UpdateTreatmentList(globlin)

        ' Total BillRubin.
        Dim total_billrubin As New TreatmentList
        total_billrubin.TreatmentListPrice = txt_p_total_billrubin.Text
        total_billrubin.TreatmentListSlug = "txt_p_total_billrubin"
        total_billrubin.MinValueM = txt_n_min_total_billrubin.Text
        total_billrubin.MaxValueM = txt_n_max_total_billrubin.Text
        DataAccess.UpdateTreatmentList(total_billrubin)

        ' Direct_BillRubin.
        Dim direct_billinubin As New TreatmentList
        ' The variable, the slug and the boxes all use "billinubin". This keeps it distinct from
        ' the total_billrubin row saved just above.
        direct_billinubin.TreatmentListPrice = txt_p_direct_billinubin.Text
        direct_billinubin.TreatmentListSlug = "txt_p_direct_billinubin"
        direct_billinubin.MinValueM = txt_n_min_direct_billinubin.Text
        direct_billinubin.MaxValueM = txt_n_max_direct_billinubin.Text
        DataAccess.UpdateTreatmentList(direct_billinubin)

        ' SGOT.
        Dim sgot As New TreatmentList
        sgot.TreatmentListPrice = txt_p_sgot.Text
        sgot.TreatmentListSlug = "txt_p_sgot"
        sgot.MinValueM = txt_n_min_sgot.Text
        sgot.MaxValueM = txt_n_max_sgot.Text
        DataAccess.UpdateTreatmentList(sgot)

        ' SGPT.
        Dim sgpt As New TreatmentList
        sgpt.TreatmentListPrice = txt_p_sgpt.Text
        sgpt.TreatmentListSlug = "txt_p_sgpt"
        sgpt.MinValueM = txt_n_min_sgpt.Text
        sgpt.MaxValueM = txt_n_max_sgpt.Text
        DataAccess.UpdateTreatmentList(sgpt)

        ' Alkaline_Phos.
        Dim alkaline_phos As New TreatmentList
        alkaline_phos.TreatmentListPrice = txt_p_alkaline_phos.Text
        alkaline_phos.TreatmentListSlug = "txt_p_alkaline_phos"
        alkaline_phos.MinValueM = txt_n_min_alkaline_phos.Text
        alkaline_phos.MaxValueM = txt_n_max_alkaline_phos.Text
        DataAccess.UpdateTreatmentList(alkaline_phos)

        ' Sodium.
        Dim sodium As New TreatmentList
        sodium.TreatmentListPrice = txt_p_sodium.Text
        sodium.TreatmentListSlug = "txt_p_sodium"
        ' Sodium reads from the txt_n_m_ boxes, matching the ones LoadData filled for this slug.
        sodium.MinValueM = txt_n_m_min_sodium.Text
        sodium.MaxValueM = txt_n_m_max_sodium.Text
        DataAccess.UpdateTreatmentList(sodium)

        ' Potassium.
        Dim potassium As New TreatmentList
        potassium.TreatmentListPrice = txt_p_potassium.Text
        potassium.TreatmentListSlug = "txt_p_potassium"
        potassium.MinValueM = txt_n_m_min_potassium.Text
        potassium.MaxValueM = txt_n_m_max_potassium.Text
        DataAccess.UpdateTreatmentList(potassium)

        ' Chloride
        Dim chloride As New TreatmentList
        chloride.TreatmentListPrice = txt_p_chloride.Text
        chloride.TreatmentListSlug = "txt_p_chloride"
        chloride.MinValueM = txt_n_m_min_chloride.Text
        chloride.MaxValueM = txt_n_m_max_chloride.Text
        DataAccess.UpdateTreatmentList(chloride)

        ' Tco2.
        Dim tco2 As New TreatmentList
        ' Tco2 follows the same txt_n_m_ pattern as sodium, potassium and chloride.
        tco2.TreatmentListPrice = txt_p_tco2.Text
        tco2.TreatmentListSlug = "txt_p_tco2"
        tco2.MinValueM = txt_n_m_min_tco2.Text
        tco2.MaxValueM = txt_n_m_max_tco2.Text
        DataAccess.UpdateTreatmentList(tco2)

        ' CPK.
        Dim cpk As New TreatmentList
        cpk.TreatmentListPrice = txt_p_cpk.Text
        cpk.TreatmentListSlug = "txt_p_cpk"
        cpk.MinValueM = txt_n_m_min_cpk.Text
        cpk.MaxValueM = txt_n_m_max_cpk.Text
        ' Last of the per-test writes. Only after this call returns does the method go on to the
        ' message box.
        DataAccess.UpdateTreatmentList(cpk)

        ' Shown only when all 22 update calls return without an exception. It is an information
        ' box with a single OK button, reporting that the edit was saved.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Each click saves all 22 tests, whether or not their boxes changed. If LoadData has not run
    ''' yet, whatever the boxes hold at that moment is what gets written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        UpdateData()
    End Sub
End Class
