Imports Clinic.Data
Imports Clinic.BLL


Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the blood-chemistry dialog prefilled from the current treatment, adds each ticked test
    ''' to the bill, then recomputes the subtotal.
    ''' </summary>
    Private Sub btnBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        ' A new dialog is built on every click, so its checkboxes and result boxes start from
        ' their designer defaults. Only the prefill below carries earlier results into it, and
        ' nothing from a previous click survives.
        Dim objDlgShowDiseaseBlue As New DlgShowDiseaseBlue

        ' Every result box starts disabled before the dialog is shown, including those prefilled
        ' below. Enabling any of them is left to the dialog.
        objDlgShowDiseaseBlue.txt_glucose_result.Enabled = False
        objDlgShowDiseaseBlue.txt_hba1c_result.Enabled = False
        objDlgShowDiseaseBlue.txt_cholesterol_result.Enabled = False
        objDlgShowDiseaseBlue.txt_triglyceride_result.Enabled = False
        objDlgShowDiseaseBlue.txt_hdl_result.Enabled = False
        objDlgShowDiseaseBlue.txt_ldl_result.Enabled = False
        objDlgShowDiseaseBlue.txt_bun_result.Enabled = False
        objDlgShowDiseaseBlue.txt_creatimine_result.Enabled = False
        objDlgShowDiseaseBlue.txt_uric_acid_result.Enabled = False
        objDlgShowDiseaseBlue.txt_total_protein_result.Enabled = False
        objDlgShowDiseaseBlue.txt_albumin_result.Enabled = False
        objDlgShowDiseaseBlue.txt_globulin_result.Enabled = False
        objDlgShowDiseaseBlue.txt_total_billrubin_result.Enabled = False
        objDlgShowDiseaseBlue.txt_direct_billirubin_result.Enabled = False
        objDlgShowDiseaseBlue.txt_sgot_result.Enabled = False
        objDlgShowDiseaseBlue.txt_sgpt_result.Enabled = False
        objDlgShowDiseaseBlue.txt_alkaline_phos_result.Enabled = False
        objDlgShowDiseaseBlue.txt_sodium_result.Enabled = False
        objDlgShowDiseaseBlue.txt_potassium_result.Enabled = False
        objDlgShowDiseaseBlue.txt_chloride_result.Enabled = False
        objDlgShowDiseaseBlue.txt_tco2_result.Enabled = False
        ' These lines set the same 22 boxes that the dialog's DisableResult covers, but
        ' DisableResult is Private and cannot be called from this form. Adding or removing a
        ' result box means updating this list, DisableResult, EnableResult, the prefill and the
        ' billing blocks below.
        objDlgShowDiseaseBlue.txt_cpk_result.Enabled = False


        ' Earlier results for m_nCurrentTreatmentId. Only the first table is read, and each row
        ' needs a non-null Slug_name and Results, because CStr throws InvalidCastException on
        ' DBNull.
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)

        ' With no earlier rows, nothing is ticked or prefilled here.
        If ds.Tables(0).Rows.Count > 0 Then
            ' Rows are walked in the order the dataset returns them. Each row is tested against
            ' all 22 slugs with separate If blocks rather than ElseIf, so a slug that matches none
            ' of them is passed over without any message.
            For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Indexing a row by a column name that the first table lacks throws
                ' ArgumentException. The query behind GetTreatmentsDescByTreatmentId must
                ' therefore keep returning columns named exactly Slug_name and Results.
                Dim Slug_name As String = CStr(ds.Tables(0).Rows(index)("Slug_name"))
                ' The stored result goes into the text box unchanged. The dialog's digit-only
                ' KeyPress filters act only on typing, so a stored value such as 5.6 still appears
                ' in the box as 5.6.
                Dim Result As String = CStr(ds.Tables(0).Rows(index)("Results"))
                ' Slugs are compared exactly with the checkbox names. If two rows share a slug,
                ' the later row's result is the one left in the box.
                If Slug_name = "txt_p_glucose" Then
                    ' Ticking the checkbox here means a prefilled test is billed again when the
                    ' dialog returns OK, even if the user changes nothing. AddListItem then
                    ' replaces any existing row with the same id instead of adding a second one.
                    objDlgShowDiseaseBlue.txt_p_glucose.Checked = True
                    objDlgShowDiseaseBlue.txt_glucose_result.Text = Result
                End If
                If Slug_name = "txt_p_hba1c" Then
                    objDlgShowDiseaseBlue.txt_p_hba1c.Checked = True
                    objDlgShowDiseaseBlue.txt_hba1c_result.Text = Result
                End If
                If Slug_name = "txt_p_cholesterol" Then
                    objDlgShowDiseaseBlue.txt_p_cholesterol.Checked = True
                    objDlgShowDiseaseBlue.txt_cholesterol_result.Text = Result
                End If
                If Slug_name = "txt_p_triglyceride" Then
                    objDlgShowDiseaseBlue.txt_p_triglyceride.Checked = True
                    objDlgShowDiseaseBlue.txt_triglyceride_result.Text = Result
                End If
                If Slug_name = "txt_p_hdl" Then
                    objDlgShowDiseaseBlue.txt_p_hdl.Checked = True
                    objDlgShowDiseaseBlue.txt_hdl_result.Text = Result
                End If
                If Slug_name = "txt_p_ldl" Then
                    objDlgShowDiseaseBlue.txt_p_ldl.Checked = True
                    objDlgShowDiseaseBlue.txt_ldl_result.Text = Result
                End If
                If Slug_name = "txt_p_bun" Then
                    objDlgShowDiseaseBlue.txt_p_bun.Checked = True
                    objDlgShowDiseaseBlue.txt_bun_result.Text = Result
                End If
                If Slug_name = "txt_p_creatimine" Then
                    objDlgShowDiseaseBlue.txt_p_creatimine.Checked = True
                    objDlgShowDiseaseBlue.txt_creatimine_result.Text = Result
                End If
                If Slug_name = "txt_p_uric_acid" Then
                    objDlgShowDiseaseBlue.txt_p_uric_acid.Checked = True
                    objDlgShowDiseaseBlue.txt_uric_acid_result.Text = Result
                End If
                If Slug_name = "txt_p_total_protein" Then
                    objDlgShowDiseaseBlue.txt_p_total_protein.Checked = True
                    objDlgShowDiseaseBlue.txt_total_protein_result.Text = Result
                End If
                If Slug_name = "txt_p_albumin" Then
                    objDlgShowDiseaseBlue.txt_p_albumin.Checked = True
                    objDlgShowDiseaseBlue.txt_albumin_result.Text = Result
                End If
                ' The slug and checkbox are spelled txt_p_globlin, while the result box is
                ' txt_globulin_result. The box name cannot be built from the slug by text
                ' replacement, so each pairing is written out by hand.
                If Slug_name = "txt_p_globlin" Then
                    objDlgShowDiseaseBlue.txt_p_globlin.Checked = True
                    objDlgShowDiseaseBlue.txt_globulin_result.Text = Result
                End If
                If Slug_name = "txt_p_total_billrubin" Then
                    objDlgShowDiseaseBlue.txt_p_total_billrubin.Checked = True
                    objDlgShowDiseaseBlue.txt_total_billrubin_result.Text = Result
                End If
                ' As with globulin, the slug txt_p_direct_billinubin pairs with
                ' txt_direct_billirubin_result. Both spellings must stay as they are for the
                ' prefill to find the box and for billing to find the test.
                If Slug_name = "txt_p_direct_billinubin" Then
                    objDlgShowDiseaseBlue.txt_p_direct_billinubin.Checked = True
                    objDlgShowDiseaseBlue.txt_direct_billirubin_result.Text = Result
                End If
                If Slug_name = "txt_p_sgot" Then
                    objDlgShowDiseaseBlue.txt_p_sgot.Checked = True
                    objDlgShowDiseaseBlue.txt_sgot_result.Text = Result
                End If
                If Slug_name = "txt_p_sgpt" Then
                    objDlgShowDiseaseBlue.txt_p_sgpt.Checked = True
                    objDlgShowDiseaseBlue.txt_sgpt_result.Text = Result
                End If
                If Slug_name = "txt_p_alkaline_phos" Then
                    objDlgShowDiseaseBlue.txt_p_alkaline_phos.Checked = True
                    objDlgShowDiseaseBlue.txt_alkaline_phos_result.Text = Result
                End If
                If Slug_name = "txt_p_sodium" Then
                    objDlgShowDiseaseBlue.txt_p_sodium.Checked = True
                    objDlgShowDiseaseBlue.txt_sodium_result.Text = Result
                End If
                If Slug_name = "txt_p_potassium" Then
                    objDlgShowDiseaseBlue.txt_p_potassium.Checked = True
                    objDlgShowDiseaseBlue.txt_potassium_result.Text = Result
                End If
                If Slug_name = "txt_p_chloride" Then
                    objDlgShowDiseaseBlue.txt_p_chloride.Checked = True
                    objDlgShowDiseaseBlue.txt_chloride_result.Text = Result
                End If
                If Slug_name = "txt_p_tco2" Then
                    objDlgShowDiseaseBlue.txt_p_tco2.Checked = True
                    objDlgShowDiseaseBlue.txt_tco2_result.Text = Result
                End If
                ' Last of the 22 pairs. A row whose slug is not one of these strings falls through
                ' every If and leaves the dialog as it was.
                If Slug_name = "txt_p_cpk" Then
                    objDlgShowDiseaseBlue.txt_p_cpk.Checked = True
                    objDlgShowDiseaseBlue.txt_cpk_result.Text = Result
                End If
            Next

        End If


        ' Nothing is billed unless the dialog returns OK. On any other result the list is left as
        ' it was.
        If objDlgShowDiseaseBlue.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The 22 blocks run in a fixed order, glucose first and cpk last, so ticked tests are
            ' appended in that order. A test already on the bill moves to the bottom when it is
            ' re-added.
            If objDlgShowDiseaseBlue.txt_p_glucose.Checked Then
                ' The checkbox Name is the slug for this lookup, and it is the same string matched
                ' against Slug_name when prefilling. Renaming a checkbox breaks both the prefill
                ' and the bill entry for that test.
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_glucose.Name)
                ' The row's own Text, column 0, is the test name from the lookup. The four
                ' subitems added next fill columns 1 to 4.
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                ' Column 1 is the type name from the same lookup. It is only shown and is never
                ' read back.
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                ' Subitems must stay in this order: type at 1, price at 2, result at 3, id at 4.
                ' TotalPrice reads the price from index 2.
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                ' The result is copied as typed in the dialog, neither checked nor parsed. Only
                ' the price column is ever read back as a number.
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_glucose_result.Text)
                ' CStr gives the id as plain digits with no group separator, unlike the formatted
                ' price in column 2.
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                ' The Tag is what AddListItem matches on to replace an earlier entry for the same
                ' test. The id subitem is only shown, never compared.
                item.Tag = objTreatmentList.TreatmentListId
                ' Only ticked tests reach AddListItem. Clearing a checkbox in the dialog does not
                ' remove a row that an earlier click added, so unticking a test never takes it off
                ' the bill here.
                AddListItem(item)
            End If
            ' Same steps as glucose: look up the test by the checkbox Name, build the five-column
            ' row, tag it with the id and pass it to AddListItem.
            If objDlgShowDiseaseBlue.txt_p_hba1c.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_hba1c.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                ' The format follows the current culture. Under a culture whose group separator is
                ' a comma, a price of 1250.5 shows as 1,250.50, and TotalPrice parses it back with
                ' that same culture.
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_hba1c_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If

            If objDlgShowDiseaseBlue.txt_p_cholesterol.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_cholesterol.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_cholesterol_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_triglyceride.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_triglyceride.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_triglyceride_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If


            If objDlgShowDiseaseBlue.txt_p_hdl.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_hdl.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_hdl_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If

            If objDlgShowDiseaseBlue.txt_p_ldl.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_ldl.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_ldl_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If


            ' Each block reads its own result box. If a block is copied for a new test and the box
            ' name is not changed, the new test is billed with another test's result.
            If objDlgShowDiseaseBlue.txt_p_bun.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_bun.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_bun_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If


            If objDlgShowDiseaseBlue.txt_p_creatimine.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_creatimine.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_creatimine_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_uric_acid.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_uric_acid.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_uric_acid_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_total_protein.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_total_protein.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_total_protein_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_albumin.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_albumin.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_albumin_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            ' The ticked state comes from txt_p_globlin and the result from txt_globulin_result,
            ' the same pairing the prefill uses.
            If objDlgShowDiseaseBlue.txt_p_globlin.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_globlin.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_globulin_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If

            If objDlgShowDiseaseBlue.txt_p_total_billrubin.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_total_billrubin.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_total_billrubin_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            ' The ticked state comes from txt_p_direct_billinubin and the result from
            ' txt_direct_billirubin_result, matching the prefill above.
            If objDlgShowDiseaseBlue.txt_p_direct_billinubin.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_direct_billinubin.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_direct_billirubin_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_sgot.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_sgot.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_sgot_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_sgpt.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_sgpt.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_sgpt_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_alkaline_phos.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_alkaline_phos.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_alkaline_phos_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_sodium.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_sodium.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_sodium_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_potassium.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_potassium.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_potassium_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_chloride.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_chloride.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_chloride_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            If objDlgShowDiseaseBlue.txt_p_tco2.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_tco2.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_tco2_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
            ' Last billing block. Any test added to the dialog needs its own block here as well as
            ' a prefill pair, or it is never billed.
            If objDlgShowDiseaseBlue.txt_p_cpk.Checked Then
                Dim objTreatmentList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseBlue.txt_p_cpk.Name)
                Dim item As New ListViewItem(objTreatmentList.TreatmentListName)
                item.SubItems.Add(objTreatmentList.TreatmentTypeName)
                item.SubItems.Add(objTreatmentList.TreatmentListPrice.ToString("#,##0.00"))
                item.SubItems.Add(objDlgShowDiseaseBlue.txt_cpk_result.Text)
                item.SubItems.Add(CStr(objTreatmentList.TreatmentListId))
                item.Tag = objTreatmentList.TreatmentListId
                AddListItem(item)
            End If
        End If

        ' Runs whether or not the dialog returned OK, so the subtotal is rebuilt from the list
        ' even when nothing was added.
        TotalPrice()
        ' A form shown with ShowDialog is not disposed when it closes, so this call releases the
        ' dialog. Every read of its checkboxes and text boxes has to come before this line.
        objDlgShowDiseaseBlue.Dispose()
    End Sub

    ''' <summary>
    ''' Adds a bill row, or replaces the existing row whose Tag equals the new row's Tag.
    ''' </summary>
    Public Sub AddListItem(ByVal lv As ListViewItem)
        ' -1 means no row with this Tag was found. ListView indexes start at 0, so the >= 0 test
        ' below separates the replace case from the append case.
        Dim nExistItemIndex As Integer = -1
        Dim sText As String = ""
        ' The scan goes through the rows one by one and stops at the first match, so each call
        ' makes at most one pass over the bill.
        For Each iter As ListViewItem In LstItem.Items
            ' Tags hold the boxed TreatmentListId and are compared by value. So each test keeps at
            ' most one row, as long as every row enters the list through this method.
            If iter.Tag = lv.Tag Then
                ' The index is saved and the loop left before anything is removed. Removing from
                ' LstItem.Items while For Each is walking it would invalidate the enumerator.
                nExistItemIndex = iter.Index
                sText = iter.Text
                Exit For
            End If
        Next

        ' A replaced test is removed and the new row appended, so it moves to the bottom of the
        ' list instead of keeping its place.
        If nExistItemIndex >= 0 Then
            ' The old row is dropped and the new row is kept, so the new price and result replace
            ' the earlier ones.
            LstItem.Items(nExistItemIndex).Remove()
            LstItem.Items.Add(lv)
        Else
            ' A test with no earlier row is appended at the end of the bill.
            LstItem.Items.Add(lv)
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds txtSubTotal from every row in LstItem plus DiseasePrice. It keeps no running total,
    ''' so it can be called after any change to the list.
    ''' </summary>
    Public Sub TotalPrice()
        ' A Double starts at 0, so with an empty list the loop adds nothing to the total.
        Dim sum As Double
        Dim lv As ListViewItem
        ' Rows are summed in display order. Addition does not depend on order, so replacing or
        ' moving rows does not change the result.
        For Each lv In LstItem.Items
            sum += Convert.ToDouble(lv.SubItems(2).Text)
        Next
        sum += DiseasePrice.ToString("#,##0.00")
        ' sumItem keeps the full Double. txtSubTotal gets the formatted text, and SumPayment reads
        ' that text rather than sumItem.
        sumItem = sum
        ' Two decimals with group separators. For example, rows priced 1,250.50 and 300.00 give
        ' 1,550.50 before the DiseasePrice amount is added.
        txtSubTotal.Text = sum.ToString("#,##0.00")

    End Sub

    ''' <summary>
    ''' Works out the change from txtTendered and txtSubTotal and writes it to txtChange with two
    ''' decimal places.
    ''' </summary>
    Private Sub SumPayment()
        ' Decimal keeps the money arithmetic exact. Subtracting 850.05 from 1000.10 gives 150.05
        ' with no binary rounding error.
        Dim sumChange As Decimal = 0
        ' Both amounts come from the boxes' text through DataManager.ConvertToDecimal. The branch
        ' below treats a tendered value of 0 as nothing tendered.
        Dim Tendered As Decimal = DataManager.ConvertToDecimal(txtTendered.Text)
        Dim SubTotal As Decimal = DataManager.ConvertToDecimal(txtSubTotal.Text)
        sumChange = 0
        ' Traced with a subtotal of 850.00: tendered 0 shows 850.00, tendered 1,000 shows 150.00,
        ' and tendered 500 gives -350, which the clamp below turns into 0.00.
        If Tendered = 0 Then
            ' With nothing tendered, the change box shows the subtotal itself instead of a
            ' negative amount.
            sumChange = SubTotal
        Else
            ' Change is the tendered amount minus the subtotal, computed before any clamping.
            sumChange = Tendered - SubTotal
        End If
        ' A short payment shows 0.00 rather than a negative number, so this box never shows how
        ' much is still owed.
        If sumChange < 0 Then
            sumChange = 0
        End If
        ' The change is formatted to two decimals with group separators before display. For
        ' example, 1234.5 becomes 1,234.50.
        txtChange.Text = DataManager.ConvertToString(sumChange.ToString("#,##0.00"), "")
    End Sub



End Class
