Imports Clinic.BLL

Partial Public Class GreenPane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Saving does not reload from the database afterwards, so the boxes keep showing exactly what
    ''' staff typed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        UpdateData()
    End Sub

    Public Sub ClearData()
    End Sub

    ''' <summary>
    ''' Fills the price, minimum and maximum boxes from the treatment list. Boxes whose test has no
    ''' row keep whatever text they already held, and an empty table changes nothing.
    ''' </summary>
    Public Sub LoadData()

        ' Only the first table is read. It must have the columns Slug_name, Price, MinValue and
        ' MaxValue, or the row lookups below throw ArgumentException.
        Dim _datasource As DataSet = DataAccess.GetTreatmentListWithColor(1)
        Dim _slug_name As String
        ' These stay Object so the raw column values go straight into Text by implicit conversion.
        ' A NULL in any of the three columns arrives as DBNull, which cannot convert to String and
        ' throws InvalidCastException. That also stops filling every later row.
        Dim _price, _min_value, _max_value As Object

        For Each _row As DataRow In _datasource.Tables(0).Rows
            ' Only rows whose slug exactly equals one of the names tested below are shown. Any
            ' other slug is skipped without error.
            _slug_name = _row("Slug_name").ToString
            _price = _row("Price")
            _min_value = _row("MinValue")
            _max_value = _row("MaxValue")


            ' These are separate If blocks rather than ElseIf, so every name is tested for every
            ' row. If two rows share a slug, the later row's values win.
            If _slug_name = "txt_p_vdrl_rpr" Then
                txt_p_vdrl_rpr.Text = _price
                txt_n_min_vdrl_rpr.Text = _min_value
                txt_n_max_vdrl_rpr.Text = _max_value
            End If
            If _slug_name = "txt_p_syphilis" Then
                txt_p_syphilis.Text = _price
                txt_n_min_syphilis.Text = _min_value
                txt_n_max_syphilis.Text = _max_value
            End If
            If _slug_name = "txt_p_anti_hiv" Then
                txt_p_anti_hiv.Text = _price
                txt_n_min_anti_hiv.Text = _min_value
                txt_n_max_anti_hiv.Text = _max_value
            End If
            If _slug_name = "txt_p_hbs_ag" Then
                txt_p_hbs_ag.Text = _price
                txt_n_min_hbs_ag.Text = _min_value
                txt_n_max_hbs_ag.Text = _max_value
            End If
            If _slug_name = "txt_p_hbs_ab" Then
                txt_p_hbs_ab.Text = _price
                txt_n_min_hbs_ab.Text = _min_value
                txt_n_max_hbs_ab.Text = _max_value
            End If
            If _slug_name = "txt_p_hbc_ab" Then
                txt_p_hbc_ab.Text = _price
                txt_n_min_hbc_ab.Text = _min_value
                txt_n_max_hbc_ab.Text = _max_value
            End If
            If _slug_name = "txt_p_hbe_ag" Then
                txt_p_hbe_ag.Text = _price
                txt_n_min_hbe_ag.Text = _min_value
                txt_n_max_hbe_ag.Text = _max_value
            End If
            If _slug_name = "txt_p_hbe_ab" Then
                txt_p_hbe_ab.Text = _price
                txt_n_min_hbe_ab.Text = _min_value
                txt_n_max_hbe_ab.Text = _max_value
            End If
            If _slug_name = "txt_p_hav_ab" Then
                txt_p_hav_ab.Text = _price
                txt_n_min_hav_ab.Text = _min_value
                txt_n_max_hav_ab.Text = _max_value
            End If
            If _slug_name = "txt_p_hcv_ab" Then
                txt_p_hcv_ab.Text = _price
                txt_n_min_hcv_ab.Text = _min_value
                txt_n_max_hcv_ab.Text = _max_value
            End If
            If _slug_name = "txt_p_rhumatoid_factor" Then
                txt_p_rhumatoid_factor.Text = _price
                txt_n_min_rhumatoid_factor.Text = _min_value
                txt_n_max_rhumatoid_factor.Text = _max_value
            End If
            If _slug_name = "txt_p_ca_125" Then
                txt_p_ca_125.Text = _price
                txt_n_min_ca_125.Text = _min_value
                txt_n_max_ca_125.Text = _max_value
            End If
            If _slug_name = "txt_p_t3" Then
                txt_p_t3.Text = _price
                txt_n_min_t3.Text = _min_value
                txt_n_max_t3.Text = _max_value
            End If
            If _slug_name = "txt_p_t4" Then
                txt_p_t4.Text = _price
                txt_n_min_t4.Text = _min_value
                txt_n_max_t4.Text = _max_value
            End If
            If _slug_name = "txt_p_ft3" Then
                txt_p_ft3.Text = _price
                txt_n_min_ft3.Text = _min_value
                txt_n_max_ft3.Text = _max_value
            End If
            If _slug_name = "txt_p_ft4" Then
                txt_p_ft4.Text = _price
                txt_n_min_ft4.Text = _min_value
                txt_n_max_ft4.Text = _max_value
            End If
            If _slug_name = "txt_p_tsh" Then
                txt_p_tsh.Text = _price
                txt_n_min_tsh.Text = _min_value
                txt_n_max_tsh.Text = _max_value
            End If
            If _slug_name = "txt_p_afp" Then
                txt_p_afp.Text = _price
                txt_n_min_afp.Text = _min_value
                txt_n_max_afp.Text = _max_value
            End If
            If _slug_name = "txt_p_cea" Then
                txt_p_cea.Text = _price
                txt_n_min_cea.Text = _min_value
                txt_n_max_cea.Text = _max_value
            End If
            If _slug_name = "txt_p_psa" Then
                txt_p_psa.Text = _price
                txt_n_min_psa.Text = _min_value
                txt_n_max_psa.Text = _max_value
            End If
            If _slug_name = "txt_p_gamma_gt" Then
                txt_p_gamma_gt.Text = _price
                txt_n_min_gamma_gt.Text = _min_value
                txt_n_max_gamma_gt.Text = _max_value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes one TreatmentList per test, in a fixed order, each with its own UpdateTreatmentList
    ''' call. Nothing here wraps the calls in a transaction. If a box fails to convert, or a call
    ''' throws, the tests already written stay saved, the rest are not written, and the confirmation
    ''' message is not shown.
    ''' </summary>
    Public Sub UpdateData()
        Dim _blltreatment As New TreatmentList
        ' CDec and CDbl parse with the current culture. Under en-US, "1,250.50" gives 1250.5. An
        ' empty or non-numeric box throws InvalidCastException before this test's row is sent.
        _blltreatment.TreatmentListPrice = CDec(txt_p_vdrl_rpr.Text)
        ' Must equal the Slug_name that LoadData matches for the same test, or the saved values
        ' will not come back into these boxes.
        _blltreatment.TreatmentListSlug = "txt_p_vdrl_rpr"
        ' Nothing here checks that the minimum is at most the maximum. For example, a minimum of
        ' 10 and a maximum of 5 are sent unchanged.
        _blltreatment.MinValueM = CDbl(txt_n_min_vdrl_rpr.Text)
        _blltreatment.MaxValueM = CDbl(txt_n_max_vdrl_rpr.Text)
        DataAccess.UpdateTreatmentList(_blltreatment)

        Dim _blltreatm As New TreatmentList
        _blltreatm.TreatmentListPrice = CDec(txt_p_syphilis.Text)
        _blltreatm.TreatmentListSlug = "txt_p_syphilis"
        _blltreatm.MinValueM = CDbl(txt_n_min_syphilis.Text)
        _blltreatm.MaxValueM = CDbl(txt_n_max_syphilis.Text)
        DataAccess.UpdateTreatmentList(_blltreatm)

        Dim _bllt As New TreatmentList
        _bllt.TreatmentListPrice = CDec(txt_p_anti_hiv.Text)
        _bllt.TreatmentListSlug = "txt_p_anti_hiv"
        _bllt.MinValueM = CDbl(txt_n_min_anti_hiv.Text)
        _bllt.MaxValueM = CDbl(txt_n_max_anti_hiv.Text)
        DataAccess.UpdateTreatmentList(_bllt)

        Dim _bll_t As New TreatmentList
        _bll_t.TreatmentListPrice = CDec(txt_p_hbs_ag.Text)
        _bll_t.TreatmentListSlug = "txt_p_hbs_ag"
        _bll_t.MinValueM = CDbl(txt_n_min_hbs_ag.Text)
        _bll_t.MaxValueM = CDbl(txt_n_max_hbs_ag.Text)
        DataAccess.UpdateTreatmentList(_bll_t)

        Dim _blltre As New TreatmentList
        _blltre.TreatmentListPrice = CDec(txt_p_hbs_ab.Text)
        _blltre.TreatmentListSlug = "txt_p_hbs_ab"
        _blltre.MinValueM = CDbl(txt_n_min_hbs_ab.Text)
        _blltre.MaxValueM = CDbl(txt_n_max_hbs_ab.Text)
        DataAccess.UpdateTreatmentList(_blltre)

        Dim _bllt_t As New TreatmentList
        _bllt_t.TreatmentListPrice = CDec(txt_p_hbc_ab.Text)
        _bllt_t.TreatmentListSlug = "txt_p_hbc_ab"
        _bllt_t.MinValueM = CDbl(txt_n_min_hbc_ab.Text)
        _bllt_t.MaxValueM = CDbl(txt_n_max_hbc_ab.Text)
        DataAccess.UpdateTreatmentList(_bllt_t)

        Dim _bllt_r As New TreatmentList
        _bllt_r.TreatmentListPrice = CDec(txt_p_hbe_ag.Text)
        _bllt_r.TreatmentListSlug = "txt_p_hbe_ag"
        _bllt_r.MinValueM = CDbl(txt_n_min_hbe_ag.Text)
        _bllt_r.MaxValueM = CDbl(txt_n_max_hbe_ag.Text)
        DataAccess.UpdateTreatmentList(_bllt_r)

        Dim _bllt_e As New TreatmentList
        _bllt_e.TreatmentListPrice = CDec(txt_p_hbe_ab.Text)
        _bllt_e.TreatmentListSlug = "txt_p_hbe_ab"
        _bllt_e.MinValueM = CDbl(txt_n_min_hbe_ab.Text)
        _bllt_e.MaxValueM = CDbl(txt_n_max_hbe_ab.Text)
        DataAccess.UpdateTreatmentList(_bllt_e)

        Dim _bllt_eeshiv As New TreatmentList
        _bllt_eeshiv.TreatmentListPrice = CDec(txt_p_hav_ab.Text)
        _bllt_eeshiv.TreatmentListSlug = "txt_p_hav_ab"
        _bllt_eeshiv.MinValueM = CDbl(txt_n_min_hav_ab.Text)
        _bllt_eeshiv.MaxValueM = CDbl(txt_n_max_hav_ab.Text)
        DataAccess.UpdateTreatmentList(_bllt_eeshiv)

        Dim _brtelek As New TreatmentList
        _brtelek.TreatmentListPrice = CDec(txt_p_hcv_ab.Text)
        _brtelek.TreatmentListSlug = "txt_p_hcv_ab"
        _brtelek.MinValueM = CDbl(txt_n_min_hcv_ab.Text)
        _brtelek.MaxValueM = CDbl(txt_n_max_hcv_ab.Text)
        DataAccess.UpdateTreatmentList(_brtelek)

        Dim _bledk As New TreatmentList
        _bledk.TreatmentListPrice = CDec(txt_p_rhumatoid_factor.Text)
        _bledk.TreatmentListSlug = "txt_p_rhumatoid_factor"
        _bledk.MinValueM = CDbl(txt_n_min_rhumatoid_factor.Text)
        _bledk.MaxValueM = CDbl(txt_n_max_rhumatoid_factor.Text)
        DataAccess.UpdateTreatmentList(_bledk)

        Dim _bller As New TreatmentList
        _bller.TreatmentListPrice = CDec(txt_p_ca_125.Text)
        _bller.TreatmentListSlug = "txt_p_ca_125"
        _bller.MinValueM = CDbl(txt_n_min_ca_125.Text)
        _bller.MaxValueM = CDbl(txt_n_max_ca_125.Text)
        DataAccess.UpdateTreatmentList(_bller)

        Dim _over As New TreatmentList
        _over.TreatmentListPrice = CDec(txt_p_t3.Text)
        _over.TreatmentListSlug = "txt_p_t3"
        _over.MinValueM = CDbl(txt_n_min_t3.Text)
        _over.MaxValueM = CDbl(txt_n_max_t3.Text)
        DataAccess.UpdateTreatmentList(_over)

        Dim _fast As New TreatmentList
        _fast.TreatmentListPrice = CDec(txt_p_t4.Text)
        _fast.TreatmentListSlug = "txt_p_t4"
        _fast.MinValueM = CDbl(txt_n_min_t4.Text)
        _fast.MaxValueM = CDbl(txt_n_max_t4.Text)
        DataAccess.UpdateTreatmentList(_fast)

        Dim _own As New TreatmentList
        _own.TreatmentListPrice = CDec(txt_p_ft3.Text)
        _own.TreatmentListSlug = "txt_p_ft3"
        _own.MinValueM = CDbl(txt_n_min_ft3.Text)
        _own.MaxValueM = CDbl(txt_n_max_ft3.Text)
        DataAccess.UpdateTreatmentList(_own)

        Dim _pain As New TreatmentList
        _pain.TreatmentListPrice = CDec(txt_p_ft4.Text)
        _pain.TreatmentListSlug = "txt_p_ft4"
        _pain.MinValueM = CDbl(txt_n_min_ft4.Text)
        _pain.MaxValueM = CDbl(txt_n_max_ft4.Text)
        DataAccess.UpdateTreatmentList(_pain)

        Dim _something As New TreatmentList
        _something.TreatmentListPrice = CDec(txt_p_tsh.Text)
        _something.TreatmentListSlug = "txt_p_tsh"
        _something.MinValueM = CDbl(txt_n_min_tsh.Text)
        _something.MaxValueM = CDbl(txt_n_max_tsh.Text)
        DataAccess.UpdateTreatmentList(_something)

        Dim _no As New TreatmentList
        _no.TreatmentListPrice = CDec(txt_p_afp.Text)
        _no.TreatmentListSlug = "txt_p_afp"
        _no.MinValueM = CDbl(txt_n_min_afp.Text)
        _no.MaxValueM = CDbl(txt_n_max_afp.Text)
        DataAccess.UpdateTreatmentList(_no)

        Dim _sd As New TreatmentList
        _sd.TreatmentListPrice = CDec(txt_p_cea.Text)
        _sd.TreatmentListSlug = "txt_p_cea"
        _sd.MinValueM = CDbl(txt_n_min_cea.Text)
        _sd.MaxValueM = CDbl(txt_n_max_cea.Text)
        DataAccess.UpdateTreatmentList(_sd)

        Dim _k As New TreatmentList
        _k.TreatmentListPrice = CDec(txt_p_psa.Text)
        _k.TreatmentListSlug = "txt_p_psa"
        _k.MinValueM = CDbl(txt_n_min_psa.Text)
        _k.MaxValueM = CDbl(txt_n_max_psa.Text)
        DataAccess.UpdateTreatmentList(_k)

        Dim _gamma_gt As New TreatmentList
        _gamma_gt.TreatmentListPrice = CDec(txt_p_gamma_gt.Text)
        _gamma_gt.TreatmentListSlug = "txt_p_gamma_gt"
        _gamma_gt.MinValueM = CDbl(txt_n_min_gamma_gt.Text)
        _gamma_gt.MaxValueM = CDbl(txt_n_max_gamma_gt.Text)
        DataAccess.UpdateTreatmentList(_gamma_gt)

        ' Reached only after every update call above has returned without an exception.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Fills the boxes once when the control first loads. A database or conversion error in
    ''' LoadData surfaces from this Load handler.
    ''' </summary>
    Private Sub GreenPane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

End Class
