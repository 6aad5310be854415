' Writes the pane's edited values back through the data layer. UpdateData handles twenty-two
' entries in the fixed order below. For each one it reads a price box and a min/max pair of text
' boxes, packs the values into a new BLL.TreatmentList, and sends it at once to
' DataAccess.UpdateTreatmentList. The save button's click handler is the usual entry point. One
' confirmation message follows the last write.
Imports Clinic.Data
Imports Clinic.BLL

Partial Public Class PinkPane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each entry is written as soon as it is built, and no transaction appears here. If a
    ''' conversion throws partway through, the earlier entries have already been sent, the later
    ''' ones are skipped, and the message is not shown. The exception then leaves this method.
    ''' </summary>
    Public Sub UpdateData()
        ' Each local is named after the price text box it reads. Inside this method the bare name
        ' means the local, so the text box must be reached through Me.
        Dim txt_p_hemoglobin As New BLL.TreatmentList
        ' CDec follows the current culture, so in a culture that uses a period as the decimal
        ' separator the text "150" gives 150D and "80.50" gives 80.50D. Empty or non-numeric text
        ' throws InvalidCastException.
        txt_p_hemoglobin.TreatmentListPrice = CDec(Me.txt_p_hemoglobin.Text)
        ' The slug is the only identifying value set on the object, so this string is what
        ' UpdateTreatmentList receives as the key. It matches the control's name only by
        ' convention: renaming the text box does not change it.
        txt_p_hemoglobin.TreatmentListSlug = "txt_p_hemoglobin"
        ' CDbl reads the minimum as a Double. For example, "3.5" gives 3.5. It fails on empty text
        ' just as CDec does, so the min and max boxes need numbers even when the price box is
        ' filled.
        txt_p_hemoglobin.MinValueM() = CDbl(Me.txt_n_m_min_hemoglobin.Text)
        txt_p_hemoglobin.MaxValueM() = CDbl(Me.txt_n_m_max_hemoglobin.Text)
        ' Only the price, slug, MinValueM and MaxValueM are set, and every other member of the new
        ' object keeps its default.
        DataAccess.UpdateTreatmentList(txt_p_hemoglobin)

        ' Every block below repeats the same five steps, so a new entry needs its price box, its
        ' min and max boxes and a matching slug string.
        Dim txt_p_hematocrit As New BLL.TreatmentList
        txt_p_hematocrit.TreatmentListPrice = CDec(Me.txt_p_hematocrit.Text)
        txt_p_hematocrit.TreatmentListSlug = "txt_p_hematocrit"
        txt_p_hematocrit.MinValueM() = CDbl(Me.txt_n_m_min_hematocrit.Text)
        txt_p_hematocrit.MaxValueM() = CDbl(Me.txt_n_m_max_hematocrit.Text)
        DataAccess.UpdateTreatmentList(txt_p_hematocrit)

        Dim txt_p_wbc As New BLL.TreatmentList
        txt_p_wbc.TreatmentListPrice = CDec(Me.txt_p_wbc.Text)
        txt_p_wbc.TreatmentListSlug = "txt_p_wbc"
        txt_p_wbc.MinValueM() = CDbl(Me.txt_n_m_min_wbc.Text)
        txt_p_wbc.MaxValueM() = CDbl(Me.txt_n_m_max_wbc.Text)
        DataAccess.UpdateTreatmentList(txt_p_wbc)

        Dim txt_p_rbc As New BLL.TreatmentList
        txt_p_rbc.TreatmentListPrice = CDec(Me.txt_p_rbc.Text)
        txt_p_rbc.TreatmentListSlug = "txt_p_rbc"
        txt_p_rbc.MinValueM() = CDbl(Me.txt_n_m_min_rbc.Text)
        txt_p_rbc.MaxValueM() = CDbl(Me.txt_n_m_max_rbc.Text)
        DataAccess.UpdateTreatmentList(txt_p_rbc)

        Dim txt_p_neutrophil As New BLL.TreatmentList
        txt_p_neutrophil.TreatmentListPrice = CDec(Me.txt_p_neutrophil.Text)
        txt_p_neutrophil.TreatmentListSlug = "txt_p_neutrophil"
        txt_p_neutrophil.MinValueM() = CDbl(Me.txt_n_m_min_neutrophil.Text)
        txt_p_neutrophil.MaxValueM() = CDbl(Me.txt_n_m_max_neutrophil.Text)
        DataAccess.UpdateTreatmentList(txt_p_neutrophil)

        Dim txt_p_lymphocyte As New BLL.TreatmentList
        txt_p_lymphocyte.TreatmentListPrice = CDec(Me.txt_p_lymphocyte.Text)
        txt_p_lymphocyte.TreatmentListSlug = "txt_p_lymphocyte"
        txt_p_lymphocyte.MinValueM() = CDbl(Me.txt_n_m_min_lymphocyte.Text)
        txt_p_lymphocyte.MaxValueM() = CDbl(Me.txt_n_m_max_lymphocyte.Text)
        DataAccess.UpdateTreatmentList(txt_p_lymphocyte)

        Dim txt_p_monocyte As New BLL.TreatmentList
        txt_p_monocyte.TreatmentListPrice = CDec(Me.txt_p_monocyte.Text)
        txt_p_monocyte.TreatmentListSlug = "txt_p_monocyte"
        txt_p_monocyte.MinValueM() = CDbl(Me.txt_n_m_min_monocyte.Text)
        txt_p_monocyte.MaxValueM() = CDbl(Me.txt_n_m_max_monocyte.Text)
        DataAccess.UpdateTreatmentList(txt_p_monocyte)

        Dim txt_p_eosinophil As New BLL.TreatmentList
        txt_p_eosinophil.TreatmentListPrice = CDec(Me.txt_p_eosinophil.Text)
        txt_p_eosinophil.TreatmentListSlug = "txt_p_eosinophil"
        txt_p_eosinophil.MinValueM() = CDbl(Me.txt_n_m_min_eosinophil.Text)
        txt_p_eosinophil.MaxValueM() = CDbl(Me.txt_n_m_max_eosinophil.Text)
        DataAccess.UpdateTreatmentList(txt_p_eosinophil)

        Dim txt_p_basophil As New BLL.TreatmentList
        txt_p_basophil.TreatmentListPrice = CDec(Me.txt_p_basophil.Text)
        txt_p_basophil.TreatmentListSlug = "txt_p_basophil"
        txt_p_basophil.MinValueM() = CDbl(Me.txt_n_m_min_basophil.Text)
        txt_p_basophil.MaxValueM() = CDbl(Me.txt_n_m_max_basophil.Text)
        DataAccess.UpdateTreatmentList(txt_p_basophil)

        Dim txt_p_platelet_count As New BLL.TreatmentList
        txt_p_platelet_count.TreatmentListPrice = CDec(Me.txt_p_platelet_count.Text)
        txt_p_platelet_count.TreatmentListSlug = "txt_p_platelet_count"
        txt_p_platelet_count.MinValueM() = CDbl(Me.txt_n_m_min_platelet_count.Text)
        txt_p_platelet_count.MaxValueM() = CDbl(Me.txt_n_m_max_platelet_count.Text)
        DataAccess.UpdateTreatmentList(txt_p_platelet_count)

        Dim txt_p_mcv As New BLL.TreatmentList
        txt_p_mcv.TreatmentListPrice = CDec(Me.txt_p_mcv.Text)
        txt_p_mcv.TreatmentListSlug = "txt_p_mcv"
        txt_p_mcv.MinValueM() = CDbl(Me.txt_n_m_min_mcv.Text)
        txt_p_mcv.MaxValueM() = CDbl(Me.txt_n_m_max_mcv.Text)
        DataAccess.UpdateTreatmentList(txt_p_mcv)

        Dim txt_p_mch As New BLL.TreatmentList
        txt_p_mch.TreatmentListPrice = CDec(Me.txt_p_mch.Text)
        txt_p_mch.TreatmentListSlug = "txt_p_mch"
        txt_p_mch.MinValueM() = CDbl(Me.txt_n_m_min_mch.Text)
        txt_p_mch.MaxValueM() = CDbl(Me.txt_n_m_max_mch.Text)
        DataAccess.UpdateTreatmentList(txt_p_mch)

        Dim txt_p_mchc As New BLL.TreatmentList
        txt_p_mchc.TreatmentListPrice = CDec(Me.txt_p_mchc.Text)
        txt_p_mchc.TreatmentListSlug = "txt_p_mchc"
        txt_p_mchc.MinValueM() = CDbl(Me.txt_n_m_min_mchc.Text)
        txt_p_mchc.MaxValueM() = CDbl(Me.txt_n_m_max_mchc.Text)
        DataAccess.UpdateTreatmentList(txt_p_mchc)

        Dim txt_p_rdw As New BLL.TreatmentList
        txt_p_rdw.TreatmentListPrice = CDec(Me.txt_p_rdw.Text)
        txt_p_rdw.TreatmentListSlug = "txt_p_rdw"
        txt_p_rdw.MinValueM() = CDbl(Me.txt_n_m_min_rdw.Text)
        txt_p_rdw.MaxValueM() = CDbl(Me.txt_n_m_max_rdw.Text)
        DataAccess.UpdateTreatmentList(txt_p_rdw)

        ' As with the entries before it, both the min and the max box for this entry must hold
        ' numeric text, or the conversion throws and the save stops here.
        Dim txt_p_rbc_morphology As New BLL.TreatmentList
        txt_p_rbc_morphology.TreatmentListPrice = CDec(Me.txt_p_rbc_morphology.Text)
        txt_p_rbc_morphology.TreatmentListSlug = "txt_p_rbc_morphology"
        txt_p_rbc_morphology.MinValueM() = CDbl(Me.txt_n_m_min_rbc_morphology.Text)
        txt_p_rbc_morphology.MaxValueM() = CDbl(Me.txt_n_m_max_rbc_morphology.Text)
        DataAccess.UpdateTreatmentList(txt_p_rbc_morphology)

        Dim txt_p_malaria As New BLL.TreatmentList
        txt_p_malaria.TreatmentListPrice = CDec(Me.txt_p_malaria.Text)
        txt_p_malaria.TreatmentListSlug = "txt_p_malaria"
        txt_p_malaria.MinValueM() = CDbl(Me.txt_n_m_min_malaria.Text)
        txt_p_malaria.MaxValueM() = CDbl(Me.txt_n_m_max_malaria.Text)
        DataAccess.UpdateTreatmentList(txt_p_malaria)

        ' The order of the blocks sets which entries are already saved when a later box holds bad
        ' text. For example, bad text in this entry's price box leaves the first fifteen entries
        ' written.
        Dim txt_p_pt As New BLL.TreatmentList
        txt_p_pt.TreatmentListPrice = CDec(Me.txt_p_pt.Text)
        txt_p_pt.TreatmentListSlug = "txt_p_pt"
        txt_p_pt.MinValueM() = CDbl(Me.txt_n_m_min_pt.Text)
        txt_p_pt.MaxValueM() = CDbl(Me.txt_n_m_max_pt.Text)
        DataAccess.UpdateTreatmentList(txt_p_pt)

        Dim txt_p_ptt As New BLL.TreatmentList
        txt_p_ptt.TreatmentListPrice = CDec(Me.txt_p_ptt.Text)
        txt_p_ptt.TreatmentListSlug = "txt_p_ptt"
        txt_p_ptt.MinValueM() = CDbl(Me.txt_n_m_min_ptt.Text)
        txt_p_ptt.MaxValueM() = CDbl(Me.txt_n_m_max_ptt.Text)
        DataAccess.UpdateTreatmentList(txt_p_ptt)

        Dim txt_p_inr As New BLL.TreatmentList
        txt_p_inr.TreatmentListPrice = CDec(Me.txt_p_inr.Text)
        txt_p_inr.TreatmentListSlug = "txt_p_inr"
        txt_p_inr.MinValueM() = CDbl(Me.txt_n_m_min_inr.Text)
        txt_p_inr.MaxValueM() = CDbl(Me.txt_n_m_max_inr.Text)
        DataAccess.UpdateTreatmentList(txt_p_inr)

        ' This entry and the next also pass their min and max text through CDbl, so those boxes
        ' cannot be left blank.
        Dim txt_p_abo As New BLL.TreatmentList
        txt_p_abo.TreatmentListPrice = CDec(Me.txt_p_abo.Text)
        txt_p_abo.TreatmentListSlug = "txt_p_abo"
        txt_p_abo.MinValueM() = CDbl(Me.txt_n_m_min_abo.Text)
        txt_p_abo.MaxValueM() = CDbl(Me.txt_n_m_max_abo.Text)
        DataAccess.UpdateTreatmentList(txt_p_abo)

        Dim txt_p_rh As New BLL.TreatmentList
        txt_p_rh.TreatmentListPrice = CDec(Me.txt_p_rh.Text)
        txt_p_rh.TreatmentListSlug = "txt_p_rh"
        txt_p_rh.MinValueM() = CDbl(Me.txt_n_m_min_rh.Text)
        txt_p_rh.MaxValueM() = CDbl(Me.txt_n_m_max_rh.Text)
        DataAccess.UpdateTreatmentList(txt_p_rh)

        ' This is the last write. A failure here means every other entry has already been sent.
        Dim txt_p_ers As New BLL.TreatmentList
        txt_p_ers.TreatmentListPrice = CDec(Me.txt_p_ers.Text)
        txt_p_ers.TreatmentListSlug = "txt_p_ers"
        txt_p_ers.MinValueM() = CDbl(Me.txt_n_m_min_ers.Text)
        txt_p_ers.MaxValueM() = CDbl(Me.txt_n_m_max_ers.Text)
        DataAccess.UpdateTreatmentList(txt_p_ers)

        ' The message is reached only after all twenty-two calls have returned without an
        ' exception.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' UpdateData runs on the UI thread when the button is clicked, and no exception is caught
    ''' here, so a conversion error reaches the form's unhandled-exception handling.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        UpdateData()
    End Sub
End Class
