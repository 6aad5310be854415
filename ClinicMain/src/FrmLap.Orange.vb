Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the urine and drug test dialog with the visit's saved tests pre-ticked and their
    ''' results filled in. On OK, adds one list row per ticked test and then recomputes the total.
    ''' </summary>
    Private Sub btnOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrange.Click
        ' A new dialog is built on every click, so no ticks or results carry over from an earlier
        ' opening. Everything it shows comes from the saved rows loaded below, and it is disposed
        ' at the end of this handler.
        Dim dlg As New DlgShowDiseaseOrange
        ' All 21 result boxes start disabled, and this handler never enables them. Any editing of
        ' a result therefore depends on the dialog itself.
        dlg.txt_color_result.Enabled = False
        dlg.txt_appearance_result.Enabled = False
        ' Disabling a TextBox does not stop code from setting its Text, so the saved results
        ' written in the loop below still appear in these boxes.
        dlg.txt_specific_gravity_result.Enabled = False
        dlg.txt_ph_result.Enabled = False
        dlg.txt_protein_result.Enabled = False
        dlg.txt_sugar_result.Enabled = False
        dlg.txt_wbc_hpf_result.Enabled = False
        dlg.txt_rbc_hpf_result.Enabled = False
        dlg.txt_squarmous_result.Enabled = False
        dlg.txt_renal_epithelial_result.Enabled = False
        dlg.txt_bladder_epithelial_result.Enabled = False
        dlg.txt_mucous_result.Enabled = False
        dlg.txt_amoprhus_result.Enabled = False
        dlg.txt_cast_lpf_result.Enabled = False
        dlg.txt_crystal_hpf_result.Enabled = False
        dlg.txt_bacteria_result.Enabled = False
        dlg.txt_fugus_yeast_result.Enabled = False
        dlg.txt_pregnancy_test_result.Enabled = False
        dlg.txt_metamphetamine_result.Enabled = False
        dlg.txt_thc_result.Enabled = False
        ' This is the last of the 21 result boxes. A new test needs its box disabled here, a
        ' matching slug check in the loop and its own OK block below, or it will only be partly
        ' handled.
        dlg.txt_morphine_result.Enabled = False

        ' Loads the saved tests for the current visit. The code expects at least one table in the
        ' returned set, since Tables(0) is read without a check.
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)
        ' With zero saved rows nothing is pre-ticked and the dialog opens blank.
        If ds.Tables(0).Rows.Count > 0 Then
            ' Rows are read in the order the data set returns them. For a visit with three saved
            ' rows the loop runs for i = 0, 1 and 2, and each row is tested against all 21 slugs.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Both locals are reassigned at the top of each pass, so no value from the
                ' previous row carries into the next.
                Dim Slugname As String
                Dim results As String
                ' Both fields are assigned to String by implicit conversion, so a DBNull Slug_name
                ' or Results throws here and the dialog never opens.
                Slugname = ds.Tables(0).Rows(i).Item("Slug_name")
                ' Results is copied as text into the result box unchanged. An empty string still
                ' ticks the test but leaves its box blank.
                results = ds.Tables(0).Rows(i).Item("Results")
                ' Slug names are compared case-sensitively with the dialog's checkbox names,
                ' character for character, spelling included. A slug with no matching checkbox is
                ' ignored. If two rows share a slug, the later row's result wins.
                If Slugname = "txt_p_color" Then
                    ' For example, a row with Slug_name "txt_p_color" and Results "yellow" ticks
                    ' txt_p_color and puts "yellow" in txt_color_result. The other twenty
                    ' comparisons fail for that row.
                    dlg.txt_p_color.Checked = True
                    dlg.txt_color_result.Text = results
                End If
                ' The checks are separate If statements rather than ElseIf, so every row is
                ' compared with every name. The 21 names all differ, so at most one block matches
                ' a given row.
                If Slugname = "txt_p_appearance" Then
                    dlg.txt_p_appearance.Checked = True
                    dlg.txt_appearance_result.Text = results
                End If
                ' Each block pairs a checkbox with its result box by hand. These pairs must match
                ' the pairs read in the OK blocks below, or a result loaded for one test would be
                ' read back under another.
                If Slugname = "txt_p_specific_gravity" Then
                    dlg.txt_p_specific_gravity.Checked = True
                    dlg.txt_specific_gravity_result.Text = results
                End If
                If Slugname = "txt_p_ph" Then
                    dlg.txt_p_ph.Checked = True
                    dlg.txt_ph_result.Text = results
                End If
                If Slugname = "txt_p_protein" Then
                    dlg.txt_p_protein.Checked = True
                    dlg.txt_protein_result.Text = results
                End If
                ' Sugar follows the same pairing: the slug ticks txt_p_sugar and the result goes
                ' to txt_sugar_result.
                If Slugname = "txt_p_sugar" Then
                    dlg.txt_p_sugar.Checked = True
                    dlg.txt_sugar_result.Text = results
                End If
                If Slugname = "txt_p_wbc_hpf" Then
                    dlg.txt_p_wbc_hpf.Checked = True
                    dlg.txt_wbc_hpf_result.Text = results
                End If
                If Slugname = "txt_p_rbc_hpf" Then
                    dlg.txt_p_rbc_hpf.Checked = True
                    dlg.txt_rbc_hpf_result.Text = results
                End If
                If Slugname = "txt_p_squarmous" Then
                    dlg.txt_p_squarmous.Checked = True
                    dlg.txt_squarmous_result.Text = results
                End If
                If Slugname = "txt_p_renal_epithelial" Then
                    dlg.txt_p_renal_epithelial.Checked = True
                    dlg.txt_renal_epithelial_result.Text = results
                End If
                If Slugname = "txt_p_bladder_epithelial" Then
                    dlg.txt_p_bladder_epithelial.Checked = True
                    dlg.txt_bladder_epithelial_result.Text = results
                End If
                If Slugname = "txt_p_mucous" Then
                    dlg.txt_p_mucous.Checked = True
                    dlg.txt_mucous_result.Text = results
                End If
                If Slugname = "txt_p_amoprhus" Then
                    dlg.txt_p_amoprhus.Checked = True
                    dlg.txt_amoprhus_result.Text = results
                End If
                If Slugname = "txt_p_cast_lpf" Then
                    dlg.txt_p_cast_lpf.Checked = True
                    dlg.txt_cast_lpf_result.Text = results
                End If
                If Slugname = "txt_p_crystal_hpf" Then
                    dlg.txt_p_crystal_hpf.Checked = True
                    dlg.txt_crystal_hpf_result.Text = results
                End If
                If Slugname = "txt_p_bacteria" Then
                    dlg.txt_p_bacteria.Checked = True
                    dlg.txt_bacteria_result.Text = results
                End If
                If Slugname = "txt_p_fugus_yeast" Then
                    dlg.txt_p_fugus_yeast.Checked = True
                    dlg.txt_fugus_yeast_result.Text = results
                End If
                ' The pregnancy test and the three drug tests after it are matched the same way as
                ' the urine tests. None of them has a separate path.
                If Slugname = "txt_p_pregnancy_test" Then
                    dlg.txt_p_pregnancy_test.Checked = True
                    dlg.txt_pregnancy_test_result.Text = results
                End If
                If Slugname = "txt_p_metamphetamine" Then
                    dlg.txt_p_metamphetamine.Checked = True
                    dlg.txt_metamphetamine_result.Text = results
                End If
                If Slugname = "txt_p_thc" Then
                    dlg.txt_p_thc.Checked = True
                    dlg.txt_thc_result.Text = results
                End If
                ' This is the last comparison. A slug that matches none of the 21 names passes
                ' through every block without effect, and the loop moves on to the next row.
                If Slugname = "txt_p_morphine" Then
                    dlg.txt_p_morphine.Checked = True
                    dlg.txt_morphine_result.Text = results
                End If
            Next
        End If
        ' Only OK adds rows and recomputes the total. Cancel or close leaves the visit's list
        ' untouched. Tests that came back checked from saved results are passed to AddListItem
        ' again on OK, even if nothing was changed.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            ' The checkbox's Name is the lookup key into the treatment list, so renaming a
            ' checkbox in the dialog breaks the lookup for that test.
            If dlg.txt_p_color.Checked Then
                ' Each ticked test makes one lookup, so an OK with all 21 boxes ticked makes 21
                ' separate DataAccess calls. The returned object is used without a check for
                ' Nothing, so every checkbox name needs a matching treatment entry.
                Dim eLap As Clinic.BLL.TreatmentListWithType
                eLap = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_color.Name)

                ' Column order is name, type, price, result, id. Every block below repeats it, and
                ' any change must be made in all 21 blocks together.
                Dim item As New ListViewItem(eLap.TreatmentListName)
                ' The type name becomes the second column, after the display text set by the
                ' constructor.
                item.SubItems.Add(eLap.TreatmentTypeName)
                ' Prices show thousands grouping and two decimals, using the current culture's
                ' separators. For example, 1234.5 shows as "1,234.50" under en-US, so code that
                ' parses this column back has to accept the group separator.
                item.SubItems.Add(eLap.TreatmentListPrice.ToString("#,##0.00"))
                ' The result is read after the dialog has closed. A form shown with ShowDialog is
                ' hidden rather than disposed on close, so its controls can still be read here.
                item.SubItems.Add(dlg.txt_color_result.Text)
                ' SubItems.Add takes a String, so the id is stored here as text. Tag below keeps
                ' the value as TreatmentListId returns it. In ShowItemStatusInListItem, by
                ' contrast, Tag is always a String built with ToString.
                item.SubItems.Add(eLap.TreatmentListId)
                ' The id is kept both as the last column and in Tag, so either one can identify
                ' the treatment row.
                item.Tag = eLap.TreatmentListId
                ' A ListViewItem can belong to only one ListView, so each block builds a fresh
                ' item rather than reusing one.
                Me.AddListItem(item)
            End If
            ' Each block below repeats the colour block for one test. Rows are added in this fixed
            ' order, not in the order the boxes were ticked.
            If dlg.txt_p_appearance.Checked Then
                ' These locals are declared inside the If, so they exist only when the appearance
                ' box is ticked and are gone after End If.
                Dim eLap2 As Clinic.BLL.TreatmentListWithType
                eLap2 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_appearance.Name)

                Dim item2 As New ListViewItem(eLap2.TreatmentListName)
                item2.SubItems.Add(eLap2.TreatmentTypeName)
                item2.SubItems.Add(eLap2.TreatmentListPrice.ToString("#,##0.00"))
                ' Each block reads the result box paired with its own checkbox, using the same
                ' pairs as the loading loop above.
                item2.SubItems.Add(dlg.txt_appearance_result.Text)
                item2.SubItems.Add(eLap2.TreatmentListId)
                item2.Tag = eLap2.TreatmentListId
                Me.AddListItem(item2)
            End If
            ' Same pattern as above: look up by checkbox name, then add name, type, price, result
            ' and id.
            If dlg.txt_p_specific_gravity.Checked Then
                Dim eLap3 As Clinic.BLL.TreatmentListWithType
                ' The lookup key here is the string "txt_p_specific_gravity", the same string the
                ' loading loop compares against. The slug stored on saved rows and the slug used
                ' to find the treatment entry must therefore agree.
                eLap3 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_specific_gravity.Name)

                Dim item3 As New ListViewItem(eLap3.TreatmentListName)
                item3.SubItems.Add(eLap3.TreatmentTypeName)
                item3.SubItems.Add(eLap3.TreatmentListPrice.ToString("#,##0.00"))
                item3.SubItems.Add(dlg.txt_specific_gravity_result.Text)
                item3.SubItems.Add(eLap3.TreatmentListId)
                item3.Tag = eLap3.TreatmentListId
                Me.AddListItem(item3)
            End If
            ' For example, with only pH and protein ticked, the colour, appearance and specific
            ' gravity blocks are skipped. pH adds the first row, protein adds the second, and
            ' TotalPrice then runs once.
            If dlg.txt_p_ph.Checked Then
                Dim eLap4 As Clinic.BLL.TreatmentListWithType
                eLap4 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ph.Name)

                Dim item4 As New ListViewItem(eLap4.TreatmentListName)
                item4.SubItems.Add(eLap4.TreatmentTypeName)
                item4.SubItems.Add(eLap4.TreatmentListPrice.ToString("#,##0.00"))
                item4.SubItems.Add(dlg.txt_ph_result.Text)
                item4.SubItems.Add(eLap4.TreatmentListId)
                item4.Tag = eLap4.TreatmentListId
                Me.AddListItem(item4)
            End If
            If dlg.txt_p_protein.Checked Then
                Dim eLap5 As Clinic.BLL.TreatmentListWithType
                eLap5 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_protein.Name)

                Dim item5 As New ListViewItem(eLap5.TreatmentListName)
                item5.SubItems.Add(eLap5.TreatmentTypeName)
                item5.SubItems.Add(eLap5.TreatmentListPrice.ToString("#,##0.00"))
                item5.SubItems.Add(dlg.txt_protein_result.Text)
                item5.SubItems.Add(eLap5.TreatmentListId)
                item5.Tag = eLap5.TreatmentListId
                Me.AddListItem(item5)
            End If
            ' Ticking is the only condition. A ticked box with an empty result still adds a row,
            ' with a blank result column and the full price.
            If dlg.txt_p_sugar.Checked Then
                Dim eLap6 As Clinic.BLL.TreatmentListWithType
                eLap6 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_sugar.Name)

                Dim item6 As New ListViewItem(eLap6.TreatmentListName)
                item6.SubItems.Add(eLap6.TreatmentTypeName)
                item6.SubItems.Add(eLap6.TreatmentListPrice.ToString("#,##0.00"))
                item6.SubItems.Add(dlg.txt_sugar_result.Text)
                item6.SubItems.Add(eLap6.TreatmentListId)
                item6.Tag = eLap6.TreatmentListId
                Me.AddListItem(item6)
            End If
            If dlg.txt_p_wbc_hpf.Checked Then
                Dim eLap7 As Clinic.BLL.TreatmentListWithType
                eLap7 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_wbc_hpf.Name)

                Dim item7 As New ListViewItem(eLap7.TreatmentListName)
                item7.SubItems.Add(eLap7.TreatmentTypeName)
                item7.SubItems.Add(eLap7.TreatmentListPrice.ToString("#,##0.00"))
                item7.SubItems.Add(dlg.txt_wbc_hpf_result.Text)
                item7.SubItems.Add(eLap7.TreatmentListId)
                item7.Tag = eLap7.TreatmentListId
                Me.AddListItem(item7)
            End If
            If dlg.txt_p_rbc_hpf.Checked Then
                Dim eLap8 As Clinic.BLL.TreatmentListWithType
                eLap8 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc_hpf.Name)

                Dim item8 As New ListViewItem(eLap8.TreatmentListName)
                item8.SubItems.Add(eLap8.TreatmentTypeName)
                item8.SubItems.Add(eLap8.TreatmentListPrice.ToString("#,##0.00"))
                item8.SubItems.Add(dlg.txt_rbc_hpf_result.Text)
                item8.SubItems.Add(eLap8.TreatmentListId)
                item8.Tag = eLap8.TreatmentListId
                Me.AddListItem(item8)
            End If
            ' The block structure is identical for every test. Only the checkbox, the result box
            ' and the numbered local names change.
            If dlg.txt_p_squarmous.Checked Then
                Dim eLap9 As Clinic.BLL.TreatmentListWithType
                eLap9 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_squarmous.Name)

                Dim item9 As New ListViewItem(eLap9.TreatmentListName)
                item9.SubItems.Add(eLap9.TreatmentTypeName)
                item9.SubItems.Add(eLap9.TreatmentListPrice.ToString("#,##0.00"))
                item9.SubItems.Add(dlg.txt_squarmous_result.Text)
                item9.SubItems.Add(eLap9.TreatmentListId)
                item9.Tag = eLap9.TreatmentListId
                Me.AddListItem(item9)
            End If
            If dlg.txt_p_renal_epithelial.Checked Then
                Dim eLap10 As Clinic.BLL.TreatmentListWithType
                eLap10 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_renal_epithelial.Name)

                Dim item10 As New ListViewItem(eLap10.TreatmentListName)
                item10.SubItems.Add(eLap10.TreatmentTypeName)
                item10.SubItems.Add(eLap10.TreatmentListPrice.ToString("#,##0.00"))
                item10.SubItems.Add(dlg.txt_renal_epithelial_result.Text)
                item10.SubItems.Add(eLap10.TreatmentListId)
                item10.Tag = eLap10.TreatmentListId
                Me.AddListItem(item10)
            End If
            If dlg.txt_p_bladder_epithelial.Checked Then
                Dim eLap11 As Clinic.BLL.TreatmentListWithType
                eLap11 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_bladder_epithelial.Name)

                Dim item11 As New ListViewItem(eLap11.TreatmentListName)
                item11.SubItems.Add(eLap11.TreatmentTypeName)
                item11.SubItems.Add(eLap11.TreatmentListPrice.ToString("#,##0.00"))
                item11.SubItems.Add(dlg.txt_bladder_epithelial_result.Text)
                item11.SubItems.Add(eLap11.TreatmentListId)
                item11.Tag = eLap11.TreatmentListId
                Me.AddListItem(item11)
            End If
            If dlg.txt_p_mucous.Checked Then
                Dim eLap12 As Clinic.BLL.TreatmentListWithType
                eLap12 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mucous.Name)

                Dim item12 As New ListViewItem(eLap12.TreatmentListName)
                item12.SubItems.Add(eLap12.TreatmentTypeName)
                item12.SubItems.Add(eLap12.TreatmentListPrice.ToString("#,##0.00"))
                item12.SubItems.Add(dlg.txt_mucous_result.Text)
                item12.SubItems.Add(eLap12.TreatmentListId)
                item12.Tag = eLap12.TreatmentListId
                Me.AddListItem(item12)
            End If
            If dlg.txt_p_amoprhus.Checked Then
                Dim eLap13 As Clinic.BLL.TreatmentListWithType
                eLap13 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_amoprhus.Name)

                Dim item13 As New ListViewItem(eLap13.TreatmentListName)
                item13.SubItems.Add(eLap13.TreatmentTypeName)
                item13.SubItems.Add(eLap13.TreatmentListPrice.ToString("#,##0.00"))
                item13.SubItems.Add(dlg.txt_amoprhus_result.Text)
                item13.SubItems.Add(eLap13.TreatmentListId)
                item13.Tag = eLap13.TreatmentListId
                Me.AddListItem(item13)
            End If
            If dlg.txt_p_cast_lpf.Checked Then
                Dim eLap14 As Clinic.BLL.TreatmentListWithType
                eLap14 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_cast_lpf.Name)

                Dim item14 As New ListViewItem(eLap14.TreatmentListName)
                item14.SubItems.Add(eLap14.TreatmentTypeName)
                item14.SubItems.Add(eLap14.TreatmentListPrice.ToString("#,##0.00"))
                item14.SubItems.Add(dlg.txt_cast_lpf_result.Text)
                item14.SubItems.Add(eLap14.TreatmentListId)
                item14.Tag = eLap14.TreatmentListId
                Me.AddListItem(item14)
            End If
            ' Price text uses the same #,##0.00 format as ShowItemInListItem and
            ' ShowItemStatusInListItem, so rows added here look like rows loaded from the
            ' database.
            If dlg.txt_p_crystal_hpf.Checked Then
                Dim eLap15 As Clinic.BLL.TreatmentListWithType
                eLap15 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_crystal_hpf.Name)

                Dim item15 As New ListViewItem(eLap15.TreatmentListName)
                item15.SubItems.Add(eLap15.TreatmentTypeName)
                item15.SubItems.Add(eLap15.TreatmentListPrice.ToString("#,##0.00"))
                item15.SubItems.Add(dlg.txt_crystal_hpf_result.Text)
                item15.SubItems.Add(eLap15.TreatmentListId)
                item15.Tag = eLap15.TreatmentListId
                Me.AddListItem(item15)
            End If
            If dlg.txt_p_bacteria.Checked Then
                Dim eLap16 As Clinic.BLL.TreatmentListWithType
                eLap16 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_bacteria.Name)

                Dim item16 As New ListViewItem(eLap16.TreatmentListName)
                item16.SubItems.Add(eLap16.TreatmentTypeName)
                item16.SubItems.Add(eLap16.TreatmentListPrice.ToString("#,##0.00"))
                item16.SubItems.Add(dlg.txt_bacteria_result.Text)
                item16.SubItems.Add(eLap16.TreatmentListId)
                item16.Tag = eLap16.TreatmentListId
                Me.AddListItem(item16)
            End If
            If dlg.txt_p_fugus_yeast.Checked Then
                Dim eLap17 As Clinic.BLL.TreatmentListWithType
                eLap17 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_fugus_yeast.Name)

                Dim item17 As New ListViewItem(eLap17.TreatmentListName)
                item17.SubItems.Add(eLap17.TreatmentTypeName)
                item17.SubItems.Add(eLap17.TreatmentListPrice.ToString("#,##0.00"))
                item17.SubItems.Add(dlg.txt_fugus_yeast_result.Text)
                item17.SubItems.Add(eLap17.TreatmentListId)
                item17.Tag = eLap17.TreatmentListId
                Me.AddListItem(item17)
            End If
            ' The price comes from the lookup, not from anything in the dialog, so the dialog
            ' cannot change what a test costs.
            If dlg.txt_p_pregnancy_test.Checked Then
                Dim eLap18 As Clinic.BLL.TreatmentListWithType
                eLap18 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_pregnancy_test.Name)

                Dim item18 As New ListViewItem(eLap18.TreatmentListName)
                item18.SubItems.Add(eLap18.TreatmentTypeName)
                item18.SubItems.Add(eLap18.TreatmentListPrice.ToString("#,##0.00"))
                item18.SubItems.Add(dlg.txt_pregnancy_test_result.Text)
                item18.SubItems.Add(eLap18.TreatmentListId)
                item18.Tag = eLap18.TreatmentListId
                Me.AddListItem(item18)
            End If
            ' The drug tests follow the same pattern. Their result boxes are read the same way as
            ' the urine tests.
            If dlg.txt_p_metamphetamine.Checked Then
                Dim eLap19 As Clinic.BLL.TreatmentListWithType
                eLap19 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_metamphetamine.Name)

                Dim item19 As New ListViewItem(eLap19.TreatmentListName)
                item19.SubItems.Add(eLap19.TreatmentTypeName)
                item19.SubItems.Add(eLap19.TreatmentListPrice.ToString("#,##0.00"))
                item19.SubItems.Add(dlg.txt_metamphetamine_result.Text)
                item19.SubItems.Add(eLap19.TreatmentListId)
                item19.Tag = eLap19.TreatmentListId
                Me.AddListItem(item19)
            End If
            ' THC uses the same lookup by checkbox name, with its result read from txt_thc_result.
            If dlg.txt_p_thc.Checked Then
                Dim eLap20 As Clinic.BLL.TreatmentListWithType
                eLap20 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_thc.Name)

                Dim item20 As New ListViewItem(eLap20.TreatmentListName)
                item20.SubItems.Add(eLap20.TreatmentTypeName)
                item20.SubItems.Add(eLap20.TreatmentListPrice.ToString("#,##0.00"))
                item20.SubItems.Add(dlg.txt_thc_result.Text)
                item20.SubItems.Add(eLap20.TreatmentListId)
                item20.Tag = eLap20.TreatmentListId
                Me.AddListItem(item20)
            End If
            ' This is the last block. After it, every ticked box has produced exactly one row, in
            ' the same fixed order as the checks above.
            If dlg.txt_p_morphine.Checked Then
                Dim eLap21 As Clinic.BLL.TreatmentListWithType
                eLap21 = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_morphine.Name)

                Dim item21 As New ListViewItem(eLap21.TreatmentListName)
                item21.SubItems.Add(eLap21.TreatmentTypeName)
                item21.SubItems.Add(eLap21.TreatmentListPrice.ToString("#,##0.00"))
                item21.SubItems.Add(dlg.txt_morphine_result.Text)
                item21.SubItems.Add(eLap21.TreatmentListId)
                item21.Tag = eLap21.TreatmentListId
                ' Each block calls AddListItem straight away. If a later lookup throws, the rows
                ' from earlier blocks are already in the list and the TotalPrice call below is not
                ' reached.
                Me.AddListItem(item21)
            End If

            ' Called once after all rows are added, and only on OK, so the total reflects every
            ' test added in this pass.
            Me.TotalPrice()
        End If
        ' The dialog is disposed whether it returned OK or not. All of its controls have been read
        ' before this line, and they cannot be used after Dispose.
        dlg.Dispose()
    End Sub
End Class
