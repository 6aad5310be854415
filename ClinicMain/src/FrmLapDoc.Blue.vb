Imports Clinic.BLL

Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the blood-chemistry dialog with the saved results filled in. On OK, every ticked test
    ''' is added to the item list as name, type, price, result and id. The total is recalculated
    ''' whether or not OK was pressed.
    ''' </summary>
    Private Sub btnBlue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        ' A new dialog is built on each click, so nothing ticked or typed on an earlier visit
        ' carries over. Its state comes only from the lines below and the saved rows, and it is
        ' released near the end of the handler.
        Dim frm As New DlgShowDiseaseBlue()

        ' The select-all box stays disabled for this dialog.
        frm.chkAll.Enabled = False

        ' Every result box starts disabled. A box is enabled below only when a saved row names its
        ' test, so tests without saved data stay read-only.
        frm.txt_glucose_result.Enabled = False
        ' Each result box pairs with the tick box that shares its stem, for example
        ' txt_hba1c_result with txt_p_hba1c. Both the load loop and the OK blocks rely on these
        ' pairs.
        frm.txt_hba1c_result.Enabled = False
        frm.txt_cholesterol_result.Enabled = False
        frm.txt_triglyceride_result.Enabled = False
        frm.txt_hdl_result.Enabled = False
        frm.txt_ldl_result.Enabled = False
        frm.txt_bun_result.Enabled = False
        ' This box and its tick box txt_p_creatimine both use the creatimine spelling, and the
        ' saved slug and the catalogue key must use it too.
        frm.txt_creatimine_result.Enabled = False
        frm.txt_uric_acid_result.Enabled = False
        frm.txt_total_protein_result.Enabled = False
        frm.txt_albumin_result.Enabled = False
        ' This result box is spelled globulin, and further down it is paired with the tick box
        ' txt_p_globlin.
        frm.txt_globulin_result.Enabled = False
        ' This result box and its tick box both use the billrubin spelling, so the slug
        ' "txt_p_total_billrubin" follows that spelling.
        frm.txt_total_billrubin_result.Enabled = False
        ' This result box is paired with the tick box txt_p_direct_billinubin, whose spelling
        ' differs from this box's.
        frm.txt_direct_billirubin_result.Enabled = False
        frm.txt_sgot_result.Enabled = False
        frm.txt_sgpt_result.Enabled = False
        frm.txt_alkaline_phos_result.Enabled = False
        frm.txt_sodium_result.Enabled = False
        frm.txt_potassium_result.Enabled = False
        frm.txt_chloride_result.Enabled = False
        frm.txt_tco2_result.Enabled = False
        ' After this line all 22 result boxes and chkAll are disabled, so no input stays editable
        ' until the load loop opens some of them.
        frm.txt_cpk_result.Enabled = False

        ' The tick boxes also start disabled and unticked. The saved rows below are what tick
        ' them.
        frm.txt_p_glucose.Enabled = False
        ' Nothing later in this handler enables a tick box, so the user cannot change which tests
        ' are ticked. The ticks read after OK are the ones set by the load loop.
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
        ' This tick box is spelled globlin. That exact Name is both the saved slug compared in the
        ' loop and the catalogue key passed after OK.
        frm.txt_p_globlin.Enabled = False
        frm.txt_p_total_billrubin.Enabled = False
        ' The billinubin spelling follows the same rule. This Name is the string that both the
        ' saved slug and the catalogue entry must hold.
        frm.txt_p_direct_billinubin.Enabled = False
        frm.txt_p_sgot.Enabled = False
        frm.txt_p_sgpt.Enabled = False
        frm.txt_p_alkaline_phos.Enabled = False
        frm.txt_p_sodium.Enabled = False
        frm.txt_p_potassium.Enabled = False
        frm.txt_p_chloride.Enabled = False
        frm.txt_p_tco2.Enabled = False
        ' All 22 tick boxes are now disabled and unticked, so a test can only end up ticked
        ' through a matching saved row.
        frm.txt_p_cpk.Enabled = False


        ' Reads Tables(0), so the call must return a DataSet with at least one table even when
        ' nothing is saved.
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)

        ' With no saved rows, every box stays unticked and disabled, and the dialog opens empty.
        If ds.Tables(0).Rows.Count > 0 Then
            ' The loop index is declared outside the For statement and is used only to address
            ' rows of Tables(0).
            Dim i As Integer
            ' Rows are visited in the order the query returns them. For example, the rows
            ' ("txt_p_hdl", "45") and then ("txt_p_ldl", "120") tick HDL and LDL and fill in 45
            ' and 120, and every other test stays unticked.
            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' Slug_name and Results must not be DBNull, because CStr throws on DBNull and
                ' stops the whole handler before the dialog is shown.
                Dim objName As String = CStr(ds.Tables(0).Rows(i).Item("Slug_name"))
                ' The Results value is converted to text whatever the column type, so a numeric
                ' value appears in the result box in its string form.
                Dim objVal As String = CStr(ds.Tables(0).Rows(i).Item("Results"))

                ' Each Slug_name value is matched against a tick box's control name. A row whose
                ' name matches none of the 22 boxes is ignored. If two rows share a name, the
                ' later row's result replaces the earlier one.
                If objName = "txt_p_glucose" Then
                    ' Setting Checked from code works on a disabled box. The tick, not the filled
                    ' result, decides whether the test is added after OK, because the OK blocks
                    ' test only Checked.
                    frm.txt_p_glucose.Checked = True
                    ' Text is replaced, not appended, which is why a later duplicate row wins. For
                    ' example, sodium rows "140" then "138" leave "138" in the box, and only one
                    ' sodium row is added on OK because there is one tick box.
                    frm.txt_glucose_result.Text = objVal
                    ' Enabling the box lets the user edit the saved value before pressing OK. The
                    ' edited text, not objVal, is what goes into the list.
                    frm.txt_glucose_result.Enabled = True
                End If
                ' Each block from here to cpk repeats the same three steps for a different pair of
                ' controls, so a new test needs its own block naming both of its controls.
                If objName = "txt_p_hba1c" Then
                    frm.txt_p_hba1c.Checked = True
                    frm.txt_hba1c_result.Text = objVal
                    frm.txt_hba1c_result.Enabled = True
                End If
                If objName = "txt_p_cholesterol" Then
                    frm.txt_p_cholesterol.Checked = True
                    frm.txt_cholesterol_result.Text = objVal
                    frm.txt_cholesterol_result.Enabled = True
                End If
                If objName = "txt_p_triglyceride" Then
                    frm.txt_p_triglyceride.Checked = True
                    frm.txt_triglyceride_result.Text = objVal
                    frm.txt_triglyceride_result.Enabled = True
                End If
                If objName = "txt_p_hdl" Then
                    frm.txt_p_hdl.Checked = True
                    frm.txt_hdl_result.Text = objVal
                    frm.txt_hdl_result.Enabled = True
                End If
                If objName = "txt_p_ldl" Then
                    frm.txt_p_ldl.Checked = True
                    frm.txt_ldl_result.Text = objVal
                    frm.txt_ldl_result.Enabled = True
                End If
                If objName = "txt_p_bun" Then
                    frm.txt_p_bun.Checked = True
                    frm.txt_bun_result.Text = objVal
                    frm.txt_bun_result.Enabled = True
                End If
                If objName = "txt_p_creatimine" Then
                    frm.txt_p_creatimine.Checked = True
                    frm.txt_creatimine_result.Text = objVal
                    frm.txt_creatimine_result.Enabled = True
                End If
                If objName = "txt_p_uric_acid" Then
                    frm.txt_p_uric_acid.Checked = True
                    frm.txt_uric_acid_result.Text = objVal
                    frm.txt_uric_acid_result.Enabled = True
                End If
                If objName = "txt_p_total_protein" Then
                    frm.txt_p_total_protein.Checked = True
                    frm.txt_total_protein_result.Text = objVal
                    frm.txt_total_protein_result.Enabled = True
                End If
                If objName = "txt_p_albumin" Then
                    frm.txt_p_albumin.Checked = True
                    frm.txt_albumin_result.Text = objVal
                    frm.txt_albumin_result.Enabled = True
                End If
                ' The tick box here is named txt_p_globlin while its result box is
                ' txt_globulin_result. The slug must match the tick box name exactly as written,
                ' so neither control can be renamed on its own.
                If objName = "txt_p_globlin" Then
                    ' An unmatched slug raises no error, so if the names fell out of step the only
                    ' sign would be a globulin test that stays unticked.
                    frm.txt_p_globlin.Checked = True
                    frm.txt_globulin_result.Text = objVal
                    frm.txt_globulin_result.Enabled = True
                End If
                If objName = "txt_p_total_billrubin" Then
                    frm.txt_p_total_billrubin.Checked = True
                    frm.txt_total_billrubin_result.Text = objVal
                    frm.txt_total_billrubin_result.Enabled = True
                End If
                ' The tick box is txt_p_direct_billinubin and the result box is
                ' txt_direct_billirubin_result. Saved slugs must use the tick box spelling.
                If objName = "txt_p_direct_billinubin" Then
                    ' The result is written to the billirubin-spelled box even though the match
                    ' uses the billinubin slug.
                    frm.txt_p_direct_billinubin.Checked = True
                    frm.txt_direct_billirubin_result.Text = objVal
                    frm.txt_direct_billirubin_result.Enabled = True
                End If
                If objName = "txt_p_sgot" Then
                    frm.txt_p_sgot.Checked = True
                    frm.txt_sgot_result.Text = objVal
                    frm.txt_sgot_result.Enabled = True
                End If
                If objName = "txt_p_sgpt" Then
                    frm.txt_p_sgpt.Checked = True
                    frm.txt_sgpt_result.Text = objVal
                    frm.txt_sgpt_result.Enabled = True
                End If
                If objName = "txt_p_alkaline_phos" Then
                    frm.txt_p_alkaline_phos.Checked = True
                    frm.txt_alkaline_phos_result.Text = objVal
                    frm.txt_alkaline_phos_result.Enabled = True
                End If
                If objName = "txt_p_sodium" Then
                    frm.txt_p_sodium.Checked = True
                    frm.txt_sodium_result.Text = objVal
                    frm.txt_sodium_result.Enabled = True
                End If
                If objName = "txt_p_potassium" Then
                    frm.txt_p_potassium.Checked = True
                    frm.txt_potassium_result.Text = objVal
                    frm.txt_potassium_result.Enabled = True
                End If
                If objName = "txt_p_chloride" Then
                    frm.txt_p_chloride.Checked = True
                    frm.txt_chloride_result.Text = objVal
                    frm.txt_chloride_result.Enabled = True
                End If
                If objName = "txt_p_tco2" Then
                    frm.txt_p_tco2.Checked = True
                    frm.txt_tco2_result.Text = objVal
                    frm.txt_tco2_result.Enabled = True
                End If
                ' This cpk block is the last match. A row that names none of the 22 slugs reaches
                ' the end of the loop body without changing anything.
                If objName = "txt_p_cpk" Then
                    frm.txt_p_cpk.Checked = True
                    frm.txt_cpk_result.Text = objVal
                    frm.txt_cpk_result.Enabled = True
                End If
            Next
        End If

        ' Nothing is added unless the dialog returns OK. Reading controls after ShowDialog works
        ' because a modal dialog is only hidden when it closes, not disposed.
        If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' Each of the 22 blocks below follows one pattern: look up the catalogue entry by the
            ' tick box's control name, then add one list row. Tests ticked from saved rows pass
            ' through here too, so pressing OK again sends them to AddListItem once more.
            If frm.txt_p_glucose.Checked = True Then
                ' The lookup key is the control's Name, so renaming a tick box in the designer
                ' breaks the match with the catalogue slug. The returned object must not be
                ' Nothing, or the next line throws.
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_glucose.Name)
                ' Sub-item order is name, type, price, result, id. Any code that reads these rows
                ' by sub-item index depends on this order.
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                ' Sub-item 1, the test type, comes from the catalogue entry and not from the
                ' dialog.
                objItem.SubItems.Add(objList.TreatmentTypeName)
                ' The price is shown with thousands grouping and two decimals, using the current
                ' culture's separators. For example, 1234.5 shows as "1,234.50" under an English
                ' culture.
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                ' The result text is taken as typed, and an empty box still produces a row with an
                ' empty result.
                objItem.SubItems.Add(frm.txt_glucose_result.Text)
                ' CStr on the id gives plain digits with no grouping, so 1234 becomes "1234",
                ' unlike the formatted price column.
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                ' The id is stored twice: as text in the last sub-item for display, and as an
                ' Integer in Tag.
                objItem.Tag = objList.TreatmentListId
                ' The row is complete, with all five columns and its Tag, before it is passed to
                ' AddListItem. The call is made once for each ticked test.
                AddListItem(objItem)
            End If

            ' The blocks run in this fixed order, so list rows follow it and not the order of the
            ' saved rows. With saved rows for LDL and then glucose, glucose is still added first.
            If frm.txt_p_hba1c.Checked = True Then
                ' One catalogue lookup is made per ticked test, so OK with three ticks makes three
                ' calls. If a lookup returns Nothing, the exception ends the handler, so the later
                ' tests are not added and TotalPrice is not reached.
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_hba1c.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                ' Rounding to two places applies too, so 1234567.891 shows as "1,234,567.89".
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                ' Within this handler a tick box is ticked only by the load loop, which enables
                ' the paired result box at the same time. The text read here therefore comes from
                ' a box that was left open for editing.
                objItem.SubItems.Add(frm.txt_hba1c_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                ' Tag keeps the id as an Object holding its numeric value, so code reading it back
                ' needs a cast rather than parsing the text column.
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_cholesterol.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_cholesterol.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_cholesterol_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_triglyceride.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_triglyceride.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_triglyceride_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_hdl.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_hdl.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_hdl_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_ldl.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_ldl.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_ldl_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_bun.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_bun.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_bun_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            ' The lookup key is "txt_p_creatimine", so the catalogue slug must carry this exact
            ' spelling.
            If frm.txt_p_creatimine.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_creatimine.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_creatimine_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_uric_acid.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_uric_acid.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_uric_acid_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_total_protein.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_total_protein.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_total_protein_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_albumin.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_albumin.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_albumin_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            ' This block reads txt_globulin_result for the txt_p_globlin test; see the naming note
            ' above.
            If frm.txt_p_globlin.Checked = True Then
                ' The lookup key is "txt_p_globlin", so the catalogue slug uses the tick box's
                ' spelling and not the result box's.
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_globlin.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_globulin_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            ' The lookup key is "txt_p_total_billrubin", with the same spelling that the load loop
            ' matches.
            If frm.txt_p_total_billrubin.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_total_billrubin.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_total_billrubin_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            ' This block reads txt_direct_billirubin_result for the txt_p_direct_billinubin test.
            If frm.txt_p_direct_billinubin.Checked = True Then
                ' The lookup key is "txt_p_direct_billinubin", while the result text comes from
                ' txt_direct_billirubin_result.
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_direct_billinubin.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_direct_billirubin_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_sgot.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sgot.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_sgot_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_sgpt.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sgpt.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_sgpt_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_alkaline_phos.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_alkaline_phos.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_alkaline_phos_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_sodium.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_sodium.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_sodium_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_potassium.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_potassium.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_potassium_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_chloride.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_chloride.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_chloride_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            If frm.txt_p_tco2.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_tco2.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_tco2_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
            ' This cpk check is the last of the 22. When it finishes, each ticked test has
            ' produced exactly one row in this pass.
            If frm.txt_p_cpk.Checked = True Then
                Dim objList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frm.txt_p_cpk.Name)
                Dim objItem As New ListViewItem(objList.TreatmentListName)
                objItem.SubItems.Add(objList.TreatmentTypeName)
                objItem.SubItems.Add(objList.TreatmentListPrice.ToString("#,##0.00"))
                objItem.SubItems.Add(frm.txt_cpk_result.Text)
                objItem.SubItems.Add(CStr(objList.TreatmentListId))
                objItem.Tag = objList.TreatmentListId
                AddListItem(objItem)
            End If
        End If

        ' Dispose comes after every read of the dialog's controls, so no line above touches a
        ' control once it is released. This line is reached only when every step above finishes
        ' without an exception.
        frm.Dispose()

        ' Runs after both OK and Cancel, so the total is refreshed even when no rows were added.
        TotalPrice()

    End Sub
End Class
