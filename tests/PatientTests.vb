Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The patient jobs through FrmPatient as MdiMain opens it for the type-3 user: register, find,
''' edit, delete, and the patient card.
''' </summary>
Public Class PatientTests
    ''' <summary>
    ''' Runs once per test instance, so each Fact starts from its own TestDatabase.Create.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()

    ''' <summary>
    ''' Returns the id SavePatient gives back. Sex True is what FrmPatient shows as rdbFemale, as
    ''' the later checks confirm.
    ''' </summary>
    Private Function AddPatient(ByVal sFirstName As String, ByVal sIdCard As String) As Integer
        Return m_pDataAccess.SavePatient(New Patientt With {.PrefixId = 3, .IdCard = sIdCard, .FirstName = sFirstName, .LastName = "ใจดี",
            .Sex = True, .BirthDay = New Date(1990, 2, 3), .Disease = "", .Address = "", .Phone = "0899999999", .Blood = "A"})
    End Function

    ''' <summary>
    ''' Matches on the item's Tag, the patient id, so two patients with the same name cannot be
    ''' confused.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As FrmPatient, ByVal nPatientId As Integer)
        f.LstPatient.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = nPatientId).Selected = True
    End Sub

    <Fact>
    Public Sub Register_EachCheckRefusesAndSavesNothing_ThenTheRowIsSaved()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            ' The staff login opens FrmPatient as the active child.
            LogIn(pMain, pDriver, "staff")
            Dim f As FrmPatient = pMain.ActiveMdiChild
            f.txtIdCard.Text = "1234567890123"
            f.txtFirstName.Text = "สมชาย"
            f.txtLastName.Text = "ใจดี"
            f.txtPhoneNum.Text = "0812345678"
            ' Four saves, each with one field wrong in turn: no title, a 12-digit id card, an
            ' empty first name, and a 9-digit phone. Each shows its own message, and none writes a
            ' row.
            f.btnSave.PerformClick()
            f.cbxTitle.SelectedValue = 1
            f.txtIdCard.Text = "123456789012"
            f.btnSave.PerformClick()
            f.txtIdCard.Text = "1234567890123"
            f.txtFirstName.Text = ""
            f.btnSave.PerformClick()
            f.txtFirstName.Text = "สมชาย"
            f.txtPhoneNum.Text = "081234567"
            f.btnSave.PerformClick()
            Assert.Equal({"กรุณาเลือกคำนำหน้าชื่อ", "กรุณาใส่ตัวเลขให้ครบ 13 หลัก", "กรุณากรอกชื่อ", "กรุณาใส่ตัวเลขให้ครบ 10 หลัก"}, pDriver.Messages)
            Assert.Equal(0, TestDatabase.Query("SELECT * FROM Patient").Rows.Count)

            f.txtPhoneNum.Text = "0812345678"
            f.rdbFemale.Checked = True
            f.dptBirthday.Value = New Date(1985, 6, 5)
            f.txtAddress.Text = "12 ถนนสุขุมวิท"
            f.cbxBlood.SelectedItem = "B"
            f.txtDiseaseDetail.Text = "ความดันสูง"
            f.btnSave.PerformClick()
            Dim dr As DataRow = TestDatabase.Query("SELECT * FROM Patient").Rows(0)
            ' rdbFemale was checked, so Sex is stored as "True".
            Assert.Equal({"1", "1234567890123", "สมชาย", "ใจดี", "True", "12 ถนนสุขุมวิท", "0812345678", "B", "ความดันสูง"},
                         {dr("PrefixId"), dr("IdCard"), dr("FirstName"), dr("LastName"), dr("Sex"), dr("Address"), dr("Phone"), dr("Blood"), dr("Disease")}.Select(Function(o) CStr(o)))
            Assert.Equal(New Date(1985, 6, 5), CDate(dr("BirthDay")).Date)

            f.cbxTitle.SelectedValue = 1
            f.txtIdCard.Text = "1234567890123"
            f.txtFirstName.Text = "สมศรี"
            f.txtLastName.Text = "ใจดี"
            f.txtPhoneNum.Text = "0811111111"
            ' A second patient with the same id card is refused, and the table still holds one
            ' row.
            f.btnSave.PerformClick()
            Assert.Equal("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", pDriver.Messages.Last())
            Assert.Equal(1, TestDatabase.Query("SELECT * FROM Patient").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FindPickEditDelete_ActOnThePickedPatient()
        AddPatient("สมชาย", "1111111111111")
        Dim nId As Integer = AddPatient("สมหญิง", "2222222222222")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            LogIn(pMain, pDriver, "staff")
            Dim f As FrmPatient = pMain.ActiveMdiChild
            f.txtSearch.Text = "หญิง"
            ' "หญิง" matches only the second patient's first name, so one row is listed.
            f.btnSearch.PerformClick()
            Assert.Equal(1, f.LstPatient.Items.Count)
            Pick(f, nId)
            Assert.Equal({"2222222222222", "สมหญิง", "0899999999", "A"}, {f.txtIdCard.Text, f.txtFirstName.Text, f.txtPhoneNum.Text, f.cbxBlood.Text})
            Assert.Equal(3, CInt(f.cbxTitle.SelectedValue))
            Assert.True(f.rdbFemale.Checked)

            ' Index 0 is refused with the title message, and the stored PrefixId stays 3.
            f.cbxTitle.SelectedIndex = 0
            f.btnSave.PerformClick()
            Assert.Equal(3, CInt(TestDatabase.Query("SELECT PrefixId FROM Patient WHERE PatientId = " & nId).Rows(0)(0)))
            f.cbxTitle.SelectedValue = 3
            f.txtLastName.Text = "ใจงาม"
            f.btnSave.PerformClick()
            Assert.Equal("ใจงาม", TestDatabase.Query("SELECT LastName FROM Patient WHERE PatientId = " & nId).Rows(0)(0))

            Pick(f, nId)
            ' AnswerNo makes the driver answer the delete question with its second button, so both
            ' rows survive. The next Delete is answered with the first button and removes the row.
            pDriver.AnswerNo = True
            f.btnDelete.PerformClick()
            Assert.Equal(2, TestDatabase.Query("SELECT * FROM Patient").Rows.Count)
            pDriver.AnswerNo = False
            f.btnDelete.PerformClick()
            Assert.Equal(0, TestDatabase.Query("SELECT * FROM Patient WHERE PatientId = " & nId).Rows.Count)
            ' Messages in order: the title refusal, the edit, two delete questions, and the
            ' completed delete.
            Assert.Equal({"กรุณาเลือกคำนำหน้าชื่อ", "แก้ไขข้อมูลเรียบร้อยแล้ว", "กรุณายืนยันการลบข้อมูล", "กรุณายืนยันการลบข้อมูล", "เสร็จสิ้นการลบข้อมูล"}, pDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PatientCard_ShowsThePickedPatient_AndSkipsPrintingWithNoPrinterChosen()
        Dim nId As Integer = AddPatient("สมหญิง", "2222222222222")
        Using pMain As New MdiMain, pDriver As New ModalDriver
            LogIn(pMain, pDriver, "staff")
            Dim f As FrmPatient = pMain.ActiveMdiChild
            ' An empty search lists every patient, so the seeded one can be picked.
            f.btnSearch.PerformClick()
            Pick(f, nId)
            f.btnPrintCustCard.PerformClick()
            ' With no printer chosen, printing the card shows no message.
            Assert.Empty(pDriver.Messages)
            Dim pCard As New PrintPatient With {.CustCode = "2222222222222", .FirstName = "สมหญิง", .LastName = "ใจดี", .Mobile = "0899999999"}
            ' The bitmap PrintPatient draws for the same card values must match the one drawn by
            ' the form's PrintPage handler.
            Using bmpExpected = DrawCard(Sub(g) pCard.Print_CustCard(g)), bmpPrinted = DrawPrintPage(f, f.pdocPrintPatient, "pdocPrintPatient_PrintPage")
                Assert.True(SameImage(bmpExpected, bmpPrinted))
            End Using

            ' Cancel clears the pick, so printing now asks the user to choose a person first.
            f.btnCancel.PerformClick()
            f.btnPrintCustCard.PerformClick()
            Assert.Equal({"กรุณาเลือกรายชื่อบุคคลทางการทำการออกบัตร"}, pDriver.Messages)
        End Using
    End Sub
End Class
