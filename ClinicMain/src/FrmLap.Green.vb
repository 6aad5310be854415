' Runs the lab-test button, which opens a dialog of twenty-one tests, each a checkbox paired with
' a result text box. The handler first preloads the dialog from the current treatment's stored
' rows: it ticks each test whose slug matches a checkbox name and copies in that test's result
' text. When the user confirms, each ticked test is looked up in the treatment catalog by that
' same checkbox name. Each one becomes a list row of name, type, price, result and id, and the
' form's total is then recomputed once. The checkbox Name is the shared key on both paths, so
' control names and stored slugs must stay identical.
Imports Clinic.Data, Clinic.BLL
Imports Telerik.WinControls.UI, Telerik.WinControls
Imports System.Drawing.Printing

Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three phases: it prepares a fresh dialog, fills it from the database rows of the
    ''' current treatment, then, only on OK, adds the ticked tests to this form's list and refreshes
    ''' the total. It writes nothing to the database itself. Its only effects on this form are the
    ''' AddListItem and TotalPrice calls.
    ''' </summary>
    Private Sub btnGreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGreen.Click

        ' A new dialog is built on every click, so nothing the user ticked or typed last time
        ' carries over. Whatever reappears comes only from the rows loaded below.
        Dim frmShow As New DlgShowDiseaseGreen
        ' ---- disable all
        frmShow.txt_vdrl_rpr_result.Enabled = False
        frmShow.txt_syphilis_result.Enabled = False
        frmShow.txt_anti_hiv_result.Enabled = False
        frmShow.txt_hbs_ag_result.Enabled = False
        frmShow.txt_hbs_ab_result.Enabled = False
        frmShow.txt_hbc_ab_result.Enabled = False
        frmShow.txt_hbe_ag_result.Enabled = False
        frmShow.txt_hbe_ab_result.Enabled = False
        frmShow.txt_hav_ab_result.Enabled = False
        frmShow.txt_hcv_ab_result.Enabled = False
        frmShow.txt_rhumatoid_factor_result.Enabled = False
        frmShow.txt_ca_125_result.Enabled = False
        frmShow.txt_t3_result.Enabled = False
        frmShow.txt_t4_result.Enabled = False
        frmShow.txt_ft3_result.Enabled = False
        frmShow.txt_ft4_result.Enabled = False
        frmShow.txt_tsh_result.Enabled = False
        frmShow.txt_afp_result.Enabled = False
        frmShow.txt_cea_result.Enabled = False
        frmShow.txt_psa_result.Enabled = False
        frmShow.txt_gamma_gt_result.Enabled = False

        ' Reads only the first table of the returned set, and each row is expected to carry the
        ' Slug_name and Results columns used below. The treatment id comes from this form's
        ' m_nCurrentTreatmentId field, so it must be set before the button is used.
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)
        ' Both variables are reused across rows. Each pass overwrites them before any comparison,
        ' so no value leaks from one row into the next.
        Dim slug_name, results As String
        ' With no rows, the dialog opens with every test unticked and every result box empty.
        If ds.Tables(0).Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The stored slug is compared against checkbox control names, for example a row
                ' with slug "txt_p_t3" matches the txt_p_t3 checkbox.
                slug_name = ds.Tables(0).Rows(i).Item("Slug_name")
                ' The cell values are assigned straight into String variables. The Results text is
                ' copied into the paired result box unchanged.
                results = ds.Tables(0).Rows(i).Item("Results")

                ' Each test uses its own If rather than ElseIf, so every row is compared against
                ' all twenty-one names. Because the names are distinct, at most one block fires
                ' per row. A slug matching none of them is silently skipped. If two rows share a
                ' slug, the later row's result text replaces the earlier one, and the box stays
                ' ticked.
                If slug_name = "txt_p_vdrl_rpr" Then
                    frmShow.txt_p_vdrl_rpr.Checked = True
                    frmShow.txt_vdrl_rpr_result.Text = results
                End If

                ' Same pattern as above: tick the checkbox and copy the row's Results into the
                ' matching result box.
                If slug_name = "txt_p_syphilis" Then
                    frmShow.txt_p_syphilis.Checked = True
                    frmShow.txt_syphilis_result.Text = results
                End If

                If slug_name = "txt_p_anti_hiv" Then
                    frmShow.txt_p_anti_hiv.Checked = True
                    frmShow.txt_anti_hiv_result.Text = results
                End If

                If slug_name = "txt_p_hbs_ag" Then
                    frmShow.txt_p_hbs_ag.Checked = True
                    frmShow.txt_hbs_ag_result.Text = results
                End If

                If slug_name = "txt_p_hbs_ab" Then
                    frmShow.txt_p_hbs_ab.Checked = True
                    frmShow.txt_hbs_ab_result.Text = results
                End If

                If slug_name = "txt_p_hbc_ab" Then
                    frmShow.txt_p_hbc_ab.Checked = True
                    frmShow.txt_hbc_ab_result.Text = results
                End If

                If slug_name = "txt_p_hbe_ag" Then
                    frmShow.txt_p_hbe_ag.Checked = True
                    frmShow.txt_hbe_ag_result.Text = results
                End If

                If slug_name = "txt_p_hbe_ab" Then
                    frmShow.txt_p_hbe_ab.Checked = True
                    frmShow.txt_hbe_ab_result.Text = results
                End If

                If slug_name = "txt_p_hav_ab" Then
                    frmShow.txt_p_hav_ab.Checked = True
                    frmShow.txt_hav_ab_result.Text = results
                End If

                If slug_name = "txt_p_hcv_ab" Then
                    frmShow.txt_p_hcv_ab.Checked = True
                    frmShow.txt_hcv_ab_result.Text = results
                End If

                If slug_name = "txt_p_rhumatoid_factor" Then
                    frmShow.txt_p_rhumatoid_factor.Checked = True
                    frmShow.txt_rhumatoid_factor_result.Text = results
                End If

                If slug_name = "txt_p_ca_125" Then
                    frmShow.txt_p_ca_125.Checked = True
                    frmShow.txt_ca_125_result.Text = results
                End If

                If slug_name = "txt_p_t3" Then
                    frmShow.txt_p_t3.Checked = True
                    frmShow.txt_t3_result.Text = results
                End If

                If slug_name = "txt_p_t4" Then
                    frmShow.txt_p_t4.Checked = True
                    frmShow.txt_t4_result.Text = results
                End If

                If slug_name = "txt_p_ft3" Then
                    frmShow.txt_p_ft3.Checked = True
                    frmShow.txt_ft3_result.Text = results
                End If

                If slug_name = "txt_p_ft4" Then
                    frmShow.txt_p_ft4.Checked = True
                    frmShow.txt_ft4_result.Text = results
                End If

                If slug_name = "txt_p_tsh" Then
                    frmShow.txt_p_tsh.Checked = True
                    frmShow.txt_tsh_result.Text = results
                End If

                If slug_name = "txt_p_afp" Then
                    frmShow.txt_p_afp.Checked = True
                    frmShow.txt_afp_result.Text = results
                End If

                If slug_name = "txt_p_cea" Then
                    frmShow.txt_p_cea.Checked = True
                    frmShow.txt_cea_result.Text = results
                End If

                If slug_name = "txt_p_psa" Then
                    frmShow.txt_p_psa.Checked = True
                    frmShow.txt_psa_result.Text = results
                End If

                ' Last of the twenty-one slug checks. Adding a new test means adding a matching
                ' entry here, in the disabling block above, and in the OK handling below, using
                ' the new checkbox's exact Name.
                If slug_name = "txt_p_gamma_gt" Then
                    frmShow.txt_p_gamma_gt.Checked = True
                    frmShow.txt_gamma_gt_result.Text = results
                End If
            Next
        End If

        ' Only an OK result commits anything. Cancel or closing the dialog leaves this form's list
        ' and total untouched, even if preloaded boxes were ticked. The dialog's controls are
        ' still readable after ShowDialog returns, which the blocks below rely on.
        If frmShow.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The blocks run in a fixed order, so rows are appended in this order no matter which
            ' order the user ticked the boxes. Preloaded tests that are still ticked go through
            ' the same path as newly ticked ones.
            If frmShow.txt_p_vdrl_rpr.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                ' The checkbox's Name doubles as the catalog slug. Renaming the control in the
                ' designer changes the key sent here, and the stored slugs compared in the loading
                ' loop, without any other code change.
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_vdrl_rpr.Name)

                ' The catalog entry supplies the first column (the test name) and, below, the
                ' type, price and id. Only the result column comes from what the user sees in the
                ' dialog.
                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                ' The price is formatted with grouping and two decimals. For example, 1234.5
                ' becomes "1,234.50" under a culture that uses comma grouping and a dot decimal,
                ' because ToString with a format string follows the current culture's separators.
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                ' The result text is read here, while the dialog still exists. This step has to
                ' stay before the Dispose at the end of the method.
                new_item.SubItems.Add(frmShow.txt_vdrl_rpr_result.Text)

                ' The catalog id is stored twice: as the last sub-item column and as the item's
                ' Tag. Code that reads items back can use either, so both have to be kept in step
                ' if one changes.
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                ' Each ticked test is handed to this form's AddListItem once per confirmation.
                ' Whatever that method does with repeated ids decides what happens when a
                ' preloaded test is confirmed again.
                Me.AddListItem(new_item)
            End If

            ' Same build as the block above, with the syphilis checkbox's Name as the slug and its
            ' result box as the fourth column.
            If frmShow.txt_p_syphilis.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_syphilis.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_syphilis_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_anti_hiv.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_anti_hiv.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_anti_hiv_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hbs_ag.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hbs_ag.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hbs_ag_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hbs_ab.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hbs_ab.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hbs_ab_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hbc_ab.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hbc_ab.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hbc_ab_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hbe_ag.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hbe_ag.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hbe_ag_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hbe_ab.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hbe_ab.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hbe_ab_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            ' Same build, keyed on the HAV antibody checkbox. The price column again uses the
            ' catalog price and never a value typed in the dialog.
            If frmShow.txt_p_hav_ab.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hav_ab.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hav_ab_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_hcv_ab.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_hcv_ab.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_hcv_ab_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_rhumatoid_factor.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_rhumatoid_factor.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_rhumatoid_factor_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_ca_125.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_ca_125.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_ca_125_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            ' Same build for T3. The thyroid tests that follow (T4, FT3, FT4, TSH) each have their
            ' own block and catalog lookup, even when several are ticked together.
            If frmShow.txt_p_t3.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_t3.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_t3_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_t4.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_t4.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_t4_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_ft3.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_ft3.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_ft3_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_ft4.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_ft4.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_ft4_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_tsh.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_tsh.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_tsh_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_afp.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_afp.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_afp_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_cea.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_cea.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_cea_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            If frmShow.txt_p_psa.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_psa.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_psa_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            ' Last block. After it, the total is recalculated once, and only on the OK path, so it
            ' reflects every row added in this pass rather than being updated item by item.
            If frmShow.txt_p_gamma_gt.Checked Then 'check if kiem tra
                Dim objTreatmentListItem As TreatmentListWithType
                objTreatmentListItem = DataAccess.GetTreatmentListWithSlug(frmShow.txt_p_gamma_gt.Name)

                Dim new_item As New ListViewItem(objTreatmentListItem.TreatmentListName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentTypeName)
                new_item.SubItems.Add(objTreatmentListItem.TreatmentListPrice.ToString("#,##0.00"))
                new_item.SubItems.Add(frmShow.txt_gamma_gt_result.Text)

                new_item.SubItems.Add(objTreatmentListItem.TreatmentListId)
                new_item.Tag = objTreatmentListItem.TreatmentListId
                Me.AddListItem(new_item)
            End If

            'Caculate total price
            Me.TotalPrice()
        End If
        ' Runs whether or not the user pressed OK. A form shown with ShowDialog is only hidden
        ' when it closes, not disposed, so without this call each click would leave a dialog and
        ' its controls alive.
        frmShow.Dispose()
    End Sub


End Class
