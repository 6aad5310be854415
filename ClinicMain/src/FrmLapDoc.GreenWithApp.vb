' Handles one button on FrmLapDoc that opens a modal dialog of 21 laboratory tests, each a check
' control paired with a result text box, and turns the confirmed choices into list rows. Before
' showing the dialog it disables the select-all control and all 42 paired controls. It then reads
' the rows stored for the treatment id in m_nCurrentTreatmentIdWithApp, and for each row whose
' Slug_name equals a check control's name it ticks that control, copies the stored result into the
' partner box and re-enables the box. Only when the dialog closes with OK does it walk the check
' controls in a fixed order. It looks up each ticked one by its control Name through
' DataAccess.GetTreatmentListWithSlug and builds a five-column ListViewItem that it passes to
' AddListItemWithApp.
Imports Clinic.BLL
Imports Clinic.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form
#Region "Variaties"
#End Region
#Region "Overrides"
#End Region
#Region "Constructors"
#End Region
#Region "IO Functions"
#End Region
#Region "Business Functions"
    ''' <summary>
    ''' The data read, the modal dialog and every lookup after OK run one after another on the
    ''' click, so this form waits until the dialog closes. Cancelling or closing the dialog any
    ''' other way than OK adds no rows.
    ''' </summary>
    Private Sub btnGreenWithApp_Click(sender As System.Object, e As System.EventArgs) Handles btnGreenWithApp.Click
        ' A new dialog is built on every click, so no ticks or result text carry over from an
        ' earlier click. Using disposes it when the handler leaves, including when a data call
        ' throws, which is why every read of its controls has to stay above End Using.
        Using objDlgShowDiseaseGreen As New DlgShowDiseaseGreen
        ' Nothing in this method turns the select-all control back on, so it stays disabled for as
        ' long as this dialog instance lives.
        objDlgShowDiseaseGreen.chkAll.Enabled = False

        ' All result boxes start disabled, and the loop below enables only those whose test has a
        ' stored row, so a box still disabled at display time had no matching row. Adding a test
        ' means adding its box here, its check control below, its match block in the loop and its
        ' block after OK, all with the same naming pair.
        objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Enabled = False
        objDlgShowDiseaseGreen.txt_syphilis_result.Enabled = False
        objDlgShowDiseaseGreen.txt_anti_hiv_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hbs_ag_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hbs_ab_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hbc_ab_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hbe_ag_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hbe_ab_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hav_ab_result.Enabled = False
        objDlgShowDiseaseGreen.txt_hcv_ab_result.Enabled = False
        objDlgShowDiseaseGreen.txt_rhumatoid_factor_result.Enabled = False
        objDlgShowDiseaseGreen.txt_ca_125_result.Enabled = False
        objDlgShowDiseaseGreen.txt_t3_result.Enabled = False
        objDlgShowDiseaseGreen.txt_t4_result.Enabled = False
        objDlgShowDiseaseGreen.txt_ft3_result.Enabled = False
        objDlgShowDiseaseGreen.txt_ft4_result.Enabled = False
        objDlgShowDiseaseGreen.txt_tsh_result.Enabled = False
        objDlgShowDiseaseGreen.txt_afp_result.Enabled = False
        objDlgShowDiseaseGreen.txt_cea_result.Enabled = False
        objDlgShowDiseaseGreen.txt_psa_result.Enabled = False
        objDlgShowDiseaseGreen.txt_gamma_gt_result.Enabled = False

        ' The check controls are disabled as well, and the loop below only sets Checked on them,
        ' never Enabled. Within this method the ticks therefore come from the stored rows alone,
        ' and the result boxes are what the user can change.
        objDlgShowDiseaseGreen.txt_p_vdrl_rpr.Enabled = False
        objDlgShowDiseaseGreen.txt_p_syphilis.Enabled = False
        objDlgShowDiseaseGreen.txt_p_anti_hiv.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hbs_ag.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hbs_ab.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hbc_ab.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hbe_ag.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hbe_ab.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hav_ab.Enabled = False
        objDlgShowDiseaseGreen.txt_p_hcv_ab.Enabled = False
        objDlgShowDiseaseGreen.txt_p_rhumatoid_factor.Enabled = False
        objDlgShowDiseaseGreen.txt_p_ca_125.Enabled = False
        objDlgShowDiseaseGreen.txt_p_t3.Enabled = False
        objDlgShowDiseaseGreen.txt_p_t4.Enabled = False
        objDlgShowDiseaseGreen.txt_p_ft3.Enabled = False
        objDlgShowDiseaseGreen.txt_p_ft4.Enabled = False
        objDlgShowDiseaseGreen.txt_p_tsh.Enabled = False
        objDlgShowDiseaseGreen.txt_p_afp.Enabled = False
        objDlgShowDiseaseGreen.txt_p_cea.Enabled = False
        objDlgShowDiseaseGreen.txt_p_psa.Enabled = False
        objDlgShowDiseaseGreen.txt_p_gamma_gt.Enabled = False

        Dim objDs As DataSet
        ' Loads the stored rows for the current treatment id. The loop reads table 0 and its
        ' Slug_name and Results columns, so the returned set needs at least one table holding both
        ' columns.
        objDs = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentIdWithApp)

        ' With zero rows the loop is skipped and the dialog opens with every box unticked and
        ' every result box disabled. In that case no box is ticked by this method, and pressing OK
        ' leads to no lookups unless something else ticks one.
        If objDs.Tables(0).Rows.Count > 0 Then
            ' Rows are visited in the order the data set holds them. When two rows carry the same
            ' slug, the later row's Results replaces the earlier text, because each match assigns
            ' Text instead of appending to it.
            For i As Integer = 0 To objDs.Tables(0).Rows.Count - 1
                ' CStr needs non-null content here. A DBNull in Slug_name or Results raises an
                ' InvalidCastException, and the Using block then disposes the dialog before it is
                ' ever shown.
                Dim strSlugName As String = CStr(objDs.Tables(0).Rows(i)("Slug_name"))
                Dim strResult As String = CStr(objDs.Tables(0).Rows(i)("Results"))

                ' Every If below is tested for each row instead of being chained with ElseIf, and
                ' a slug matching none of the names is skipped without notice. Example: a row with
                ' Slug_name txt_p_vdrl_rpr and Results 12.5 ticks txt_p_vdrl_rpr, writes 12.5 into
                ' txt_vdrl_rpr_result and enables that box.
                If strSlugName = "txt_p_vdrl_rpr" Then
                    objDlgShowDiseaseGreen.txt_p_vdrl_rpr.Checked = True
                    objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Text = strResult
                    ' Enabling the result box lets the user edit the stored value before
                    ' confirming. The edited text, not the stored Results, is what the block after
                    ' OK copies into the list row.
                    objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Enabled = True
                End If
                ' The same pattern holds for every test: the slug equals the check control's Name,
                ' and the result box name drops the p_ part and adds _result, so txt_p_syphilis
                ' pairs with txt_syphilis_result.
                If strSlugName = "txt_p_syphilis" Then
                    objDlgShowDiseaseGreen.txt_p_syphilis.Checked = True
                    objDlgShowDiseaseGreen.txt_syphilis_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_syphilis_result.Enabled = True
                End If
                If strSlugName = "txt_p_anti_hiv" Then
                    objDlgShowDiseaseGreen.txt_p_anti_hiv.Checked = True
                    objDlgShowDiseaseGreen.txt_anti_hiv_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_anti_hiv_result.Enabled = True
                End If
                If strSlugName = "txt_p_hbs_ag" Then
                    objDlgShowDiseaseGreen.txt_p_hbs_ag.Checked = True
                    objDlgShowDiseaseGreen.txt_hbs_ag_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hbs_ag_result.Enabled = True
                End If
                If strSlugName = "txt_p_hbs_ab" Then
                    objDlgShowDiseaseGreen.txt_p_hbs_ab.Checked = True
                    objDlgShowDiseaseGreen.txt_hbs_ab_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hbs_ab_result.Enabled = True
                End If
                If strSlugName = "txt_p_hbc_ab" Then
                    objDlgShowDiseaseGreen.txt_p_hbc_ab.Checked = True
                    objDlgShowDiseaseGreen.txt_hbc_ab_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hbc_ab_result.Enabled = True
                End If
                If strSlugName = "txt_p_hbe_ag" Then
                    objDlgShowDiseaseGreen.txt_p_hbe_ag.Checked = True
                    objDlgShowDiseaseGreen.txt_hbe_ag_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hbe_ag_result.Enabled = True
                End If
                If strSlugName = "txt_p_hbe_ab" Then
                    objDlgShowDiseaseGreen.txt_p_hbe_ab.Checked = True
                    objDlgShowDiseaseGreen.txt_hbe_ab_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hbe_ab_result.Enabled = True
                End If
                If strSlugName = "txt_p_vdrl_rpr" Then
                    objDlgShowDiseaseGreen.txt_p_vdrl_rpr.Checked = True
                    objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Enabled = True
                End If
                If strSlugName = "txt_p_hav_ab" Then
                    objDlgShowDiseaseGreen.txt_p_hav_ab.Checked = True
                    objDlgShowDiseaseGreen.txt_hav_ab_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hav_ab_result.Enabled = True
                End If
                If strSlugName = "txt_p_hcv_ab" Then
                    objDlgShowDiseaseGreen.txt_p_hcv_ab.Checked = True
                    objDlgShowDiseaseGreen.txt_hcv_ab_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_hcv_ab_result.Enabled = True
                End If
                ' The match uses the exact spelling of the control name, so a stored slug spelled
                ' any other way than txt_p_rhumatoid_factor leaves this box unticked.
                If strSlugName = "txt_p_rhumatoid_factor" Then
                    objDlgShowDiseaseGreen.txt_p_rhumatoid_factor.Checked = True
                    objDlgShowDiseaseGreen.txt_rhumatoid_factor_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_rhumatoid_factor_result.Enabled = True
                End If
                If strSlugName = "txt_p_ca_125" Then
                    objDlgShowDiseaseGreen.txt_p_ca_125.Checked = True
                    objDlgShowDiseaseGreen.txt_ca_125_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_ca_125_result.Enabled = True
                End If
                ' txt_p_t3 and txt_p_ft3 are compared as whole strings, so a t3 row never ticks
                ' the ft3 control or the reverse; the same holds for t4 and ft4.
                If strSlugName = "txt_p_t3" Then
                    objDlgShowDiseaseGreen.txt_p_t3.Checked = True
                    objDlgShowDiseaseGreen.txt_t3_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_t3_result.Enabled = True
                End If
                If strSlugName = "txt_p_t4" Then
                    objDlgShowDiseaseGreen.txt_p_t4.Checked = True
                    objDlgShowDiseaseGreen.txt_t4_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_t4_result.Enabled = True
                End If
                If strSlugName = "txt_p_ft3" Then
                    objDlgShowDiseaseGreen.txt_p_ft3.Checked = True
                    objDlgShowDiseaseGreen.txt_ft3_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_ft3_result.Enabled = True
                End If
                If strSlugName = "txt_p_ft4" Then
                    objDlgShowDiseaseGreen.txt_p_ft4.Checked = True
                    objDlgShowDiseaseGreen.txt_ft4_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_ft4_result.Enabled = True
                End If
                If strSlugName = "txt_p_tsh" Then
                    objDlgShowDiseaseGreen.txt_p_tsh.Checked = True
                    objDlgShowDiseaseGreen.txt_tsh_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_tsh_result.Enabled = True
                End If
                If strSlugName = "txt_p_afp" Then
                    objDlgShowDiseaseGreen.txt_p_afp.Checked = True
                    objDlgShowDiseaseGreen.txt_afp_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_afp_result.Enabled = True
                End If
                If strSlugName = "txt_p_cea" Then
                    objDlgShowDiseaseGreen.txt_p_cea.Checked = True
                    objDlgShowDiseaseGreen.txt_cea_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_cea_result.Enabled = True
                End If
                If strSlugName = "txt_p_psa" Then
                    objDlgShowDiseaseGreen.txt_p_psa.Checked = True
                    objDlgShowDiseaseGreen.txt_psa_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_psa_result.Enabled = True
                End If
                ' gamma_gt is the last name tested for each row. After it the loop moves on to the
                ' next row, or ends, and the dialog is shown with whatever ticks and texts the
                ' rows produced.
                If strSlugName = "txt_p_gamma_gt" Then
                    objDlgShowDiseaseGreen.txt_p_gamma_gt.Checked = True
                    objDlgShowDiseaseGreen.txt_gamma_gt_result.Text = strResult
                    objDlgShowDiseaseGreen.txt_gamma_gt_result.Enabled = True
                End If
            Next
        End If

        ' ShowDialog(Me) makes this form the owner and blocks until the dialog closes. Only
        ' DialogResult.OK leads to list rows, and the ticks and texts read below are the dialog's
        ' state at the moment it closed.
        If objDlgShowDiseaseGreen.ShowDialog(Me) = DialogResult.OK Then
            ' Tests are handled in this fixed sequence, not in the order of the stored rows.
            ' Example: stored rows for txt_p_tsh and then txt_p_t3 still give the t3 row before
            ' the tsh row, because the t3 block comes first here.
            If objDlgShowDiseaseGreen.txt_p_vdrl_rpr.Checked Then
                ' The lookup key is the control's Name property, not a literal, so renaming the
                ' control in the designer changes the slug sent to GetTreatmentListWithSlug. The
                ' returned object supplies the name, type, price and id for the row.
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_vdrl_rpr.Name)

                ' The item text becomes column 0, and the SubItems.Add calls fill columns 1 to 4
                ' in order. Their sequence must match the column layout of whatever list view ends
                ' up holding the item.
                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                ' The price gets two fixed decimals and group separators from the current culture.
                ' For example, 1500 shows as 1,500.00 and 0 as 0.00 under comma grouping with a
                ' point decimal.
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                ' Column 3 takes the result box text as it stands when the dialog closed. It can
                ' differ from the stored Results if the user edited it, and it is whatever the box
                ' holds if no row ever filled it.
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_vdrl_rpr_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                ' The id is kept both as the fifth column's text and as the item's Tag object, so
                ' either can be used to get it back from the item.
                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                ' Each ticked test produces exactly one call. This method does not check for tests
                ' already in the list, so any handling of repeats, such as a second click with the
                ' same stored rows, is left to AddListItemWithApp.
                AddListItemWithApp(objListViewItem)
            End If
            ' This block matches the previous one field for field. Only the check control, its
            ' result box and therefore the slug differ, and that holds for every block down to
            ' gamma_gt.
            If objDlgShowDiseaseGreen.txt_p_syphilis.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_syphilis.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_syphilis_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' Each block declares its own objTreatmentListTemp and objListViewItem inside its If,
            ' so a fresh ListViewItem is built per test. A single ListViewItem cannot sit in two
            ' lists at once, so items are never shared between tests.
            If objDlgShowDiseaseGreen.txt_p_anti_hiv.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_anti_hiv.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_anti_hiv_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' If both txt_p_hbs_ag and txt_p_hbs_ab are ticked, two lookups and two
            ' AddListItemWithApp calls follow, with hbs_ag first, because its block comes first.
            If objDlgShowDiseaseGreen.txt_p_hbs_ag.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hbs_ag.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hbs_ag_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_hbs_ab.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hbs_ab.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hbs_ab_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' Ticks are read from the dialog at this point, not from the stored rows, so a control
            ' that is not ticked when the dialog closes produces no row even if a stored row named
            ' it.
            If objDlgShowDiseaseGreen.txt_p_hbc_ab.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hbc_ab.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hbc_ab_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_hbe_ag.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hbe_ag.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hbe_ag_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_hbe_ab.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hbe_ab.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hbe_ab_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_hav_ab.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hav_ab.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hav_ab_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' Work grows with the ticks. With all 21 ticked, this handler calls
            ' GetTreatmentListWithSlug 21 times and AddListItemWithApp 21 times before returning,
            ' and with none ticked it calls neither.
            If objDlgShowDiseaseGreen.txt_p_hcv_ab.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_hcv_ab.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_hcv_ab_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' rhumatoid_factor keeps one spelling across the check control, the result box and the
            ' slug sent on. Any change to that spelling has to be made in the control names and
            ' the stored slugs together.
            If objDlgShowDiseaseGreen.txt_p_rhumatoid_factor.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_rhumatoid_factor.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_rhumatoid_factor_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_ca_125.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_ca_125.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_ca_125_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' t3 is handled before t4, ft3, ft4 and tsh, so the list rows for these thyroid-named
            ' controls appear in that order whenever several are ticked.
            If objDlgShowDiseaseGreen.txt_p_t3.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_t3.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_t3_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_t4.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_t4.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_t4_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_ft3.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_ft3.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_ft3_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_ft4.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_ft4.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_ft4_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_tsh.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_tsh.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_tsh_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_afp.Checked Then
                ' If GetTreatmentListWithSlug throws or returns Nothing, the handler stops at the
                ' next property read. The blocks after that point do not run, while rows already
                ' handed to AddListItemWithApp stay where they were put.
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_afp.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_afp_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            If objDlgShowDiseaseGreen.txt_p_cea.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_cea.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_cea_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' The price format and the column order are repeated in each block, so a change to
            ' either has to be applied to all 21 blocks to keep the list rows consistent.
            If objDlgShowDiseaseGreen.txt_p_psa.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_psa.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_psa_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
            ' gamma_gt is the final test in the sequence, so when it is ticked its row is always
            ' the last one this click adds. After this block the OK branch ends and End Using
            ' disposes the dialog.
            If objDlgShowDiseaseGreen.txt_p_gamma_gt.Checked Then
                Dim objTreatmentListTemp As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(objDlgShowDiseaseGreen.txt_p_gamma_gt.Name)

                Dim objListViewItem As New ListViewItem(objTreatmentListTemp.TreatmentListName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentTypeName)
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListPrice.ToString("#,##0.00"))
                objListViewItem.SubItems.Add(objDlgShowDiseaseGreen.txt_gamma_gt_result.Text)
                'add hidden column TreatmentListID
                objListViewItem.SubItems.Add(objTreatmentListTemp.TreatmentListId)

                objListViewItem.Tag = objTreatmentListTemp.TreatmentListId

                AddListItemWithApp(objListViewItem)
            End If
        End If
        End Using
    End Sub
#End Region
End Class
