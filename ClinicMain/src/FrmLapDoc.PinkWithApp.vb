' Lets a user review and edit laboratory results already recorded for the current treatment, then
' save them. The click handler opens the dialog, locks it, and fills it from the stored rows for
' m_nCurrentTreatmentIdWithApp, where each row's Slug_name matches the Name of one dialog check
' box. If the user confirms, each ticked test is looked up again by that Name and becomes a
' ListViewItem, which AddListItemWithApp places on the form. The update handler checks that a
' treatment id is set and that the list has rows, calls UpdateDataWithApp, and treats the id
' dropping back to zero as the sign that the save worked.
Imports System.Linq
Imports System.Data.Sql
Imports System.Data.SqlClient

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.Styles
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.Enumerations

Imports Clinic.Data
Imports Clinic.BLL
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three phases: lock every control, unlock and fill only the tests found in storage,
    ''' then turn the confirmed ticks into list rows. Reading the dialog's values must finish inside
    ''' the Using block, because the dialog is disposed once the block ends.
    ''' </summary>
    Private Sub btnPinkWithApp_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPinkWithApp.Click
		' The Using block disposes the dialog whether the user confirms, cancels or an exception
		' is thrown while it is filled or read.
		Using dlg As New DlgShowDiseasePink
		' Disables the control named chkAll in the same way as the individual tests, so that it is
		' locked too.
		dlg.chkAll.Enabled = False
		' Each result box starts disabled. Only the boxes whose test appears in the stored rows
		' are enabled again by the loop below, so a test with nothing on record cannot receive a
		' result here.
		dlg.txt_hemoglobin_result.Enabled = False
		dlg.txt_hematocrit_result.Enabled = False
		dlg.txt_wbc_result.Enabled = False
		dlg.txt_rbc_result.Enabled = False
		dlg.txt_neutrophil_result.Enabled = False
		dlg.txt_lymphocyte_result.Enabled = False
		dlg.txt_monocyte_result.Enabled = False
		dlg.txt_eosinophil_result.Enabled = False
		dlg.txt_basophil_result.Enabled = False
		dlg.txt_platelet_count_result.Enabled = False
		dlg.txt_mcv_result.Enabled = False
		dlg.txt_mch_result.Enabled = False
		dlg.txt_mchc_result.Enabled = False
		dlg.txt_rdw_result.Enabled = False
		dlg.txt_rbc_morphology_result.Enabled = False
		dlg.txt_malaria_result.Enabled = False
		dlg.txt_pt_result.Enabled = False
		dlg.txt_ptt_result.Enabled = False
		dlg.txt_inr_result.Enabled = False
		dlg.txt_abo_result.Enabled = False
		dlg.txt_rh_result.Enabled = False
		dlg.txt_ers_result.Enabled = False
		
		' Each test check box is also disabled, and this handler never enables them again. A box
		' ticked by the loop therefore shows as selected but stays locked, so the set of tests is
		' fixed by what is already stored and only the result text can change.
		dlg.txt_p_hemoglobin.Enabled = False
		dlg.txt_p_hematocrit.Enabled = False
		dlg.txt_p_wbc.Enabled = False
		dlg.txt_p_rbc.Enabled = False
		dlg.txt_p_neutrophil.Enabled = False
		dlg.txt_p_lymphocyte.Enabled = False
		dlg.txt_p_monocyte.Enabled = False
		dlg.txt_p_eosinophil.Enabled = False
		dlg.txt_p_basophil.Enabled = False
		dlg.txt_p_platelet_count.Enabled = False
		dlg.txt_p_mcv.Enabled = False
		dlg.txt_p_mch.Enabled = False
		dlg.txt_p_mchc.Enabled = False
		dlg.txt_p_rdw.Enabled = False
		dlg.txt_p_rbc_morphology.Enabled = False
		dlg.txt_p_malaria.Enabled = False
		dlg.txt_p_pt.Enabled = False
		dlg.txt_p_ptt.Enabled = False
		dlg.txt_p_inr.Enabled = False
		dlg.txt_p_abo.Enabled = False
		dlg.txt_p_rh.Enabled = False
		dlg.txt_p_ers.Enabled = False

		
		' Loads the stored test rows for the currently selected treatment. The code reads only the
		' first table and expects the columns Slug_name and Results. If that dataset has no table,
		' Tables(0) throws before the dialog is shown.
		Dim dtTreatments = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentIdWithApp)

		' With zero rows the dialog still opens, but every control is disabled and nothing is
		' ticked. Confirming it then adds no rows to the list.
		If dtTreatments.Tables(0).Rows.Count > 0 Then
			' Row index for the loop. Structure is a reserved word in Visual Basic, so the name
			' must be written in square brackets to be used as a variable.
			Dim [Structure] As Integer = 0
			Dim n_results_check As String
			Dim str_Slug_Name As String

			' Visits rows 0 through Count - 1 in order. For example, with 3 rows the index takes
			' the values 0, 1 and 2, and the loop stops when it reaches 3.
			While [Structure] <= dtTreatments.Tables(0).Rows.Count - 1
				' The stored slug is the literal Name of a dialog check box, such as "txt_p_wbc".
				' The equality tests below compare it exactly, so it must match the control name
				' in every character, including case.
				str_Slug_Name = dtTreatments.Tables(0).Rows([Structure]).Item("Slug_name")
				' Results is assigned to a String through an implicit conversion. A DBNull in this
				' column cannot be converted to a string and throws, so every stored row is
				' expected to carry some text, even if it is empty.
				n_results_check = dtTreatments.Tables(0).Rows([Structure]).Item("Results")

				' Each block handles one test in the same way: tick its check box, copy the stored
				' result into its result box, and enable that box. For example, a row with
				' Slug_name "txt_p_wbc" and Results "5.2" ticks txt_p_wbc and puts "5.2" into
				' txt_wbc_result. A slug that matches none of the blocks leaves the dialog
				' unchanged. If two rows share a slug, the later row's result replaces the earlier
				' one.
				If str_Slug_Name = "txt_p_hemoglobin" Then
					dlg.txt_p_hemoglobin.Checked = True
					dlg.txt_hemoglobin_result.Text = n_results_check
					dlg.txt_hemoglobin_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_hematocrit" Then
					dlg.txt_p_hematocrit.Checked = True
					dlg.txt_hematocrit_result.Text = n_results_check
					dlg.txt_hematocrit_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_wbc" Then
					dlg.txt_p_wbc.Checked = True
					dlg.txt_wbc_result.Text = n_results_check
					dlg.txt_wbc_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_rbc" Then
					dlg.txt_p_rbc.Checked = True
					dlg.txt_rbc_result.Text = n_results_check
					dlg.txt_rbc_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_neutrophil" Then
					dlg.txt_p_neutrophil.Checked = True
					dlg.txt_neutrophil_result.Text = n_results_check
					dlg.txt_neutrophil_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_lymphocyte" Then
					dlg.txt_p_lymphocyte.Checked = True
					dlg.txt_lymphocyte_result.Text = n_results_check
					dlg.txt_lymphocyte_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_monocyte" Then
					dlg.txt_p_monocyte.Checked = True
					dlg.txt_monocyte_result.Text = n_results_check
					dlg.txt_monocyte_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_eosinophil" Then
					dlg.txt_p_eosinophil.Checked = True
					dlg.txt_eosinophil_result.Text = n_results_check
					dlg.txt_eosinophil_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_basophil" Then
					dlg.txt_p_basophil.Checked = True
					dlg.txt_basophil_result.Text = n_results_check
					dlg.txt_basophil_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_platelet_count" Then
					dlg.txt_p_platelet_count.Checked = True
					dlg.txt_platelet_count_result.Text = n_results_check
					dlg.txt_platelet_count_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_mcv" Then
					dlg.txt_p_mcv.Checked = True
					dlg.txt_mcv_result.Text = n_results_check
					dlg.txt_mcv_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_mch" Then
					dlg.txt_p_mch.Checked = True
					dlg.txt_mch_result.Text = n_results_check
					dlg.txt_mch_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_mchc" Then
					dlg.txt_p_mchc.Checked = True
					dlg.txt_mchc_result.Text = n_results_check
					dlg.txt_mchc_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_rdw" Then
					dlg.txt_p_rdw.Checked = True
					dlg.txt_rdw_result.Text = n_results_check
					dlg.txt_rdw_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_rbc_morphology" Then
					dlg.txt_p_rbc_morphology.Checked = True
					dlg.txt_rbc_morphology_result.Text = n_results_check
					dlg.txt_rbc_morphology_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_malaria" Then
					dlg.txt_p_malaria.Checked = True
					dlg.txt_malaria_result.Text = n_results_check
					dlg.txt_malaria_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_pt" Then
					dlg.txt_p_pt.Checked = True
					dlg.txt_pt_result.Text = n_results_check
					dlg.txt_pt_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_ptt" Then
					dlg.txt_p_ptt.Checked = True
					dlg.txt_ptt_result.Text = n_results_check
					dlg.txt_ptt_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_inr" Then
					dlg.txt_p_inr.Checked = True
					dlg.txt_inr_result.Text = n_results_check
					dlg.txt_inr_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_abo" Then
					dlg.txt_p_abo.Checked = True
					dlg.txt_abo_result.Text = n_results_check
					dlg.txt_abo_result.Enabled = True
				End If

				If str_Slug_Name = "txt_p_rh" Then
					dlg.txt_p_rh.Checked = True
					dlg.txt_rh_result.Text = n_results_check
					dlg.txt_rh_result.Enabled = True
				End If

				' This is the last slug the loop recognises. A test stored under any other slug is
				' loaded but never shown, so it also cannot be re-added when the dialog is
				' confirmed.
				If str_Slug_Name = "txt_p_ers" Then
					dlg.txt_p_ers.Checked = True
					dlg.txt_ers_result.Text = n_results_check
					dlg.txt_ers_result.Enabled = True
				End If
				' Moves to the next row. The While condition does not advance the index by itself,
				' so without this increment the loop would never end.
				[Structure] += 1
			End While
		End If

		' Only OK builds list rows. On any other result the form's list is left as it was, and the
		' dialog is simply disposed.
		If dlg.ShowDialog(Me) = DialogResult.OK Then
			' The blocks that follow run in a fixed test order, so rows reach AddListItemWithApp
			' in that order rather than in the order the stored rows came from the database.
			If dlg.txt_p_hemoglobin.Checked Then
				' Looks up the price-list entry using the check box's own Name as the slug, the
				' same key that matched the stored rows. The members of newTreatment are used
				' directly, so every ticked test needs a matching entry; a missing one would fail
				' here.
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hemoglobin.Name)
				' The column layout is shared by every test block: the entry's name, its type
				' name, the formatted price, the result text, and the id as text. Any code that
				' reads these rows by position depends on this order.
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				' The "#,##0.00" format groups thousands and always shows two decimals. For
				' example, a price of 1250 becomes "1,250.00" and 80.5 becomes "80.50", with the
				' separators taken from the current culture.
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				' The result is taken from the dialog's result box, so any edit the user made
				' while the dialog was open is what gets carried into the list row.
				item.SubItems.Add(dlg.txt_hemoglobin_result.Text) 'Add item
        ' The id is stored as visible text in the last column, while Tag below keeps the same id
        ' as a value rather than as text.
        item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				' Tag holds the TreatmentListId as a value, so code working with the row can get
				' the id without parsing any of the column text.
				item.Tag = newTreatment.TreatmentListId
				' Every ticked test ends with this call. It is the only way the finished rows
				' reach the form, and it runs once for each ticked box.
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_hematocrit.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hematocrit.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_hematocrit_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_wbc.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_wbc.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_wbc_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_rbc.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_rbc_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_neutrophil.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_neutrophil.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_neutrophil_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_lymphocyte.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_lymphocyte.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_lymphocyte_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_monocyte.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_monocyte.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_monocyte_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If


			If dlg.txt_p_eosinophil.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_eosinophil.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_eosinophil_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If


			If dlg.txt_p_basophil.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_basophil.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_basophil_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_platelet_count.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_platelet_count.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_platelet_count_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_mcv.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mcv.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_mcv_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If


			If dlg.txt_p_mch.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mch.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_mch_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If
			' Works like the earlier blocks, but reads the MCHC check box and its result box,
			' which is txt_mchc_result.
			If dlg.txt_p_mchc.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mchc.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_mchc_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If


			If dlg.txt_p_rdw.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rdw.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_rdw_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_rbc_morphology.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc_morphology.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_rbc_morphology_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_malaria.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_malaria.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_malaria_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_pt.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_pt.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_pt_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_ptt.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ptt.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_ptt_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_inr.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_inr.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_inr_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_abo.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_abo.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_abo_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			If dlg.txt_p_rh.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rh.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_rh_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If

			' This is the last test block, for ERS. Once it finishes, the End Using that follows
			' disposes the dialog.
			If dlg.txt_p_ers.Checked Then
				Dim newTreatment = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ers.Name)
				Dim item As ListViewItem = New ListViewItem(newTreatment.TreatmentListName) 'Create ListviewItem
				item.SubItems.Add(newTreatment.TreatmentTypeName) 'Add item
				item.SubItems.Add(newTreatment.TreatmentListPrice.ToString("#,##0.00")) 'Add item
				item.SubItems.Add(dlg.txt_ers_result.Text) 'Add item
				item.SubItems.Add(CStr(newTreatment.TreatmentListId)) 'Add item
				item.Tag = newTreatment.TreatmentListId
				AddListItemWithApp(item)
			End If
		End If
		End Using
	End Sub

	''' <summary>
	''' Saves the edited results. There are two guards, and both must pass before anything is
	''' written: a treatment id must be set and the list must have at least one row.
	''' </summary>
	Private Sub btnUpdateResultApp_Click(sender As System.Object, e As EventArgs) Handles btnUpdateResultApp.Click
		' An id of zero or below means no treatment has been loaded. In that case no save is
		' attempted, and the outer Else shows an error message instead.
		If m_nCurrentTreatmentIdWithApp > 0 Then
			' An empty list would give the save nothing to write, so an error message is shown
			' instead and nothing is saved.
			If Me.ListViewStatusAppItem.Items.Count > 0 Then
				' The save is judged by the id that UpdateDataWithApp leaves behind, not by any
				' value it returns. If the id is still above zero afterwards, the handler stops
				' without showing a message or clearing the form.
				UpdateDataWithApp()
				' The id is reset to 0 only by a save; after "please enter the results" it stays.
				If m_nCurrentTreatmentIdWithApp > 0 Then Return

				' This is reached only after the id has dropped to zero or below, and it shows an
				' information message to confirm the save.
				MessageBox.Show("แก้ไขข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

				' Clearing runs after the message box, so the form is reset only once the user has
				' closed the confirmation.
				ClearData()
			Else
				' This branch handles a treatment that is set but has an empty list. The error
				' message is shown and the form's state is left unchanged.
				MessageBox.Show("กรุณาเลือกรายตรวจก่อนการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)

			End If
		Else
			' This branch handles a missing treatment id. The error message is shown and the list
			' contents are not touched.
			MessageBox.Show("กรุณาเลือกรายชื่อลูกค้าก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If
	End Sub
End Class
