Imports Clinic.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GreenPane
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each test on this pane is declared as the same set of nine fields: one GroupBox, a
    ''' txt_n_min_ box, a txt_n_max_ box, a txt_p_ box and six Labels. The test is named by the
    ''' suffix the three TextBoxes share, here t3. Only that shared suffix links the boxes to each
    ''' other, since nothing in the declarations ties them together or to GroupBox3.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace these controls, not just
    ''' GreenPane. Because they are WithEvents, assigning a different TextBox here moves every
    ''' handler bound with a Handles clause from the old control to the new one. Setting the field
    ''' to Nothing leaves those handlers with no source to raise them.
    ''' </summary>
    Friend WithEvents txt_n_max_t3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_t3 As System.Windows.Forms.TextBox
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents txt_p_t3 As System.Windows.Forms.TextBox
    Friend WithEvents Label324 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbers in control names carry no order. GroupBox111 is declared between GroupBox3 and
    ''' GroupBox4, and its Labels run 3, 8, 15, 312, 313 and 314. Use the names exactly as they
    ''' stand when searching for references.
    ''' </summary>
    Friend WithEvents GroupBox111 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_n_max_hcv_ab As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_hcv_ab As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents txt_p_hcv_ab As System.Windows.Forms.TextBox
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label325 As System.Windows.Forms.Label
    ''' <summary>
    ''' In this set txt_p_t4 is declared before the two txt_n_ boxes, unlike the t3 and hcv_ab sets.
    ''' Declaration order varies from set to set, but each set still holds exactly one of each kind
    ''' of TextBox.
    ''' </summary>
    Friend WithEvents txt_p_t4 As System.Windows.Forms.TextBox
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents txt_n_max_t4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_t4 As System.Windows.Forms.TextBox
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox9, GroupBox8, GroupBox6, GroupBox7 and GroupBox5 repeat the pattern for gamma_gt,
    ''' psa, tsh, cea and ft4. Each of these five sets starts with a Label, then the max and min
    ''' boxes, and puts txt_p_ second to last.
    ''' </summary>
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label368 As System.Windows.Forms.Label
    Friend WithEvents txt_n_max_gamma_gt As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_gamma_gt As System.Windows.Forms.TextBox
    Friend WithEvents Label370 As System.Windows.Forms.Label
    Friend WithEvents Label374 As System.Windows.Forms.Label
    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents txt_p_gamma_gt As System.Windows.Forms.TextBox
    Friend WithEvents Label377 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label358 As System.Windows.Forms.Label
    ''' <summary>
    ''' In every set on the pane, txt_n_max_ is declared before txt_n_min_. Keep the pair together
    ''' when adding a test so the same search finds both.
    ''' </summary>
    Friend WithEvents txt_n_max_psa As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_psa As System.Windows.Forms.TextBox
    Friend WithEvents Label360 As System.Windows.Forms.Label
    Friend WithEvents Label364 As System.Windows.Forms.Label
    Friend WithEvents Label365 As System.Windows.Forms.Label
    Friend WithEvents Label366 As System.Windows.Forms.Label
    Friend WithEvents txt_p_psa As System.Windows.Forms.TextBox
    Friend WithEvents Label367 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents txt_n_max_tsh As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_tsh As System.Windows.Forms.TextBox
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents txt_p_tsh As System.Windows.Forms.TextBox
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents txt_n_max_cea As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_cea As System.Windows.Forms.TextBox
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Label356 As System.Windows.Forms.Label
    Friend WithEvents txt_p_cea As System.Windows.Forms.TextBox
    Friend WithEvents Label357 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Labels are named by number only, never by test. Which Label captions which TextBox
    ''' cannot be read from these declarations, only from each control's text and placement, so
    ''' check both before renaming or reusing a Label.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_n_max_ft4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_ft4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents txt_p_ft4 As System.Windows.Forms.TextBox
    Friend WithEvents Label337 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the only Telerik control on the pane; every other control comes from
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    ''' <summary>
    ''' This is the minimum field for HBe Ag, even though it is declared apart from txt_n_max_hbe_ag
    ''' and txt_p_hbe_ag. Field order has no effect on position, tab order or parent, so moving this
    ''' line changes nothing on screen. Renaming it does break every reference to it.
    ''' </summary>
    Friend WithEvents txt_n_min_hbe_ag As System.Windows.Forms.TextBox

#Region "Variable Definitions"
    ''' <summary>
    ''' This is Private, unlike the Friend controls, so only code in GreenPane's own partial files
    ''' can reach it. Every part of the partial class shares this one SqlDataAccess reference.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
#End Region

End Class
