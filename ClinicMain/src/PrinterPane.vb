' Lets the user choose a receipt printer and a general printer from the installed printers, and
' set whether receipts are always printed. The choices are stored through SqlDataAccess under
' three setting keys. On load, the lists are filled before the stored values are selected, so a
' saved name can match an item.
Imports System.Drawing.Printing
Imports Clinic.Data

Public Class PrinterPane

    Dim m_sDataAccess As SqlDataAccess
    Dim nProvinceId, nAmphurId As Integer

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Created on first use with the global connection string, then reused.
            If IsNothing(m_sDataAccess) Then
                m_sDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_sDataAccess
        End Get
    End Property
    Private Sub PrinterPane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitPrinter()
        LoadPrinterName()

    End Sub

    Private Sub InitPrinter()
        cbxReceiptPrinter.SuspendLayout()
        cbxNormalPrinter.SuspendLayout()

        cbxReceiptPrinter.Items.Clear()
        cbxNormalPrinter.Items.Clear()

        ' The leading blank entry lets a printer be left unset.
        cbxReceiptPrinter.Items.Add("")
        cbxNormalPrinter.Items.Add("")

        For Each printer As String In PrinterSettings.InstalledPrinters
            cbxReceiptPrinter.Items.Add(printer)
            cbxNormalPrinter.Items.Add(printer)
        Next

        cbxReceiptPrinter.ResumeLayout()
        cbxNormalPrinter.ResumeLayout()

    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        DataAccess.SavePrinter("NormalPrinter", Convert.ToString(cbxNormalPrinter.SelectedItem))
        DataAccess.SavePrinter("PrinterReceipt", Convert.ToString(cbxReceiptPrinter.SelectedItem))
        ' CStr gives "True" or "False", which CBool reads back when loading.
        DataAccess.SavePrinter("PrintReceiptAway", CStr(chkAlwaysPrintReceipt.Checked))

        MessageBox.Show("เสร็จสิ้นการบันทึกข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadPrinterName()
        ' Any failure is swallowed, and the settings after the failing line keep their defaults.
        Try
            cbxReceiptPrinter.SelectedItem = DataAccess.GetPrinterByName("PrinterReceipt")
            cbxNormalPrinter.SelectedItem = DataAccess.GetPrinterByName("NormalPrinter")
            chkAlwaysPrintReceipt.Checked = CBool(DataAccess.GetPrinterByName("PrintReceiptAway"))

        Catch ex As Exception
        End Try

    End Sub
End Class
