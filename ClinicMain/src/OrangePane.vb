' Reads a table of rows from the database, each holding a slug name, price, minimum and maximum,
' and shows them in this pane's text boxes. The load event calls LoadData, which gets its rows
' through the DataAccess property. DataAccess creates its SqlDataAccess on first use and reuses it
' on later calls. A row's slug name equals the name of its price text box, and its minimum and
' maximum go to the matching min/max boxes. Rows whose slug matches no known text box are skipped.
Imports Clinic.Data

Partial Public Class OrangePane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Designer-declared labels and group boxes; WithEvents lets methods of this class attach to
    ''' their events with Handles clauses.
    ''' </summary>
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents Label348 As System.Windows.Forms.Label
    ''' <summary>
    ''' Minimum and maximum boxes that use the "txt_n_m_" prefix, unlike the "txt_n_" prefix used by
    ''' the earlier items in LoadData; a rename must keep each prefix matched with its slug.
    ''' </summary>
    Friend WithEvents txt_n_m_max_metamphetamine As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_metamphetamine As System.Windows.Forms.TextBox
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Label356 As System.Windows.Forms.Label
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_bacteria As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_bacteria As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_crystal_hpf As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_crystal_hpf As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    ''' <summary>
    ''' Price boxes; each name is also the Slug_name value LoadData compares against, so renaming a
    ''' box breaks its mapping unless the stored slug changes too.
    ''' </summary>
    Friend WithEvents txt_p_wbc_hpf As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_thc As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_metamphetamine As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_fugus_yeast As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_mucous As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_crystal_hpf As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_bacteria As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_color As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_protein As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_ph As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_appearance As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_specific_gravity As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_cast_lpf As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_renal_epithelial As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_bladder_epithelial As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_squarmous As System.Windows.Forms.TextBox
    Friend WithEvents txt_p_rbc_hpf As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton

    ''' <summary>
    ''' Lazily creates the data access object from GlobalData.ConnectionString on the first read and
    ''' returns that same instance afterwards.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' The instance is built only on the first call, so a connection string changed later
            ' is not picked up by this pane.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Fills the pane from the database each time the control raises Load.
    ''' </summary>
    Private Sub OrangePane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Sub ClearData()

    End Sub
    ''' <summary>
    ''' Copies price, minimum and maximum from each database row into the three text boxes named
    ''' after its slug; it changes no boxes for items that have no row.
    ''' </summary>
    Public Sub LoadData()
        ' Only the first table of the returned DataSet is read; the argument 3 is passed unchanged
        ' to the query.
        Dim dsType As DataSet = DataAccess.GetTreatmentListWithColor(3)
        ' Each row is tested against every slug in turn, because the checks are separate Ifs and
        ' not ElseIf; if two rows share a slug, the later row's values overwrite the earlier ones.
        For Each dr As DataRow In dsType.Tables(0).Rows
            ' ToString turns a DBNull slug into an empty string, which matches no branch, so that
            ' row is ignored.
            Dim slugname As String = dr("Slug_name").ToString()
            ' The column values are kept as Object and converted to String implicitly when
            ' assigned to Text, which needs Option Strict Off; a Decimal price of 50.5 shows as
            ' "50.5", formatted under the current culture.
            Dim Price As Object = dr("Price")
            Dim MinValue As Object = dr("MinValue")
            Dim MaxValue As Object = dr("MaxValue")
            ' Example: a row with Slug_name "txt_p_color", Price 20, MinValue 1 and MaxValue 3
            ' sets txt_p_color to "20", txt_n_min_color to "1" and txt_n_max_color to "3". The
            ' match is exact, so a slug that differs only in case does not match under the default
            ' binary comparison.
            If (slugname = "txt_p_color") Then
                txt_p_color.Text = Price
                txt_n_min_color.Text = MinValue
                txt_n_max_color.Text = MaxValue
            End If
            If (slugname = "txt_p_appearance") Then
                txt_p_appearance.Text = Price
                txt_n_min_appearance.Text = MinValue
                txt_n_max_appearance.Text = MaxValue
            End If
            If (slugname = "txt_p_specific_gravity") Then
                txt_p_specific_gravity.Text = Price
                txt_n_min_specific_gravity.Text = MinValue
                txt_n_max_specific_gravity.Text = MaxValue
            End If
            If (slugname = "txt_p_ph") Then
                txt_p_ph.Text = Price
                txt_n_min_ph.Text = MinValue
                txt_n_max_ph.Text = MaxValue
            End If
            If (slugname = "txt_p_protein") Then
                txt_p_protein.Text = Price
                txt_n_min_protein.Text = MinValue
                txt_n_max_protein.Text = MaxValue
            End If
            If (slugname = "txt_p_sugar") Then
                txt_p_sugar.Text = Price
                txt_n_min_sugar.Text = MinValue
                txt_n_max_sugar.Text = MaxValue
            End If
            If (slugname = "txt_p_wbc_hpf") Then
                txt_p_wbc_hpf.Text = Price
                txt_n_min_wbc_hpf.Text = MinValue
                txt_n_max_wbc_hpf.Text = MaxValue
            End If
            If (slugname = "txt_p_rbc_hpf") Then
                txt_p_rbc_hpf.Text = Price
                txt_n_min_rbc_hpf.Text = MinValue
                txt_n_max_rbc_hpf.Text = MaxValue
            End If
            If (slugname = "txt_p_squarmous") Then
                txt_p_squarmous.Text = Price
                txt_n_min_squarmous.Text = MinValue
                txt_n_max_squarmous.Text = MaxValue
            End If
            If (slugname = "txt_p_renal_epithelial") Then
                txt_p_renal_epithelial.Text = Price
                txt_n_min_renal_epithelial.Text = MinValue
                txt_n_max_renal_epithelial.Text = MaxValue
            End If
            If (slugname = "txt_p_bladder_epithelial") Then
                txt_p_bladder_epithelial.Text = Price
                txt_n_min_bladder_epithelial.Text = MinValue
                txt_n_max_bladder_epithelial.Text = MaxValue
            End If
            If (slugname = "txt_p_mucous") Then
                txt_p_mucous.Text = Price
                txt_n_min_mucous.Text = MinValue
                txt_n_max_mucous.Text = MaxValue
            End If
            If (slugname = "txt_p_amoprhus") Then
                txt_p_amoprhus.Text = Price
                txt_n_min_amoprhus.Text = MinValue
                txt_n_max_amoprhus.Text = MaxValue
            End If
            If (slugname = "txt_p_cast_lpf") Then
                txt_p_cast_lpf.Text = Price
                txt_n_min_cast_lpf.Text = MinValue
                txt_n_max_cast_lpf.Text = MaxValue
            End If
            ' From here on, the minimum and maximum go to the "txt_n_m_" boxes; the price box
            ' still uses the plain "txt_p_" slug.
            If (slugname = "txt_p_crystal_hpf") Then
                txt_p_crystal_hpf.Text = Price
                txt_n_m_min_crystal_hpf.Text = MinValue
                txt_n_m_max_crystal_hpf.Text = MaxValue
            End If
            If (slugname = "txt_p_bacteria") Then
                txt_p_bacteria.Text = Price
                txt_n_m_min_bacteria.Text = MinValue
                txt_n_m_max_bacteria.Text = MaxValue
            End If
            If (slugname = "txt_p_fugus_yeast") Then
                txt_p_fugus_yeast.Text = Price
                txt_n_m_min_fugus_yeast.Text = MinValue
                txt_n_m_max_fugus_yeast.Text = MaxValue
            End If
            ' Each branch follows the same pattern; a new test needs its own block with a slug
            ' that exactly matches its price box's name, or its row is silently skipped.
            If (slugname = "txt_p_pregnancy_test") Then
                txt_p_pregnancy_test.Text = Price
                txt_n_m_min_pregnancy_test.Text = MinValue
                txt_n_m_max_pregnancy_test.Text = MaxValue
            End If
            If (slugname = "txt_p_metamphetamine") Then
                txt_p_metamphetamine.Text = Price
                txt_n_m_min_metamphetamine.Text = MinValue
                txt_n_m_max_metamphetamine.Text = MaxValue
            End If
            If (slugname = "txt_p_thc") Then
                txt_p_thc.Text = Price
                txt_n_m_min_thc.Text = MinValue
                txt_n_m_max_thc.Text = MaxValue
            End If
            ' Last mapped slug; when the loop ends, text boxes for items without a row keep
            ' whatever they held before LoadData ran.
            If (slugname = "txt_p_morphine") Then
                txt_p_morphine.Text = Price
                txt_n_m_min_morphine.Text = MinValue
                txt_n_m_max_morphine.Text = MaxValue
            End If
        Next
    End Sub

End Class
