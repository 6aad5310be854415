Imports Clinic.BLL
Imports Clinic.Data
Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmLapDoc
    Inherits Form

#Region "Property"
#End Region

#Region "Event Control"

    ''' <summary>
    ''' This opens the lab test dialog and pre-checks the tests recorded for the current treatment
    ''' along with their results. On OK, it adds one list row per checked test and then recalculates
    ''' the total.
    ''' </summary>
    Private Sub btnGreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGreen.Click
        ' A new dialog is built on every click, so no ticks or result text carry over from an
        ' earlier click; everything it shows comes from the records loaded below. Its controls are
        ' reached directly through the dialog's fields, which ties this method to their designer
        ' names.
        Dim dlg = New DlgShowDiseaseGreen()
        ' Every result box starts disabled. Only tests already recorded for this treatment are
        ' re-enabled in the loop below, so results can be edited only for those tests.
        dlg.chkAll.Enabled = False
        ' Each result box txt_X_result pairs with the check box txt_p_X of the same test, 21 pairs
        ' in all. Adding, removing or renaming a test means changing that pair in four places:
        ' here, in the check box list, in the load loop and in the OK section.
        dlg.txt_vdrl_rpr_result.Enabled = False
        dlg.txt_syphilis_result.Enabled = False
        dlg.txt_anti_hiv_result.Enabled = False
        dlg.txt_hbs_ag_result.Enabled = False
        dlg.txt_hbs_ab_result.Enabled = False
        dlg.txt_hbc_ab_result.Enabled = False
        dlg.txt_hbe_ag_result.Enabled = False
        dlg.txt_hbe_ab_result.Enabled = False
        dlg.txt_hav_ab_result.Enabled = False
        dlg.txt_hcv_ab_result.Enabled = False
        dlg.txt_rhumatoid_factor_result.Enabled = False
        dlg.txt_ca_125_result.Enabled = False
        dlg.txt_t3_result.Enabled = False
        dlg.txt_t4_result.Enabled = False
        dlg.txt_ft3_result.Enabled = False
        dlg.txt_ft4_result.Enabled = False
        dlg.txt_tsh_result.Enabled = False
        dlg.txt_afp_result.Enabled = False
        dlg.txt_cea_result.Enabled = False
        dlg.txt_psa_result.Enabled = False
        ' The result-box list ends here. A result box left out of it keeps whatever enabled state
        ' the designer gave it, even when its test has no recorded row.
        dlg.txt_gamma_gt_result.Enabled = False

        ' The check boxes are disabled here, and this method never re-enables them. Their checked
        ' state therefore comes only from the recorded rows loaded below.
        dlg.txt_p_vdrl_rpr.Enabled = False
        dlg.txt_p_syphilis.Enabled = False
        dlg.txt_p_anti_hiv.Enabled = False
        dlg.txt_p_hbs_ag.Enabled = False
        dlg.txt_p_hbs_ab.Enabled = False
        dlg.txt_p_hbc_ab.Enabled = False
        dlg.txt_p_hbe_ag.Enabled = False
        dlg.txt_p_hbe_ab.Enabled = False
        dlg.txt_p_hav_ab.Enabled = False
        dlg.txt_p_hcv_ab.Enabled = False
        dlg.txt_p_rhumatoid_factor.Enabled = False
        dlg.txt_p_ca_125.Enabled = False
        dlg.txt_p_t3.Enabled = False
        dlg.txt_p_t4.Enabled = False
        dlg.txt_p_ft3.Enabled = False
        dlg.txt_p_ft4.Enabled = False
        dlg.txt_p_tsh.Enabled = False
        dlg.txt_p_afp.Enabled = False
        dlg.txt_p_cea.Enabled = False
        dlg.txt_p_psa.Enabled = False
        ' A check box left out of this list keeps its designer enabled state. Because the OK
        ' section reads Checked directly, ticking such a box would add a row for a test that had
        ' no recorded row.
        dlg.txt_p_gamma_gt.Enabled = False

        ' This loads the tests already recorded for m_nCurrentTreatmentId. Each row supplies a
        ' Slug_name, which names the matching check box, and a Results text.
        Dim data = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)
        ' Only the first table is read. If it has no rows, the dialog opens with nothing checked
        ' and every result box disabled.
        If data.Tables(0).Rows.Count > 0 Then
            ' i indexes rows from 0 to Count - 1, and the Count check above keeps the loop from
            ' starting on an empty table.
            Dim i As Integer
            ' Both variables are declared once and reassigned for each row. They are String while
            ' the column values are Object, so each assignment relies on implicit conversion, and
            ' a numeric Results value is turned into its text form.
            Dim slug, Result As String
            ' If several rows carry the same slug, each one overwrites the result text, so the
            ' last row's result is the one shown.
            For i = 0 To data.Tables(0).Rows.Count - 1
                ' Slug_name is compared to control names with an exact string match. A row whose
                ' slug matches none of the names below is skipped without notice.
                slug = data.Tables(0).Rows(i)("Slug_name")
                ' Slug_name and Results are assigned to String variables, so each row needs
                ' non-null values in both columns. A DBNull value makes the conversion throw.
                Result = data.Tables(0).Rows(i)("Results")
                ' Example: a row with Slug_name "txt_p_t3" and Results "1.8" fails every
                ' comparison except the t3 one. That block ticks txt_p_t3, puts "1.8" into
                ' txt_t3_result and enables that box, and every other pair keeps the state set
                ' before the loop.
                If slug = "txt_p_vdrl_rpr" Then
                    dlg.txt_p_vdrl_rpr.Checked = True
                    dlg.txt_vdrl_rpr_result.Text = Result
                    ' The result box is enabled only after its text is filled, so a recorded
                    ' result stays editable in the dialog.
                    dlg.txt_vdrl_rpr_result.Enabled = True
                End If

                ' The tests are separate If blocks rather than ElseIf, so every row is compared
                ' with every name. Each block touches only its own pair of controls, so the order
                ' of the blocks does not change the outcome.
                If slug = "txt_p_syphilis" Then
                    dlg.txt_p_syphilis.Checked = True
                    dlg.txt_syphilis_result.Text = Result
                    dlg.txt_syphilis_result.Enabled = True
                End If

                ' A recorded row whose result is an empty string still ticks its check box and
                ' enables its result box, because only the slug decides the match.
                If slug = "txt_p_anti_hiv" Then
                    dlg.txt_p_anti_hiv.Checked = True
                    dlg.txt_anti_hiv_result.Text = Result
                    dlg.txt_anti_hiv_result.Enabled = True
                End If

                ' hbs_ag and hbs_ab differ only in their last letters. Whole strings are compared,
                ' so a slug for one never sets the other.
                If slug = "txt_p_hbs_ag" Then
                    dlg.txt_p_hbs_ag.Checked = True
                    dlg.txt_hbs_ag_result.Text = Result
                    dlg.txt_hbs_ag_result.Enabled = True
                End If

                If slug = "txt_p_hbs_ab" Then
                    dlg.txt_p_hbs_ab.Checked = True
                    dlg.txt_hbs_ab_result.Text = Result
                    dlg.txt_hbs_ab_result.Enabled = True
                End If

                If slug = "txt_p_hbc_ab" Then
                    dlg.txt_p_hbc_ab.Checked = True
                    dlg.txt_hbc_ab_result.Text = Result
                    dlg.txt_hbc_ab_result.Enabled = True
                End If

                If slug = "txt_p_hbe_ag" Then
                    dlg.txt_p_hbe_ag.Checked = True
                    dlg.txt_hbe_ag_result.Text = Result
                    dlg.txt_hbe_ag_result.Enabled = True
                End If

                If slug = "txt_p_hbe_ab" Then
                    dlg.txt_p_hbe_ab.Checked = True
                    dlg.txt_hbe_ab_result.Text = Result
                    dlg.txt_hbe_ab_result.Enabled = True
                End If

                If slug = "txt_p_vdrl_rpr" Then
                    dlg.txt_p_vdrl_rpr.Checked = True
                    dlg.txt_vdrl_rpr_result.Text = Result
                    dlg.txt_vdrl_rpr_result.Enabled = True
                End If

                If slug = "txt_p_hav_ab" Then
                    dlg.txt_p_hav_ab.Checked = True
                    dlg.txt_hav_ab_result.Text = Result
                    dlg.txt_hav_ab_result.Enabled = True
                End If

                If slug = "txt_p_hcv_ab" Then
                    dlg.txt_p_hcv_ab.Checked = True
                    dlg.txt_hcv_ab_result.Text = Result
                    dlg.txt_hcv_ab_result.Enabled = True
                End If

                ' The slug stored for this test must match the control's spelling,
                ' "txt_p_rhumatoid_factor", character for character, or the row is skipped.
                If slug = "txt_p_rhumatoid_factor" Then
                    dlg.txt_p_rhumatoid_factor.Checked = True
                    dlg.txt_rhumatoid_factor_result.Text = Result
                    dlg.txt_rhumatoid_factor_result.Enabled = True
                End If

                If slug = "txt_p_ca_125" Then
                    dlg.txt_p_ca_125.Checked = True
                    dlg.txt_ca_125_result.Text = Result
                    dlg.txt_ca_125_result.Enabled = True
                End If

                ' Whole-string comparison keeps t3 and ft3 apart. A slug "txt_p_ft3" is not equal
                ' to "txt_p_t3", so it skips this block and is handled by the ft3 block further
                ' down.
                If slug = "txt_p_t3" Then
                    dlg.txt_p_t3.Checked = True
                    dlg.txt_t3_result.Text = Result
                    dlg.txt_t3_result.Enabled = True
                End If

                If slug = "txt_p_t4" Then
                    dlg.txt_p_t4.Checked = True
                    dlg.txt_t4_result.Text = Result
                    dlg.txt_t4_result.Enabled = True
                End If

                If slug = "txt_p_ft3" Then
                    dlg.txt_p_ft3.Checked = True
                    dlg.txt_ft3_result.Text = Result
                    dlg.txt_ft3_result.Enabled = True
                End If

                If slug = "txt_p_ft4" Then
                    dlg.txt_p_ft4.Checked = True
                    dlg.txt_ft4_result.Text = Result
                    dlg.txt_ft4_result.Enabled = True
                End If

                If slug = "txt_p_tsh" Then
                    dlg.txt_p_tsh.Checked = True
                    dlg.txt_tsh_result.Text = Result
                    dlg.txt_tsh_result.Enabled = True
                End If

                If slug = "txt_p_afp" Then
                    dlg.txt_p_afp.Checked = True
                    dlg.txt_afp_result.Text = Result
                    dlg.txt_afp_result.Enabled = True
                End If

                If slug = "txt_p_cea" Then
                    dlg.txt_p_cea.Checked = True
                    dlg.txt_cea_result.Text = Result
                    dlg.txt_cea_result.Enabled = True
                End If

                If slug = "txt_p_psa" Then
                    dlg.txt_p_psa.Checked = True
                    dlg.txt_psa_result.Text = Result
                    dlg.txt_psa_result.Enabled = True
                End If

                ' This is the last test checked while loading. A test added to the dialog without
                ' a block here would open unticked, and its recorded rows would be skipped without
                ' notice.
                If slug = "txt_p_gamma_gt" Then
                    dlg.txt_p_gamma_gt.Checked = True
                    dlg.txt_gamma_gt_result.Text = Result
                    dlg.txt_gamma_gt_result.Enabled = True
                End If
            Next
        End If

        ' Rows are added only on OK. Cancel or closing the dialog leaves the list and the total
        ' unchanged.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Checked tests are added in this fixed order, not in the order they were checked. The
            ' same pattern repeats for each test below.
            If dlg.txt_p_vdrl_rpr.Checked = True Then
                ' The lookup key is the check box's designer Name, which must match the Slug_name
                ' stored for that test. Renaming a check box in the designer breaks both this
                ' lookup and the pre-check match while loading.
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_vdrl_rpr.Name)
                ' The ListViewItem constructor puts the test name in the first column, and each
                ' SubItems.Add after it fills the next column to the right.
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                ' The type text comes from the lookup result, not from the dialog, so the second
                ' column shows whatever type the record for this slug carries.
                rowValues.SubItems.Add(item.TreatmentTypeName)
                ' The price is shown with thousands separators and two decimals, for example
                ' 1234.5 becomes "1,234.50". The separators follow the current culture.
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                ' The result is read from the dialog's text box at OK time, so an edited result
                ' replaces the recorded one in the new row.
                rowValues.SubItems.Add(dlg.txt_vdrl_rpr_result.Text)
                ' Sub-item order is name, type, price, result, id. Anything that reads these rows
                ' by column index depends on this order.
                rowValues.SubItems.Add(item.TreatmentListId)
                ' The Tag duplicates the id, so a row can be identified without parsing its
                ' sub-item text.
                rowValues.Tag = item.TreatmentListId
                ' Every checked test produces a row, including tests that were pre-checked from
                ' earlier records.
                AddListItem(rowValues)
            End If

            ' This block repeats the pattern above for the syphilis pair. Its own check box Name
            ' is the lookup slug, and its own result box supplies the result column.
            If dlg.txt_p_syphilis.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_syphilis.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                ' Worked values for the price format: 150 gives "150.00", and 0 gives "0.00"
                ' because of the 0 before the decimal point. 1234567.891 gives "1,234,567.89"
                ' after rounding to two places.
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                ' A ticked test whose result box is empty still gets a row, with empty text in its
                ' result column.
                rowValues.SubItems.Add(dlg.txt_syphilis_result.Text)
                ' The id goes into the fifth column, after the result, and is stored there as text
                ' because that is what a sub-item holds.
                rowValues.SubItems.Add(item.TreatmentListId)
                ' The Tag keeps the id value as the lookup returned it, while the fifth column
                ' holds only its text form.
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' Each test makes its own call to DataAccess.GetTreatmentListWithSlug, so ticking
            ' three tests makes three lookups, one per added row.
            If dlg.txt_p_anti_hiv.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_anti_hiv.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_anti_hiv_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' For this pair the slug sent is "txt_p_hbs_ag", the same string matched while
            ' loading. The load side and the add side agree only while that Name stays unchanged.
            If dlg.txt_p_hbs_ag.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hbs_ag.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hbs_ag_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' The antigen and antibody tests are separate entries. Ticking both hbs_ag and hbs_ab
            ' adds two rows, each with its own lookup and price.
            If dlg.txt_p_hbs_ab.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hbs_ab.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hbs_ab_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_hbc_ab.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hbc_ab.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hbc_ab_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_hbe_ag.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hbe_ag.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hbe_ag_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_hbe_ab.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hbe_ab.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hbe_ab_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_hav_ab.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hav_ab.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hav_ab_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_hcv_ab.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hcv_ab.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_hcv_ab_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' The Name passed here is spelled "txt_p_rhumatoid_factor", so the slug stored for the
            ' lookup has to use that exact spelling too.
            If dlg.txt_p_rhumatoid_factor.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rhumatoid_factor.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_rhumatoid_factor_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_ca_125.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ca_125.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_ca_125_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' Rows for t3, t4, ft3 and ft4 are built in that order, right after ca_125, following
            ' the sequence of these blocks.
            If dlg.txt_p_t3.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_t3.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_t3_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_t4.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_t4.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_t4_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_ft3.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ft3.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_ft3_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_ft4.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ft4.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_ft4_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_tsh.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_tsh.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_tsh_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_afp.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_afp.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_afp_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_cea.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_cea.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_cea_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            If dlg.txt_p_psa.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_psa.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_psa_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                AddListItem(rowValues)
            End If

            ' Gamma GT is the last block. A test added to the dialog needs a block here as well,
            ' or ticking it adds no row on OK.
            If dlg.txt_p_gamma_gt.Checked = True Then
                Dim item = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_gamma_gt.Name)
                Dim rowValues As New ListViewItem(item.TreatmentListName)
                rowValues.SubItems.Add(item.TreatmentTypeName)
                rowValues.SubItems.Add((item.TreatmentListPrice).ToString("#,##0.00"))
                rowValues.SubItems.Add(dlg.txt_gamma_gt_result.Text)
                rowValues.SubItems.Add(item.TreatmentListId)
                rowValues.Tag = item.TreatmentListId
                ' AddListItem runs once per ticked test, so with three tests ticked it runs three
                ' times before the single total calculation below.
                AddListItem(rowValues)
            End If
            ' The total is recalculated once, after all checked rows are added, and only on the OK
            ' path.
            TotalPrice()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so this call releases the
        ' dialog and its controls. It comes after the OK section because that section still reads
        ' the dialog's check boxes and result boxes.
        dlg.Dispose()
    End Sub

#End Region

End Class
