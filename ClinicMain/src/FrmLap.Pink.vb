' Handles part of a form that orders lab tests: a button opens a dialog of 22 test checkboxes,
' fills it from the test rows already stored for the current treatment, and on OK turns each
' checked test into a row of LstItem before recomputing the total with TotalPrice. The shared
' field m_nCurrentTreatmentId keys every database read here: the stored test rows, the bill for
' the receipt page, the appointment card data and the status that decides whether list rows may be
' deleted. Deleting a list row also ends with TotalPrice, so the total follows both adds and
' removals. Two print-page handlers draw a receipt and an appointment card onto the page Graphics,
' and Enter in the search box starts a customer search.
Imports System.Data.SqlClient
Imports System.Data
Imports Clinic.BLL
Imports Clinic.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO.Ports
Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each test in the dialog is a checkbox named txt_p_&lt;test&gt; paired with a result textbox
    ''' named txt_&lt;test&gt;_result. The checkbox Name doubles as the slug: it is compared with
    ''' the stored Slug_name when loading and passed to GetTreatmentListWithSlug when adding.
    ''' Renaming a checkbox in the designer therefore breaks both the pre-fill and the lookup for
    ''' that test.
    ''' </summary>
    Private Sub btnPink_Click(sender As Object, e As EventArgs) Handles btnPink.Click

        ' A new dialog is built on every click, so no ticks or text carry over from an earlier
        ' opening; all it shows on open comes from the database rows read below.
        Dim dlg As New DlgShowDiseasePink
        ' All 22 result boxes start disabled, so results loaded from the database are shown for
        ' reading only. This code never enables them, and their Text is still read on OK whatever
        ' the Enabled state.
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

        Dim dsCheckInputData As System.Data.DataSet
        ' Fetches the rows already stored for the current treatment; each row carries a Slug_name
        ' that identifies the test and a Results value that is copied into the dialog.
        dsCheckInputData = DataAccess.GetTreatmentsDescByTreatmentId(m_nCurrentTreatmentId)

        ' With no stored rows the dialog opens with every box unticked and every result empty.
        If dsCheckInputData.Tables(0).Rows.Count > 0 Then

            ' The 22 slug tests are separate If blocks, not ElseIf, so each row is compared
            ' against every slug. A row whose Slug_name matches none of them is skipped silently.
            ' If two rows share a slug, the later row's Results overwrites the earlier text, while
            ' the tick stays set.
            For index As Integer = 0 To dsCheckInputData.Tables(0).Rows.Count - 1
                ' Slug_name is compared directly with the checkbox names, so its stored spelling
                ' must match those names exactly for the test to be recognised.
                Dim SlugName As String = dsCheckInputData.Tables(0).Rows(index)("Slug_name")
                Dim Result As String = dsCheckInputData.Tables(0).Rows(index)("Results")

                If SlugName = "txt_p_hemoglobin" Then
                    dlg.txt_p_hemoglobin.Checked = True
                    dlg.txt_hemoglobin_result.Text = Result
                End If

                If SlugName = "txt_p_hematocrit" Then
                    dlg.txt_p_hematocrit.Checked = True
                    dlg.txt_hematocrit_result.Text = Result
                End If

                If SlugName = "txt_p_wbc" Then
                    dlg.txt_p_wbc.Checked = True
                    dlg.txt_wbc_result.Text = Result
                End If

                If SlugName = "txt_p_rbc" Then
                    dlg.txt_p_rbc.Checked = True
                    dlg.txt_rbc_result.Text = Result
                End If

                If SlugName = "txt_p_neutrophil" Then
                    dlg.txt_p_neutrophil.Checked = True
                    dlg.txt_neutrophil_result.Text = Result
                End If

                If SlugName = "txt_p_lymphocyte" Then
                    dlg.txt_p_lymphocyte.Checked = True
                    dlg.txt_lymphocyte_result.Text = Result
                End If

                If SlugName = "txt_p_monocyte" Then
                    dlg.txt_p_monocyte.Checked = True
                    dlg.txt_monocyte_result.Text = Result
                End If

                If SlugName = "txt_p_eosinophil" Then
                    dlg.txt_p_eosinophil.Checked = True
                    dlg.txt_eosinophil_result.Text = Result
                End If

                If SlugName = "txt_p_basophil" Then
                    dlg.txt_p_basophil.Checked = True
                    dlg.txt_basophil_result.Text = Result
                End If

                If SlugName = "txt_p_platelet_count" Then
                    dlg.txt_p_platelet_count.Checked = True
                    dlg.txt_platelet_count_result.Text = Result
                End If

                If SlugName = "txt_p_mcv" Then
                    dlg.txt_p_mcv.Checked = True
                    dlg.txt_mcv_result.Text = Result
                End If

                If SlugName = "txt_p_mch" Then
                    dlg.txt_p_mch.Checked = True
                    dlg.txt_mch_result.Text = Result
                End If

                If SlugName = "txt_p_mchc" Then
                    dlg.txt_p_mchc.Checked = True
                    dlg.txt_mchc_result.Text = Result
                End If

                If SlugName = "txt_p_rdw" Then
                    dlg.txt_p_rdw.Checked = True
                    dlg.txt_rdw_result.Text = Result
                End If

                If SlugName = "txt_p_rbc_morphology" Then
                    dlg.txt_p_rbc_morphology.Checked = True
                    dlg.txt_rbc_morphology_result.Text = Result
                End If

                If SlugName = "txt_p_malaria" Then
                    dlg.txt_p_malaria.Checked = True
                    dlg.txt_malaria_result.Text = Result
                End If

                If SlugName = "txt_p_pt" Then
                    dlg.txt_p_pt.Checked = True
                    dlg.txt_pt_result.Text = Result
                End If

                If SlugName = "txt_p_ptt" Then
                    dlg.txt_p_ptt.Checked = True
                    dlg.txt_ptt_result.Text = Result
                End If

                If SlugName = "txt_p_inr" Then
                    dlg.txt_p_inr.Checked = True
                    dlg.txt_inr_result.Text = Result
                End If

                If SlugName = "txt_p_abo" Then
                    dlg.txt_p_abo.Checked = True
                    dlg.txt_abo_result.Text = Result
                End If

                If SlugName = "txt_p_rh" Then
                    dlg.txt_p_rh.Checked = True
                    dlg.txt_rh_result.Text = Result
                End If

                If SlugName = "txt_p_ers" Then
                    dlg.txt_p_ers.Checked = True
                    dlg.txt_ers_result.Text = Result
                End If

            Next
        End If


        ' Only an OK result adds anything. Cancel or closing the dialog leaves LstItem and the
        ' total untouched and goes straight to Dispose.
        If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

            ' Each checked test is resolved by slug to its price-list entry and turned into a
            ' five-column row: name, type name, price, the dialog's result text and the list id,
            ' with the id also stored in Tag. Rows are appended in the fixed order of these
            ' blocks, not the order in which the tests were ticked. A test that is ticked because
            ' it was already stored is passed to AddListItem again, so any handling of repeats
            ' lies with AddListItem.
            If dlg.txt_p_hemoglobin.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hemoglobin.Name)

                Dim item As New ListViewItem(treatementList.TreatmentListName)
                item.SubItems.Add(treatementList.TreatmentTypeName)
                ' The pattern #,##0.00 gives two decimals and thousands grouping: a price of 1500
                ' shows as 1,500.00 and 0 shows as 0.00, using the current culture's separators.
                item.SubItems.Add(treatementList.TreatmentListPrice.ToString("#,##0.00"))


                item.SubItems.Add(dlg.txt_hemoglobin_result.Text)

                ' The id goes both into a visible column and into Tag, so code that reads either
                ' one finds the same value.
                item.SubItems.Add(treatementList.TreatmentListId)
                item.Tag = treatementList.TreatmentListId
                AddListItem(item)

            End If

            ' Same steps as the hemoglobin block, with its own numbered variable. A change to the
            ' row layout has to be repeated in all 22 blocks to keep the columns aligned.
            If dlg.txt_p_hematocrit.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList1 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_hematocrit.Name)

                Dim item As New ListViewItem(treatementList1.TreatmentListName)
                item.SubItems.Add(treatementList1.TreatmentTypeName)
                item.SubItems.Add(treatementList1.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_hematocrit_result.Text)

                item.SubItems.Add(treatementList1.TreatmentListId)
                item.Tag = treatementList1.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_wbc.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList2 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_wbc.Name)

                Dim item As New ListViewItem(treatementList2.TreatmentListName)
                item.SubItems.Add(treatementList2.TreatmentTypeName)
                item.SubItems.Add(treatementList2.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_wbc_result.Text)

                item.SubItems.Add(treatementList2.TreatmentListId)
                item.Tag = treatementList2.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_rbc.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList3 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc.Name)

                Dim item As New ListViewItem(treatementList3.TreatmentListName)
                item.SubItems.Add(treatementList3.TreatmentTypeName)
                item.SubItems.Add(treatementList3.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_rbc_result.Text)

                item.SubItems.Add(treatementList3.TreatmentListId)
                item.Tag = treatementList3.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_neutrophil.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList4 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_neutrophil.Name)

                Dim item As New ListViewItem(treatementList4.TreatmentListName)
                item.SubItems.Add(treatementList4.TreatmentTypeName)
                item.SubItems.Add(treatementList4.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_neutrophil_result.Text)

                item.SubItems.Add(treatementList4.TreatmentListId)
                item.Tag = treatementList4.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_lymphocyte.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList5 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_lymphocyte.Name)

                Dim item As New ListViewItem(treatementList5.TreatmentListName)
                item.SubItems.Add(treatementList5.TreatmentTypeName)
                item.SubItems.Add(treatementList5.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_lymphocyte_result.Text)

                item.SubItems.Add(treatementList5.TreatmentListId)
                item.Tag = treatementList5.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_monocyte.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList6 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_monocyte.Name)

                Dim item As New ListViewItem(treatementList6.TreatmentListName)
                item.SubItems.Add(treatementList6.TreatmentTypeName)
                item.SubItems.Add(treatementList6.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_monocyte_result.Text)

                item.SubItems.Add(treatementList6.TreatmentListId)
                item.Tag = treatementList6.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_eosinophil.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList7 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_eosinophil.Name)

                Dim item As New ListViewItem(treatementList7.TreatmentListName)
                item.SubItems.Add(treatementList7.TreatmentTypeName)
                item.SubItems.Add(treatementList7.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_eosinophil_result.Text)

                item.SubItems.Add(treatementList7.TreatmentListId)
                item.Tag = treatementList7.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_basophil.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList8 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_basophil.Name)

                Dim item As New ListViewItem(treatementList8.TreatmentListName)
                item.SubItems.Add(treatementList8.TreatmentTypeName)
                item.SubItems.Add(treatementList8.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_basophil_result.Text)

                item.SubItems.Add(treatementList8.TreatmentListId)
                item.Tag = treatementList8.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_platelet_count.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList9 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_platelet_count.Name)

                Dim item As New ListViewItem(treatementList9.TreatmentListName)
                item.SubItems.Add(treatementList9.TreatmentTypeName)
                item.SubItems.Add(treatementList9.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_platelet_count_result.Text)

                item.SubItems.Add(treatementList9.TreatmentListId)
                item.Tag = treatementList9.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_mcv.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList10 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mcv.Name)

                Dim item As New ListViewItem(treatementList10.TreatmentListName)
                item.SubItems.Add(treatementList10.TreatmentTypeName)
                item.SubItems.Add(treatementList10.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_mcv_result.Text)

                item.SubItems.Add(treatementList10.TreatmentListId)
                item.Tag = treatementList10.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_mch.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList11 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mch.Name)

                Dim item As New ListViewItem(treatementList11.TreatmentListName)
                item.SubItems.Add(treatementList11.TreatmentTypeName)
                item.SubItems.Add(treatementList11.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_mch_result.Text)

                item.SubItems.Add(treatementList11.TreatmentListId)
                item.Tag = treatementList11.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_mchc.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList12 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_mchc.Name)

                Dim item As New ListViewItem(treatementList12.TreatmentListName)
                item.SubItems.Add(treatementList12.TreatmentTypeName)
                item.SubItems.Add(treatementList12.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_mchc_result.Text)

                item.SubItems.Add(treatementList12.TreatmentListId)
                item.Tag = treatementList12.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_rdw.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList13 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rdw.Name)

                Dim item As New ListViewItem(treatementList13.TreatmentListName)
                item.SubItems.Add(treatementList13.TreatmentTypeName)
                item.SubItems.Add(treatementList13.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_rdw_result.Text)

                item.SubItems.Add(treatementList13.TreatmentListId)
                item.Tag = treatementList13.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_rbc_morphology.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList14 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rbc_morphology.Name)

                Dim item As New ListViewItem(treatementList14.TreatmentListName)
                item.SubItems.Add(treatementList14.TreatmentTypeName)
                item.SubItems.Add(treatementList14.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_rbc_morphology_result.Text)

                item.SubItems.Add(treatementList14.TreatmentListId)
                item.Tag = treatementList14.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_malaria.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList15 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_malaria.Name)

                Dim item As New ListViewItem(treatementList15.TreatmentListName)
                item.SubItems.Add(treatementList15.TreatmentTypeName)
                item.SubItems.Add(treatementList15.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_malaria_result.Text)

                item.SubItems.Add(treatementList15.TreatmentListId)
                item.Tag = treatementList15.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_pt.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList16 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_pt.Name)

                Dim item As New ListViewItem(treatementList16.TreatmentListName)
                item.SubItems.Add(treatementList16.TreatmentTypeName)
                item.SubItems.Add(treatementList16.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_pt_result.Text)

                item.SubItems.Add(treatementList16.TreatmentListId)
                item.Tag = treatementList16.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_ptt.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList17 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ptt.Name)

                Dim item As New ListViewItem(treatementList17.TreatmentListName)
                item.SubItems.Add(treatementList17.TreatmentTypeName)
                item.SubItems.Add(treatementList17.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_ptt_result.Text)

                item.SubItems.Add(treatementList17.TreatmentListId)
                item.Tag = treatementList17.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_inr.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList18 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_inr.Name)

                Dim item As New ListViewItem(treatementList18.TreatmentListName)
                item.SubItems.Add(treatementList18.TreatmentTypeName)
                item.SubItems.Add(treatementList18.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_inr_result.Text)

                item.SubItems.Add(treatementList18.TreatmentListId)
                item.Tag = treatementList18.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_abo.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList19 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_abo.Name)

                Dim item As New ListViewItem(treatementList19.TreatmentListName)
                item.SubItems.Add(treatementList19.TreatmentTypeName)
                item.SubItems.Add(treatementList19.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_abo_result.Text)

                item.SubItems.Add(treatementList19.TreatmentListId)
                item.Tag = treatementList19.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_rh.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList20 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_rh.Name)

                Dim item As New ListViewItem(treatementList20.TreatmentListName)
                item.SubItems.Add(treatementList20.TreatmentTypeName)
                item.SubItems.Add(treatementList20.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_rh_result.Text)

                item.SubItems.Add(treatementList20.TreatmentListId)
                item.Tag = treatementList20.TreatmentListId
                AddListItem(item)

            End If

            If dlg.txt_p_ers.Checked = True Then '--*****เป็นค่าคงที่ให้ Insert ไปเลย
                Dim treatementList21 As TreatmentListWithType = DataAccess.GetTreatmentListWithSlug(dlg.txt_p_ers.Name)

                Dim item As New ListViewItem(treatementList21.TreatmentListName)
                item.SubItems.Add(treatementList21.TreatmentTypeName)
                item.SubItems.Add(treatementList21.TreatmentListPrice.ToString("#,##0.00"))

                item.SubItems.Add(dlg.txt_ers_result.Text)

                item.SubItems.Add(treatementList21.TreatmentListId)
                item.Tag = treatementList21.TreatmentListId
                AddListItem(item)

            End If

            ' Called once, after all rows are added rather than per row, so the total is
            ' recomputed over the final list.
            TotalPrice()
        End If
        ' Disposed on both the OK and the cancel path after its values have been read; its
        ' controls must not be used after this point.
        dlg.Dispose()
    End Sub


    Private Sub chkAppointment_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Draws the receipt for one page. HasMorePages is never set, so the document prints a single
    ''' page.
    ''' </summary>
    Private Sub pdocPrintReceipt_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pdocPrintReceipt.PrintPage
        Dim m_oSale As New PrintSales
        ' The bill is looked up by the current treatment id. Its TreatmentDate becomes the printed
        ' date, so Bill must be assigned before BillDate reads from it.
        m_oSale.Bill = DataAccess.GetBillById(m_nCurrentTreatmentId)
        ' m_pPrintBillDesc is a form field that must already hold the bill lines when printing
        ' starts; this handler only passes it through.
        m_oSale.BillDesc = m_pPrintBillDesc
        m_oSale.BillDate = m_oSale.Bill.TreatmentDate
        ' The name and the total come from what the form currently shows, not from the bill
        ' record, so the receipt matches the screen.
        m_oSale.FullName = lblPatientName.Text
        ' The subtotal text is converted with Decimal.Zero passed as the fallback argument to
        ' ConvertToDecimal.
        m_oSale.Total = DataManager.ConvertToDecimal(txtSubTotal.Text, Decimal.Zero)
        m_oSale.Print_Receipt(e.Graphics)

    End Sub

    ''' <summary>
    ''' Prints an appointment card from the first row returned for the current treatment. The query
    ''' must return at least one row, because Rows(0) on an empty table raises an exception instead
    ''' of printing a blank card.
    ''' </summary>
    Private Sub pdocPrintAppointment_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pdocPrintAppointment.PrintPage
        Dim dsSearch As DataSet
        Dim m_oAppointment As New PrintAppointment
        dsSearch = DataAccess.GetAppByTreatmentIdForAppCard2(m_nCurrentTreatmentId)

        m_oAppointment.UserName = dsSearch.Tables(0).Rows(0).Item("UserName")
        m_oAppointment.FirstName = dsSearch.Tables(0).Rows(0).Item("CustName")
        ' The Date column feeds the appointment start and the DateTime column feeds the end; any
        ' rows after the first are ignored.
        m_oAppointment.AppStartDate = dsSearch.Tables(0).Rows(0).Item("Date")
        m_oAppointment.AppEndDate = dsSearch.Tables(0).Rows(0).Item("DateTime")
        m_oAppointment.Detail = dsSearch.Tables(0).Rows(0).Item("Remark")
        m_oAppointment.Print_AppCard(e.Graphics)
    End Sub



    ''' <summary>
    ''' Keeps the two delete buttons in step with the selection and the stored treatment. With
    ''' nothing selected, both are disabled. With a selection, a TreatmentStatus of 0 disables both,
    ''' while any other status, or no stored treatment at all, enables both.
    ''' </summary>
    Private Sub LstItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstItem.SelectedIndexChanged
        If LstItem.SelectedItems.Count > 0 Then
            ' The treatment is read again from the database on every selection change, so the
            ' status check reflects the latest saved state.
            Dim treatmnet As Treatments = DataAccess.GetTreatment(m_nCurrentTreatmentId)
            ' With no stored treatment there is no status to check, so deletion is allowed.
            If IsNothing(treatmnet) Then
                btnDeleteItem.Enabled = True
                btnDeleteItemAll.Enabled = True
            Else
                ' Example: with a row selected, status 0 leaves both buttons disabled, while
                ' status 1 with the same selection enables both.
                If treatmnet.TreatmentStatus = 0 Then
                    btnDeleteItem.Enabled = False
                    btnDeleteItemAll.Enabled = False
                Else
                    btnDeleteItem.Enabled = True
                    btnDeleteItemAll.Enabled = True
                End If
            End If
        Else
            btnDeleteItem.Enabled = False
            btnDeleteItemAll.Enabled = False
        End If
    End Sub


    Private Sub btnDeleteItem_Click_1(sender As Object, e As EventArgs) Handles btnDeleteItem.Click
        DeleteItem()
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, SelectedItems(0), even when several are selected, and
    ''' only from the on-screen list; no database call happens here.
    ''' </summary>
    Sub DeleteItem()
        ' DeleteItem has no access modifier, so it is public and can be called without going
        ' through the button's enabled state. This guard shows an error box and stops when nothing
        ' is selected.
        If LstItem.SelectedItems.Count = 0 Then MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ' Any answer other than OK on the confirmation box, including Cancel or closing it, stops
        ' before anything is removed.
        If Not MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then Exit Sub
        LstItem.Items.Remove(LstItem.SelectedItems(0))
        ' The total is recomputed after the removal, so it no longer includes the price of the
        ' deleted row.
        TotalPrice()
    End Sub

    ''' <summary>
    ''' Only the Enter key starts a search, so typing in the box does not run a query on every
    ''' keystroke.
    ''' </summary>
    Private Sub txtSearch_KeyUp_1(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyUp
        If e.KeyCode = Keys.Enter Then
            SearchCustName()
        End If
    End Sub

End Class
