Imports Clinic.BLL
Imports Clinic.Data

''' <summary>
''' The rules the screens rest on, through SqlDataAccess as the forms call it, on a fresh
''' database made from the shipped script.
''' </summary>
Public Class DataAccessTests
    ''' <summary>
    ''' xUnit makes a new instance of the class for every test, so this initializer gives each test
    ''' its own database, and no test sees rows that another test added.
    ''' </summary>
    Private ReadOnly m_pDataAccess As SqlDataAccess = TestDatabase.Create()

    <Fact>
    Public Sub Authenticate_MatchesUserNameAndPassword()
        ' The seeded admin account must come back with UserTypeId 1. A wrong password or an
        ' unknown name must give Nothing rather than throw, so callers test the result for
        ' Nothing.
        Dim pUser As User = m_pDataAccess.Authenticate("admin", "admin")
        Assert.NotNull(pUser)
        Assert.Equal(1, pUser.UserTypeId)
        Assert.Null(m_pDataAccess.Authenticate("admin", "wrong"))
        Assert.Null(m_pDataAccess.Authenticate("nobody", "admin"))
    End Sub

    <Fact>
    Public Sub Prefix_AddFindSearchDelete()
        Dim nId As Integer = m_pDataAccess.AddPrefix(New Prefix With {.PrefixName = "ดร."})
        ' The returned id is the new PrefixId. It must be above 5, and the search below must find
        ' this same id by its name.
        Assert.True(nId > 5)
        Assert.True(m_pDataAccess.IsExistPrefixName("ดร."))
        ' SearchPrefixName takes a whole WHERE clause as text. The N prefix makes the literal
        ' Unicode in SQL Server so the Thai text matches, and the % on each side makes it a
        ' substring match. Row 0 is this prefix only while no other prefix contains that text.
        Dim ds As DataSet = m_pDataAccess.SearchPrefixName(String.Format(" WHERE PrefixName LIKE N'%{0}%' ", "ดร"))
        Assert.Equal(nId, CInt(ds.Tables(0).Rows(0)("PrefixId")))
        ' The delete returns the number of rows removed, here 1. After it, the name check must
        ' turn False again.
        Assert.Equal(1, m_pDataAccess.DeletePrefixByPrefixId(nId))
        Assert.False(m_pDataAccess.IsExistPrefixName("ดร."))
    End Sub

    <Fact>
    Public Sub Patient_SaveReturnsIdReadBackDelete()
        Dim pPatient As New Patientt With {.PrefixId = 1, .IdCard = "1100100100101", .FirstName = "สมชาย", .LastName = "ใจดี",
            .Sex = True, .BirthDay = New Date(1980, 5, 6), .Disease = "", .Address = "1 ถนน", .Phone = "0812345678", .Blood = "AB"}
        ' SavePatient returns the new PatientId, not a row count, so the id can be used to read
        ' the patient back and delete them.
        Dim nId As Integer = m_pDataAccess.SavePatient(pPatient)
        Assert.True(nId > 0)
        Dim pRead As Patientt = m_pDataAccess.GetPatient(nId)
        Assert.Equal("สมชาย", pRead.FirstName)
        ' The Boolean Sex and the date-only BirthDay must come back from the table unchanged.
        Assert.True(pRead.Sex)
        Assert.Equal(New Date(1980, 5, 6), pRead.BirthDay)
        Assert.Equal(1, m_pDataAccess.DeletePatient(nId))
        ' After the delete, reading a missing id returns Nothing rather than throwing.
        Assert.Null(m_pDataAccess.GetPatient(nId))
    End Sub

    <Fact>
    Public Sub SavePrinter_UpdatesAnExistingKeyAndAddsANewOne()
        ' Saving a key that already exists updates its row in place, while a new key inserts a
        ' row. The count query below needs exactly one PrinterReceipt row, and that row must hold
        ' the second value.
        m_pDataAccess.SavePrinter("PrinterReceipt", "PDF")
        m_pDataAccess.SavePrinter("PrinterReceipt", "Receipt")
        m_pDataAccess.SavePrinter("LabelPrinter", "Label")
        Assert.Equal("Receipt", m_pDataAccess.GetPrinterByName("PrinterReceipt"))
        Assert.Equal("Label", m_pDataAccess.GetPrinterByName("LabelPrinter"))
        Assert.Equal(1, TestDatabase.Query("SELECT * FROM Printers WHERE PrinterName = 'PrinterReceipt'").Rows.Count)
        ' A printer name with no row reads back as an empty string, not as Nothing.
        Assert.Equal("", m_pDataAccess.GetPrinterByName("Missing"))
    End Sub

    <Fact>
    Public Sub Treatment_DetailsMakeTheBillUntilPaid()
        ' The visit is stored with a total of 160. The bill is checked later against the sum of
        ' its detail prices, which is 140, so the two must not be confused.
        Dim nTreatmentId As Integer = AddTreatment(m_pDataAccess, 160D)
        Dim nFirst As Integer = m_pDataAccess.AddTreatmentDetail(New TreatmentDetail With {.TreatmentId = nTreatmentId, .TreatmentListId = 1, .Result = ""})
        Dim nSecond As Integer = m_pDataAccess.AddTreatmentDetail(New TreatmentDetail With {.TreatmentId = nTreatmentId, .TreatmentListId = 3, .Result = ""})

        ' The argument is the two values AddTreatmentDetail returned, joined with a comma, not the
        ' TreatmentId. The rows come back with test 1 (Glucose) first.
        Dim dtBill As DataTable = m_pDataAccess.GetBillDetailByTreatmentId(nFirst & "," & nSecond).Tables(0)
        Assert.Equal(2, dtBill.Rows.Count)
        Assert.Equal("Glucose(FBS)", dtBill.Rows(0)("TreatmentListName"))
        Assert.Equal("BIOCHEMICAL", dtBill.Rows(0)("TreatmentTypeName"))
        ' DataTable.Compute adds the Price column over both rows to 140, the sum of the list
        ' prices, not the 160 stored on the visit.
        Assert.Equal(140D, CDec(dtBill.Compute("SUM(Price)", "")))

        ' Both detail rows count as unpaid until UpdateTreatmentPaid sets IsPaid. After that the
        ' same query returns no rows.
        Assert.Equal(2, m_pDataAccess.GetTreatsWithoutPaidByTreatmentId(nTreatmentId).Tables(0).Rows.Count)
        m_pDataAccess.UpdateTreatmentPaid(New Treatments With {.TreatmentId = nTreatmentId, .IsPaid = True, .TotalPrice = 140D, .TreatmentStatus = 5})
        Assert.Equal(0, m_pDataAccess.GetTreatsWithoutPaidByTreatmentId(nTreatmentId).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub AppointmentCard_JoinsPatientAndStaffNames()
        Dim nPatientId As Integer = m_pDataAccess.SavePatient(New Patientt With {.PrefixId = 1, .IdCard = "1100100100102", .FirstName = "มานี",
            .LastName = "มีนา", .BirthDay = New Date(1990, 1, 2), .Address = "", .Phone = "0800000000", .Blood = "O", .Disease = ""})
        ' A total of 0 is enough here, because only the join behind the appointment card is
        ' checked.
        Dim nTreatmentId As Integer = AddTreatment(m_pDataAccess, 0D, nPatientId)
        ' Seven days ahead at 09:00. The card must return this exact date and time.
        Dim tWhen As Date = Date.Today.AddDays(7).AddHours(9)
        m_pDataAccess.SaveAppByPatientId(New Appointment With {.PatientId = nPatientId, .TreatmentId = nTreatmentId, .UserId = 1,
            .AppointmentDate = tWhen, .Remark = "ฟังผล", .AppType = True})

        ' CustName is the patient's first and last name joined by one space. UserName comes from
        ' the names of user 1, the appointment's UserId.
        Dim row As DataRow = m_pDataAccess.GetAppByTreatmentIdForAppCard2(nTreatmentId).Tables(0).Rows(0)
        Assert.Equal("มานี มีนา", row("CustName"))
        Assert.Equal("ผู้ดูแล ระบบ", row("UserName"))
        Assert.Equal(tWhen, CDate(row("DateTime")))
        Assert.Equal("ฟังผล", row("Remark"))
    End Sub

    <Fact>
    Public Sub YearGraph_GivesTwelveMonthsWithTheYearsTotals()
        ' The current year is used so that three visits fall in the year asked for, while the 999
        ' from the year before must be left out of its March.
        Dim nYear As Integer = Date.Today.Year
        AddTreatment(m_pDataAccess, 100D, 1, New Date(nYear, 3, 10))
        AddTreatment(m_pDataAccess, 250D, 1, New Date(nYear, 3, 20))
        AddTreatment(m_pDataAccess, 40D, 1, New Date(nYear, 11, 1))
        AddTreatment(m_pDataAccess, 999D, 1, New Date(nYear - 1, 3, 1))

        ' There is one row per month in calendar order, so index 2 is March (100 + 250 = 350) and
        ' index 10 is November (40). January has no visits but still has a row, with a total of 0.
        Dim dt As DataTable = m_pDataAccess.GetReportByYearGraph(nYear).Tables(0)
        Assert.Equal(12, dt.Rows.Count)
        Assert.Equal("มีนาคม", dt.Rows(2)("Month"))
        Assert.Equal(350D, CDec(dt.Rows(2)("Total")))
        Assert.Equal(40D, CDec(dt.Rows(10)("Total")))
        Assert.Equal(0D, CDec(dt.Rows(0)("Total")))
    End Sub

    ''' <summary>
    ''' This helper is shared with the other test classes. A Date compared with Nothing equals
    ''' Date.MinValue, so a date that is not given falls back to the current time. The visit is
    ''' stored as user 1 with status 1.
    ''' </summary>
    Friend Shared Function AddTreatment(ByVal pDataAccess As SqlDataAccess, ByVal dTotal As Decimal, Optional ByVal nPatientId As Integer = 1, Optional ByVal tDate As Date = Nothing) As Integer
        If tDate = Nothing Then tDate = Date.Now
        Return pDataAccess.AddTreatments(New Treatments With {.PatientId = nPatientId, .UserId = 1, .TreatmentDate = tDate,
            .TotalPrice = dTotal, .TreatmentStatus = 1})
    End Function
End Class
