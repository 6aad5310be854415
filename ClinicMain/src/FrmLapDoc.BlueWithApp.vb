' Lets a user review and confirm lab test selections for the current treatment, then pushes the
' confirmed tests into the form's list through AddListItemWithApp. The click handler builds a
' DlgShowDiseaseBlue dialog and disables every selection control and result box. It then reads the
' rows stored for m_nCurrentTreatmentIdWithApp and re-checks and re-enables each test whose stored
' Slug_name matches a selection control's name. After the dialog closes with OK, every checked
' test is looked up again by that same control name to get its treatment-list entry, and is turned
' into a ListViewItem. The control names therefore act as the shared key for both loading and
' saving, so renaming a control breaks both directions.
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per click and has no return value. Its whole effect is the checked and enabled
    ''' state shown in the dialog, plus the ListViewItems passed to AddListItemWithApp when the user
    ''' confirms. Any exception thrown by the data calls or by a failed lookup leaves this handler
    ''' before frm.Dispose is reached.
    ''' </summary>
    Private Sub btnBlueWithApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlueWithApp.Click
        ' A new dialog is created on each click, so no checked state or result text carries over
        ' from an earlier click except what the stored rows put back. It is disposed explicitly at
        ' the end of this handler rather than through a Using block.
        Dim frm As New DlgShowDiseaseBlue
        ' chkAll is disabled before anything is loaded, and nothing in this handler turns it back
        ' on.
        frm.chkAll.Enabled = False
        ' All 22 result boxes start disabled. Only the boxes paired with a stored row are enabled
        ' again by the loading loop below, so a test with no saved row shows a greyed-out, empty
        ' box.
        frm.txt_glucose_result.Enabled = False
        frm.txt_hba1c_result.Enabled = False
        frm.txt_cholesterol_result.Enabled = False
        frm.txt_triglyceride_result.Enabled = False
        frm.txt_hdl_result.Enabled = False
        frm.txt_ldl_result.Enabled = False
        frm.txt_bun_result.Enabled = False
        frm.txt_creatimine_result.Enabled = False
        frm.txt_uric_acid_result.Enabled = False
        frm.txt_total_protein_result.Enabled = False
        frm.txt_albumin_result.Enabled = False
        frm.txt_globulin_result.Enabled = False
        frm.txt_total_billrubin_result.Enabled = False
        frm.txt_direct_billirubin_result.Enabled = False
        frm.txt_sgot_result.Enabled = False
        frm.txt_sgpt_result.Enabled = False
        frm.txt_alkaline_phos_result.Enabled = False
        frm.txt_sodium_result.Enabled = False
        frm.txt_potassium_result.Enabled = False
        frm.txt_chloride_result.Enabled = False
        frm.txt_tco2_result.Enabled = False
        frm.txt_cpk_result.Enabled = False

        ' The 22 selection controls are disabled and this handler never re-enables them. Their
        ' Checked state is set only by the loading loop, and the OK branch reads that state unless
        ' the dialog's own code changes it.
        frm.txt_p_glucose.Enabled = False
        frm.txt_p_hba1c.Enabled = False
        frm.txt_p_cholesterol.Enabled = False
        frm.txt_p_triglyceride.Enabled = False
        frm.txt_p_hdl.Enabled = False
        frm.txt_p_ldl.Enabled = False
        frm.txt_p_bun.Enabled = False
        frm.txt_p_creatimine.Enabled = False
        frm.txt_p_uric_acid.Enabled = False
        frm.txt_p_total_protein.Enabled = False
        frm.txt_p_albumin.Enabled = False
        frm.txt_p_globlin.Enabled = False
        frm.txt_p_total_billrubin.Enabled = False
        frm.txt_p_direct_billinubin.Enabled = False
        frm.txt_p_sgot.Enabled = False
        frm.txt_p_sgpt.Enabled = False
        frm.txt_p_alkaline_phos.Enabled = False
        frm.txt_p_sodium.Enabled = False
        frm.txt_p_potassium.Enabled = False
        frm.txt_p_chloride.Enabled = False
        frm.txt_p_tco2.Enabled = False
        frm.txt_p_cpk.Enabled = False


        ' The dataset comes from the treatment id held in the form field
        ' m_nCurrentTreatmentIdWithApp, so that field must already point at the treatment being
        ' edited when the button is clicked.
        Dim ds As DataSet
        ' Only the first table of the returned DataSet is read, so the call must return at least
        ' one table even when it has no rows.
        ds = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentIdWithApp)
        ' With zero rows the loop is skipped and the dialog opens with nothing checked and every
        ' result box disabled. In that case the OK branch adds no items unless the dialog itself
        ' checks something.
        If ds.Tables(0).Rows.Count > 0 Then
            ' Each stored row is tested against all 22 slugs in turn. Because the tests are
            ' separate If blocks with no ElseIf, a match does not stop the remaining comparisons.
            ' A slug that matches none of the names is silently ignored. When two rows share a
            ' slug, the later row's Results overwrites the earlier text, so the last one wins.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim strSlug As String = CType(ds.Tables(0).Rows(i)("Slug_name"), String)
                ' CType to String throws InvalidCastException on DBNull, so a stored row with a
                ' null Slug_name stops the whole load before the dialog is shown. A null Results
                ' loads as an empty string.
                Dim strResult As String = Convert.ToString(ds.Tables(0).Rows(i)("Results"))
                ' The comparison uses the = operator on strings, which is case-sensitive under the
                ' default Option Compare Binary. For example, a row with Slug_name "txt_p_glucose"
                ' and Results "5.4" checks txt_p_glucose, puts "5.4" into txt_glucose_result and
                ' enables that box. A row with "TXT_P_GLUCOSE" would match nothing.
                If strSlug = "txt_p_glucose" Then
                    frm.txt_p_glucose.Checked = True
                    frm.txt_glucose_result.Text = strResult
                    frm.txt_glucose_result.Enabled = True
                End If
                If strSlug = "txt_p_hba1c" Then
                    frm.txt_p_hba1c.Checked = True
                    frm.txt_hba1c_result.Text = strResult
                    frm.txt_hba1c_result.Enabled = True
                End If
                If strSlug = "txt_p_cholesterol" Then
                    frm.txt_p_cholesterol.Checked = True
                    frm.txt_cholesterol_result.Text = strResult
                    frm.txt_cholesterol_result.Enabled = True
                End If
                If strSlug = "txt_p_triglyceride" Then
                    frm.txt_p_triglyceride.Checked = True
                    frm.txt_triglyceride_result.Text = strResult
                    frm.txt_triglyceride_result.Enabled = True
                End If
                If strSlug = "txt_p_hdl" Then
                    frm.txt_p_hdl.Checked = True
                    frm.txt_hdl_result.Text = strResult
                    frm.txt_hdl_result.Enabled = True
                End If
                If strSlug = "txt_p_ldl" Then
                    frm.txt_p_ldl.Checked = True
                    frm.txt_ldl_result.Text = strResult
                    frm.txt_ldl_result.Enabled = True
                End If
                If strSlug = "txt_p_bun" Then
                    frm.txt_p_bun.Checked = True
                    frm.txt_bun_result.Text = strResult
                    frm.txt_bun_result.Enabled = True
                End If
                ' The slug, the selection control and the result box all use the spelling
                ' "creatimine". The stored Slug_name must carry that exact spelling to match.
                If strSlug = "txt_p_creatimine" Then
                    frm.txt_p_creatimine.Checked = True
                    frm.txt_creatimine_result.Text = strResult
                    frm.txt_creatimine_result.Enabled = True
                End If
                If strSlug = "txt_p_uric_acid" Then
                    frm.txt_p_uric_acid.Checked = True
                    frm.txt_uric_acid_result.Text = strResult
                    frm.txt_uric_acid_result.Enabled = True
                End If
                If strSlug = "txt_p_total_protein" Then
                    frm.txt_p_total_protein.Checked = True
                    frm.txt_total_protein_result.Text = strResult
                    frm.txt_total_protein_result.Enabled = True
                End If
                If strSlug = "txt_p_albumin" Then
                    frm.txt_p_albumin.Checked = True
                    frm.txt_albumin_result.Text = strResult
                    frm.txt_albumin_result.Enabled = True
                End If
                ' The slug and the selection control are spelled "globlin", while the result box
                ' is spelled txt_globulin_result. The stored key must follow the selection
                ' control's spelling, not the result box's.
                If strSlug = "txt_p_globlin" Then
                    frm.txt_p_globlin.Checked = True
                    frm.txt_globulin_result.Text = strResult
                    frm.txt_globulin_result.Enabled = True
                End If
                If strSlug = "txt_p_total_billrubin" Then
                    frm.txt_p_total_billrubin.Checked = True
                    frm.txt_total_billrubin_result.Text = strResult
                    frm.txt_total_billrubin_result.Enabled = True
                End If
                ' The key here is "txt_p_direct_billinubin", matching the selection control's
                ' name, while the paired result box is named txt_direct_billirubin_result. Stored
                ' rows must use the selection control's spelling.
                If strSlug = "txt_p_direct_billinubin" Then
                    frm.txt_p_direct_billinubin.Checked = True
                    frm.txt_direct_billirubin_result.Text = strResult
                    frm.txt_direct_billirubin_result.Enabled = True
                End If
                If strSlug = "txt_p_sgot" Then
                    frm.txt_p_sgot.Checked = True
                    frm.txt_sgot_result.Text = strResult
                    frm.txt_sgot_result.Enabled = True
                End If
                If strSlug = "txt_p_sgpt" Then
                    frm.txt_p_sgpt.Checked = True
                    frm.txt_sgpt_result.Text = strResult
                    frm.txt_sgpt_result.Enabled = True
                End If
                If strSlug = "txt_p_alkaline_phos" Then
                    frm.txt_p_alkaline_phos.Checked = True
                    frm.txt_alkaline_phos_result.Text = strResult
                    frm.txt_alkaline_phos_result.Enabled = True
                End If
                If strSlug = "txt_p_sodium" Then
                    frm.txt_p_sodium.Checked = True
                    frm.txt_sodium_result.Text = strResult
                    frm.txt_sodium_result.Enabled = True
                End If
                If strSlug = "txt_p_potassium" Then
                    frm.txt_p_potassium.Checked = True
                    frm.txt_potassium_result.Text = strResult
                    frm.txt_potassium_result.Enabled = True
                End If
                If strSlug = "txt_p_chloride" Then
                    frm.txt_p_chloride.Checked = True
                    frm.txt_chloride_result.Text = strResult
                    frm.txt_chloride_result.Enabled = True
                End If
                If strSlug = "txt_p_tco2" Then
                    frm.txt_p_tco2.Checked = True
                    frm.txt_tco2_result.Text = strResult
                    frm.txt_tco2_result.Enabled = True
                End If
                ' This is the last of the 22 slug checks. A row whose slug matches none of them
                ' changes nothing in the dialog.
                If strSlug = "txt_p_cpk" Then
                    frm.txt_p_cpk.Checked = True
                    frm.txt_cpk_result.Text = strResult
                    frm.txt_cpk_result.Enabled = True
                End If
            Next
        End If
        ' The dialog is modal and owned by this form. Only an OK result causes items to be added.
        ' Cancel or closing the window goes straight to Dispose, and no item is added.
        If frm.ShowDialog(Me) = DialogResult.OK Then

            ' Every checked test follows the same five steps. First, fetch the treatment-list
            ' entry whose slug equals the selection control's Name. Second, use the entry name as
            ' the item text. Third, add the type name, the price formatted with "#,##0.00", the
            ' current result text and the id as four sub-items. Fourth, store the id in Tag.
            ' Fifth, pass the item to AddListItemWithApp. The returned entry is used without a
            ' Nothing check, so every checked slug must exist in the treatment list.
            If frm.txt_p_glucose.Checked = True Then 'glucose
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_glucose.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                ' The format string always gives two decimals and groups thousands. For example, a
                ' price of 1250 becomes "1,250.00" and a price of 0 becomes "0.00". The group and
                ' decimal separators follow the current culture.
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                ' The result text is read from the dialog after it closes but before Dispose.
                ' Whatever the box holds at that moment is what goes into the item, including text
                ' that was loaded from the stored row.
                lvitem.SubItems.Add(frm.txt_glucose_result.Text)
                ' The id is kept twice: as the last visible column, converted with CStr, and as
                ' the Tag on the next line. Any code that reads the id back can use either one,
                ' and the two must stay consistent.
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                ' Items are handed over in this fixed order, from glucose down to cpk. The order
                ' of the rows in the dataset has no effect on the order of the items.
                AddListItemWithApp(lvitem)
            End If
            ' The block has the same shape as glucose, keyed by txt_p_hba1c.Name and taking its
            ' result from txt_hba1c_result.
            If frm.txt_p_hba1c.Checked = True Then 'hba1c
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_hba1c.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_hba1c_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_cholesterol.Checked = True Then 'cholesterol
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_cholesterol.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_cholesterol_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_triglyceride.Checked = True Then 'triglyceride
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_triglyceride.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_triglyceride_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_hdl.Checked = True Then 'hdl
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_hdl.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_hdl_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_ldl.Checked = True Then 'ldl
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_ldl.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_ldl_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_bun.Checked = True Then 'bun
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_bun.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_bun_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            ' The lookup key is the control name txt_p_creatimine. The treatment-list slug must
            ' carry that spelling.
            If frm.txt_p_creatimine.Checked = True Then 'creatimine
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_creatimine.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_creatimine_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_uric_acid.Checked = True Then 'uric_acid
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_uric_acid.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_uric_acid_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_total_protein.Checked = True Then 'total_protein
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_total_protein.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_total_protein_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_albumin.Checked = True Then 'albumin
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_albumin.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_albumin_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            ' The lookup uses txt_p_globlin.Name, but the result comes from txt_globulin_result.
            ' These two differently spelled names belong to the same test.
            If frm.txt_p_globlin.Checked = True Then 'globulin
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_globlin.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_globulin_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_total_billrubin.Checked = True Then 'total_billrubin
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_total_billrubin.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_total_billrubin_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            ' The lookup uses txt_p_direct_billinubin.Name, while the result is read from
            ' txt_direct_billirubin_result. The slug in the treatment list must match the
            ' selection control's spelling.
            If frm.txt_p_direct_billinubin.Checked = True Then 'direct_billinubin
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_direct_billinubin.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_direct_billirubin_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_sgot.Checked = True Then 'sgot
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sgot.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_sgot_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_sgpt.Checked = True Then 'sgpt
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sgpt.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_sgpt_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_alkaline_phos.Checked = True Then 'alkaline_phos
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_alkaline_phos.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_alkaline_phos_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_sodium.Checked = True Then 'sodium
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sodium.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_sodium_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_potassium.Checked = True Then 'potassium
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_potassium.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_potassium_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_chloride.Checked = True Then 'chloride
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_chloride.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_chloride_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            If frm.txt_p_tco2.Checked = True Then 'tco2
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_tco2.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_tco2_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
            ' This is the last block. A test that is left unchecked adds no item, even if its
            ' result box still holds text.
            If frm.txt_p_cpk.Checked = True Then 'cpk
                Dim treatmentlisttype As BLL.TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_cpk.Name)
                Dim lvitem As New ListViewItem(treatmentlisttype.TreatmentListName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentTypeName)
                lvitem.SubItems.Add(treatmentlisttype.TreatmentListPrice.ToString("#,##0.00"))
                lvitem.SubItems.Add(frm.txt_cpk_result.Text)
                lvitem.SubItems.Add(CStr(treatmentlisttype.TreatmentListId))
                lvitem.Tag = treatmentlisttype.TreatmentListId
                AddListItemWithApp(lvitem)
            End If
        End If
        ' This runs after both the OK and the non-OK paths, so the dialog is released only after
        ' every value it holds has been copied into list items. It is skipped if an exception
        ' occurs earlier in the handler.
        frm.Dispose()
    End Sub

End Class
