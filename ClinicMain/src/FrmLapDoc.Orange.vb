' Handles one button on the lab document form. It opens a modal dialog of 21 laboratory items,
' pre-fills it from rows stored for the current treatment, and on OK turns each checked item into
' a list row priced from the treatment catalog. Each item has a check control (the txt_p_* names,
' which expose Checked) and a result text box (the *_result names). The control's Name is the
' shared key. It is matched against the stored Slug_name when loading and passed to
' GetTreatmentListWithSlug when adding. The handler reads m_nCurrentTreatmentId and ends by
' calling TotalPrice so the total reflects the newly added rows.
Imports Clinic.Data
Imports Clinic.BLL

Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

#Region "   Event handler related to Disease Laboratory   +++++++++++++++++++++++++++++++++++++++++++++++"

  ''' <summary>
  ''' Runs the whole load, show and collect cycle in one pass. Nothing is kept on the form between
  ''' clicks except what AddListItem and TotalPrice record.
  ''' </summary>
  Private Sub btnOrange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOrange.Click
    ' Using disposes the dialog at End Using, so every read of its controls, including those after
    ' ShowDialog returns, stays inside this block.
    Using frmDlgShowOrange As New DlgShowDiseaseOrange
    ' Every control starts disabled, so a result box is editable only if the stored rows below
    ' re-enable it. Nothing in this handler re-enables chkAll.
    frmDlgShowOrange.chkAll.Enabled = False
    ' The 21 result boxes are disabled one by one here. A new item needs its own line here, a load
    ' branch and an add branch further down.
    frmDlgShowOrange.txt_color_result.Enabled = False
    frmDlgShowOrange.txt_appearance_result.Enabled = False
    frmDlgShowOrange.txt_specific_gravity_result.Enabled = False
    frmDlgShowOrange.txt_ph_result.Enabled = False
    frmDlgShowOrange.txt_protein_result.Enabled = False
    frmDlgShowOrange.txt_sugar_result.Enabled = False
    frmDlgShowOrange.txt_wbc_hpf_result.Enabled = False
    frmDlgShowOrange.txt_rbc_hpf_result.Enabled = False
    frmDlgShowOrange.txt_squarmous_result.Enabled = False
    frmDlgShowOrange.txt_renal_epithelial_result.Enabled = False
    frmDlgShowOrange.txt_bladder_epithelial_result.Enabled = False
    frmDlgShowOrange.txt_mucous_result.Enabled = False
    frmDlgShowOrange.txt_amoprhus_result.Enabled = False
    frmDlgShowOrange.txt_cast_lpf_result.Enabled = False
    frmDlgShowOrange.txt_crystal_hpf_result.Enabled = False
    frmDlgShowOrange.txt_bacteria_result.Enabled = False
    frmDlgShowOrange.txt_fugus_yeast_result.Enabled = False
    frmDlgShowOrange.txt_pregnancy_test_result.Enabled = False
    frmDlgShowOrange.txt_metamphetamine_result.Enabled = False
    frmDlgShowOrange.txt_thc_result.Enabled = False
    frmDlgShowOrange.txt_morphine_result.Enabled = False

    ' The check controls are disabled as well. This handler sets their Checked state only from
    ' stored rows and never enables them, so their state cannot be changed through this handler.
    frmDlgShowOrange.txt_p_color.Enabled = False
    frmDlgShowOrange.txt_p_appearance.Enabled = False
    frmDlgShowOrange.txt_p_specific_gravity.Enabled = False
    frmDlgShowOrange.txt_p_ph.Enabled = False
    frmDlgShowOrange.txt_p_protein.Enabled = False
    frmDlgShowOrange.txt_p_sugar.Enabled = False
    frmDlgShowOrange.txt_p_wbc_hpf.Enabled = False
    frmDlgShowOrange.txt_p_rbc_hpf.Enabled = False
    frmDlgShowOrange.txt_p_squarmous.Enabled = False
    frmDlgShowOrange.txt_p_renal_epithelial.Enabled = False
    frmDlgShowOrange.txt_p_bladder_epithelial.Enabled = False
    frmDlgShowOrange.txt_p_mucous.Enabled = False
    frmDlgShowOrange.txt_p_amoprhus.Enabled = False
    frmDlgShowOrange.txt_p_cast_lpf.Enabled = False
    frmDlgShowOrange.txt_p_crystal_hpf.Enabled = False
    frmDlgShowOrange.txt_p_bacteria.Enabled = False
    frmDlgShowOrange.txt_p_fugus_yeast.Enabled = False
    frmDlgShowOrange.txt_p_pregnancy_test.Enabled = False
    frmDlgShowOrange.txt_p_metamphetamine.Enabled = False
    frmDlgShowOrange.txt_p_thc.Enabled = False
    frmDlgShowOrange.txt_p_morphine.Enabled = False
    ' Stored rows for the current treatment are read from the first table of the returned DataSet.
    ' Each row must carry a Slug_name and a Results column, which are read as strings.
    Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)
    ' With no stored rows every item stays unchecked and every result box stays disabled. The
    ' dialog then shows an empty, read-only selection.
    If ds.Tables(0).Rows.Count > 0 Then
      ' Rows are visited in the order the DataSet returns them. This matters only when two rows
      ' share a slug, because the later row's Results then overwrites the earlier one in the
      ' result box.
      For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
        ' The stored slug is compared against literal control names, so the stored value must
        ' equal the designer Name of the check control exactly.
        Dim item_name As String = ds.Tables(0).Rows(i)("Slug_name")
        ' The Results text is copied straight into the paired result box without any parsing or
        ' validation.
        Dim results As String = ds.Tables(0).Rows(i)("Results")
        ' These are independent If blocks, not ElseIf, so each row is tested against all 21 names.
        ' A slug matching none of them is ignored without error. For example, a row with Slug_name
        ' "txt_p_color" and Results "Yellow" checks txt_p_color, puts "Yellow" in txt_color_result
        ' and enables that box.
        If item_name = "txt_p_color" Then
          frmDlgShowOrange.txt_p_color.Checked = True
          ' Text is set before Enabled, but both happen before the dialog is shown, so the order
          ' has no visible effect.
          frmDlgShowOrange.txt_color_result.Text = results
          frmDlgShowOrange.txt_color_result.Enabled = True
        End If
        If item_name = "txt_p_appearance" Then
          frmDlgShowOrange.txt_p_appearance.Checked = True
          frmDlgShowOrange.txt_appearance_result.Text = results
          frmDlgShowOrange.txt_appearance_result.Enabled = True
        End If
        If item_name = "txt_p_specific_gravity" Then
          frmDlgShowOrange.txt_p_specific_gravity.Checked = True
          frmDlgShowOrange.txt_specific_gravity_result.Text = results
          frmDlgShowOrange.txt_specific_gravity_result.Enabled = True
        End If
        ' Example: a row with Slug_name "txt_p_ph" and Results "6.0" checks txt_p_ph and shows
        ' "6.0" in the now-editable txt_ph_result.
        If item_name = "txt_p_ph" Then
          frmDlgShowOrange.txt_p_ph.Checked = True
          frmDlgShowOrange.txt_ph_result.Text = results
          frmDlgShowOrange.txt_ph_result.Enabled = True
        End If
        If item_name = "txt_p_protein" Then
          frmDlgShowOrange.txt_p_protein.Checked = True
          frmDlgShowOrange.txt_protein_result.Text = results
          frmDlgShowOrange.txt_protein_result.Enabled = True
        End If
        If item_name = "txt_p_sugar" Then
          frmDlgShowOrange.txt_p_sugar.Checked = True
          frmDlgShowOrange.txt_sugar_result.Text = results
          frmDlgShowOrange.txt_sugar_result.Enabled = True
        End If
        If item_name = "txt_p_wbc_hpf" Then
          frmDlgShowOrange.txt_p_wbc_hpf.Checked = True
          frmDlgShowOrange.txt_wbc_hpf_result.Text = results
          frmDlgShowOrange.txt_wbc_hpf_result.Enabled = True
        End If
        If item_name = "txt_p_rbc_hpf" Then
          frmDlgShowOrange.txt_p_rbc_hpf.Checked = True
          frmDlgShowOrange.txt_rbc_hpf_result.Text = results
          frmDlgShowOrange.txt_rbc_hpf_result.Enabled = True
        End If
        ' The spelling "squarmous" is part of the key. The stored slug and the control Name must
        ' both use it as written, or this item never loads.
        If item_name = "txt_p_squarmous" Then
          frmDlgShowOrange.txt_p_squarmous.Checked = True
          frmDlgShowOrange.txt_squarmous_result.Text = results
          frmDlgShowOrange.txt_squarmous_result.Enabled = True
        End If
        If item_name = "txt_p_renal_epithelial" Then
          frmDlgShowOrange.txt_p_renal_epithelial.Checked = True
          frmDlgShowOrange.txt_renal_epithelial_result.Text = results
          frmDlgShowOrange.txt_renal_epithelial_result.Enabled = True
        End If
        If item_name = "txt_p_bladder_epithelial" Then
          frmDlgShowOrange.txt_p_bladder_epithelial.Checked = True
          frmDlgShowOrange.txt_bladder_epithelial_result.Text = results
          frmDlgShowOrange.txt_bladder_epithelial_result.Enabled = True
        End If
        If item_name = "txt_p_mucous" Then
          frmDlgShowOrange.txt_p_mucous.Checked = True
          frmDlgShowOrange.txt_mucous_result.Text = results
          frmDlgShowOrange.txt_mucous_result.Enabled = True
        End If
        ' "amoprhus" likewise must match the stored slug character for character.
        If item_name = "txt_p_amoprhus" Then
          frmDlgShowOrange.txt_p_amoprhus.Checked = True
          frmDlgShowOrange.txt_amoprhus_result.Text = results
          frmDlgShowOrange.txt_amoprhus_result.Enabled = True
        End If
        If item_name = "txt_p_cast_lpf" Then
          frmDlgShowOrange.txt_p_cast_lpf.Checked = True
          frmDlgShowOrange.txt_cast_lpf_result.Text = results
          frmDlgShowOrange.txt_cast_lpf_result.Enabled = True
        End If
        If item_name = "txt_p_crystal_hpf" Then
          frmDlgShowOrange.txt_p_crystal_hpf.Checked = True
          frmDlgShowOrange.txt_crystal_hpf_result.Text = results
          frmDlgShowOrange.txt_crystal_hpf_result.Enabled = True
        End If
        If item_name = "txt_p_bacteria" Then
          frmDlgShowOrange.txt_p_bacteria.Checked = True
          frmDlgShowOrange.txt_bacteria_result.Text = results
          frmDlgShowOrange.txt_bacteria_result.Enabled = True
        End If
        ' "fugus_yeast" is matched as written, like the other keys.
        If item_name = "txt_p_fugus_yeast" Then
          frmDlgShowOrange.txt_p_fugus_yeast.Checked = True
          frmDlgShowOrange.txt_fugus_yeast_result.Text = results
          frmDlgShowOrange.txt_fugus_yeast_result.Enabled = True
        End If
        If item_name = "txt_p_pregnancy_test" Then
          frmDlgShowOrange.txt_p_pregnancy_test.Checked = True
          frmDlgShowOrange.txt_pregnancy_test_result.Text = results
          frmDlgShowOrange.txt_pregnancy_test_result.Enabled = True
        End If
        ' Items from here to the end of the loop follow the same pattern as the first block:
        ' check, copy result, enable the box.
        If item_name = "txt_p_metamphetamine" Then
          frmDlgShowOrange.txt_p_metamphetamine.Checked = True
          frmDlgShowOrange.txt_metamphetamine_result.Text = results
          frmDlgShowOrange.txt_metamphetamine_result.Enabled = True
        End If
        If item_name = "txt_p_thc" Then
          frmDlgShowOrange.txt_p_thc.Checked = True
          frmDlgShowOrange.txt_thc_result.Text = results
          frmDlgShowOrange.txt_thc_result.Enabled = True
        End If
        ' Last item in the load sequence. Any slug beyond these 21 names reaches no branch.
        If item_name = "txt_p_morphine" Then
          frmDlgShowOrange.txt_p_morphine.Checked = True
          frmDlgShowOrange.txt_morphine_result.Text = results
          frmDlgShowOrange.txt_morphine_result.Enabled = True
        End If
      Next
    End If
    ' ShowDialog(Me) blocks until the dialog closes, with this form as owner. Only an OK result
    ' adds rows. Any other result leaves the list and the total untouched.
    If (frmDlgShowOrange.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
      ' The add blocks run in a fixed order, so rows are appended in this order (color first,
      ' morphine last) whatever order the stored rows had.
      If frmDlgShowOrange.txt_p_color.Checked = True Then
        ' The catalog entry is fetched by the check control's Name, the same string used as
        ' Slug_name when loading. Renaming a control in the designer therefore breaks both the
        ' pre-fill and this lookup for that item.
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_color.Name)
        ' The row's first column is the catalog name, followed by four sub-items in a fixed order:
        ' type name, formatted price, result text, and id.
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        ' The price is formatted with grouping and two decimals, so 1234.5 shows as "1,234.50" and
        ' 0 as "0.00". Separators follow the current culture.
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        ' The result column takes whatever is in the result box at close time, which may be empty
        ' for a checked item.
        item.SubItems.Add(frmDlgShowOrange.txt_color_result.Text)
        ' The catalog id is shown as the last visible column as well as being stored in Tag below.
        item.SubItems.Add(ltwtype.TreatmentListId)
        ' Tag keeps the id on the item itself, separate from its displayed text.
        item.Tag = ltwtype.TreatmentListId
        ' Each checked item produces one AddListItem call, so three checked items mean three
        ' calls. Whatever handling of repeated ids exists belongs to AddListItem, not to this
        ' handler.
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_appearance.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_appearance.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_appearance_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' Specific gravity follows the same build pattern as color, with only the control pair
      ' changed.
      If frmDlgShowOrange.txt_p_specific_gravity.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_specific_gravity.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_specific_gravity_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_ph.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_ph.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_ph_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_protein.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_protein.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_protein_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_sugar.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_sugar.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_sugar_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' From here on each block differs only in the check control used as lookup key and the
      ' result box copied into column four.
      If frmDlgShowOrange.txt_p_wbc_hpf.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_wbc_hpf.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_wbc_hpf_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_rbc_hpf.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_rbc_hpf.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_rbc_hpf_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_squarmous.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_squarmous.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_squarmous_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' The lookup key and the result box must belong to the same item. Pairing them wrongly would
      ' price one test and show another's result.
      If frmDlgShowOrange.txt_p_renal_epithelial.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_renal_epithelial.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_renal_epithelial_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_bladder_epithelial.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_bladder_epithelial.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_bladder_epithelial_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_mucous.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_mucous.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_mucous_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_amoprhus.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_amoprhus.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_amoprhus_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' Cast and crystal items follow the same pattern, each making its own catalog lookup.
      If frmDlgShowOrange.txt_p_cast_lpf.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_cast_lpf.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_cast_lpf_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_crystal_hpf.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_crystal_hpf.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_crystal_hpf_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_bacteria.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_bacteria.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_bacteria_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_fugus_yeast.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_fugus_yeast.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_fugus_yeast_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' Each checked item makes a separate catalog lookup, so the number of lookups equals the
      ' number of checked items.
      If frmDlgShowOrange.txt_p_pregnancy_test.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_pregnancy_test.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_pregnancy_test_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' Same build as above. The lookup uses the control Name as written, including its spelling.
      If frmDlgShowOrange.txt_p_metamphetamine.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_metamphetamine.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_metamphetamine_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      If frmDlgShowOrange.txt_p_thc.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_thc.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_thc_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If
      ' Last add block, so when checked its row is always appended after every other item added in
      ' this pass.
      If frmDlgShowOrange.txt_p_morphine.Checked = True Then
        Dim ltwtype As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(frmDlgShowOrange.txt_p_morphine.Name)
        Dim item As New ListViewItem(ltwtype.TreatmentListName)
        item.SubItems.Add(ltwtype.TreatmentTypeName)
        item.SubItems.Add(ltwtype.TreatmentListPrice.ToString("#,##0.00"))
        item.SubItems.Add(frmDlgShowOrange.txt_morphine_result.Text)
        item.SubItems.Add(ltwtype.TreatmentListId)
        item.Tag = ltwtype.TreatmentListId
        AddListItem(item)
      End If

      ' The total is recomputed once, after all rows from this dialog have been added. It is not
      ' recomputed when the dialog is cancelled, since nothing was added.
      TotalPrice()
    End If
    End Using
  End Sub
#End Region

End Class
