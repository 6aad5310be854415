Imports System.Data.SqlClient
Imports Clinic.Data
Imports Clinic.BLL

Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the blood-test dialog with the stored results for m_nCurrentTreatmentId filled in. On
    ''' OK it adds one bill row per ticked test and then recomputes the total.
    ''' </summary>
    Private Sub btnPink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPink.Click
        Dim dlgResultPink As New DlgShowDiseasePink
        ' Select-all is disabled along with the individual boxes, so the ticked set cannot be
        ' changed through it either.
        dlgResultPink.chkAll.Enabled = False
        ' Results and ticks come in pairs, one pair per test: txt_X_result holds the value and
        ' txt_p_X is its tick. A new test needs an entry in both disable lists, in the matching
        ' loop and in the OK section below, or it will be shown but never loaded or billed.
        dlgResultPink.txt_hemoglobin_result.Enabled = False
        dlgResultPink.txt_hematocrit_result.Enabled = False
        dlgResultPink.txt_wbc_result.Enabled = False
        dlgResultPink.txt_rbc_result.Enabled = False
        dlgResultPink.txt_neutrophil_result.Enabled = False
        dlgResultPink.txt_lymphocyte_result.Enabled = False
        dlgResultPink.txt_monocyte_result.Enabled = False
        dlgResultPink.txt_eosinophil_result.Enabled = False
        dlgResultPink.txt_basophil_result.Enabled = False
        dlgResultPink.txt_platelet_count_result.Enabled = False
        dlgResultPink.txt_mcv_result.Enabled = False
        dlgResultPink.txt_mch_result.Enabled = False
        dlgResultPink.txt_mchc_result.Enabled = False
        dlgResultPink.txt_rdw_result.Enabled = False
        dlgResultPink.txt_rbc_morphology_result.Enabled = False
        dlgResultPink.txt_malaria_result.Enabled = False
        dlgResultPink.txt_pt_result.Enabled = False
        dlgResultPink.txt_ptt_result.Enabled = False
        dlgResultPink.txt_inr_result.Enabled = False
        dlgResultPink.txt_abo_result.Enabled = False
        dlgResultPink.txt_rh_result.Enabled = False
        dlgResultPink.txt_ers_result.Enabled = False

        ' Every test check box starts disabled and nothing in this method enables one again, so
        ' the tests ticked here are exactly those found among the stored rows. Only the result box
        ' of a matched test is enabled for editing.
        dlgResultPink.txt_p_hemoglobin.Enabled = False
        ' Enabled only stops the user from changing a box. The code can still set and read Checked
        ' on a disabled box, which is how the loop ticks stored tests and the OK section reads
        ' them back.
        dlgResultPink.txt_p_hematocrit.Enabled = False
        dlgResultPink.txt_p_wbc.Enabled = False
        dlgResultPink.txt_p_rbc.Enabled = False
        dlgResultPink.txt_p_neutrophil.Enabled = False
        dlgResultPink.txt_p_lymphocyte.Enabled = False
        dlgResultPink.txt_p_monocyte.Enabled = False
        dlgResultPink.txt_p_eosinophil.Enabled = False
        dlgResultPink.txt_p_basophil.Enabled = False
        dlgResultPink.txt_p_platelet_count.Enabled = False
        dlgResultPink.txt_p_mcv.Enabled = False
        dlgResultPink.txt_p_mch.Enabled = False
        dlgResultPink.txt_p_mchc.Enabled = False
        dlgResultPink.txt_p_rdw.Enabled = False
        dlgResultPink.txt_p_rbc_morphology.Enabled = False
        dlgResultPink.txt_p_malaria.Enabled = False
        dlgResultPink.txt_p_pt.Enabled = False
        dlgResultPink.txt_p_ptt.Enabled = False
        dlgResultPink.txt_p_inr.Enabled = False
        dlgResultPink.txt_p_abo.Enabled = False
        dlgResultPink.txt_p_rh.Enabled = False
        dlgResultPink.txt_p_ers.Enabled = False

        ' Earlier results are read from the first table only, one row per test already recorded
        ' for this treatment; an empty table leaves every box unticked.
        Dim data As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)

        ' The Count test only guards the loop; with zero rows a For from 0 to -1 would not run
        ' anyway. Tables(0) must exist, though, or the indexer throws before this check.
        If (data.Tables(0).Rows.Count > 0) Then
            ' Row order matters only when a slug repeats, because each row touches just its own
            ' test's tick, result text and enabled state.
            For i As Integer = 0 To data.Tables(0).Rows.Count - 1
                ' Slug_name and Results are converted to String, so a DBNull in either
                ' column is read as an empty string.
                Dim slug_name As String = Convert.ToString(data.Tables(0).Rows(i)("Slug_name"))
                ' Results is copied into the box as stored, with no trimming or reformatting. A
                ' stored "1.1" shows as "1.1", and text that is not a number is shown unchanged.
                Dim results As String = Convert.ToString(data.Tables(0).Rows(i)("Results"))

                ' Only an exact match to one of the 22 names below has any effect; a row with any
                ' other slug is skipped. If two rows share a slug, the later row's result
                ' overwrites the earlier one.
                If slug_name = "txt_p_hemoglobin" Then
                    ' The blocks are separate Ifs, not ElseIf, so each row is compared against all
                    ' 22 names. The names all differ, so at most one block runs per row. A ticked
                    ' box stays disabled, so the user cannot untick a stored test.
                    dlgResultPink.txt_p_hemoglobin.Checked = True
                    dlgResultPink.txt_hemoglobin_result.Text = results
                    dlgResultPink.txt_hemoglobin_result.Enabled = True
                End If
                ' Under the default Option Compare Binary these tests are exact and
                ' case-sensitive, so a slug stored with different case or a trailing space matches
                ' nothing.
                If slug_name = "txt_p_hematocrit" Then
                    dlgResultPink.txt_p_hematocrit.Checked = True
                    dlgResultPink.txt_hematocrit_result.Text = results
                    dlgResultPink.txt_hematocrit_result.Enabled = True
                End If
                If slug_name = "txt_p_wbc" Then
                    dlgResultPink.txt_p_wbc.Checked = True
                    dlgResultPink.txt_wbc_result.Text = results
                    dlgResultPink.txt_wbc_result.Enabled = True
                End If
                ' "txt_p_rbc" and "txt_p_rbc_morphology" are different strings, and = compares
                ' whole strings, not prefixes, so a row for one never ticks the other.
                If slug_name = "txt_p_rbc" Then
                    dlgResultPink.txt_p_rbc.Checked = True
                    dlgResultPink.txt_rbc_result.Text = results
                    dlgResultPink.txt_rbc_result.Enabled = True
                End If
                ' A row whose Results is DBNull still ticks its test. The box then shows empty
                ' text but is enabled, so a value can be typed in before OK.
                If slug_name = "txt_p_neutrophil" Then
                    dlgResultPink.txt_p_neutrophil.Checked = True
                    dlgResultPink.txt_neutrophil_result.Text = results
                    dlgResultPink.txt_neutrophil_result.Enabled = True
                End If
                If slug_name = "txt_p_lymphocyte" Then
                    dlgResultPink.txt_p_lymphocyte.Checked = True
                    dlgResultPink.txt_lymphocyte_result.Text = results
                    dlgResultPink.txt_lymphocyte_result.Enabled = True
                End If
                If slug_name = "txt_p_monocyte" Then
                    dlgResultPink.txt_p_monocyte.Checked = True
                    dlgResultPink.txt_monocyte_result.Text = results
                    dlgResultPink.txt_monocyte_result.Enabled = True
                End If
                If slug_name = "txt_p_eosinophil" Then
                    dlgResultPink.txt_p_eosinophil.Checked = True
                    dlgResultPink.txt_eosinophil_result.Text = results
                    dlgResultPink.txt_eosinophil_result.Enabled = True
                End If
                If slug_name = "txt_p_basophil" Then
                    dlgResultPink.txt_p_basophil.Checked = True
                    dlgResultPink.txt_basophil_result.Text = results
                    dlgResultPink.txt_basophil_result.Enabled = True
                End If
                If slug_name = "txt_p_platelet_count" Then
                    dlgResultPink.txt_p_platelet_count.Checked = True
                    dlgResultPink.txt_platelet_count_result.Text = results
                    dlgResultPink.txt_platelet_count_result.Enabled = True
                End If
                If slug_name = "txt_p_mcv" Then
                    dlgResultPink.txt_p_mcv.Checked = True
                    dlgResultPink.txt_mcv_result.Text = results
                    dlgResultPink.txt_mcv_result.Enabled = True
                End If
                If slug_name = "txt_p_mch" Then
                    dlgResultPink.txt_p_mch.Checked = True
                    dlgResultPink.txt_mch_result.Text = results
                    dlgResultPink.txt_mch_result.Enabled = True
                End If
                If slug_name = "txt_p_mchc" Then
                    dlgResultPink.txt_p_mchc.Checked = True
                    dlgResultPink.txt_mchc_result.Text = results
                    dlgResultPink.txt_mchc_result.Enabled = True
                End If
                If slug_name = "txt_p_rdw" Then
                    dlgResultPink.txt_p_rdw.Checked = True
                    dlgResultPink.txt_rdw_result.Text = results
                    dlgResultPink.txt_rdw_result.Enabled = True
                End If
                If slug_name = "txt_p_rbc_morphology" Then
                    dlgResultPink.txt_p_rbc_morphology.Checked = True
                    dlgResultPink.txt_rbc_morphology_result.Text = results
                    dlgResultPink.txt_rbc_morphology_result.Enabled = True
                End If
                If slug_name = "txt_p_malaria" Then
                    dlgResultPink.txt_p_malaria.Checked = True
                    dlgResultPink.txt_malaria_result.Text = results
                    dlgResultPink.txt_malaria_result.Enabled = True
                End If
                If slug_name = "txt_p_pt" Then
                    dlgResultPink.txt_p_pt.Checked = True
                    dlgResultPink.txt_pt_result.Text = results
                    dlgResultPink.txt_pt_result.Enabled = True
                End If
                ' "txt_p_ptt" matches only this block. The pt block above does not catch it,
                ' because a whole-string compare never matches on a shared start.
                If slug_name = "txt_p_ptt" Then
                    dlgResultPink.txt_p_ptt.Checked = True
                    dlgResultPink.txt_ptt_result.Text = results
                    dlgResultPink.txt_ptt_result.Enabled = True
                End If
                If slug_name = "txt_p_inr" Then
                    dlgResultPink.txt_p_inr.Checked = True
                    dlgResultPink.txt_inr_result.Text = results
                    dlgResultPink.txt_inr_result.Enabled = True
                End If
                If slug_name = "txt_p_abo" Then
                    dlgResultPink.txt_p_abo.Checked = True
                    dlgResultPink.txt_abo_result.Text = results
                    dlgResultPink.txt_abo_result.Enabled = True
                End If
                If slug_name = "txt_p_rh" Then
                    dlgResultPink.txt_p_rh.Checked = True
                    dlgResultPink.txt_rh_result.Text = results
                    dlgResultPink.txt_rh_result.Enabled = True
                End If
                If slug_name = "txt_p_ers" Then
                    dlgResultPink.txt_p_ers.Checked = True
                    dlgResultPink.txt_ers_result.Text = results
                    dlgResultPink.txt_ers_result.Enabled = True
                End If
            Next
        End If

        ' Cancel or close leaves the bill list and total untouched.
        If dlgResultPink.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Tests are added in this fixed order whatever order they were ticked in. Tests loaded
            ' from earlier results are still ticked, so each OK passes them to AddListItem again.
            If dlgResultPink.txt_p_hemoglobin.Checked = True Then
                ' The check box's Name is the lookup key, so each control name must equal the slug
                ' stored for its test in the treatment list; renaming a control in the dialog
                ' silently breaks both this lookup and the earlier-result matching above.
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_hemoglobin.Name)
                ' This local LstItem is the new row for one test. It shadows the form's ListView
                ' of the same name, so inside these blocks LstItem never means the list control.
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                ' If GetTreatmentListWithSlug returns Nothing, reading TreatmentListName on the
                ' line before throws NullReferenceException out of this handler. In that case no
                ' later test is added and the total is not recomputed.
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                ' Sub-items go in column order: name, type, formatted price, result, id. The price
                ' is stored as text, for example 1234.5 becomes "1,234.50" and 0 becomes "0.00",
                ' with group and decimal marks taken from the current culture.
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                ' The result cell takes the box text as it stands at OK, so an edit made in the
                ' dialog replaces the loaded value in the new row. An empty box gives an empty
                ' cell, and no format is checked.
                LstItem.SubItems.Add(dlgResultPink.txt_hemoglobin_result.Text)
                ' The five sub-items must be added in the same order in all 22 blocks, so that
                ' every row puts its values in the same columns.
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                ' The id is kept both as the last sub-item and in Tag, so the row's test can be
                ' found without parsing its text.
                LstItem.Tag = pTreatLst.TreatmentListId
                ' Each ticked test is passed here whatever the list already holds. Any merging or
                ' refusing of repeats is left to AddListItem.
                AddListItem(LstItem)
            End If

            ' Each later block repeats the hemoglobin pattern and differs only in its check box
            ' and result box. Both must belong to the same test, or a test would be billed with
            ' another test's result.
            If dlgResultPink.txt_p_hematocrit.Checked = True Then
                ' There is one lookup call per ticked test. With five tests ticked,
                ' GetTreatmentListWithSlug is called five times before the total is recomputed.
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_hematocrit.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                ' The price comes from the catalogue entry, not from the dialog, so nothing typed
                ' in the dialog changes what a test costs.
                LstItem.SubItems.Add(dlgResultPink.txt_hematocrit_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' With hemoglobin, pt and wbc ticked, rows are added as hemoglobin, wbc, pt, which
            ' follows the order of these blocks, not the order of ticking.
            If dlgResultPink.txt_p_wbc.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_wbc.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_wbc_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' An unticked box makes its whole block do nothing: there is no lookup, no new row and
            ' no change to the list.
            If dlgResultPink.txt_p_rbc.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_rbc.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_rbc_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' If a lookup throws, the handler stops at that block. Rows for tests in earlier
            ' blocks are already in the list, and those in later blocks are not added.
            If dlgResultPink.txt_p_neutrophil.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_neutrophil.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_neutrophil_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_lymphocyte.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_lymphocyte.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_lymphocyte_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' Every row takes its values in one fixed pattern. A block that skipped the result
            ' sub-item would shift the id into the result column for that row alone.
            If dlgResultPink.txt_p_monocyte.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_monocyte.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_monocyte_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_eosinophil.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_eosinophil.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_eosinophil_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_basophil.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_basophil.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_basophil_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' The Name passed here is the literal control name, so this block looks up
            ' "txt_p_platelet_count". That is the same string the matching loop compares against
            ' the stored slug.
            If dlgResultPink.txt_p_platelet_count.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_platelet_count.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_platelet_count_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_mcv.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_mcv.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_mcv_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_mch.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_mch.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_mch_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_mchc.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_mchc.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_mchc_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_rdw.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_rdw.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_rdw_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' Here, as in every block, the result is plain text. Nothing parses it, so a
            ' descriptive entry passes into the row just as a number would.
            If dlgResultPink.txt_p_rbc_morphology.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_rbc_morphology.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_rbc_morphology_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' The dialog has closed but is not yet disposed, so its controls can still be read
            ' here. All reads happen before the Dispose call below.
            If dlgResultPink.txt_p_malaria.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_malaria.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_malaria_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_pt.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_pt.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_pt_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_ptt.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_ptt.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_ptt_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_inr.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_inr.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_inr_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_abo.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_abo.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_abo_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            If dlgResultPink.txt_p_rh.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_rh.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_rh_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' After this last block, every ticked test has had one row passed to AddListItem
            ' during this OK.
            If dlgResultPink.txt_p_ers.Checked = True Then
                Dim pTreatLst As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlgResultPink.txt_p_ers.Name)
                Dim LstItem As New ListViewItem(pTreatLst.TreatmentListName)
                LstItem.SubItems.Add(pTreatLst.TreatmentTypeName)
                LstItem.SubItems.Add(pTreatLst.TreatmentListPrice.ToString("#,##0.00"))
                LstItem.SubItems.Add(dlgResultPink.txt_ers_result.Text)
                LstItem.SubItems.Add(pTreatLst.TreatmentListId)
                LstItem.Tag = pTreatLst.TreatmentListId
                AddListItem(LstItem)
            End If

            ' The total is recomputed once, after every row for this dialog has been added.
            TotalPrice()
        End If
        ' ShowDialog does not dispose a form when it closes, so the dialog is disposed here. This
        ' runs after OK, Cancel and close alike, and only after its controls have been read.
        dlgResultPink.Dispose()
    End Sub

    ''' <summary>
    ''' The appointment type, date and remark inputs can be edited only while the appointment box is
    ''' checked.
    ''' </summary>
    Private Sub chkAppointment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppointment.CheckedChanged
        ' Both branches set the same four inputs to the check box's state, so the inputs are
        ' enabled exactly when chkAppointment.Checked is True. The handler runs only when the
        ' state changes, so until the box is first toggled the inputs keep whatever state they
        ' already had.
        If (chkAppointment.Checked) Then
            rdbAppointmentForNew.Enabled = True
            rdbAppointmentForGetResult.Enabled = True
            dptAppointmentDate.Enabled = True
            txtAppointmentRemark.Enabled = True
        Else
            rdbAppointmentForNew.Enabled = False
            rdbAppointmentForGetResult.Enabled = False
            dptAppointmentDate.Enabled = False
            txtAppointmentRemark.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for each page the receipt document prints. HasMorePages is never set, so one page is
    ''' printed, and the bill is read again from the database on every print.
    ''' </summary>
    Private Sub pdocPrintReceipt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocPrintReceipt.PrintPage
        ' Bill must be assigned before BillDate, which is read from it. If GetBillById returns
        ' Nothing, that read throws and the page is not drawn.
        Dim pPrintSales As New PrintSales
        ' The current treatment id is passed as the bill id.
        pPrintSales.Bill = DataAccess.GetBillById(m_nCurrentTreatmentId)
        ' The field is read as it stands when the page event fires, so whatever fills
        ' m_pPrintBillDesc must have run before printing starts.
        pPrintSales.BillDesc = m_pPrintBillDesc
        ' The receipt date is the bill's treatment date, not the time of printing.
        pPrintSales.BillDate = pPrintSales.Bill.TreatmentDate
        ' The name printed is whatever text is in the search box when printing starts.
        pPrintSales.FullName = txtSearch.Text
        ' All drawing is done by Print_Receipt on the supplied Graphics; this handler draws
        ' nothing itself.
        pPrintSales.Print_Receipt(e.Graphics)
    End Sub

    ''' <summary>
    ''' Prints a single appointment card. It does not consult chkAppointment, so it reads the remark
    ''' and date even while those inputs are disabled.
    ''' </summary>
    Private Sub pdocPrintAppointment_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocPrintAppointment.PrintPage
        ' Every field is read from the form at page time, so the card shows the inputs as they are
        ' when printing actually runs.
        Dim pPrintApp As New PrintAppointment
        pPrintApp.UserName = GlobalData.sCurrentUserName
        ' FirstName gets the whole search box text, the same text the receipt prints as FullName;
        ' it is not split into parts.
        pPrintApp.FirstName = txtSearch.Text
        pPrintApp.Detail = txtAppointmentRemark.Text
        ' The card's start is the moment of printing and its end is the picked appointment date.
        pPrintApp.AppStartDate = DateTime.Now
        ' Value includes the picker's time of day. For example, printing at 10:00 with tomorrow
        ' picked gives a start of today at 10:00 and an end of tomorrow at the picker's time.
        pPrintApp.AppEndDate = dptAppointmentDate.Value
        pPrintApp.Print_AppCard(e.Graphics)
    End Sub

    Private Sub LstItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstItem.SelectedIndexChanged
        If (LstItem.SelectedItems.Count > 0) Then

        End If
    End Sub

    Private Sub btnDeleteItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No selection check is made here, so that case is left to DeleteItem.
        DeleteItem()
    End Sub

End Class
