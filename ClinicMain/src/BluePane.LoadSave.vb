Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class BluePane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' LoadData
    ''' </summary>
    Public Sub LoadData()
        ' Only the first table of the returned DataSet is read. A test with no row in it keeps the
        ' text its boxes already had, so calling this again does not clear values that are no
        ' longer in the database.
        Dim List As DataSet = DataAccess.GetTreatmentListWithColor(4)
        For Each item As DataRow In List.Tables(0).Rows
            ' The slug is the only key used to match a row to a group of boxes. Price, MinValue
            ' and MaxValue stay as Object until they are assigned to a Text property.
            Dim titleSl = item("Slug_name").ToString()
            Dim price = item("Price")
            ' MinValue and MaxValue go to the range boxes unchanged. Nothing here checks that the
            ' minimum is below the maximum.
            Dim minValue = item("MinValue")
            Dim maxValue = item("MaxValue")

            ' These are separate If blocks, not ElseIf, so each row is tested against all 22
            ' slugs. A row whose slug matches none of them is skipped without any message. If two
            ' rows share a slug, the later row's values are the ones that remain.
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
            ' The slug strings here, including "txt_p_creatimine", "txt_p_globlin",
            ' "txt_p_total_billrubin" and "txt_p_direct_billinubin", must match Slug_name exactly
            ' as written. They must also match the string UpdateData sends. Changing the spelling
            ' in one place only stops that test from loading or saving.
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
            ' The electrolyte rows fill the txt_n_m_ range boxes. A copied txt_n_ name would not
            ' refer to any box declared on this pane.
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
        Dim M As New TreatmentList
        ' Each test is saved in its own call, with the box text as it stands, whether or not the
        ' user edited it. If one call throws, the tests before it are already written and the ones
        ' after it are not.
        M.TreatmentListPrice = txt_p_glucose.Text
        ' This slug is the value LoadData matches on. It has to stay identical to the database
        ' Slug_name for that test.
        M.TreatmentListSlug = "txt_p_glucose"
        M.MinValueM = txt_n_min_glucose.Text
        M.MaxValueM = txt_n_max_glucose.Text
        DataAccess.UpdateTreatmentList(M)

        ' Save Hba1c.
        Dim M2 As New TreatmentList
        M2.TreatmentListPrice = txt_p_hba1c.Text
        M2.TreatmentListSlug = "txt_p_hba1c"
        M2.MinValueM = txt_n_min_hba1c.Text
        M2.MaxValueM = txt_n_max_hba1c.Text
        DataAccess.UpdateTreatmentList(M2)

        'cholesterol.
        Dim M3 As New TreatmentList
        M3.TreatmentListPrice = txt_p_cholesterol.Text
        M3.TreatmentListSlug = "txt_p_cholesterol"
        M3.MinValueM = txt_n_min_cholesterol.Text
        M3.MaxValueM = txt_n_max_cholesterol.Text
        DataAccess.UpdateTreatmentList(M3)

        'Triglyceride.
        Dim M4 As New TreatmentList
        M4.TreatmentListPrice = txt_p_triglyceride.Text
        M4.TreatmentListSlug = "txt_p_triglyceride"
        M4.MinValueM = txt_n_min_triglyceride.Text
        M4.MaxValueM = txt_n_max_triglyceride.Text
        DataAccess.UpdateTreatmentList(M4)

        'HDL.
        Dim M5 As New TreatmentList
        M5.TreatmentListPrice = txt_p_hdl.Text
        M5.TreatmentListSlug = "txt_p_hdl"
        M5.MinValueM = txt_n_min_hdl.Text
        M5.MaxValueM = txt_n_max_hdl.Text
        DataAccess.UpdateTreatmentList(M5)

        ' LDL.
        Dim M6 As New TreatmentList
        M6.TreatmentListPrice = txt_p_ldl.Text
        M6.TreatmentListSlug = "txt_p_ldl"
        M6.MinValueM = txt_n_min_ldl.Text
        M6.MaxValueM = txt_n_max_ldl.Text
        DataAccess.UpdateTreatmentList(M6)

        ' BUN.
        Dim M7 As New TreatmentList
        M7.TreatmentListPrice = txt_p_bun.Text
        M7.TreatmentListSlug = "txt_p_bun"
        M7.MinValueM = txt_n_min_bun.Text
        M7.MaxValueM = txt_n_max_bun.Text
        DataAccess.UpdateTreatmentList(M7)

        ' Creatimine.
        Dim M8 As New TreatmentList
        M8.TreatmentListPrice = txt_p_creatimine.Text
        M8.TreatmentListSlug = "txt_p_creatimine"
        M8.MinValueM = txt_n_min_creatimine.Text
        M8.MaxValueM = txt_n_max_creatimine.Text
        DataAccess.UpdateTreatmentList(M8)

        'Uric Acid.
        Dim M9 As New TreatmentList
        M9.TreatmentListPrice = txt_p_uric_acid.Text
        M9.TreatmentListSlug = "txt_p_uric_acid"
        M9.MinValueM = txt_n_min_uric_acid.Text
        M9.MaxValueM = txt_n_max_uric_acid.Text
        DataAccess.UpdateTreatmentList(M9)

        ' Total_Protein.
        Dim M10 As New TreatmentList
        M10.TreatmentListPrice = txt_p_total_protein.Text
        M10.TreatmentListSlug = "txt_p_total_protein"
        M10.MinValueM = txt_n_min_total_protein.Text
        M10.MaxValueM = txt_n_max_total_protein.Text
        DataAccess.UpdateTreatmentList(M10)

        ' Albumin.
        Dim M11 As New TreatmentList
        M11.TreatmentListPrice = txt_p_albumin.Text
        M11.TreatmentListSlug = "txt_p_albumin"
        M11.MinValueM = txt_n_min_albumin.Text
        M11.MaxValueM = txt_n_max_albumin.Text
        DataAccess.UpdateTreatmentList(M11)

        ' Globlin.
        Dim M12 As New TreatmentList
        M12.TreatmentListPrice = txt_p_globlin.Text
        M12.TreatmentListSlug = "txt_p_globlin"
        M12.MinValueM = txt_n_min_globlin.Text
        M12.MaxValueM = txt_n_max_globlin.Text
        DataAccess.UpdateTreatmentList(M12)

        ' Total BillRubin.
        Dim M13 As New TreatmentList
        M13.TreatmentListPrice = txt_p_total_billrubin.Text
        M13.TreatmentListSlug = "txt_p_total_billrubin"
        M13.MinValueM = txt_n_min_total_billrubin.Text
        M13.MaxValueM = txt_n_max_total_billrubin.Text
        DataAccess.UpdateTreatmentList(M13)

        ' Direct_BillRubin.
        Dim M14 As New TreatmentList
        ' The slug and the box names keep the "billinubin" spelling, while the total bilirubin
        ' test above uses "billrubin". Both strings must match their database rows, so do not
        ' merge them.
        M14.TreatmentListPrice = txt_p_direct_billinubin.Text
        M14.TreatmentListSlug = "txt_p_direct_billinubin"
        M14.MinValueM = txt_n_min_direct_billinubin.Text
        M14.MaxValueM = txt_n_max_direct_billinubin.Text
        DataAccess.UpdateTreatmentList(M14)

        ' SGOT.
        Dim M15 As New TreatmentList
        M15.TreatmentListPrice = txt_p_sgot.Text
        M15.TreatmentListSlug = "txt_p_sgot"
        M15.MinValueM = txt_n_min_sgot.Text
        M15.MaxValueM = txt_n_max_sgot.Text
        DataAccess.UpdateTreatmentList(M15)

        ' SGPT.
        Dim M16 As New TreatmentList
        M16.TreatmentListPrice = txt_p_sgpt.Text
        M16.TreatmentListSlug = "txt_p_sgpt"
        M16.MinValueM = txt_n_min_sgpt.Text
        M16.MaxValueM = txt_n_max_sgpt.Text
        DataAccess.UpdateTreatmentList(M16)

        ' Alkaline_Phos.
        Dim M17 As New TreatmentList
        M17.TreatmentListPrice = txt_p_alkaline_phos.Text
        M17.TreatmentListSlug = "txt_p_alkaline_phos"
        M17.MinValueM = txt_n_min_alkaline_phos.Text
        M17.MaxValueM = txt_n_max_alkaline_phos.Text
        DataAccess.UpdateTreatmentList(M17)

        ' Sodium.
        Dim M18 As New TreatmentList
        M18.TreatmentListPrice = txt_p_sodium.Text
        M18.TreatmentListSlug = "txt_p_sodium"
        ' From sodium on, the range text comes from the txt_n_m_ boxes, matching the boxes
        ' LoadData fills.
        M18.MinValueM = txt_n_m_min_sodium.Text
        M18.MaxValueM = txt_n_m_max_sodium.Text
        DataAccess.UpdateTreatmentList(M18)

        ' Potassium.
        Dim M19 As New TreatmentList
        M19.TreatmentListPrice = txt_p_potassium.Text
        M19.TreatmentListSlug = "txt_p_potassium"
        M19.MinValueM = txt_n_m_min_potassium.Text
        M19.MaxValueM = txt_n_m_max_potassium.Text
        DataAccess.UpdateTreatmentList(M19)

        ' Chloride
        Dim M20 As New TreatmentList
        M20.TreatmentListPrice = txt_p_chloride.Text
        M20.TreatmentListSlug = "txt_p_chloride"
        M20.MinValueM = txt_n_m_min_chloride.Text
        M20.MaxValueM = txt_n_m_max_chloride.Text
        DataAccess.UpdateTreatmentList(M20)

        ' Tco2.
        Dim M21 As New TreatmentList
        M21.TreatmentListPrice = txt_p_tco2.Text
        M21.TreatmentListSlug = "txt_p_tco2"
        M21.MinValueM = txt_n_m_min_tco2.Text
        M21.MaxValueM = txt_n_m_max_tco2.Text
        DataAccess.UpdateTreatmentList(M21)

        ' CPK.
        Dim M22 As New TreatmentList
        M22.TreatmentListPrice = txt_p_cpk.Text
        M22.TreatmentListSlug = "txt_p_cpk"
        M22.MinValueM = txt_n_m_min_cpk.Text
        M22.MaxValueM = txt_n_m_max_cpk.Text
        DataAccess.UpdateTreatmentList(M22)

        ' This message appears only if all 22 update calls return without an exception. The return
        ' values of the calls are never checked.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' One click saves all 22 tests in a fixed order, glucose first and CPK last.
        UpdateData()
    End Sub
End Class
