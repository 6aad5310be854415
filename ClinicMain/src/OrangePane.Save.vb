Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class OrangePane
    Inherits System.Windows.Forms.UserControl



#Region "   Data Access     "

    ''' <summary>
    ''' Saves each test's price and normal range with one UpdateTreatmentList call per test, in the
    ''' order written. Nothing here catches exceptions. If a conversion or a call throws partway,
    ''' the tests before it stay saved and the later ones are not, and the confirmation is not
    ''' shown. A new test's block belongs before the MessageBox line so the message still follows
    ''' every save.
    ''' </summary>
    Public Sub UpdateData()

        Dim Treatment7 As New TreatmentList
        ' CDec and CDbl parse the text with the current culture and throw InvalidCastException on
        ' empty or non-numeric input, so one blank box stops the save at that test. For example,
        ' "12.5" becomes 12.5 where the decimal separator is a dot. Under a culture that uses a
        ' comma for decimals, the same text is read as a different number or rejected.
        Treatment7.TreatmentListPrice = CDec(txt_p_color.Text)
        ' Slugs are literal strings, not built from the controls' Name, so renaming a text box
        ' leaves the slug passed here unchanged.
        Treatment7.TreatmentListSlug = "txt_p_color"
        ' Min and max are passed exactly as converted. Nothing here compares them, so a minimum
        ' above the maximum is sent as entered.
        Treatment7.MinValueM = CDbl(txt_n_min_color.Text)
        Treatment7.MaxValueM = CDbl(txt_n_max_color.Text)
        DataAccess.UpdateTreatmentList(Treatment7)

        Dim Treatment8 As New TreatmentList
        Treatment8.TreatmentListPrice = CDec(txt_p_appearance.Text)
        Treatment8.TreatmentListSlug = "txt_p_appearance"
        Treatment8.MinValueM = CDbl(txt_n_min_appearance.Text)
        Treatment8.MaxValueM = CDbl(txt_n_max_appearance.Text)
        DataAccess.UpdateTreatmentList(Treatment8)

        Dim Treatment9 As New TreatmentList
        Treatment9.TreatmentListPrice = CDec(txt_p_specific_gravity.Text)
        Treatment9.TreatmentListSlug = "txt_p_specific_gravity"
        Treatment9.MinValueM = CDbl(txt_n_min_specific_gravity.Text)
        Treatment9.MaxValueM = CDbl(txt_n_max_specific_gravity.Text)
        DataAccess.UpdateTreatmentList(Treatment9)

        Dim Treatment10 As New TreatmentList
        Treatment10.TreatmentListPrice = CDec(txt_p_ph.Text)
        Treatment10.TreatmentListSlug = "txt_p_ph"
        Treatment10.MinValueM = CDbl(txt_n_min_ph.Text)
        Treatment10.MaxValueM = CDbl(txt_n_max_ph.Text)
        DataAccess.UpdateTreatmentList(Treatment10)

        Dim Treatment11 As New TreatmentList
        Treatment11.TreatmentListPrice = CDec(txt_p_protein.Text)
        Treatment11.TreatmentListSlug = "txt_p_protein"
        Treatment11.MinValueM = CDbl(txt_n_min_protein.Text)
        Treatment11.MaxValueM = CDbl(txt_n_max_protein.Text)
        DataAccess.UpdateTreatmentList(Treatment11)

        Dim Treatment12 As New TreatmentList
        Treatment12.TreatmentListPrice = CDec(txt_p_sugar.Text)
        Treatment12.TreatmentListSlug = "txt_p_sugar"
        Treatment12.MinValueM = CDbl(txt_n_min_sugar.Text)
        Treatment12.MaxValueM = CDbl(txt_n_max_sugar.Text)
        DataAccess.UpdateTreatmentList(Treatment12)

        Dim Treatment16 As New TreatmentList
        Treatment16.TreatmentListPrice = CDec(txt_p_wbc_hpf.Text)
        Treatment16.TreatmentListSlug = "txt_p_wbc_hpf"
        Treatment16.MinValueM = CDbl(txt_n_min_wbc_hpf.Text)
        Treatment16.MaxValueM = CDbl(txt_n_max_wbc_hpf.Text)
        DataAccess.UpdateTreatmentList(Treatment16)

        Dim Treatment17 As New TreatmentList
        Treatment17.TreatmentListPrice = CDec(txt_p_rbc_hpf.Text)
        Treatment17.TreatmentListSlug = "txt_p_rbc_hpf"
        Treatment17.MinValueM = CDbl(txt_n_min_rbc_hpf.Text)
        Treatment17.MaxValueM = CDbl(txt_n_max_rbc_hpf.Text)
        DataAccess.UpdateTreatmentList(Treatment17)

        Dim Treatment18 As New TreatmentList
        Treatment18.TreatmentListPrice = CDec(txt_p_squarmous.Text)
        Treatment18.TreatmentListSlug = "txt_p_squarmous"
        Treatment18.MinValueM = CDbl(txt_n_min_squarmous.Text)
        Treatment18.MaxValueM = CDbl(txt_n_max_squarmous.Text)
        DataAccess.UpdateTreatmentList(Treatment18)

        Dim Treatment19 As New TreatmentList
        Treatment19.TreatmentListPrice = CDec(txt_p_renal_epithelial.Text)
        Treatment19.TreatmentListSlug = "txt_p_renal_epithelial"
        Treatment19.MinValueM = CDbl(txt_n_min_renal_epithelial.Text)
        Treatment19.MaxValueM = CDbl(txt_n_max_renal_epithelial.Text)
        DataAccess.UpdateTreatmentList(Treatment19)

        Dim Treatment20 As New TreatmentList
        Treatment20.TreatmentListPrice = CDec(txt_p_bladder_epithelial.Text)
        Treatment20.TreatmentListSlug = "txt_p_bladder_epithelial"
        Treatment20.MinValueM = CDbl(txt_n_min_bladder_epithelial.Text)
        Treatment20.MaxValueM = CDbl(txt_n_max_bladder_epithelial.Text)
        DataAccess.UpdateTreatmentList(Treatment20)

        Dim Treatment21 As New TreatmentList
        Treatment21.TreatmentListPrice = CDec(txt_p_mucous.Text)
        Treatment21.TreatmentListSlug = "txt_p_mucous"
        Treatment21.MinValueM = CDbl(txt_n_min_mucous.Text)
        Treatment21.MaxValueM = CDbl(txt_n_max_mucous.Text)
        DataAccess.UpdateTreatmentList(Treatment21)

        Dim Treatment27 As New TreatmentList
        Treatment27.TreatmentListPrice = CDec(txt_p_amoprhus.Text)
        Treatment27.TreatmentListSlug = "txt_p_amoprhus"
        Treatment27.MinValueM = CDbl(txt_n_min_amoprhus.Text)
        Treatment27.MaxValueM = CDbl(txt_n_max_amoprhus.Text)
        DataAccess.UpdateTreatmentList(Treatment27)

        Dim Treatment30 As New TreatmentList
        Treatment30.TreatmentListPrice = CDec(txt_p_cast_lpf.Text)
        Treatment30.TreatmentListSlug = "txt_p_cast_lpf"
        Treatment30.MinValueM = CDbl(txt_n_min_cast_lpf.Text)
        Treatment30.MaxValueM = CDbl(txt_n_max_cast_lpf.Text)
        DataAccess.UpdateTreatmentList(Treatment30)

        Dim Treatment42 As New TreatmentList
        Treatment42.TreatmentListPrice = CDec(txt_p_crystal_hpf.Text)
        Treatment42.TreatmentListSlug = "txt_p_crystal_hpf"
        ' From this test on, the range boxes use the txt_n_m_ prefix. They still fill the same
        ' MinValueM and MaxValueM fields as the txt_n_ boxes above.
        Treatment42.MinValueM = CDbl(txt_n_m_min_crystal_hpf.Text)
        Treatment42.MaxValueM = CDbl(txt_n_m_max_crystal_hpf.Text)
        DataAccess.UpdateTreatmentList(Treatment42)

        Dim Treatment43 As New TreatmentList
        Treatment43.TreatmentListPrice = CDec(txt_p_bacteria.Text)
        Treatment43.TreatmentListSlug = "txt_p_bacteria"
        Treatment43.MinValueM = CDbl(txt_n_m_min_bacteria.Text)
        Treatment43.MaxValueM = CDbl(txt_n_m_max_bacteria.Text)
        DataAccess.UpdateTreatmentList(Treatment43)

        Dim Treatment44 As New TreatmentList
        Treatment44.TreatmentListPrice = CDec(txt_p_fugus_yeast.Text)
        Treatment44.TreatmentListSlug = "txt_p_fugus_yeast"
        Treatment44.MinValueM = CDbl(txt_n_m_min_fugus_yeast.Text)
        Treatment44.MaxValueM = CDbl(txt_n_m_max_fugus_yeast.Text)
        DataAccess.UpdateTreatmentList(Treatment44)

        Dim Treatment47 As New TreatmentList
        Treatment47.TreatmentListPrice = CDec(txt_p_pregnancy_test.Text)
        Treatment47.TreatmentListSlug = "txt_p_pregnancy_test"
        Treatment47.MinValueM = CDbl(txt_n_m_min_pregnancy_test.Text)
        Treatment47.MaxValueM = CDbl(txt_n_m_max_pregnancy_test.Text)
        DataAccess.UpdateTreatmentList(Treatment47)

        Dim Treatment49 As New TreatmentList
        Treatment49.TreatmentListPrice = CDec(txt_p_metamphetamine.Text)
        Treatment49.TreatmentListSlug = "txt_p_metamphetamine"
        Treatment49.MinValueM = CDbl(txt_n_m_min_metamphetamine.Text)
        Treatment49.MaxValueM = CDbl(txt_n_m_max_metamphetamine.Text)
        DataAccess.UpdateTreatmentList(Treatment49)


        Dim Treatment50 As New TreatmentList
        Treatment50.TreatmentListPrice = CDec(txt_p_thc.Text)
        Treatment50.TreatmentListSlug = "txt_p_thc"
        Treatment50.MinValueM = CDbl(txt_n_m_min_thc.Text)
        Treatment50.MaxValueM = CDbl(txt_n_m_max_thc.Text)
        DataAccess.UpdateTreatmentList(Treatment50)

        Dim Treatment51 As New TreatmentList
        Treatment51.TreatmentListPrice = CDec(txt_p_morphine.Text)
        Treatment51.TreatmentListSlug = "txt_p_morphine"
        Treatment51.MinValueM = CDbl(txt_n_m_min_morphine.Text)
        Treatment51.MaxValueM = CDbl(txt_n_m_max_morphine.Text)
        DataAccess.UpdateTreatmentList(Treatment51)

        ' Reached only when every conversion and update call above has returned without throwing.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "   Actions     "

    ''' <summary>
    ''' Runs the whole save on the UI thread, so the panel does not respond until every update and
    ''' the message box have finished.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Me.UpdateData()

    End Sub

#End Region

End Class
