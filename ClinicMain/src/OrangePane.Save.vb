' Saves the price and min/max values typed into this pane's text boxes, one record per test item.
' btnSave_Click is the only trigger shown. It calls UpdateData, which handles twenty-one items in
' turn: for each it builds a TreatmentList, fills it from three text boxes, and passes it to
' DataAccess.UpdateTreatmentList before moving to the next item. The only state involved is the
' current text of the form's controls. Nothing is cached between clicks, so every save re-reads
' every box.
Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class OrangePane
    Inherits System.Windows.Forms.UserControl



#Region "   Data Access     "

    ''' <summary>
    ''' Runs the same read-convert-save step for each item in a fixed order, then shows a
    ''' confirmation box. Converting and saving are interleaved, not checked up front. If a box
    ''' holds text that CDec or CDbl cannot parse, such as an empty box or letters, an
    ''' InvalidCastException leaves the method at that item. Items above it have already been sent
    ''' to UpdateTreatmentList, items below it have not, and no confirmation appears.
    ''' </summary>
    Public Sub UpdateData()

        ' Every block follows this pattern: the price box goes through CDec, and the min and max
        ' boxes go through CDbl. Both parse with the current culture, so "1,5" and "1.5" read
        ' differently depending on regional settings. For example, a price box holding "120"
        ' becomes 120D, and a min box holding "4.5" becomes 4.5 under a culture that uses a dot as
        ' the decimal separator.
        Dim _color As New TreatmentList
        _color.TreatmentListPrice = CDec(txt_p_color.Text)
        ' The slug string is typed by hand to match the price box name. It is not derived from the
        ' control, so the two must be kept in step if either changes.
        _color.TreatmentListSlug = "txt_p_color"
        _color.MinValueM = CDbl(txt_n_min_color.Text)
        _color.MaxValueM = CDbl(txt_n_max_color.Text)
        ' The call is made before the next block reads its boxes, so each item is saved regardless
        ' of whether later items convert.
        DataAccess.UpdateTreatmentList(_color)

        Dim _appearance As New TreatmentList
        _appearance.TreatmentListPrice = CDec(txt_p_appearance.Text)
        _appearance.TreatmentListSlug = "txt_p_appearance"
        _appearance.MinValueM = CDbl(txt_n_min_appearance.Text)
        _appearance.MaxValueM = CDbl(txt_n_max_appearance.Text)
        DataAccess.UpdateTreatmentList(_appearance)

        Dim _specific_gravity As New TreatmentList
        _specific_gravity.TreatmentListPrice = CDec(txt_p_specific_gravity.Text)
        _specific_gravity.TreatmentListSlug = "txt_p_specific_gravity"
        _specific_gravity.MinValueM = CDbl(txt_n_min_specific_gravity.Text)
        _specific_gravity.MaxValueM = CDbl(txt_n_max_specific_gravity.Text)
        DataAccess.UpdateTreatmentList(_specific_gravity)

        Dim _ph As New TreatmentList
        _ph.TreatmentListPrice = CDec(txt_p_ph.Text)
        _ph.TreatmentListSlug = "txt_p_ph"
        _ph.MinValueM = CDbl(txt_n_min_ph.Text)
        _ph.MaxValueM = CDbl(txt_n_max_ph.Text)
        DataAccess.UpdateTreatmentList(_ph)

        Dim _protein As New TreatmentList
        _protein.TreatmentListPrice = CDec(txt_p_protein.Text)
        _protein.TreatmentListSlug = "txt_p_protein"
        _protein.MinValueM = CDbl(txt_n_min_protein.Text)
        _protein.MaxValueM = CDbl(txt_n_max_protein.Text)
        DataAccess.UpdateTreatmentList(_protein)

        Dim _sugar As New TreatmentList
        _sugar.TreatmentListPrice = CDec(txt_p_sugar.Text)
        _sugar.TreatmentListSlug = "txt_p_sugar"
        _sugar.MinValueM = CDbl(txt_n_min_sugar.Text)
        _sugar.MaxValueM = CDbl(txt_n_max_sugar.Text)
        DataAccess.UpdateTreatmentList(_sugar)

        Dim _wbc_hpf As New TreatmentList
        _wbc_hpf.TreatmentListPrice = CDec(txt_p_wbc_hpf.Text)
        _wbc_hpf.TreatmentListSlug = "txt_p_wbc_hpf"
        _wbc_hpf.MinValueM = CDbl(txt_n_min_wbc_hpf.Text)
        _wbc_hpf.MaxValueM = CDbl(txt_n_max_wbc_hpf.Text)
        DataAccess.UpdateTreatmentList(_wbc_hpf)

        Dim _rbc_hpf As New TreatmentList
        _rbc_hpf.TreatmentListPrice = CDec(txt_p_rbc_hpf.Text)
        _rbc_hpf.TreatmentListSlug = "txt_p_rbc_hpf"
        _rbc_hpf.MinValueM = CDbl(txt_n_min_rbc_hpf.Text)
        _rbc_hpf.MaxValueM = CDbl(txt_n_max_rbc_hpf.Text)
        DataAccess.UpdateTreatmentList(_rbc_hpf)

        Dim _squarmous As New TreatmentList
        _squarmous.TreatmentListPrice = CDec(txt_p_squarmous.Text)
        _squarmous.TreatmentListSlug = "txt_p_squarmous"
        _squarmous.MinValueM = CDbl(txt_n_min_squarmous.Text)
        _squarmous.MaxValueM = CDbl(txt_n_max_squarmous.Text)
        DataAccess.UpdateTreatmentList(_squarmous)

        Dim _renal_epithelial As New TreatmentList
        _renal_epithelial.TreatmentListPrice = CDec(txt_p_renal_epithelial.Text)
        _renal_epithelial.TreatmentListSlug = "txt_p_renal_epithelial"
        _renal_epithelial.MinValueM = CDbl(txt_n_min_renal_epithelial.Text)
        _renal_epithelial.MaxValueM = CDbl(txt_n_max_renal_epithelial.Text)
        DataAccess.UpdateTreatmentList(_renal_epithelial)

        Dim _bladder_epithelial As New TreatmentList
        _bladder_epithelial.TreatmentListPrice = CDec(txt_p_bladder_epithelial.Text)
        _bladder_epithelial.TreatmentListSlug = "txt_p_bladder_epithelial"
        _bladder_epithelial.MinValueM = CDbl(txt_n_min_bladder_epithelial.Text)
        _bladder_epithelial.MaxValueM = CDbl(txt_n_max_bladder_epithelial.Text)
        DataAccess.UpdateTreatmentList(_bladder_epithelial)

        Dim _mucous As New TreatmentList
        _mucous.TreatmentListPrice = CDec(txt_p_mucous.Text)
        _mucous.TreatmentListSlug = "txt_p_mucous"
        _mucous.MinValueM = CDbl(txt_n_min_mucous.Text)
        _mucous.MaxValueM = CDbl(txt_n_max_mucous.Text)
        DataAccess.UpdateTreatmentList(_mucous)

        Dim _amoprhus As New TreatmentList
        _amoprhus.TreatmentListPrice = CDec(txt_p_amoprhus.Text)
        _amoprhus.TreatmentListSlug = "txt_p_amoprhus"
        _amoprhus.MinValueM = CDbl(txt_n_min_amoprhus.Text)
        _amoprhus.MaxValueM = CDbl(txt_n_max_amoprhus.Text)
        DataAccess.UpdateTreatmentList(_amoprhus)

        Dim _cast_lpf As New TreatmentList
        _cast_lpf.TreatmentListPrice = CDec(txt_p_cast_lpf.Text)
        _cast_lpf.TreatmentListSlug = "txt_p_cast_lpf"
        _cast_lpf.MinValueM = CDbl(txt_n_min_cast_lpf.Text)
        _cast_lpf.MaxValueM = CDbl(txt_n_max_cast_lpf.Text)
        DataAccess.UpdateTreatmentList(_cast_lpf)

        Dim _crystal_hpf As New TreatmentList
        _crystal_hpf.TreatmentListPrice = CDec(txt_p_crystal_hpf.Text)
        _crystal_hpf.TreatmentListSlug = "txt_p_crystal_hpf"
        ' From this item on, the min and max values come from controls prefixed txt_n_m_ rather
        ' than txt_n_. The slug still follows the price box name.
        _crystal_hpf.MinValueM = CDbl(txt_n_m_min_crystal_hpf.Text)
        _crystal_hpf.MaxValueM = CDbl(txt_n_m_max_crystal_hpf.Text)
        DataAccess.UpdateTreatmentList(_crystal_hpf)

        Dim _bacteria As New TreatmentList
        _bacteria.TreatmentListPrice = CDec(txt_p_bacteria.Text)
        _bacteria.TreatmentListSlug = "txt_p_bacteria"
        _bacteria.MinValueM = CDbl(txt_n_m_min_bacteria.Text)
        _bacteria.MaxValueM = CDbl(txt_n_m_max_bacteria.Text)
        DataAccess.UpdateTreatmentList(_bacteria)

        Dim _fugus_yeast As New TreatmentList
        _fugus_yeast.TreatmentListPrice = CDec(txt_p_fugus_yeast.Text)
        _fugus_yeast.TreatmentListSlug = "txt_p_fugus_yeast"
        _fugus_yeast.MinValueM = CDbl(txt_n_m_min_fugus_yeast.Text)
        _fugus_yeast.MaxValueM = CDbl(txt_n_m_max_fugus_yeast.Text)
        DataAccess.UpdateTreatmentList(_fugus_yeast)

        Dim _pregnancy_test As New TreatmentList
        _pregnancy_test.TreatmentListPrice = CDec(txt_p_pregnancy_test.Text)
        _pregnancy_test.TreatmentListSlug = "txt_p_pregnancy_test"
        _pregnancy_test.MinValueM = CDbl(txt_n_m_min_pregnancy_test.Text)
        _pregnancy_test.MaxValueM = CDbl(txt_n_m_max_pregnancy_test.Text)
        DataAccess.UpdateTreatmentList(_pregnancy_test)

        Dim _metamphetamine As New TreatmentList
        _metamphetamine.TreatmentListPrice = CDec(txt_p_metamphetamine.Text)
        _metamphetamine.TreatmentListSlug = "txt_p_metamphetamine"
        _metamphetamine.MinValueM = CDbl(txt_n_m_min_metamphetamine.Text)
        _metamphetamine.MaxValueM = CDbl(txt_n_m_max_metamphetamine.Text)
        DataAccess.UpdateTreatmentList(_metamphetamine)


        Dim _thc As New TreatmentList
        _thc.TreatmentListPrice = CDec(txt_p_thc.Text)
        _thc.TreatmentListSlug = "txt_p_thc"
        _thc.MinValueM = CDbl(txt_n_m_min_thc.Text)
        _thc.MaxValueM = CDbl(txt_n_m_max_thc.Text)
        DataAccess.UpdateTreatmentList(_thc)

        Dim _morphine As New TreatmentList
        _morphine.TreatmentListPrice = CDec(txt_p_morphine.Text)
        _morphine.TreatmentListSlug = "txt_p_morphine"
        _morphine.MinValueM = CDbl(txt_n_m_min_morphine.Text)
        _morphine.MaxValueM = CDbl(txt_n_m_max_morphine.Text)
        DataAccess.UpdateTreatmentList(_morphine)

        ' Reached only when all twenty-one conversions and update calls finish without an
        ' exception.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "   Actions     "

    ''' <summary>
    ''' The Save button's handler adds nothing around UpdateData. Any conversion exception raised
    ''' there is not caught in this handler and propagates out of the click event.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Me.UpdateData()

    End Sub

#End Region

End Class
