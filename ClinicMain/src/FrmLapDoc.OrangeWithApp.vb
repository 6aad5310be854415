Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Clinic.Data
Imports System.Data.SqlTypes
Imports Clinic.BLL
Imports Telerik.WinControls.UI
Imports System.Data
Partial Public Class FrmLapDoc
    Inherits Form

    ''' <summary>
    ''' Shows the stored urinalysis and drug-test entries of treatment m_nCurrentTreatmentIdWithApp
    ''' in DlgShowDiseaseOrange. On OK it adds one list row per ticked test. Each test appears in
    ''' three places below: disable, load and add. A new test needs an entry in each.
    ''' </summary>
    Private Sub btnOrangeWithApp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOrangeWithApp.Click
        ' A fresh dialog is built on every click, so ticks and result text from an earlier opening
        ' never carry over. The instance is released by the Dispose call at the end of this
        ' handler, which runs after either the OK path or the Cancel path.
        Dim dlg = New DlgShowDiseaseOrange()
        ' Select-all stays off so the ticks cannot be changed all at once. The ticked set is meant
        ' to come only from the stored rows.
        dlg.chkAll.Enabled = False

        ' All result boxes start disabled. The load loop enables only those whose test has a
        ' stored row, so an untested item stays greyed out.
        dlg.txt_color_result.Enabled = False
        ' The result boxes are listed from color through morphine. The checkbox list, the load
        ' branches and the add blocks use the same order, and each of these four lists holds the
        ' same 21 tests.
        dlg.txt_appearance_result.Enabled = False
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
        ' The pregnancy and drug-screen result boxes come after the urinalysis ones. They go
        ' through the same disable, load and add steps, and only their slug differs.
        dlg.txt_pregnancy_test_result.Enabled = False
        dlg.txt_metamphetamine_result.Enabled = False
        dlg.txt_thc_result.Enabled = False
        dlg.txt_morphine_result.Enabled = False

        ' The checkboxes are disabled, so the user cannot tick or untick them here. Within this
        ' handler, the tests added on OK are the ones ticked by the stored rows.
        dlg.txt_p_color.Enabled = False
        ' A disabled checkbox cannot be changed by the user, but code can still set its Checked
        ' property. The load loop below relies on this to tick tests from stored data.
        dlg.txt_p_appearance.Enabled = False
        dlg.txt_p_specific_gravity.Enabled = False
        dlg.txt_p_ph.Enabled = False
        dlg.txt_p_protein.Enabled = False
        dlg.txt_p_sugar.Enabled = False
        dlg.txt_p_wbc_hpf.Enabled = False
        dlg.txt_p_rbc_hpf.Enabled = False
        dlg.txt_p_squarmous.Enabled = False
        dlg.txt_p_renal_epithelial.Enabled = False
        dlg.txt_p_bladder_epithelial.Enabled = False
        dlg.txt_p_mucous.Enabled = False
        dlg.txt_p_amoprhus.Enabled = False
        dlg.txt_p_cast_lpf.Enabled = False
        dlg.txt_p_crystal_hpf.Enabled = False
        dlg.txt_p_bacteria.Enabled = False
        dlg.txt_p_fugus_yeast.Enabled = False
        dlg.txt_p_pregnancy_test.Enabled = False
        dlg.txt_p_metamphetamine.Enabled = False
        dlg.txt_p_thc.Enabled = False
        dlg.txt_p_morphine.Enabled = False

        ' Only the first table is read. Each row must carry Slug_name, the checkbox name of a
        ' test, and Results, its stored value.
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentIdWithApp)
        ' With no rows, nothing is ticked and every box stays disabled, so OK adds no rows.
        If ds.Tables(0).Rows.Count > 0 Then
            ' Both locals are declared once, outside the loop. Each iteration overwrites them
            ' before use, so a row never sees the previous row's slug or result. The rows come
            ' from m_nCurrentTreatmentIdWithApp, not from the id the plain Orange button uses.
            Dim slug As String
            Dim result_value As String
            ' The loop visits rows by index from 0 to Count - 1. For example, three stored rows
            ' give i = 0, 1 and 2. With zero rows the range is already empty, so the Count check
            ' above changes nothing but is harmless.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Both values go through VB's implicit String conversion. A DBNull in either
                ' column throws here, and the dialog never opens.
                slug = ds.Tables(0).Rows(i)("Slug_name")
                ' Results is read before any slug is compared. A DBNull Results value therefore
                ' throws even on a row whose slug matches no test.
                result_value = ds.Tables(0).Rows(i)("Results")

                ' The slug must equal the checkbox's control name exactly, for example
                ' "txt_p_color". A slug that matches no test is skipped. These are separate Ifs,
                ' not ElseIf, so each row is checked against every test. If a slug repeats, the
                ' box keeps the result of the last such row.
                If slug = "txt_p_color" Then
                    ' Checked is a plain boolean. A slug that appears in two stored rows still
                    ' leaves one tick, and on OK it produces one list row, not two.
                    dlg.txt_p_color.Checked = True
                    dlg.txt_color_result.Text = result_value
                    ' Enabling the box makes the loaded result readable, but the box also accepts
                    ' edits. Whatever it holds at OK is what gets added, not necessarily the
                    ' stored Results value.
                    dlg.txt_color_result.Enabled = True
                End If
                ' The steps are the same as for color: tick the checkbox, copy the stored result
                ' into its paired result box, then enable that box.
                If slug = "txt_p_appearance" Then
                    dlg.txt_p_appearance.Checked = True
                    dlg.txt_appearance_result.Text = result_value
                    dlg.txt_appearance_result.Enabled = True
                End If
                ' Specific gravity follows the same three steps as color and appearance. Only its
                ' checkbox, its result box and its slug string differ.
                If slug = "txt_p_specific_gravity" Then
                    dlg.txt_p_specific_gravity.Checked = True
                    dlg.txt_specific_gravity_result.Text = result_value
                    dlg.txt_specific_gravity_result.Enabled = True
                End If
                ' Worked example: a row with Slug_name "txt_p_ph" and Results "6.0" ticks
                ' txt_p_ph, puts "6.0" into txt_ph_result and enables that box. Every other If for
                ' that row is False, so no other control changes.
                If slug = "txt_p_ph" Then
                    dlg.txt_p_ph.Checked = True
                    dlg.txt_ph_result.Text = result_value
                    dlg.txt_ph_result.Enabled = True
                End If
                ' Two rows, one with slug txt_p_protein and one with txt_p_sugar, tick two
                ' different boxes. Each row's value lands only in the result box paired with its
                ' own slug.
                If slug = "txt_p_protein" Then
                    dlg.txt_p_protein.Checked = True
                    dlg.txt_protein_result.Text = result_value
                    dlg.txt_protein_result.Enabled = True
                End If
                If slug = "txt_p_sugar" Then
                    dlg.txt_p_sugar.Checked = True
                    dlg.txt_sugar_result.Text = result_value
                    dlg.txt_sugar_result.Enabled = True
                End If
                ' Matching uses VB's = operator on strings, so the project's Option Compare
                ' setting decides case rules. A slug stored with extra surrounding whitespace does
                ' not equal the control name and is skipped.
                If slug = "txt_p_wbc_hpf" Then
                    dlg.txt_p_wbc_hpf.Checked = True
                    dlg.txt_wbc_hpf_result.Text = result_value
                    dlg.txt_wbc_hpf_result.Enabled = True
                End If
                If slug = "txt_p_rbc_hpf" Then
                    dlg.txt_p_rbc_hpf.Checked = True
                    dlg.txt_rbc_hpf_result.Text = result_value
                    dlg.txt_rbc_hpf_result.Enabled = True
                End If
                If slug = "txt_p_squarmous" Then
                    dlg.txt_p_squarmous.Checked = True
                    dlg.txt_squarmous_result.Text = result_value
                    dlg.txt_squarmous_result.Enabled = True
                End If
                If slug = "txt_p_renal_epithelial" Then
                    dlg.txt_p_renal_epithelial.Checked = True
                    dlg.txt_renal_epithelial_result.Text = result_value
                    dlg.txt_renal_epithelial_result.Enabled = True
                End If
                ' Each branch touches only its own pair of controls, so the order of these Ifs has
                ' no effect on what the dialog shows. The order of the stored rows matters only
                ' when a slug repeats.
                If slug = "txt_p_bladder_epithelial" Then
                    dlg.txt_p_bladder_epithelial.Checked = True
                    dlg.txt_bladder_epithelial_result.Text = result_value
                    dlg.txt_bladder_epithelial_result.Enabled = True
                End If
                If slug = "txt_p_mucous" Then
                    dlg.txt_p_mucous.Checked = True
                    dlg.txt_mucous_result.Text = result_value
                    dlg.txt_mucous_result.Enabled = True
                End If
                ' The stored Results value goes into the box as it is, with no trimming or
                ' formatting. The user sees the stored text character for character.
                If slug = "txt_p_amoprhus" Then
                    dlg.txt_p_amoprhus.Checked = True
                    dlg.txt_amoprhus_result.Text = result_value
                    dlg.txt_amoprhus_result.Enabled = True
                End If
                If slug = "txt_p_cast_lpf" Then
                    dlg.txt_p_cast_lpf.Checked = True
                    dlg.txt_cast_lpf_result.Text = result_value
                    dlg.txt_cast_lpf_result.Enabled = True
                End If
                ' A stored slug that names a result box, such as txt_crystal_hpf_result, matches
                ' no branch. Only the checkbox names, the txt_p_ strings, are compared.
                If slug = "txt_p_crystal_hpf" Then
                    dlg.txt_p_crystal_hpf.Checked = True
                    dlg.txt_crystal_hpf_result.Text = result_value
                    dlg.txt_crystal_hpf_result.Enabled = True
                End If
                ' During the loop, ticks only accumulate. This handler never sets Checked to
                ' False, so a later row cannot undo an earlier row's tick.
                If slug = "txt_p_bacteria" Then
                    dlg.txt_p_bacteria.Checked = True
                    dlg.txt_bacteria_result.Text = result_value
                    dlg.txt_bacteria_result.Enabled = True
                End If
                If slug = "txt_p_fugus_yeast" Then
                    dlg.txt_p_fugus_yeast.Checked = True
                    dlg.txt_fugus_yeast_result.Text = result_value
                    dlg.txt_fugus_yeast_result.Enabled = True
                End If
                ' The pregnancy test is loaded exactly like a urinalysis item. Nothing in this
                ' handler treats it differently.
                If slug = "txt_p_pregnancy_test" Then
                    dlg.txt_p_pregnancy_test.Checked = True
                    dlg.txt_pregnancy_test_result.Text = result_value
                    dlg.txt_pregnancy_test_result.Enabled = True
                End If
                ' The drug screens use the same naming pattern: the checkbox is txt_p_ plus the
                ' test part, and the result box is txt_ plus the test part plus _result.
                If slug = "txt_p_metamphetamine" Then
                    dlg.txt_p_metamphetamine.Checked = True
                    dlg.txt_metamphetamine_result.Text = result_value
                    dlg.txt_metamphetamine_result.Enabled = True
                End If
                If slug = "txt_p_thc" Then
                    dlg.txt_p_thc.Checked = True

                    ' An empty stored Results string still ticks the box and enables the empty
                    ' result box. On OK the test is then added with a blank result column.
                    dlg.txt_thc_result.Text = result_value
                    dlg.txt_thc_result.Enabled = True
                End If
                ' This is the last branch. A slug outside these 21 names falls through every If
                ' and leaves the dialog unchanged.
                If slug = "txt_p_morphine" Then
                    dlg.txt_p_morphine.Checked = True
                    dlg.txt_morphine_result.Text = result_value
                    dlg.txt_morphine_result.Enabled = True
                End If
            Next
        End If

        ' Cancel or closing the dialog adds nothing. Only DialogResult.OK reaches the blocks
        ' below.
        If dlg.ShowDialog(Me) = DialogResult.OK Then

            ' Each ticked test costs one catalogue lookup and adds one list row. Rows follow this
            ' fixed order, not the order of the stored rows.
            If dlg.txt_p_color.Checked Then
                ' The catalogue entry is looked up by the checkbox's Name, the same string the
                ' load loop matched as Slug_name. Renaming a checkbox in the dialog therefore
                ' breaks both its tick and this lookup.
                Dim treatmentList_color = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_color.Name)
                ' Column order is name, type, price, result, id. Every block must keep this order
                ' so the row lines up with the list's columns.
                Dim listItem_color = New ListViewItem(treatmentList_color.TreatmentListName)
                ' The constructor sets the item's own Text, which is the first column, to the
                ' treatment name. SubItems.Add therefore starts at the second column with the type
                ' name.
                listItem_color.SubItems.Add(treatmentList_color.TreatmentTypeName)
                ' Price is formatted with group separators and two decimals in the current
                ' culture. For example, 1234.5 becomes "1,234.50" where the separators are comma
                ' and point.
                listItem_color.SubItems.Add(treatmentList_color.TreatmentListPrice.ToString("#,##0.00"))
                ' The result comes from the result box paired with this checkbox: txt_p_X goes
                ' with txt_X_result. A new test needs both controls, named to match.
                listItem_color.SubItems.Add(dlg.txt_color_result.Text)
                ' The id fills the last column as text and is also kept as the row's Tag.
                listItem_color.SubItems.Add(treatmentList_color.TreatmentListId)
                ' Tag holds the id as the lookup returned it, while the fifth column holds it as
                ' display text.
                listItem_color.Tag = treatmentList_color.TreatmentListId
                ' Rows are passed one at a time, so a single OK can add several tests.
                AddListItemWithApp(listItem_color)
            End If
            ' After ShowDialog returns, the dialog is hidden but not yet disposed, so its
            ' checkboxes and result boxes can still be read here. For the same reason, Dispose
            ' comes only after the last add block.
            If dlg.txt_p_appearance.Checked Then
                ' Appearance uses the same lookup-and-build steps as color. Its slug is the
                ' appearance checkbox's Name, and its result comes from txt_appearance_result.
                Dim treatmentList_appearance = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_appearance.Name)
                Dim listItem_appearance = New ListViewItem(treatmentList_appearance.TreatmentListName)
                listItem_appearance.SubItems.Add(treatmentList_appearance.TreatmentTypeName)
                listItem_appearance.SubItems.Add(treatmentList_appearance.TreatmentListPrice.ToString("#,##0.00"))
                listItem_appearance.SubItems.Add(dlg.txt_appearance_result.Text)
                listItem_appearance.SubItems.Add(treatmentList_appearance.TreatmentListId)
                listItem_appearance.Tag = treatmentList_appearance.TreatmentListId
                AddListItemWithApp(listItem_appearance)
            End If

            ' Each block runs on its own. If one lookup throws, the rows from earlier blocks have
            ' already been passed to AddListItemWithApp, and the later blocks do not run.
            If dlg.txt_p_specific_gravity.Checked Then
                Dim treatmentList_specific_gravity = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_specific_gravity.Name)
                Dim listItem_specific_gravity = New ListViewItem(treatmentList_specific_gravity.TreatmentListName)
                listItem_specific_gravity.SubItems.Add(treatmentList_specific_gravity.TreatmentTypeName)
                listItem_specific_gravity.SubItems.Add(treatmentList_specific_gravity.TreatmentListPrice.ToString("#,##0.00"))
                listItem_specific_gravity.SubItems.Add(dlg.txt_specific_gravity_result.Text)
                listItem_specific_gravity.SubItems.Add(treatmentList_specific_gravity.TreatmentListId)
                listItem_specific_gravity.Tag = treatmentList_specific_gravity.TreatmentListId
                AddListItemWithApp(listItem_specific_gravity)
            End If

            ' Worked example: with only color, ph and morphine ticked, just those three blocks
            ' run. That means three lookups and three AddListItemWithApp calls, made in the order
            ' color, ph, morphine.
            If dlg.txt_p_ph.Checked Then
                Dim treatmentList_ph = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ph.Name)
                Dim listItem_ph = New ListViewItem(treatmentList_ph.TreatmentListName)
                listItem_ph.SubItems.Add(treatmentList_ph.TreatmentTypeName)
                listItem_ph.SubItems.Add(treatmentList_ph.TreatmentListPrice.ToString("#,##0.00"))
                listItem_ph.SubItems.Add(dlg.txt_ph_result.Text)
                listItem_ph.SubItems.Add(treatmentList_ph.TreatmentListId)
                listItem_ph.Tag = treatmentList_ph.TreatmentListId
                AddListItemWithApp(listItem_ph)
            End If
            ' At most 21 catalogue lookups run per OK, one for each ticked test. With nothing
            ' ticked, none run and no row is passed on.
            If dlg.txt_p_protein.Checked Then
                Dim treatmentList_protein = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_protein.Name)
                Dim listItem_protein = New ListViewItem(treatmentList_protein.TreatmentListName)
                listItem_protein.SubItems.Add(treatmentList_protein.TreatmentTypeName)
                ' More price examples: 0.5 becomes "0.50", because the digit before the point is
                ' the required 0 in the format. 1234567 becomes "1,234,567.00" where the
                ' separators are comma and point.
                listItem_protein.SubItems.Add(treatmentList_protein.TreatmentListPrice.ToString("#,##0.00"))
                listItem_protein.SubItems.Add(dlg.txt_protein_result.Text)
                listItem_protein.SubItems.Add(treatmentList_protein.TreatmentListId)
                listItem_protein.Tag = treatmentList_protein.TreatmentListId
                AddListItemWithApp(listItem_protein)
            End If
            ' Each block declares its locals inside its own If. They go out of scope at End If, so
            ' no value passes from one block to the next.
            If dlg.txt_p_sugar.Checked Then
                Dim treatmentList_sugar = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_sugar.Name)
                Dim listItem_sugar = New ListViewItem(treatmentList_sugar.TreatmentListName)
                listItem_sugar.SubItems.Add(treatmentList_sugar.TreatmentTypeName)
                listItem_sugar.SubItems.Add(treatmentList_sugar.TreatmentListPrice.ToString("#,##0.00"))
                listItem_sugar.SubItems.Add(dlg.txt_sugar_result.Text)
                listItem_sugar.SubItems.Add(treatmentList_sugar.TreatmentListId)
                listItem_sugar.Tag = treatmentList_sugar.TreatmentListId
                AddListItemWithApp(listItem_sugar)
            End If
            ' Nothing in this handler checks whether a test is already in the list. Pressing OK on
            ' two separate openings passes a second row for each ticked test, and
            ' AddListItemWithApp alone decides what happens to it.
            If dlg.txt_p_wbc_hpf.Checked Then
                Dim treatmentList_wbc_hpf = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_wbc_hpf.Name)
                Dim listItem_wbc_hpf = New ListViewItem(treatmentList_wbc_hpf.TreatmentListName)
                listItem_wbc_hpf.SubItems.Add(treatmentList_wbc_hpf.TreatmentTypeName)
                listItem_wbc_hpf.SubItems.Add(treatmentList_wbc_hpf.TreatmentListPrice.ToString("#,##0.00"))
                listItem_wbc_hpf.SubItems.Add(dlg.txt_wbc_hpf_result.Text)
                listItem_wbc_hpf.SubItems.Add(treatmentList_wbc_hpf.TreatmentListId)
                listItem_wbc_hpf.Tag = treatmentList_wbc_hpf.TreatmentListId
                AddListItemWithApp(listItem_wbc_hpf)
            End If
            ' The rbc block mirrors the wbc block above. The two differ only in the checkbox they
            ' test, the slug they look up and the result box they read.
            If dlg.txt_p_rbc_hpf.Checked Then
                Dim treatmentList_rbc_hpf = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc_hpf.Name)
                Dim listItem_rbc_hpf = New ListViewItem(treatmentList_rbc_hpf.TreatmentListName)
                listItem_rbc_hpf.SubItems.Add(treatmentList_rbc_hpf.TreatmentTypeName)
                listItem_rbc_hpf.SubItems.Add(treatmentList_rbc_hpf.TreatmentListPrice.ToString("#,##0.00"))
                listItem_rbc_hpf.SubItems.Add(dlg.txt_rbc_hpf_result.Text)
                listItem_rbc_hpf.SubItems.Add(treatmentList_rbc_hpf.TreatmentListId)
                listItem_rbc_hpf.Tag = treatmentList_rbc_hpf.TreatmentListId
                AddListItemWithApp(listItem_rbc_hpf)
            End If
            ' For a ticked squarmous box, the row reads: catalogue name, catalogue type, formatted
            ' catalogue price, the text of txt_squarmous_result, and the catalogue id.
            If dlg.txt_p_squarmous.Checked Then
                Dim treatmentList_squarmous = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_squarmous.Name)
                Dim listItem_squarmous = New ListViewItem(treatmentList_squarmous.TreatmentListName)
                listItem_squarmous.SubItems.Add(treatmentList_squarmous.TreatmentTypeName)
                listItem_squarmous.SubItems.Add(treatmentList_squarmous.TreatmentListPrice.ToString("#,##0.00"))
                listItem_squarmous.SubItems.Add(dlg.txt_squarmous_result.Text)
                listItem_squarmous.SubItems.Add(treatmentList_squarmous.TreatmentListId)
                listItem_squarmous.Tag = treatmentList_squarmous.TreatmentListId
                AddListItemWithApp(listItem_squarmous)
            End If
            ' A ticked checkbox always has an enabled result box here, because the load loop ticks
            ' the box and enables its result box in the same branch. The If still tests only
            ' Checked.
            If dlg.txt_p_renal_epithelial.Checked Then
                Dim treatmentList_renal_epithelial = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_renal_epithelial.Name)
                Dim listItem_renal_epithelial = New ListViewItem(treatmentList_renal_epithelial.TreatmentListName)
                listItem_renal_epithelial.SubItems.Add(treatmentList_renal_epithelial.TreatmentTypeName)
                listItem_renal_epithelial.SubItems.Add(treatmentList_renal_epithelial.TreatmentListPrice.ToString("#,##0.00"))
                listItem_renal_epithelial.SubItems.Add(dlg.txt_renal_epithelial_result.Text)
                listItem_renal_epithelial.SubItems.Add(treatmentList_renal_epithelial.TreatmentListId)
                listItem_renal_epithelial.Tag = treatmentList_renal_epithelial.TreatmentListId
                AddListItemWithApp(listItem_renal_epithelial)
            End If
            ' Name, type, price and id come from the catalogue entry, not from the dialog. Only
            ' the result column reflects what the dialog holds.
            If dlg.txt_p_bladder_epithelial.Checked Then
                Dim treatmentList_bladder_epithelial = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_bladder_epithelial.Name)
                Dim listItem_bladder_epithelial = New ListViewItem(treatmentList_bladder_epithelial.TreatmentListName)
                listItem_bladder_epithelial.SubItems.Add(treatmentList_bladder_epithelial.TreatmentTypeName)
                listItem_bladder_epithelial.SubItems.Add(treatmentList_bladder_epithelial.TreatmentListPrice.ToString("#,##0.00"))
                listItem_bladder_epithelial.SubItems.Add(dlg.txt_bladder_epithelial_result.Text)
                listItem_bladder_epithelial.SubItems.Add(treatmentList_bladder_epithelial.TreatmentListId)
                listItem_bladder_epithelial.Tag = treatmentList_bladder_epithelial.TreatmentListId
                AddListItemWithApp(listItem_bladder_epithelial)
            End If
            If dlg.txt_p_mucous.Checked Then
                Dim treatmentList_mucous = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mucous.Name)
                Dim listItem_mucous = New ListViewItem(treatmentList_mucous.TreatmentListName)
                listItem_mucous.SubItems.Add(treatmentList_mucous.TreatmentTypeName)
                listItem_mucous.SubItems.Add(treatmentList_mucous.TreatmentListPrice.ToString("#,##0.00"))
                ' An empty result box still adds a subitem, giving an empty fourth column. Every
                ' row built here therefore has the same five columns.
                listItem_mucous.SubItems.Add(dlg.txt_mucous_result.Text)
                listItem_mucous.SubItems.Add(treatmentList_mucous.TreatmentListId)
                listItem_mucous.Tag = treatmentList_mucous.TreatmentListId
                AddListItemWithApp(listItem_mucous)
            End If
            ' As in every block, the slug passed to the lookup is the checkbox Name itself, here
            ' txt_p_amoprhus. The catalogue entry must carry exactly that string.
            If dlg.txt_p_amoprhus.Checked Then
                Dim treatmentList_amoprhus = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_amoprhus.Name)
                Dim listItem_amoprhus = New ListViewItem(treatmentList_amoprhus.TreatmentListName)
                listItem_amoprhus.SubItems.Add(treatmentList_amoprhus.TreatmentTypeName)
                listItem_amoprhus.SubItems.Add(treatmentList_amoprhus.TreatmentListPrice.ToString("#,##0.00"))
                listItem_amoprhus.SubItems.Add(dlg.txt_amoprhus_result.Text)
                listItem_amoprhus.SubItems.Add(treatmentList_amoprhus.TreatmentListId)
                listItem_amoprhus.Tag = treatmentList_amoprhus.TreatmentListId
                AddListItemWithApp(listItem_amoprhus)
            End If
            If dlg.txt_p_cast_lpf.Checked Then
                Dim treatmentList_cast_lpf = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_cast_lpf.Name)
                Dim listItem_cast_lpf = New ListViewItem(treatmentList_cast_lpf.TreatmentListName)
                listItem_cast_lpf.SubItems.Add(treatmentList_cast_lpf.TreatmentTypeName)
                listItem_cast_lpf.SubItems.Add(treatmentList_cast_lpf.TreatmentListPrice.ToString("#,##0.00"))
                listItem_cast_lpf.SubItems.Add(dlg.txt_cast_lpf_result.Text)
                listItem_cast_lpf.SubItems.Add(treatmentList_cast_lpf.TreatmentListId)
                listItem_cast_lpf.Tag = treatmentList_cast_lpf.TreatmentListId
                AddListItemWithApp(listItem_cast_lpf)
            End If
            If dlg.txt_p_crystal_hpf.Checked Then
                Dim treatmentList_crystal_hpf = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_crystal_hpf.Name)
                Dim listItem_crystal_hpf = New ListViewItem(treatmentList_crystal_hpf.TreatmentListName)
                listItem_crystal_hpf.SubItems.Add(treatmentList_crystal_hpf.TreatmentTypeName)
                listItem_crystal_hpf.SubItems.Add(treatmentList_crystal_hpf.TreatmentListPrice.ToString("#,##0.00"))
                listItem_crystal_hpf.SubItems.Add(dlg.txt_crystal_hpf_result.Text)
                listItem_crystal_hpf.SubItems.Add(treatmentList_crystal_hpf.TreatmentListId)
                listItem_crystal_hpf.Tag = treatmentList_crystal_hpf.TreatmentListId
                AddListItemWithApp(listItem_crystal_hpf)
            End If

            If dlg.txt_p_bacteria.Checked Then
                Dim treatmentList_bacteria = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_bacteria.Name)
                Dim listItem_bacteria = New ListViewItem(treatmentList_bacteria.TreatmentListName)
                listItem_bacteria.SubItems.Add(treatmentList_bacteria.TreatmentTypeName)
                listItem_bacteria.SubItems.Add(treatmentList_bacteria.TreatmentListPrice.ToString("#,##0.00"))
                listItem_bacteria.SubItems.Add(dlg.txt_bacteria_result.Text)
                listItem_bacteria.SubItems.Add(treatmentList_bacteria.TreatmentListId)
                listItem_bacteria.Tag = treatmentList_bacteria.TreatmentListId
                AddListItemWithApp(listItem_bacteria)
            End If

            ' This is the last urinalysis block. The four blocks below add pregnancy and the drug
            ' screens with the same column layout.
            If dlg.txt_p_fugus_yeast.Checked Then
                Dim treatmentList_fugus_yeast = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_fugus_yeast.Name)
                Dim listItem_fugus_yeast = New ListViewItem(treatmentList_fugus_yeast.TreatmentListName)
                listItem_fugus_yeast.SubItems.Add(treatmentList_fugus_yeast.TreatmentTypeName)
                listItem_fugus_yeast.SubItems.Add(treatmentList_fugus_yeast.TreatmentListPrice.ToString("#,##0.00"))
                listItem_fugus_yeast.SubItems.Add(dlg.txt_fugus_yeast_result.Text)
                listItem_fugus_yeast.SubItems.Add(treatmentList_fugus_yeast.TreatmentListId)
                listItem_fugus_yeast.Tag = treatmentList_fugus_yeast.TreatmentListId
                AddListItemWithApp(listItem_fugus_yeast)
            End If
            ' This block comes after the urinalysis blocks. Within one OK, a pregnancy row
            ' therefore follows any urinalysis rows added by the same batch.
            If dlg.txt_p_pregnancy_test.Checked Then
                Dim treatmentList_pregnancy_test = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_pregnancy_test.Name)
                Dim listItem_pregnancy_test = New ListViewItem(treatmentList_pregnancy_test.TreatmentListName)
                listItem_pregnancy_test.SubItems.Add(treatmentList_pregnancy_test.TreatmentTypeName)
                listItem_pregnancy_test.SubItems.Add(treatmentList_pregnancy_test.TreatmentListPrice.ToString("#,##0.00"))
                listItem_pregnancy_test.SubItems.Add(dlg.txt_pregnancy_test_result.Text)
                listItem_pregnancy_test.SubItems.Add(treatmentList_pregnancy_test.TreatmentListId)
                listItem_pregnancy_test.Tag = treatmentList_pregnancy_test.TreatmentListId
                AddListItemWithApp(listItem_pregnancy_test)
            End If
            ' The three drug-screen blocks come last, in the same order as their checkboxes:
            ' metamphetamine, thc, morphine.
            If dlg.txt_p_metamphetamine.Checked Then
                Dim treatmentList_metamphetamine = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_metamphetamine.Name)
                Dim listItem_metamphetamine = New ListViewItem(treatmentList_metamphetamine.TreatmentListName)
                listItem_metamphetamine.SubItems.Add(treatmentList_metamphetamine.TreatmentTypeName)
                listItem_metamphetamine.SubItems.Add(treatmentList_metamphetamine.TreatmentListPrice.ToString("#,##0.00"))
                listItem_metamphetamine.SubItems.Add(dlg.txt_metamphetamine_result.Text)
                listItem_metamphetamine.SubItems.Add(treatmentList_metamphetamine.TreatmentListId)
                listItem_metamphetamine.Tag = treatmentList_metamphetamine.TreatmentListId
                AddListItemWithApp(listItem_metamphetamine)
            End If

            If dlg.txt_p_thc.Checked Then

                ' The lookup is keyed on the exact string "txt_p_thc", the Name of the thc
                ' checkbox, which is also the slug the load loop matched.
                Dim treatmentList_thc = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_thc.Name)
                Dim listItem_thc = New ListViewItem(treatmentList_thc.TreatmentListName)
                listItem_thc.SubItems.Add(treatmentList_thc.TreatmentTypeName)
                listItem_thc.SubItems.Add(treatmentList_thc.TreatmentListPrice.ToString("#,##0.00"))
                listItem_thc.SubItems.Add(dlg.txt_thc_result.Text)
                listItem_thc.SubItems.Add(treatmentList_thc.TreatmentListId)
                listItem_thc.Tag = treatmentList_thc.TreatmentListId
                AddListItemWithApp(listItem_thc)
            End If
            If dlg.txt_p_morphine.Checked Then
                ' This is the final block. Once it runs, every ticked test has been passed to
                ' AddListItemWithApp in the fixed order from color to morphine.
                Dim treatmentList_p_morphine = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_morphine.Name)
                Dim listItem_p_morphine = New ListViewItem(treatmentList_p_morphine.TreatmentListName)
                listItem_p_morphine.SubItems.Add(treatmentList_p_morphine.TreatmentTypeName)
                listItem_p_morphine.SubItems.Add(treatmentList_p_morphine.TreatmentListPrice.ToString("#,##0.00"))
                listItem_p_morphine.SubItems.Add(dlg.txt_morphine_result.Text)
                listItem_p_morphine.SubItems.Add(treatmentList_p_morphine.TreatmentListId)
                listItem_p_morphine.Tag = treatmentList_p_morphine.TreatmentListId
                ' This handler makes no TotalPrice call after the batch, unlike btnOrange_Click in
                ' the same class. Any total shown after this OK depends on what AddListItemWithApp
                ' updates.
                AddListItemWithApp(listItem_p_morphine)
            End If
        End If
        ' Every value the list needs was copied into the ListViewItems as text, with the id in
        ' Tag, before this point. Once the dialog is disposed, no added row depends on its
        ' controls.
        dlg.Dispose()
    End Sub

End Class
