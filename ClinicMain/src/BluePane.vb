' Declares the child controls of a Windows Forms user control as fields, plus one data-access
' field. Most controls come in sets sharing a suffix such as sgpt, chloride or sodium: a GroupBox,
' several labels, a min and max TextBox pair and one txt_p_ TextBox. WithEvents lets any part of
' this partial class attach handlers through Handles clauses. Friend access lets other code in the
' same assembly read or fill the boxes directly.
Imports Clinic.Data
Imports Telerik.WinControls.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BluePane
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The alkaline_phos set has only a label pair around txt_p_alkaline_phos, with no GroupBox or
    ''' min and max boxes declared beside it.
    ''' </summary>
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents txt_p_alkaline_phos As System.Windows.Forms.TextBox
    Friend WithEvents Label184 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox numbers are not sequential in declaration order (10, 15, 21, 16, 19, 17), so the
    ''' number alone does not identify a set's position.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The range boxes hold free text; nothing here keeps min below max or limits entry to numbers.
    ''' </summary>
    Friend WithEvents txt_n_max_sgpt As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_min_sgpt As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents txt_p_sgpt As System.Windows.Forms.TextBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' From chloride onward the range boxes use the txt_n_m_ prefix rather than txt_n_, so code
    ''' that finds a box by name must use its set's prefix.
    ''' </summary>
    Friend WithEvents txt_n_m_max_chloride As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_chloride As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents txt_p_chloride As System.Windows.Forms.TextBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_cpk As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_cpk As System.Windows.Forms.TextBox
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents txt_p_cpk As System.Windows.Forms.TextBox
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_potassium As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_potassium As System.Windows.Forms.TextBox
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents txt_p_potassium As System.Windows.Forms.TextBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_tco2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_tco2 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents txt_p_tco2 As System.Windows.Forms.TextBox
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents txt_n_m_max_sodium As System.Windows.Forms.TextBox
    Friend WithEvents txt_n_m_min_sodium As System.Windows.Forms.TextBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents txt_p_sodium As System.Windows.Forms.TextBox
    Friend WithEvents Label210 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field; it is Nothing until assigned, so members must
    ''' set it before calling through it.
    ''' </summary>
    Dim m_pDataAccess As SqlDataAccess

End Class
