' Partial form code for a blood-test results dialog: it gets a disease record from the database,
' keeps its id and name in fields that callers read back, and accepts only digits and backspace in
' the result text boxes. A caller runs ShowOnControls with a disease id before reading
' TreatmentListId or Results, so those properties reflect the lookup. The lookup goes through the
' DataAccess property, which creates the shared SqlDataAccess object on first use. The submit
' button closes the modal dialog with an OK result for the caller to check.
Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class DlgShowDiseaseBlue
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The data layer object is built lazily and cached in m_pDataAccess, so every later lookup on
    ''' this form reuses the same instance. The connection string is read from GlobalData only when
    ''' the first query runs, not when the form is constructed.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Only the first access creates the object; after that the field stays set for the
            ' form's lifetime.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Public Property TreatmentListId() As Integer
        Get
            If IsNothing(m_nCurrentTreatmentListId) Then
                Return CInt("")
            End If
            Return m_nCurrentTreatmentListId
        End Get
        Set(ByVal value As Integer)
            If Not IsNothing(m_nCurrentTreatmentListId) Then
                m_nCurrentTreatmentListId = value
            End If
        End Set
    End Property

    Public Property Results() As String
        Get
            ' Callers always get an empty string rather than Nothing, even before any disease has
            ' been loaded.
            If IsNothing(m_sCurrentResults) Then
                Return ""
            End If
            Return m_sCurrentResults
        End Get
        Set(ByVal value As String)
            If Not IsNothing(m_sCurrentResults) Then
                m_sCurrentResults = value
            End If
        End Set
    End Property

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' Setting DialogResult on a form opened with ShowDialog closes it and returns OK to the
        ' caller, which then reads the properties.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' The callers tick the tests and fill and enable the result boxes before ShowDialog, so
    ''' nothing is reset here.
    ''' </summary>
    Private Sub DlgShowDiseaseBlue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Only the id field is reset here; m_sCurrentResults keeps whatever value it had before.
    ''' </summary>
    Public Sub ClearData()
        m_nCurrentTreatmentListId = 0
    End Sub

    ''' <summary>
    ''' Fills the id and name fields from the disease with the given id; despite its name it writes
    ''' to fields, not to any control.
    ''' </summary>
    Public Sub ShowOnControls(ByVal nDiseaseId As Integer)
        ' The database lookup runs on each call, so calling this again with a new id replaces the
        ' previous values.
        Dim objDiseases As Diseases = DataAccess.GetDiseasesById(nDiseaseId)
        ' When a record is found, its DiseaseId becomes the value behind TreatmentListId and its
        ' DiseaseName the value behind Results.
        If Not IsNothing(objDiseases) Then
            m_nCurrentTreatmentListId = objDiseases.DiseaseId
            m_sCurrentResults = objDiseases.DiseaseName
        Else
            ' When no record matches, the id falls back to 0 through ClearData instead of being
            ' left from an earlier lookup.
            ClearData()
        End If
    End Sub

    ''' <summary>
    ''' Switches all 22 result boxes on together, so a user can type values into every test field at
    ''' once.
    ''' </summary>
    Private Sub EnableResult()
        txt_glucose_result.Enabled = True
        txt_hba1c_result.Enabled = True
        txt_cholesterol_result.Enabled = True
        txt_triglyceride_result.Enabled = True
        txt_hdl_result.Enabled = True
        txt_ldl_result.Enabled = True
        txt_bun_result.Enabled = True
        txt_creatimine_result.Enabled = True
        txt_uric_acid_result.Enabled = True
        txt_total_protein_result.Enabled = True
        txt_albumin_result.Enabled = True
        txt_globulin_result.Enabled = True
        txt_total_billrubin_result.Enabled = True
        txt_direct_billirubin_result.Enabled = True
        txt_sgot_result.Enabled = True
        txt_sgpt_result.Enabled = True
        txt_alkaline_phos_result.Enabled = True
        txt_sodium_result.Enabled = True
        txt_potassium_result.Enabled = True
        txt_chloride_result.Enabled = True
        txt_tco2_result.Enabled = True
        txt_cpk_result.Enabled = True
    End Sub

    ''' <summary>
    ''' The counterpart of EnableResult: it turns the same 22 boxes off so none of them can be
    ''' edited.
    ''' </summary>
    Private Sub DisableResult()
        txt_glucose_result.Enabled = False
        txt_hba1c_result.Enabled = False
        txt_cholesterol_result.Enabled = False
        txt_triglyceride_result.Enabled = False
        txt_hdl_result.Enabled = False
        txt_ldl_result.Enabled = False
        txt_bun_result.Enabled = False
        txt_creatimine_result.Enabled = False
        txt_uric_acid_result.Enabled = False
        txt_total_protein_result.Enabled = False
        txt_albumin_result.Enabled = False
        txt_globulin_result.Enabled = False
        txt_total_billrubin_result.Enabled = False
        txt_direct_billirubin_result.Enabled = False
        txt_sgot_result.Enabled = False
        txt_sgpt_result.Enabled = False
        txt_alkaline_phos_result.Enabled = False
        txt_sodium_result.Enabled = False
        txt_potassium_result.Enabled = False
        txt_chloride_result.Enabled = False
        txt_tco2_result.Enabled = False
        txt_cpk_result.Enabled = False
    End Sub

    ''' <summary>
    ''' Setting e.Handled to True discards the key before the TextBox inserts it. For example, '5'
    ''' is Chr(53), inside 48 to 57, so it is typed; '.' is Chr(46), so no decimal point can be
    ''' entered from the keyboard.
    ''' </summary>
    Private Sub txt_glucose_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_glucose_result.KeyPress
        ' Backspace is Chr(8), below 48, so without the third test it would be blocked and typed
        ' digits could not be erased.
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter as glucose; a letter such as 'a' is Chr(97), above 57, so it is swallowed.
    ''' </summary>
    Private Sub txt_hba1c_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_hba1c_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same filter; a minus sign is Chr(45), below 48, so negative values cannot be typed.
    ''' </summary>
    Private Sub txt_cholesterol_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cholesterol_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter; a space is Chr(32), so values with spaces in them cannot be typed either.
    ''' </summary>
    Private Sub txt_triglyceride_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_triglyceride_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter; Enter is Chr(13) and is also discarded here.
    ''' </summary>
    Private Sub txt_hdl_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_hdl_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other result boxes: only characters 0 to 9 and backspace get through.
    ''' </summary>
    Private Sub txt_ldl_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ldl_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter; a comma is Chr(44), so a thousands separator is rejected too.
    ''' </summary>
    Private Sub txt_bun_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_bun_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter for this box.
    ''' </summary>
    Private Sub txt_creatimine_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_creatimine_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter; a decimal point is rejected, so only whole numbers can be typed here.
    ''' </summary>
    Private Sub txt_uric_acid_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_uric_acid_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter for this box.
    ''' </summary>
    Private Sub txt_total_protein_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_total_protein_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter; only whole numbers can be typed.
    ''' </summary>
    Private Sub txt_albumin_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_albumin_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter for this box.
    ''' </summary>
    Private Sub txt_globulin_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_globulin_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter; Chr(48) is '0' and Chr(57) is '9', the two ends of the accepted range.
    ''' </summary>
    Private Sub txt_total_billrubin_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_total_billrubin_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter as the other result boxes.
    ''' </summary>
    Private Sub txt_direct_billirubin_result_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_direct_billirubin_result.KeyPress
        If ((e.KeyChar < Chr(48)) Or (e.KeyChar > Chr(57))) And (e.KeyChar <> Chr(8)) Then               ' control is keyboard number, Key Chr(8) = backspace')
            e.Handled = True
        End If
    End Sub

End Class
