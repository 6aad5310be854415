' Holds the form's designer control fields, its per-form patient, treatment and billing state, a
' save event and the constructor that builds the controls. Dispose releases the designer's
' component container before handing off to the base form.
Imports System.Drawing.Printing
Imports Telerik.WinControls
Imports System.Data.SqlClient
Imports Clinic.Data


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLapDoc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is only disposed on an explicit Dispose call; on the finalizer path
            ' only the base form cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSearchTreatmentStatusApp As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUpdateResultApp As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdbAppointmentForGetResult As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAppointmentForNew As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Integer fields start at zero until assigned.
    ''' </summary>
    Private m_nCurrentPatientId As Integer
    Private m_nCurrencyUserId As Integer
    Private m_nCurrentItemId As Integer
    Public m_nCurrentTreatmentId As Integer
    Public m_nCurrentTreatmentIdWithApp As Integer

    ''' <summary>
    ''' DsBillDesc exists from construction, while m_pPrintBillDesc and pDataAccess stay Nothing
    ''' until assigned.
    ''' </summary>
    Private DsBillDesc As New DataSet
    Private m_pPrintBillDesc As DataSet
    Private pDataAccess As SqlDataAccess

    Private dItemPrice As Double
    Private sumItem As Double
    Private nAmountChange As Integer
    Private DiseasePrice As Decimal
    Private dcAmountDue As Decimal


    Public Event OnSaveButton_Clicked As ParameterEventHandler

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
