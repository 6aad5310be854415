' Declares the controls and per-form state of a Windows Forms form, plus a public event other code
' can subscribe to. The constructor has to run the designer setup before any control is used.
' Dispose releases the designer's component container before the base form tears down.
Imports Clinic.BLL
Imports Clinic.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLap
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCheckout As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearchTreatmentStatus As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddNewTreatment As Telerik.WinControls.UI.RadButton
    Friend WithEvents colTreatmentId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPatientName As System.Windows.Forms.Label
    Friend WithEvents groupHasAppointment As System.Windows.Forms.GroupBox
    Friend WithEvents txtAppointmentRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblAppointmentDesc As System.Windows.Forms.Label
    Friend WithEvents dptAppointmentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkAppointment As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Integer and Decimal fields start at zero and only DsBillDesc is created up front;
    ''' m_pPrintBillDesc and pDataAccess stay Nothing until assigned.
    ''' </summary>
    Private m_nCurrentPatientId As Integer
    Private m_nCurrencyUserId As Integer
    Private m_nCurrentItemId As Integer
    ''' <summary>
    ''' Public, so code outside the form can read or set the current treatment and status IDs
    ''' directly.
    ''' </summary>
    Public m_nCurrentTreatmentId As Integer
    Public m_nCurrentTreatmentStatusId As Integer
    Private DsBillDesc As New DataSet
    Private m_pPrintBillDesc As DataSet
    Private pDataAccess As SqlDataAccess
    Private dItemPrice As Double
    Private sumItem As Double
    Private nAmountChange As Integer
    Dim DiseasePrice As Decimal
    Private dcAmountDue As Decimal
    Public Event OnSaveButton_Clicked As ParameterEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form dispose even if releasing components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), and components
            ' may be Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
