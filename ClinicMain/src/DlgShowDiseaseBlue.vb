' Designer-generated half of a Windows Forms dialog that declares its controls: text boxes for
' protein, albumin, globulin, bilirubin, SGOT and SGPT results, numbered captions, a select-all
' check box and one rs_ label per test. It also holds a private data-access field and two shared
' fields. The constructor builds the controls, and Dispose releases the designer's component
' container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DlgShowDiseaseBlue
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the assembly read and fill these boxes, and WithEvents lets
    ''' handlers attach to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents txt_sgpt_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_total_billrubin_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_sgot_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_globulin_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_albumin_result As System.Windows.Forms.TextBox
    Friend WithEvents txt_total_protein_result As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents, so a handler can respond when the box is ticked or cleared.
    ''' </summary>
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These rs_ fields are Labels rather than TextBoxes, so the user cannot edit what they show.
    ''' </summary>
    Friend WithEvents rs_glucose As System.Windows.Forms.Label
    Friend WithEvents rs_akaline_phos As System.Windows.Forms.Label
    Friend WithEvents rs_total_bilrubin As System.Windows.Forms.Label
    Friend WithEvents rs_sgpt As System.Windows.Forms.Label
    Friend WithEvents rs_globulin As System.Windows.Forms.Label
    Friend WithEvents rs_sgot As System.Windows.Forms.Label
    Friend WithEvents rs_albumin As System.Windows.Forms.Label
    Friend WithEvents rs_direct_billirubin As System.Windows.Forms.Label
    Friend WithEvents rs_total_protein As System.Windows.Forms.Label
    Friend WithEvents rs_creatimine As System.Windows.Forms.Label
    Friend WithEvents rs_bun As System.Windows.Forms.Label
    Friend WithEvents rs_hba1c As System.Windows.Forms.Label
    Friend WithEvents rs_ldl As System.Windows.Forms.Label
    Friend WithEvents rs_hdl As System.Windows.Forms.Label
    Friend WithEvents rs_triglyceride As System.Windows.Forms.Label
    Friend WithEvents rs_cholesterol As System.Windows.Forms.Label
    Friend WithEvents rs_uric As System.Windows.Forms.Label
    Friend WithEvents rs_cpk As System.Windows.Forms.Label
    Friend WithEvents rs_sodium As System.Windows.Forms.Label
    Friend WithEvents rs_tco2 As System.Windows.Forms.Label
    Friend WithEvents rs_chloride As System.Windows.Forms.Label
    Friend WithEvents rs_potassium As System.Windows.Forms.Label

    ''' <summary>
    ''' Not part of the components container, so Dispose below does not release this object.
    ''' </summary>
    Private m_pDataAccess As Clinic.Data.SqlDataAccess

    ''' <summary>
    ''' Shared, so there is one value per process, common to every instance of this dialog and
    ''' readable without one. It stays 0 until something assigns it.
    ''' </summary>
    Public Shared m_nCurrentTreatmentListId As Integer
    ''' <summary>
    ''' Like the id above, this is shared by all instances and holds Nothing until assigned.
    ''' </summary>
    Public Shared m_sCurrentResults As String

    ''' <summary>
    ''' InitializeComponent must run first, or every control field above is still Nothing when later
    ''' code touches it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's Dispose run even if releasing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose, never from the
            ' finalizer path where disposing is False. The Nothing check covers a form whose
            ' designer never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
