' Lets the user view and edit the price and minimum/maximum range of 21 lab tests, each shown in
' its own trio of text boxes. On load, LoadData reads rows from
' DataAccess.GetTreatmentListWithColor and routes each row to the trio whose price box is named
' like its Slug_name. When RadButton1 is clicked, UpdateData parses every trio and writes it back
' through DataAccess.UpdateTreatmentList, one call per test. The slug string links the two
' directions: the slug UpdateData writes must match the one LoadData looks for, or a saved value
' will not show up again.
Imports Clinic.BLL

Partial Public Class GreenPane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs on RadButton1's click, whatever this handler is called, and saves all 21 tests in a
    ''' single pass.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        UpdateData()
    End Sub

    Public Sub ClearData()
    End Sub

    ''' <summary>
    ''' Fills the text boxes from the data source and does not clear them first, so a test that has
    ''' no row keeps whatever text its boxes already held.
    ''' </summary>
    Public Sub LoadData()

        ' Only Tables(0) of the returned DataSet is read, and the argument 1 is passed as is.
        Dim _datasource As DataSet = DataAccess.GetTreatmentListWithColor(1)
        ' These locals are reused on every loop pass and overwritten before use. Price and the
        ' range values stay typed as Object so they can be assigned straight to Text.
        Dim _slug_name As String
        Dim _price, _min_value, _max_value As Object

        ' Row order matters only for duplicates: if two rows share a slug, the later row's values
        ' win, because each match overwrites the boxes.
        For Each _row As DataRow In _datasource.Tables(0).Rows
            ' Slug_name is compared with exact, case-sensitive string equality, so a stored slug
            ' that differs in case or spacing matches no branch and the row is silently skipped.
            _slug_name = _row("Slug_name").ToString
            ' Price, MinValue and MaxValue are taken raw from the row and converted to text on
            ' assignment. For example, a row with Slug_name "txt_p_tsh", Price 250, MinValue 0.4
            ' and MaxValue 4 puts "250", "0.4" and "4" into txt_p_tsh, txt_n_min_tsh and
            ' txt_n_max_tsh.
            _price = _row("Price")
            _min_value = _row("MinValue")
            _max_value = _row("MaxValue")


            ' Each block checks one literal slug and fills the matching price, min and max boxes.
            ' The slug equals the price box's name, and the range boxes swap the "p" for "n_min"
            ' or "n_max". A new test needs a block here and a matching block in UpdateData.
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
            ' This slug is spelled "rhumatoid", and UpdateData writes the same spelling, so the
            ' stored key must use it too.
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
            ' This is the last test handled. Any slug not listed above is ignored rather than
            ' reported.
            If _slug_name = "txt_p_gamma_gt" Then
                txt_p_gamma_gt.Text = _price
                txt_n_min_gamma_gt.Text = _min_value
                txt_n_max_gamma_gt.Text = _max_value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the tests in a fixed order, and each one is written before the next is parsed. If any
    ''' box holds empty or non-numeric text, CDec or CDbl throws partway through. The tests already
    ''' written stay saved, the rest do not, and no confirmation appears.
    ''' </summary>
    Public Sub UpdateData()
        ' Each test gets a fresh TreatmentList, so no value carries over from one test to the
        ' next.
        Dim _vdrl_rpr As New TreatmentList
        ' The price is parsed as Decimal and the range as Double, using the current culture's
        ' number format. For example, "12.5" parses to 12.5 where "." is the decimal separator,
        ' while "" raises an exception.
        _vdrl_rpr.TreatmentListPrice = CDec(txt_p_vdrl_rpr.Text)
        ' This slug is the key the update matches on. It must stay identical to the string
        ' LoadData compares for the same test.
        _vdrl_rpr.TreatmentListSlug = "txt_p_vdrl_rpr"
        ' MinValueM and MaxValueM are filled independently; nothing here checks that the minimum
        ' is not above the maximum.
        _vdrl_rpr.MinValueM = CDbl(txt_n_min_vdrl_rpr.Text)
        _vdrl_rpr.MaxValueM = CDbl(txt_n_max_vdrl_rpr.Text)
        ' One data-access call per test means 21 separate updates. Nothing here groups them, so a
        ' failure in a later call does not undo earlier ones.
        DataAccess.UpdateTreatmentList(_vdrl_rpr)

        Dim _syphilis As New TreatmentList
        _syphilis.TreatmentListPrice = CDec(txt_p_syphilis.Text)
        _syphilis.TreatmentListSlug = "txt_p_syphilis"
        _syphilis.MinValueM = CDbl(txt_n_min_syphilis.Text)
        _syphilis.MaxValueM = CDbl(txt_n_max_syphilis.Text)
        DataAccess.UpdateTreatmentList(_syphilis)

        Dim _anti_hiv As New TreatmentList
        _anti_hiv.TreatmentListPrice = CDec(txt_p_anti_hiv.Text)
        _anti_hiv.TreatmentListSlug = "txt_p_anti_hiv"
        _anti_hiv.MinValueM = CDbl(txt_n_min_anti_hiv.Text)
        _anti_hiv.MaxValueM = CDbl(txt_n_max_anti_hiv.Text)
        DataAccess.UpdateTreatmentList(_anti_hiv)

        Dim _hbs_ag As New TreatmentList
        _hbs_ag.TreatmentListPrice = CDec(txt_p_hbs_ag.Text)
        _hbs_ag.TreatmentListSlug = "txt_p_hbs_ag"
        _hbs_ag.MinValueM = CDbl(txt_n_min_hbs_ag.Text)
        _hbs_ag.MaxValueM = CDbl(txt_n_max_hbs_ag.Text)
        DataAccess.UpdateTreatmentList(_hbs_ag)

        Dim _hbs_ab As New TreatmentList
        _hbs_ab.TreatmentListPrice = CDec(txt_p_hbs_ab.Text)
        _hbs_ab.TreatmentListSlug = "txt_p_hbs_ab"
        _hbs_ab.MinValueM = CDbl(txt_n_min_hbs_ab.Text)
        _hbs_ab.MaxValueM = CDbl(txt_n_max_hbs_ab.Text)
        DataAccess.UpdateTreatmentList(_hbs_ab)

        Dim _hbc_ab As New TreatmentList
        _hbc_ab.TreatmentListPrice = CDec(txt_p_hbc_ab.Text)
        _hbc_ab.TreatmentListSlug = "txt_p_hbc_ab"
        _hbc_ab.MinValueM = CDbl(txt_n_min_hbc_ab.Text)
        _hbc_ab.MaxValueM = CDbl(txt_n_max_hbc_ab.Text)
        DataAccess.UpdateTreatmentList(_hbc_ab)

        Dim _hbe_ag As New TreatmentList
        _hbe_ag.TreatmentListPrice = CDec(txt_p_hbe_ag.Text)
        _hbe_ag.TreatmentListSlug = "txt_p_hbe_ag"
        _hbe_ag.MinValueM = CDbl(txt_n_min_hbe_ag.Text)
        _hbe_ag.MaxValueM = CDbl(txt_n_max_hbe_ag.Text)
        DataAccess.UpdateTreatmentList(_hbe_ag)

        Dim _hbe_ab As New TreatmentList
        _hbe_ab.TreatmentListPrice = CDec(txt_p_hbe_ab.Text)
        _hbe_ab.TreatmentListSlug = "txt_p_hbe_ab"
        _hbe_ab.MinValueM = CDbl(txt_n_min_hbe_ab.Text)
        _hbe_ab.MaxValueM = CDbl(txt_n_max_hbe_ab.Text)
        DataAccess.UpdateTreatmentList(_hbe_ab)

        Dim _hav_ab As New TreatmentList
        _hav_ab.TreatmentListPrice = CDec(txt_p_hav_ab.Text)
        _hav_ab.TreatmentListSlug = "txt_p_hav_ab"
        _hav_ab.MinValueM = CDbl(txt_n_min_hav_ab.Text)
        _hav_ab.MaxValueM = CDbl(txt_n_max_hav_ab.Text)
        DataAccess.UpdateTreatmentList(_hav_ab)

        Dim _hcv_ab As New TreatmentList
        _hcv_ab.TreatmentListPrice = CDec(txt_p_hcv_ab.Text)
        _hcv_ab.TreatmentListSlug = "txt_p_hcv_ab"
        _hcv_ab.MinValueM = CDbl(txt_n_min_hcv_ab.Text)
        _hcv_ab.MaxValueM = CDbl(txt_n_max_hcv_ab.Text)
        DataAccess.UpdateTreatmentList(_hcv_ab)

        Dim _rhumatoid_factor As New TreatmentList
        _rhumatoid_factor.TreatmentListPrice = CDec(txt_p_rhumatoid_factor.Text)
        ' The slug matches LoadData's "txt_p_rhumatoid_factor" check, keeping this test's round
        ' trip intact.
        _rhumatoid_factor.TreatmentListSlug = "txt_p_rhumatoid_factor"
        _rhumatoid_factor.MinValueM = CDbl(txt_n_min_rhumatoid_factor.Text)
        _rhumatoid_factor.MaxValueM = CDbl(txt_n_max_rhumatoid_factor.Text)
        DataAccess.UpdateTreatmentList(_rhumatoid_factor)

        Dim _ca_125 As New TreatmentList
        _ca_125.TreatmentListPrice = CDec(txt_p_ca_125.Text)
        _ca_125.TreatmentListSlug = "txt_p_ca_125"
        _ca_125.MinValueM = CDbl(txt_n_min_ca_125.Text)
        _ca_125.MaxValueM = CDbl(txt_n_max_ca_125.Text)
        DataAccess.UpdateTreatmentList(_ca_125)

        Dim _t3 As New TreatmentList
        _t3.TreatmentListPrice = CDec(txt_p_t3.Text)
        _t3.TreatmentListSlug = "txt_p_t3"
        _t3.MinValueM = CDbl(txt_n_min_t3.Text)
        _t3.MaxValueM = CDbl(txt_n_max_t3.Text)
        DataAccess.UpdateTreatmentList(_t3)

        Dim _t4 As New TreatmentList
        _t4.TreatmentListPrice = CDec(txt_p_t4.Text)
        _t4.TreatmentListSlug = "txt_p_t4"
        _t4.MinValueM = CDbl(txt_n_min_t4.Text)
        _t4.MaxValueM = CDbl(txt_n_max_t4.Text)
        DataAccess.UpdateTreatmentList(_t4)

        Dim _ft3 As New TreatmentList
        _ft3.TreatmentListPrice = CDec(txt_p_ft3.Text)
        _ft3.TreatmentListSlug = "txt_p_ft3"
        _ft3.MinValueM = CDbl(txt_n_min_ft3.Text)
        _ft3.MaxValueM = CDbl(txt_n_max_ft3.Text)
        DataAccess.UpdateTreatmentList(_ft3)

        Dim _ft4 As New TreatmentList
        _ft4.TreatmentListPrice = CDec(txt_p_ft4.Text)
        _ft4.TreatmentListSlug = "txt_p_ft4"
        _ft4.MinValueM = CDbl(txt_n_min_ft4.Text)
        _ft4.MaxValueM = CDbl(txt_n_max_ft4.Text)
        DataAccess.UpdateTreatmentList(_ft4)

        Dim _tsh As New TreatmentList
        _tsh.TreatmentListPrice = CDec(txt_p_tsh.Text)
        _tsh.TreatmentListSlug = "txt_p_tsh"
        _tsh.MinValueM = CDbl(txt_n_min_tsh.Text)
        _tsh.MaxValueM = CDbl(txt_n_max_tsh.Text)
        DataAccess.UpdateTreatmentList(_tsh)

        Dim _afp As New TreatmentList
        _afp.TreatmentListPrice = CDec(txt_p_afp.Text)
        _afp.TreatmentListSlug = "txt_p_afp"
        _afp.MinValueM = CDbl(txt_n_min_afp.Text)
        _afp.MaxValueM = CDbl(txt_n_max_afp.Text)
        DataAccess.UpdateTreatmentList(_afp)

        Dim _cea As New TreatmentList
        _cea.TreatmentListPrice = CDec(txt_p_cea.Text)
        _cea.TreatmentListSlug = "txt_p_cea"
        _cea.MinValueM = CDbl(txt_n_min_cea.Text)
        _cea.MaxValueM = CDbl(txt_n_max_cea.Text)
        DataAccess.UpdateTreatmentList(_cea)

        Dim _psa As New TreatmentList
        _psa.TreatmentListPrice = CDec(txt_p_psa.Text)
        _psa.TreatmentListSlug = "txt_p_psa"
        _psa.MinValueM = CDbl(txt_n_min_psa.Text)
        _psa.MaxValueM = CDbl(txt_n_max_psa.Text)
        DataAccess.UpdateTreatmentList(_psa)

        Dim _gamma_gt As New TreatmentList
        _gamma_gt.TreatmentListPrice = CDec(txt_p_gamma_gt.Text)
        _gamma_gt.TreatmentListSlug = "txt_p_gamma_gt"
        _gamma_gt.MinValueM = CDbl(txt_n_min_gamma_gt.Text)
        _gamma_gt.MaxValueM = CDbl(txt_n_max_gamma_gt.Text)
        ' The final update. The message below appears only if all 21 parses and calls finished
        ' without throwing.
        DataAccess.UpdateTreatmentList(_gamma_gt)

        ' Shows a Thai confirmation in an information-style box with a single OK button. It is the
        ' only feedback on a successful save.
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Runs when the control first loads, so the boxes show stored values before the user can edit
    ''' or save. Clicking save before the load has filled the boxes would write back whatever text
    ''' they held.
    ''' </summary>
    Private Sub GreenPane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

End Class
