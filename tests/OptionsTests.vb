Imports System.Drawing.Printing
Imports Clinic.BLL
Imports Clinic.Data
Imports Clinic.Main

''' <summary>
''' The Options screen's jobs: each pane as FrmSelectOptions shows it after the type-1 user opens
''' Options from MdiMain's toolbar, checking what lands in the database.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' Runs per test instance, like a constructor, so each Fact gets its own TestDatabase.Create.
    ''' The returned SqlDataAccess seeds rows and checks results through the data layer rather than
    ''' through the forms.
    ''' </summary>
    Private ReadOnly m_pData As SqlDataAccess = TestDatabase.Create()

    ''' <summary>
    ''' Logs in as the type-1 user, opens Options through TsbOptions, then brings up the pane whose
    ''' tree node carries sTag.
    ''' </summary>
    Private Shared Function OpenPane(Of T As Control)(ByVal pMain As MdiMain, ByVal pDriver As ModalDriver, ByVal sTag As String) As T
        LogIn(pMain, pDriver, "admin", pMain.TsbOptions)
        Return ShowPane(Of T)(pMain.SelectOptions, sTag)
    End Function

    ''' <summary>
    ''' Selecting the node lets the form swap the pane in pnlOption. DoEvents lets queued work
    ''' finish first. Single fails the test if no pane of type T is there or if more than one is,
    ''' which would mean the old pane was not removed. For example, tag "Printer" yields the
    ''' PrinterPane.
    ''' </summary>
    Private Shared Function ShowPane(Of T As Control)(ByVal pOptions As FrmSelectOptions, ByVal sTag As String) As T
        pOptions.tvwOption.SelectedNode = pOptions.tvwOption.Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = sTag)
        Application.DoEvents()
        Return pOptions.pnlOption.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' First throws when no item has that text. Setting Selected raises the list's selection
    ''' events, which the panes use to fill their edit boxes from the row.
    ''' </summary>
    Private Shared Sub SelectItem(ByVal pList As ListView, ByVal sText As String)
        pList.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = sText).Selected = True
    End Sub

    ''' <summary>
    ''' Column 0 is the item's own text. The user list keeps the user name in column 2.
    ''' </summary>
    Private Shared Function Texts(ByVal pList As ListView, Optional ByVal nColumn As Integer = 0) As String()
        Return pList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(nColumn).Text).ToArray()
    End Function

    ''' <summary>
    ''' Returns Nothing when the query finds no row, which the delete checks rely on.
    ''' Convert.ToString turns a DBNull cell into an empty string.
    ''' </summary>
    Private Shared Function Scalar(ByVal sSql As String) As String
        Dim pTable As DataTable = TestDatabase.Query(sSql)
        Return If(pTable.Rows.Count = 0, Nothing, Convert.ToString(pTable.Rows(0)(0)))
    End Function

    Private Shared Function Price(ByVal sSlug As String) As Decimal
        Return CDec(Scalar("SELECT Price FROM TreatmentList WHERE Slug_name = '" & sSlug & "'"))
    End Function

    <Fact>
    Public Sub Titles_AddEditSearchDelete_RefusingEmptyAndUsedNames()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As PrefixPane = OpenPane(Of PrefixPane)(pMain, pDriver, "Title")
            pPane.btnSave.PerformClick()
            pPane.txtPrefixName.Text = "นาย"
            pPane.btnSave.PerformClick()
            pPane.txtPrefixName.Text = "ดร."
            pPane.btnSave.PerformClick()
            ' Keeps the new row's id so the rename and the delete can be checked against the same
            ' row.
            Dim sId As String = Scalar("SELECT PrefixId FROM Prefix WHERE PrefixName = 'ดร.'")
            SelectItem(pPane.LstPrefix, "ดร.")
            pPane.txtPrefixName.Text = "ศ.ดร."
            pPane.btnSave.PerformClick()
            ' The same PrefixId now holds the new name, so the edit updated the row instead of
            ' inserting one.
            Assert.Equal("ศ.ดร.", Scalar("SELECT PrefixName FROM Prefix WHERE PrefixId = " & sId))
            pPane.txtSearch.Text = "ศ."
            pPane.btnSearch.PerformClick()
            Assert.Equal({"ศ.ดร."}, Texts(pPane.LstPrefix))
            SelectItem(pPane.LstPrefix, "ศ.ดร.")
            pPane.btnDelete.PerformClick()
            Assert.Null(Scalar("SELECT PrefixId FROM Prefix WHERE PrefixId = " & sId))
            ' Six messages in the order of the actions: empty name, name in use, added, edited,
            ' the delete question (answered with the first button), and deleted.
            Assert.Equal({"กรุณากรอกข้อมูล", "ชื่อนี้ถูกใช้ไปแล้ว", "บันทึกข้อเรียบร้อย", "ทำการแก้ไขข้อมูลเรียบร้อย",
                          "คุณแน่ใจว่าต้องการลบ", "เสร็จสิ้นการลบข้อมูล"}, pDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Titles_EnterInTheNameBoxSaves_DeleteInTheListDeletes()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As PrefixPane = OpenPane(Of PrefixPane)(pMain, pDriver, "Title")
            pPane.txtPrefixName.Text = "ดร."
            ' Enter released in the name box acts as Save, and Delete released in the list acts as
            ' the Delete button.
            KeyUp(pPane.txtPrefixName, Keys.Enter)
            Assert.NotNull(Scalar("SELECT PrefixId FROM Prefix WHERE PrefixName = 'ดร.'"))
            SelectItem(pPane.LstPrefix, "ดร.")
            KeyUp(pPane.LstPrefix, Keys.Delete)
            Assert.Null(Scalar("SELECT PrefixId FROM Prefix WHERE PrefixName = 'ดร.'"))
        End Using
    End Sub

    <Fact>
    Public Sub UserTypes_AddEditDelete()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As UserTypePane = OpenPane(Of UserTypePane)(pMain, pDriver, "UserType")
            pPane.txtUserTypeName.Text = "พยาบาล"
            pPane.btnSave.PerformClick()
            Dim sId As String = Scalar("SELECT UserTypeId FROM UserType WHERE UserTypeName = 'พยาบาล'")
            SelectItem(pPane.LstUserTypeData, "พยาบาล")
            pPane.txtUserTypeName.Text = "พยาบาลวิชาชีพ"
            pPane.btnSave.PerformClick()
            Assert.Equal("พยาบาลวิชาชีพ", Scalar("SELECT UserTypeName FROM UserType WHERE UserTypeId = " & sId))
            SelectItem(pPane.LstUserTypeData, "พยาบาลวิชาชีพ")
            pPane.btnDelete.PerformClick()
            Assert.Null(Scalar("SELECT UserTypeId FROM UserType WHERE UserTypeId = " & sId))
            ' After adding and then deleting one type, the refreshed list is back to four entries,
            ' the same count the picker test sees.
            Assert.Equal(4, pPane.LstUserTypeData.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Users_AddSearchEditDelete_AndTheNewUserLogsIn()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As UserPane = OpenPane(Of UserPane)(pMain, pDriver, "User")
            pPane.cbxPrefix.SelectedValue = 3
            pPane.txtFirtName.Text = "สมใจ"
            pPane.txtLastName.Text = "มากมาย"
            pPane.txtUserName.Text = "somjai"
            pPane.txtPassword.Text = "pw123"
            pPane.txtAddress.Text = "12 ถนนสุขุมวิท"
            pPane.txtLicence.Text = "ว.12345"
            pPane.txtIdCard.Text = "1234567890123"
            ' No user type chosen yet: refused.
            pPane.btnSave.PerformClick()
            Assert.Null(Scalar("SELECT UserTypeId FROM Users WHERE UserName = 'somjai'"))
            pPane.cbxUserType.SelectedValue = 2
            pPane.btnSave.PerformClick()
            Dim pRow As DataRow = TestDatabase.Query("SELECT * FROM Users WHERE UserName = 'somjai'").Rows(0)
            ' Each value is read by column name and compared as a string, so PrefixId 3 and
            ' UserTypeId 2 appear as "3" and "2".
            Assert.Equal({"3", "2", "สมใจ", "มากมาย", "pw123", "12 ถนนสุขุมวิท", "ว.12345", "1234567890123"},
                         {"PrefixId", "UserTypeId", "FirstName", "LastName", "Password", "Address", "License", "IdCard"}.Select(Function(c) Convert.ToString(pRow(c))).ToArray())
            ' The saved user name and password authenticate through the data layer with the chosen
            ' type 2.
            Assert.Equal(2, m_pData.Authenticate("somjai", "pw123").UserTypeId)
            ' rdbName searches first names and rdbUserName searches user names. Column 2 of each
            ' result row holds the user name, so "สม" finds only somjai and "staf" finds only
            ' staff.
            pPane.rdbName.Checked = True
            pPane.txtSearch.Text = "สม"
            pPane.btnSearch.PerformClick()
            Assert.Equal({"somjai"}, Texts(pPane.LstUserData, 2))
            pPane.rdbUserName.Checked = True
            pPane.txtSearch.Text = "staf"
            pPane.btnSearch.PerformClick()
            Assert.Equal({"staff"}, Texts(pPane.LstUserData, 2))
            ' An empty search refills the list so the row can be picked again. SelectItem matches
            ' on the first name, which is the item text.
            pPane.txtSearch.Text = ""
            pPane.btnSearch.PerformClick()
            SelectItem(pPane.LstUserData, "สมใจ")
            pPane.txtLastName.Text = "ใจดี"
            pPane.btnSave.PerformClick()
            Assert.Equal("ใจดี", Scalar("SELECT LastName FROM Users WHERE UserName = 'somjai'"))
            SelectItem(pPane.LstUserData, "สมใจ")
            ' A search that empties the list still deletes the picked user.
            pPane.txtSearch.Text = "nobody"
            pPane.btnSearch.PerformClick()
            ' Delete acts on the user picked before the search emptied the list. Afterwards the
            ' user can no longer authenticate and is not listed.
            pPane.btnDelete.PerformClick()
            Assert.Null(m_pData.Authenticate("somjai", "pw123"))
            Assert.DoesNotContain("somjai", Texts(pPane.LstUserData, 2))
        End Using
    End Sub

    <Fact>
    Public Sub Users_EditKeepingOwnIdCardIsSaved_AnotherUsersIdCardIsRefused()
        ' Seeds two type-3 users whose IdCards differ, so the second edit below collides with u2's
        ' card.
        For Each sName As String In {"u1", "u2"}
            m_pData.AddUser(New User With {.PrefixId = 1, .UserTypeId = 3, .FirstName = sName, .LastName = "ทดสอบ", .UserName = sName,
                                           .Password = "p", .Address = "-", .License = "", .IdCard = If(sName = "u1", "1111111111111", "2222222222222")})
        Next
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As UserPane = OpenPane(Of UserPane)(pMain, pDriver, "User")
            SelectItem(pPane.LstUserData, "u1")
            pPane.txtAddress.Text = "ที่อยู่ใหม่"
            ' Saving u1 with its own unchanged IdCard must not count as a duplicate.
            pPane.btnSave.PerformClick()
            SelectItem(pPane.LstUserData, "u1")
            pPane.txtIdCard.Text = "2222222222222"
            pPane.btnSave.PerformClick()
            Assert.Equal({"แก้ไขข้อมูลเรียบร้อยแล้ว", "เลขบัตรประชาชนมีผู้ใช้ไปแล้ว กรุณาลองใหม่"}, pDriver.Messages)
            ' One query checks both results: the new address was kept, and the IdCard stayed
            ' "1111111111111" after the refused change.
            Assert.Equal("ที่อยู่ใหม่ 1111111111111", Scalar("SELECT Address || ' ' || IdCard FROM Users WHERE UserName = 'u1'"))
        End Using
    End Sub

    <Fact>
    Public Sub Printers_InstalledAreOffered_ChoiceIsSavedAndShownAgain()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As PrinterPane = OpenPane(Of PrinterPane)(pMain, pDriver, "Printer")
            ' The combo holds one item more than the installed printers, so index nLast is its
            ' last entry. With two printers installed, for example, it has three items and index 2
            ' is chosen.
            Dim nLast As Integer = PrinterSettings.InstalledPrinters.Count
            Assert.Equal(nLast + 1, pPane.cbxReceiptPrinter.Items.Count)
            Dim sPrinter As String = CStr(pPane.cbxReceiptPrinter.Items(nLast))
            pPane.cbxReceiptPrinter.SelectedIndex = nLast
            pPane.cbxNormalPrinter.SelectedIndex = nLast
            pPane.chkAlwaysPrintReceipt.Checked = True
            pPane.btnSubmit.PerformClick()
            ' Each setting is a row in Printers keyed by PrinterName. The check box is stored as
            ' the text "True".
            Assert.Equal({sPrinter, sPrinter, "True"}, {"PrinterReceipt", "NormalPrinter", "PrintReceiptAway"}.Select(
                         Function(s) Scalar("SELECT PrinterValue FROM Printers WHERE PrinterName = '" & s & "'")).ToArray())
            ' Closing and reopening Options builds a fresh SelectOptions, so the values shown next
            ' can only come from what was saved.
            pMain.SelectOptions.Close()
            pMain.TsbOptions.PerformClick()
            pPane = ShowPane(Of PrinterPane)(pMain.SelectOptions, "Printer")
            Assert.Equal(sPrinter, pPane.cbxReceiptPrinter.SelectedItem)
            Assert.Equal(sPrinter, pPane.cbxNormalPrinter.SelectedItem)
            Assert.True(pPane.chkAlwaysPrintReceipt.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Blue_ShowsPriceAndRange_ChangedPriceIsWhatTheLabOrderCharges()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As BluePane = OpenPane(Of BluePane)(pMain, pDriver, "Blue")
            ' The pane shows the glucose price, then the lower and upper ends of its range.
            Assert.Equal({"60", "70", "110"}, {pPane.txt_p_glucose.Text, pPane.txt_n_min_glucose.Text, pPane.txt_n_max_glucose.Text})
            pPane.txt_p_glucose.Text = "65"
            pPane.btnSave.PerformClick()
            Assert.Equal(65D, m_pData.GetTreatmentListWithSlug("txt_p_glucose").TreatmentListPrice)
            Assert.Equal(250D, Price("txt_p_hba1c"))
            Assert.Equal({"แก้ไขข้อมูลเรียบร้อยแล้ว"}, pDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Green_HbsAgHbsAbAndAfpPricesUseTheirOwnBoxes()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As GreenPane = OpenPane(Of GreenPane)(pMain, pDriver, "Green")
            Assert.Equal({"150", "160", "170", "380", "400"},
                         {pPane.txt_p_hbs_ag.Text, pPane.txt_p_hbs_ab.Text, pPane.txt_p_hbc_ab.Text, pPane.txt_p_afp.Text, pPane.txt_p_cea.Text})
            pPane.txt_p_afp.Text = "390"
            ' RadButton1 saves this pane. Only the afp price moves to 390, so each box is written
            ' to its own slug.
            pPane.RadButton1.PerformClick()
            Assert.Equal({150D, 160D, 170D, 390D, 400D}, {"hbs_ag", "hbs_ab", "hbc_ab", "afp", "cea"}.Select(Function(s) Price("txt_p_" & s)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Orange_UnchangedSaveKeepsSugarAndAmorphousPrices()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As OrangePane = OpenPane(Of OrangePane)(pMain, pDriver, "Orange")
            ' The labels keep the spelling "AMOPRHUS" as the pane shows it. Saving without edits
            ' must leave both prices at 20.
            Assert.Equal({"SUGAR", "20", "AMOPRHUS", "20"}, {pPane.g_sugar.Text, pPane.txt_p_sugar.Text, pPane.g_amoprhus.Text, pPane.txt_p_amoprhus.Text})
            pPane.btnSave.PerformClick()
            Assert.Equal({20D, 20D}, {Price("txt_p_sugar"), Price("txt_p_amoprhus")})
        End Using
    End Sub

    <Fact>
    Public Sub Orange_ProteinPriceIsShownAndSavedUnderTxtPProtein()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As OrangePane = OpenPane(Of OrangePane)(pMain, pDriver, "Orange")
            Assert.Equal("20", pPane.txt_p_protein.Text)
            pPane.txt_p_protein.Text = "30"
            pPane.btnSave.PerformClick()
            Assert.Equal(30D, Price("txt_p_protein"))
        End Using
    End Sub

    <Fact>
    Public Sub Pink_WbcRangeIsShownInTheWbcBoxes()
        Using pMain As New MdiMain, pDriver As New ModalDriver
            Dim pPane As PinkPane = OpenPane(Of PinkPane)(pMain, pDriver, "Pink")
            ' Shows the male WBC range, 5000 to 10000, next to the hemoglobin range, 12 to 16.
            Assert.Equal({"5000", "10000", "12", "16"}, {pPane.txt_n_m_min_wbc.Text, pPane.txt_n_m_max_wbc.Text,
                                                        pPane.txt_n_m_min_hemoglobin.Text, pPane.txt_n_m_max_hemoglobin.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Pickers_ListTitlesAndUserTypes_AndHandBackTheChosenIdAndName()
        Dim nTitles, nTypes As Integer
        ' The pickers are shown directly, without MdiMain. Both steps are queued first, and each
        ' ShowDialog returns once its step clicks Submit.
        Using pDriver As New ModalDriver, pTitle As New DlgShowTitle, pType As New DlgShowUserType
            pDriver.WhenShown(Of DlgShowTitle)(Sub(dlg)
                                                   nTitles = dlg.LstTitle.Items.Count
                                                   SelectItem(dlg.LstTitle, "นางสาว")
                                                   dlg.btnSubmit.PerformClick()
                                               End Sub)
            pDriver.WhenShown(Of DlgShowUserType)(Sub(dlg)
                                                      nTypes = dlg.LstUserType.Items.Count
                                                      SelectItem(dlg.LstUserType, "แพทย์")
                                                      dlg.btnSubmit.PerformClick()
                                                  End Sub)
            Assert.Equal(DialogResult.OK, pTitle.ShowDialog())
            Assert.Equal(DialogResult.OK, pType.ShowDialog())
            ' Five titles are listed, and "นางสาว" hands back id 3. Four user types are listed,
            ' and "แพทย์" hands back id 2.
            Assert.Equal({5, 3, 4, 2}, {nTitles, pTitle.PrefixId, nTypes, pType.UserTypeId})
            Assert.Equal({"นางสาว", "แพทย์"}, {pTitle.PrefixName, pType.UserTypeName})
        End Using
    End Sub
End Class
