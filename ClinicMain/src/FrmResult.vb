' Looks up patients and their recorded treatments, and prints lab result sheets as Crystal
' Reports. Two selection paths feed the same form-level state. A name search fills a patient list,
' whose selection loads that patient's treatment dates, and selecting a date stores the current
' treatment id. A result list filled at load stores both the patient id and the treatment id when
' a row is selected, and loads that treatment's items. Four report buttons stay disabled until one
' of these selections happens; each then fetches the current treatment's rows for one group and
' fills named report objects from them before passing the report to the viewer. All database calls
' go through one SqlDataAccess that is created on first use.
Imports Clinic.BLL
Imports Clinic.Data

Public Class FrmResult

#Region "Data Access"
    ''' <summary>
    ''' Backing field for DataAccess; it stays Nothing until the property is first read and then
    ''' holds the same instance for the life of the form.
    ''' </summary>
    Private pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Lazily creates the data access object from GlobalData.ConnectionString on first read and
    ''' returns that same instance on every later read, so every query in this form shares one
    ''' SqlDataAccess. The connection string is read only once, at creation, so a later change to it
    ''' does not reach a form instance that has already queried.
    ''' </summary>
    Public ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' The IsNothing test is the only thing that decides creation, so the connection string
            ' is consulted exactly once per form instance.
            If IsNothing(pDataAccess) Then
                pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return pDataAccess
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The search button only delegates; the filter is built and the patient list is rebuilt in
    ''' SearchCustName.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchCustName()
    End Sub

    ''' <summary>
    ''' Builds an optional WHERE fragment from the search box, runs the patient search and rebuilds
    ''' LstPatient row by row. When the box is empty or holds only spaces, strWhere stays an empty
    ''' string and is passed on unchanged, so the data layer alone decides what an unfiltered search
    ''' returns.
    ''' </summary>
    Private Sub SearchCustName()
        Dim strWhere As String = ""
        Dim ds As DataSet
        If txtSearch.Text.Trim <> "" Then
            ' The trimmed text fills both {0} slots, so a row matches when either FirstName or
            ' LastName contains it anywhere. Single quotes are doubled so the literal stays
            ' closed: typing O'Neil yields N'%O''Neil%'. The N prefix makes the literal Unicode,
            ' so non-Latin names compare as Unicode text. Because the text sits inside a LIKE
            ' pattern, a typed % or _ still acts as a LIKE wildcard.
            strWhere = String.Format(" WHERE FirstName LIKE N'%{0}%' OR LastName LIKE N'%{0}%' ", txtSearch.Text.Trim.Replace("'", "''"))
        End If
        ' Only the first table of the returned DataSet is read, both here and in every other query
        ' in this form.
        ds = DataAccess.SearchPatientName(strWhere)
        ' Clearing must come before the loop because AddDataToListView numbers each row from the
        ' list's current item count.
        LstPatient.Items.Clear()
        Dim dr As DataRow
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dr = ds.Tables(0).Rows(i)
            AddDataToListView(dr)
        Next
    End Sub

    ''' <summary>
    ''' Adds one patient row to LstPatient: a running number, then the full name, with the patient
    ''' id kept in Tag for the selection handler.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim FirstName As String = DataManager.ConvertToString(dr("FirstName"), "")
        Dim LastName As String = DataManager.ConvertToString(dr("LastName"), "")
        ' Missing names become empty strings, so a row with neither name shows a single space
        ' rather than failing.
        Dim sFullName As String = FirstName & " " & LastName
        ' The running number is the count before adding plus one: on a freshly cleared list, the
        ' third row added shows "3".
        Dim ltvItem As New ListViewItem((LstPatient.Items.Count + 1).ToString)
        ltvItem.SubItems.Add(sFullName)
        ' Tag holds the PatientId value as it came from the row; LstPatient_SelectedIndexChanged
        ' converts it to Integer when the row is picked.
        ltvItem.Tag = dr("PatientId")
        LstPatient.Items.Add(ltvItem)
    End Sub

    ''' <summary>
    ''' Patient id of the last selected row, written by both the LstPatient and the LstPatientResult
    ''' selection handlers.
    ''' </summary>
    Dim m_nCurrentPatientId As Integer
    ''' <summary>
    ''' Moves the tab control according to whether a patient is selected, and loads that patient's
    ''' treatment dates. A ListView commonly raises this event once with nothing selected when the
    ''' selection moves from one row to another, so the tab can pass through index 1 before settling
    ''' on 2.
    ''' </summary>
    Private Sub LstPatient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPatient.SelectedIndexChanged
        If LstPatient.SelectedItems.Count > 0 Then
            ' The Object held in Tag is assigned straight to an Integer field, relying on Visual
            ' Basic's implicit conversion.
            m_nCurrentPatientId = LstPatient.SelectedItems(0).Tag
            ' The tab index is set before the date list is loaded, so the target tab is already
            ' showing while LstTreatmentDate refills.
            TabControl1.SelectedIndex = 2
            LoadTreatmentByPatientId(m_nCurrentPatientId)
        Else
            ' With no patient selected, only the tab changes; the stored patient id and the date
            ' list keep their previous contents.
            TabControl1.SelectedIndex = 1

        End If

    End Sub

    ''' <summary>
    ''' Public so other code can refresh the date list for a given patient. It clears
    ''' LstTreatmentDate first, so the running numbers restart at 1 on each load.
    ''' </summary>
    Public Sub LoadTreatmentByPatientId(ByVal nPatientId As Integer)
        Dim ds As DataSet = DataAccess.GetTreatmentsByPatientId(nPatientId)
        LstTreatmentDate.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddToListTreatmentDate(ds.Tables(0).Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Adds one treatment row: a running number, the treatment date, an appointment marker column,
    ''' and the treatment id in Tag.
    ''' </summary>
    Private Function AddToListTreatmentDate(ByVal dr As DataRow)
        Dim ltvItem As New ListViewItem((LstTreatmentDate.Items.Count + 1).ToString)
        ' In the "dd/MM/yy" format the "/" is replaced by the current culture's date separator,
        ' and the year comes from the culture's calendar, so the shown text depends on the
        ' machine's regional settings.
        ltvItem.SubItems.Add(DataManager.ConvertToDateTime(dr("TreatmentDate")).ToString("dd/MM/yy"))
        ' Either branch adds exactly one sub-item, so every row keeps the same column count; only
        ' rows whose HasAppointment is True get the fixed label text.
        If dr("HasAppointment") = True Then
            ltvItem.SubItems.Add("มีนัด")
        Else
            ltvItem.SubItems.Add("")
        End If
        ' The treatment id in Tag is what LstTreatmentDate_SelectedIndexChanged stores as the
        ' current treatment before the report buttons use it.
        ltvItem.Tag = dr("TreatmentId")
        LstTreatmentDate.Items.Add(ltvItem)

        ' The new item is returned as well as added; the calls shown in this form ignore the
        ' return value.
        Return ltvItem
    End Function

    Dim m_nCurrencyUserId As Integer
    ''' <summary>
    ''' Fills LstItemResult with the item rows of one treatment for one patient, clearing the list
    ''' first. It is called when a row in LstPatientResult is selected, with both ids taken from
    ''' that row.
    ''' </summary>
    Public Sub LoadTreatmentByPatientIdResult(ByVal nPatientId As Integer, ByVal nTreatmentId As Integer)
        Dim ds As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndPatientId(nTreatmentId, nPatientId)
        LstItemResult.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            AddToListTreatmentDateResult(ds.Tables(0).Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Adds one result item. Unlike the other lists, the first column is the item name rather than
    ''' a running number. The sub-items then run in this order: type name, formatted price, raw
    ''' price, list id.
    ''' </summary>
    Private Sub AddToListTreatmentDateResult(ByVal dr As DataRow)
        Dim ltvItem As New ListViewItem(DataManager.ConvertToString(dr("TreatmentListName"), ""))
        ltvItem.SubItems.Add(DataManager.ConvertToString(dr("TreatmentTypeName"), ""))
        ' Formatted with a thousands separator and two decimals, so 1500 shows as 1,500.00. The
        ' unformatted value follows in the next sub-item.
        ltvItem.SubItems.Add(DataManager.ConvertToDecimal(dr("Price")).ToString("#,##0.00"))
        ' DataRow values are turned to text with ToString, so a null price shows as an empty
        ' string, and any other value uses the current culture's default number format.
        ltvItem.SubItems.Add(dr("Price").ToString)
        ' The list id goes into a visible sub-item rather than Tag, because Tag on this list is
        ' already used for the treatment id.
        ltvItem.SubItems.Add(dr("TreatmentListId").ToString)
        ' Tag holds the treatment id as a string here, whereas the other lists keep the raw column
        ' value in Tag.
        ltvItem.Tag = dr("TreatmentId").ToString
        LstItemResult.Items.Add(ltvItem)
    End Sub

    Dim m_nCurrentItemId As Integer
    ''' <summary>
    ''' Treatment id that all four report buttons query by. It is set by selecting a row in either
    ''' LstTreatmentDate or LstPatientResult. It starts at 0, and the buttons stay disabled at load
    ''' until one of those selections assigns it.
    ''' </summary>
    Public m_nCurrentTreatmentId As Integer
    ''' <summary>
    ''' Selecting a treatment date enables the four report buttons and shows that treatment's items.
    ''' Clearing the selection disables nothing and leaves the last treatment id in place, so the
    ''' buttons keep printing for the previously chosen treatment.
    ''' </summary>
    Private Sub LstTreatmentDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTreatmentDate.SelectedIndexChanged
        If LstTreatmentDate.SelectedItems.Count > 0 Then
            btnBlue.Enabled = True
            btnOrange.Enabled = True
            btnGreen.Enabled = True
            btnPink.Enabled = True
            ' The id is stored before ShowHisTreatmentOnControl runs, so the report buttons and
            ' the item list refer to the same treatment.
            m_nCurrentTreatmentId = LstTreatmentDate.SelectedItems(0).Tag
            ShowHisTreatmentOnControl(m_nCurrentTreatmentId)
        End If
    End Sub

    ''' <summary>
    ''' Public entry that refills LstItem with the items recorded for a treatment, then fetches the
    ''' treatment's own rows through GetTreatsByTreatmentId.
    ''' </summary>
    Public Sub ShowHisTreatmentOnControl(ByVal nTreatmentId As Integer)
        Dim ds As DataSet
        Dim TreatmentDate As DataRow

        ds = DataAccess.GetTreatmentsDescByTreatmentId(nTreatmentId)
        ' The list is cleared before refilling because ShowItemInListItem numbers rows from the
        ' current item count.
        LstItem.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ShowItemInListItem(ds.Tables(0).Rows(i))
        Next

        Dim dsb As DataSet
        dsb = DataAccess.GetTreatsByTreatmentId(nTreatmentId)
        TreatmentDate = dsb.Tables(0).Rows(0)

        If Not IsNothing(dsb) Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Adds one item row to LstItem: a running number, the item name and the type name, with
    ''' TreatmentListId kept in Tag.
    ''' </summary>
    Private Sub ShowItemInListItem(ByVal dr As DataRow)
        Dim ltvItem As New ListViewItem((LstItem.Items.Count + 1).ToString)
        ltvItem.SubItems.Add(DataManager.ConvertToString(dr("TreatmentListName"), ""))
        ltvItem.SubItems.Add(DataManager.ConvertToString(dr("TreatmentTypeName"), ""))
        ltvItem.Tag = dr("TreatmentListId")
        LstItem.Items.Add(ltvItem)
    End Sub

    ''' <summary>
    ''' Computes whole years of age at the local date: first the plain difference in calendar years,
    ''' then one year less if this year's birthday is still ahead. For example, someone born in
    ''' June, with today in March 34 calendar years later, starts at 34; moving today back 34 years
    ''' lands in March of the birth year, which is before the June birthday, so the result is 33.
    ''' For someone born in January, the same check passes and the result stays 34.
    ''' </summary>
    Public Function GetCurrentAge(ByVal dob As Date) As Integer
        Dim yrs As Integer
        yrs = Today.Year - dob.Year
        ' A 29 February birthday counts as reached on 1 March in non-leap years, because
        ' Today.AddYears lands on 28 February. The time of day a stored birthday carries is
        ' dropped, so the birthday itself counts as reached.
        If dob.Date > Today.AddYears(-yrs) Then yrs -= 1
        ' Nothing limits the range: a birth date later than today gives a year difference of 0 and
        ' then the decrement, so the result is -1 or lower.
        Return yrs
    End Function

    ''' <summary>
    ''' Prints the sheet for treatment group 4 of the current treatment. Header text comes from the
    ''' first row, then each row's test is ticked and filled on the report, and the report is bound
    ''' to the same rows and shown.
    ''' </summary>
    Private Sub btnBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        ' The query uses m_nCurrentTreatmentId as it stands at click time, so the sheet always
        ' follows the most recent selection in either list.
        Dim dsb As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndType(m_nCurrentTreatmentId, 4)
        ' A new report instance is built on every click; ShowSheet disposes the one it replaces in
        ' the viewer.
        Dim rpt As New rptResultBlue

        'ข้อมูลบน
        If dsb.Tables(0).Rows.Count > 0 Then

            ' Header fields are read from the first row only, so patient name, birthday, user and
            ' treatment date are expected to be the same on every row of the treatment. Name and
            ' age live in Section1 and the other two in Section2, and each object is found by its
            ' exact name.
            Dim txt_cus_name As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_name = rpt.Section1.ReportObjects("txt_cus_name")
            ' DataRow values are turned to text with ToString, so a null first or last name gives
            ' an empty part around the joining space.
            txt_cus_name.Text = dsb.Tables(0).Rows(0)("FirstName").ToString & " " & dsb.Tables(0).Rows(0)("LastName").ToString

            Dim txt_cus_age As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_age = rpt.Section1.ReportObjects("txt_cus_age")
            ' Birthday goes through its text form into CDate, which parses using the current
            ' culture, so the stored value must be readable as a date in that culture. The Integer
            ' age is then assigned to Text through implicit conversion.
            txt_cus_age.Text = GetCurrentAge(CDate(dsb.Tables(0).Rows(0)("Birthday").ToString()))

            Dim txt_report_by As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_report_by = rpt.Section2.ReportObjects("txt_report_by")
            ' UserName is printed as it comes from the row; a null value prints as an empty
            ' string.
            txt_report_by.Text = dsb.Tables(0).Rows(0)("UserName").ToString

            Dim txt_treatment_date As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_treatment_date = rpt.Section2.ReportObjects("txt_treatment_date")
            ' The raw ToString of the date gives the culture's full date and time text, not the
            ' dd/MM/yy form used in LstTreatmentDate.
            txt_treatment_date.Text = dsb.Tables(0).Rows(0)("TreatmentDate").ToString

        End If

        ' sSlug and sResult are overwritten on each pass of the loop below and are only read
        ' inside that same pass.
        Dim sSlug As String
        Dim sResult As String
        ' Every row, including the first row used for the header, is treated as one test result.
        ' With no rows, the header block and this loop both do nothing, and an empty sheet is
        ' still shown.
        For i As Integer = 0 To dsb.Tables(0).Rows.Count - 1

            ' Slug_name must equal the prefix of the report object names exactly; the = comparison
            ' is case-sensitive under Visual Basic's default Option Compare Binary. A slug that
            ' matches no branch is silently ignored. Supporting a new test needs both the
            ' <slug>_chk and <slug>_rs objects on the report and a matching branch here.
            sSlug = dsb.Tables(0).Rows(i)("Slug_name").ToString
            sResult = dsb.Tables(0).Rows(i)("Results").ToString
            If sSlug = "txt_p_glucose" Then
                Dim txt_p_glucose_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_glucose_chk = rpt.Section2.ReportObjects("txt_p_glucose_chk")
                ' The _chk object receives a "/" tick, marking the test as done, and the paired
                ' _rs object receives the row's Results text as stored.
                txt_p_glucose_chk.Text = "/"

                Dim txt_p_glucose_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_glucose_rs = rpt.Section2.ReportObjects("txt_p_glucose_rs")
                txt_p_glucose_rs.Text = sResult
            ElseIf sSlug = "txt_p_hba1c" Then
                Dim txt_p_hba1c_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hba1c_chk = rpt.Section2.ReportObjects("txt_p_hba1c_chk")
                txt_p_hba1c_chk.Text = "/"

                Dim txt_p_hba1c_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hba1c_rs = rpt.Section2.ReportObjects("txt_p_hba1c_rs")
                txt_p_hba1c_rs.Text = sResult
            ElseIf sSlug = "txt_p_cholesterol" Then
                Dim txt_p_cholesterol_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cholesterol_chk = rpt.Section2.ReportObjects("txt_p_cholesterol_chk")
                txt_p_cholesterol_chk.Text = "/"

                Dim txt_p_cholesterol_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cholesterol_rs = rpt.Section2.ReportObjects("txt_p_cholesterol_rs")
                txt_p_cholesterol_rs.Text = sResult
            ElseIf sSlug = "txt_p_triglyceride" Then
                Dim txt_p_triglyceride_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_triglyceride_chk = rpt.Section2.ReportObjects("txt_p_triglyceride_chk")
                txt_p_triglyceride_chk.Text = "/"

                Dim txt_p_triglyceride_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_triglyceride_rs = rpt.Section2.ReportObjects("txt_p_triglyceride_rs")
                txt_p_triglyceride_rs.Text = sResult
            ElseIf sSlug = "txt_p_hdl" Then
                Dim txt_p_hdl_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hdl_chk = rpt.Section2.ReportObjects("txt_p_hdl_chk")
                txt_p_hdl_chk.Text = "/"

                Dim txt_p_hdl_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hdl_rs = rpt.Section2.ReportObjects("txt_p_hdl_rs")
                txt_p_hdl_rs.Text = sResult
            ElseIf sSlug = "txt_p_ldl" Then
                Dim txt_p_ldl_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ldl_chk = rpt.Section2.ReportObjects("txt_p_ldl_chk")
                txt_p_ldl_chk.Text = "/"

                Dim txt_p_ldl_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ldl_rs = rpt.Section2.ReportObjects("txt_p_ldl_rs")
                txt_p_ldl_rs.Text = sResult
            ElseIf sSlug = "txt_p_bun" Then
                Dim txt_p_bun_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bun_chk = rpt.Section2.ReportObjects("txt_p_bun_chk")
                txt_p_bun_chk.Text = "/"

                Dim txt_p_bun_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bun_rs = rpt.Section2.ReportObjects("txt_p_bun_rs")
                txt_p_bun_rs.Text = sResult
            ElseIf sSlug = "txt_p_creatimine" Then
                Dim txt_p_creatimine_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_creatimine_chk = rpt.Section2.ReportObjects("txt_p_creatimine_chk")
                txt_p_creatimine_chk.Text = "/"

                Dim txt_p_creatimine_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_creatimine_rs = rpt.Section2.ReportObjects("txt_p_creatimine_rs")
                txt_p_creatimine_rs.Text = sResult
            ElseIf sSlug = "txt_p_uric_acid" Then
                Dim txt_p_uric_acid_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_uric_acid_chk = rpt.Section2.ReportObjects("txt_p_uric_acid_chk")
                txt_p_uric_acid_chk.Text = "/"

                Dim txt_p_uric_acid_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_uric_acid_rs = rpt.Section2.ReportObjects("txt_p_uric_acid_rs")
                txt_p_uric_acid_rs.Text = sResult
            ElseIf sSlug = "txt_p_bp" Then
                Dim txt_p_bp_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bp_chk = rpt.Section2.ReportObjects("txt_p_bp_chk")
                txt_p_bp_chk.Text = "/"

                Dim txt_p_bp_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bp_rs = rpt.Section2.ReportObjects("txt_p_bp_rs")
                txt_p_bp_rs.Text = sResult
            ElseIf sSlug = "txt_p_total_protein" Then
                Dim txt_p_total_protein_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_total_protein_chk = rpt.Section2.ReportObjects("txt_p_total_protein_chk")
                txt_p_total_protein_chk.Text = "/"

                Dim txt_p_total_protein_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_total_protein_rs = rpt.Section2.ReportObjects("txt_p_total_protein_rs")
                txt_p_total_protein_rs.Text = sResult
            ElseIf sSlug = "txt_p_albumin" Then
                Dim txt_p_albumin_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_albumin_chk = rpt.Section2.ReportObjects("txt_p_albumin_chk")
                txt_p_albumin_chk.Text = "/"

                Dim txt_p_albumin_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_albumin_rs = rpt.Section2.ReportObjects("txt_p_albumin_rs")
                txt_p_albumin_rs.Text = sResult
            ElseIf sSlug = "txt_p_globlin" Then
                Dim txt_p_globlin_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_globlin_chk = rpt.Section2.ReportObjects("txt_p_globlin_chk")
                txt_p_globlin_chk.Text = "/"

                Dim txt_p_globlin_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_globlin_rs = rpt.Section2.ReportObjects("txt_p_globlin_rs")
                txt_p_globlin_rs.Text = sResult
            ElseIf sSlug = "txt_p_total_billrubin" Then
                Dim txt_p_total_billrubin_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_total_billrubin_chk = rpt.Section2.ReportObjects("txt_p_total_billrubin_chk")
                txt_p_total_billrubin_chk.Text = "/"

                Dim txt_p_total_billrubin_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_total_billrubin_rs = rpt.Section2.ReportObjects("txt_p_total_billrubin_rs")
                txt_p_total_billrubin_rs.Text = sResult
            ElseIf sSlug = "txt_p_direct_billinubin" Then
                Dim txt_p_direct_billinubin_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_direct_billinubin_chk = rpt.Section2.ReportObjects("txt_p_direct_billinubin_chk")
                txt_p_direct_billinubin_chk.Text = "/"

                Dim txt_p_direct_billinubin_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_direct_billinubin_rs = rpt.Section2.ReportObjects("txt_p_direct_billinubin_rs")
                txt_p_direct_billinubin_rs.Text = sResult
            ElseIf sSlug = "txt_p_sgot" Then
                Dim txt_p_sgot_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sgot_chk = rpt.Section2.ReportObjects("txt_p_sgot_chk")
                txt_p_sgot_chk.Text = "/"

                Dim txt_p_sgot_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sgot_rs = rpt.Section2.ReportObjects("txt_p_sgot_rs")
                txt_p_sgot_rs.Text = sResult
            ElseIf sSlug = "txt_p_sgpt" Then
                Dim txt_p_sgpt_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sgpt_chk = rpt.Section2.ReportObjects("txt_p_sgpt_chk")
                txt_p_sgpt_chk.Text = "/"

                Dim txt_p_sgpt_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sgpt_rs = rpt.Section2.ReportObjects("txt_p_sgpt_rs")
                txt_p_sgpt_rs.Text = sResult
            ElseIf sSlug = "txt_p_alkaline_phos" Then
                Dim txt_p_alkaline_phos_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_alkaline_phos_chk = rpt.Section2.ReportObjects("txt_p_alkaline_phos_chk")
                txt_p_alkaline_phos_chk.Text = "/"

                Dim txt_p_alkaline_phos_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_alkaline_phos_rs = rpt.Section2.ReportObjects("txt_p_alkaline_phos_rs")
                txt_p_alkaline_phos_rs.Text = sResult
            ElseIf sSlug = "txt_p_sodium" Then
                Dim txt_p_sodium_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sodium_chk = rpt.Section2.ReportObjects("txt_p_sodium_chk")
                txt_p_sodium_chk.Text = "/"

                Dim txt_p_sodium_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sodium_rs = rpt.Section2.ReportObjects("txt_p_sodium_rs")
                txt_p_sodium_rs.Text = sResult
            ElseIf sSlug = "txt_p_potassium" Then
                Dim txt_p_potassium_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_potassium_chk = rpt.Section2.ReportObjects("txt_p_potassium_chk")
                txt_p_potassium_chk.Text = "/"

                Dim txt_p_potassium_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_potassium_rs = rpt.Section2.ReportObjects("txt_p_potassium_rs")
                txt_p_potassium_rs.Text = sResult
            ElseIf sSlug = "txt_p_chloride" Then
                Dim txt_p_chloride_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_chloride_chk = rpt.Section2.ReportObjects("txt_p_chloride_chk")
                txt_p_chloride_chk.Text = "/"

                Dim txt_p_chloride_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_chloride_rs = rpt.Section2.ReportObjects("txt_p_chloride_rs")
                txt_p_chloride_rs.Text = sResult
            ElseIf sSlug = "txt_p_tco2" Then
                Dim txt_p_tco2_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_tco2_chk = rpt.Section2.ReportObjects("txt_p_tco2_chk")
                txt_p_tco2_chk.Text = "/"

                Dim txt_p_tco2_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_tco2_rs = rpt.Section2.ReportObjects("txt_p_tco2_rs")
                txt_p_tco2_rs.Text = sResult
            ElseIf sSlug = "txt_p_cpk" Then
                Dim txt_p_cpk_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cpk_chk = rpt.Section2.ReportObjects("txt_p_cpk_chk")
                txt_p_cpk_chk.Text = "/"

                Dim txt_p_cpk_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cpk_rs = rpt.Section2.ReportObjects("txt_p_cpk_rs")
                txt_p_cpk_rs.Text = sResult
            End If

        Next

        ' The data source is set after the text objects are filled, and it binds the whole result
        ' table, so any database fields placed on the report read from the same rows that filled
        ' the text.
        rpt.SetDataSource(dsb.Tables(0))
        ' ShowSheet swaps this report into the viewer and releases the previous one, so repeated
        ' clicks do not leave earlier reports alive.
        ShowSheet(rpt)


    End Sub

    ''' <summary>
    ''' Prints the sheet for treatment group 1 of the current treatment, using the same
    ''' header-then-rows pattern as the group 4 button, with its own report class and slug set.
    ''' </summary>
    Private Sub btnGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGreen.Click
        ' Only the group value and the report class differ from the other buttons; which rows come
        ' back depends on how the data layer filters by that value.
        Dim dsg As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndType(m_nCurrentTreatmentId, 1)
        ' rptResultGreen must contain the header objects in the same sections as the other sheets,
        ' because the block below looks them up by the same names.
        Dim rpt As New rptResultGreen

        ' The header is filled only when at least one row exists; otherwise the header objects
        ' keep whatever text the report design gives them.
        If dsg.Tables(0).Rows.Count > 0 Then

            Dim txt_cus_name As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_name = rpt.Section1.ReportObjects("txt_cus_name")
            txt_cus_name.Text = dsg.Tables(0).Rows(0)("FirstName").ToString & " " & dsg.Tables(0).Rows(0)("LastName").ToString


            Dim txt_cus_age As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_age = rpt.Section1.ReportObjects("txt_cus_age")
            ' Age goes through the same text-to-CDate path as the other sheets, so it depends on
            ' the current culture in the same way.
            txt_cus_age.Text = GetCurrentAge(CDate(dsg.Tables(0).Rows(0)("Birthday").ToString()))


            Dim txt_report_by As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_report_by = rpt.Section2.ReportObjects("txt_report_by")
            txt_report_by.Text = dsg.Tables(0).Rows(0)("UserName").ToString

            Dim txt_treatment_date As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_treatment_date = rpt.Section2.ReportObjects("txt_treatment_date")
            ' The treatment date is printed from its raw ToString, so the sheet shows the
            ' culture's date and time text.
            txt_treatment_date.Text = dsg.Tables(0).Rows(0)("TreatmentDate").ToString


        End If

        Dim sSlug As String
        Dim sResult As String

        ' Each row is matched against every slug test below, because these are separate If blocks
        ' rather than an ElseIf chain; the result is the same because the slugs are distinct.
        For i As Integer = 0 To dsg.Tables(0).Rows.Count - 1

            sSlug = dsg.Tables(0).Rows(i)("Slug_name").ToString
            sResult = dsg.Tables(0).Rows(i)("Results").ToString

            ' Each block marks its _chk object with "/" and copies the row's Results into its _rs
            ' object. Objects whose test has no row keep their design-time text.
            If sSlug = "txt_p_vdrl_rpr" Then
                Dim txt_p_vdrl_rpr_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_vdrl_rpr_chk = rpt.Section2.ReportObjects("txt_p_vdrl_rpr_chk")
                txt_p_vdrl_rpr_chk.Text = "/"

                Dim txt_p_vdrl_rpr_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_vdrl_rpr_rs = rpt.Section2.ReportObjects("txt_p_vdrl_rpr_rs")
                txt_p_vdrl_rpr_rs.Text = sResult
            End If

            If sSlug = "txt_p_syphilis" Then
                Dim txt_p_syphilis_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_syphilis_chk = rpt.Section2.ReportObjects("txt_p_syphilis_chk")
                txt_p_syphilis_chk.Text = "/"

                Dim txt_p_syphilis_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_syphilis_rs = rpt.Section2.ReportObjects("txt_p_syphilis_rs")
                txt_p_syphilis_rs.Text = sResult
            End If
            If sSlug = "txt_p_anti_hiv" Then
                Dim txt_p_anti_hiv_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_anti_hiv_chk = rpt.Section2.ReportObjects("txt_p_anti_hiv_chk")
                txt_p_anti_hiv_chk.Text = "/"

                Dim txt_p_anti_hiv_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_anti_hiv_rs = rpt.Section2.ReportObjects("txt_p_anti_hiv_rs")
                txt_p_anti_hiv_rs.Text = sResult
            End If
            If sSlug = "txt_p_hbs_ag" Then
                Dim txt_p_hbs_ag_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbs_ag_chk = rpt.Section2.ReportObjects("txt_p_hbs_ag_chk")
                txt_p_hbs_ag_chk.Text = "/"

                Dim txt_p_hbs_ag_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbs_ag_rs = rpt.Section2.ReportObjects("txt_p_hbs_ag_rs")
                txt_p_hbs_ag_rs.Text = sResult
            End If
            If sSlug = "txt_p_hbs_ab" Then
                Dim txt_p_hbs_ab_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbs_ab_chk = rpt.Section2.ReportObjects("txt_p_hbs_ab_chk")
                txt_p_hbs_ab_chk.Text = "/"

                Dim txt_p_hbs_ab_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbs_ab_rs = rpt.Section2.ReportObjects("txt_p_hbs_ab_rs")
                txt_p_hbs_ab_rs.Text = sResult
            End If
            If sSlug = "txt_p_hbc_ab" Then
                Dim txt_p_hbc_ab_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbc_ab_chk = rpt.Section2.ReportObjects("txt_p_hbc_ab_chk")
                txt_p_hbc_ab_chk.Text = "/"

                Dim txt_p_hbc_ab_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbc_ab_rs = rpt.Section2.ReportObjects("txt_p_hbc_ab_rs")
                txt_p_hbc_ab_rs.Text = sResult
            End If
            If sSlug = "txt_p_hbe_ag" Then
                Dim txt_p_hbe_ag_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbe_ag_chk = rpt.Section2.ReportObjects("txt_p_hbe_ag_chk")
                txt_p_hbe_ag_chk.Text = "/"

                Dim txt_p_hbe_ag_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbe_ag_rs = rpt.Section2.ReportObjects("txt_p_hbe_ag_rs")
                txt_p_hbe_ag_rs.Text = sResult
            End If
            If sSlug = "txt_p_hbe_ab" Then
                Dim txt_p_hbe_ab_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbe_ab_chk = rpt.Section2.ReportObjects("txt_p_hbe_ab_chk")
                txt_p_hbe_ab_chk.Text = "/"

                Dim txt_p_hbe_ab_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hbe_ab_rs = rpt.Section2.ReportObjects("txt_p_hbe_ab_rs")
                txt_p_hbe_ab_rs.Text = sResult
            End If
            If sSlug = "txt_p_hav_ab" Then
                Dim txt_p_hav_ab_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hav_ab_chk = rpt.Section2.ReportObjects("txt_p_hav_ab_chk")
                txt_p_hav_ab_chk.Text = "/"

                Dim txt_p_hav_ab_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hav_ab_rs = rpt.Section2.ReportObjects("txt_p_hav_ab_rs")
                txt_p_hav_ab_rs.Text = sResult
            End If
            If sSlug = "txt_p_hcv_ab" Then
                Dim txt_p_hcv_ab_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hcv_ab_chk = rpt.Section2.ReportObjects("txt_p_hcv_ab_chk")
                txt_p_hcv_ab_chk.Text = "/"

                Dim txt_p_hcv_ab_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hcv_ab_rs = rpt.Section2.ReportObjects("txt_p_hcv_ab_rs")
                txt_p_hcv_ab_rs.Text = sResult
            End If
            ' Slug strings must match both Slug_name in the data and the object names on
            ' rptResultGreen character for character, spelling included.
            If sSlug = "txt_p_rhumatoid_factor" Then
                Dim txt_p_rhumatoid_factor_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rhumatoid_factor_chk = rpt.Section2.ReportObjects("txt_p_rhumatoid_factor_chk")
                txt_p_rhumatoid_factor_chk.Text = "/"

                Dim txt_p_rhumatoid_factor_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rhumatoid_factor_rs = rpt.Section2.ReportObjects("txt_p_rhumatoid_factor_rs")
                txt_p_rhumatoid_factor_rs.Text = sResult
            End If
            If sSlug = "txt_p_ca_125" Then
                Dim txt_p_ca_125_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ca_125_chk = rpt.Section2.ReportObjects("txt_p_ca_125_chk")
                txt_p_ca_125_chk.Text = "/"

                Dim txt_p_ca_125_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ca_125_rs = rpt.Section2.ReportObjects("txt_p_ca_125_rs")
                txt_p_ca_125_rs.Text = sResult
            End If
            If sSlug = "txt_p_t3" Then
                Dim txt_p_t3_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_t3_chk = rpt.Section2.ReportObjects("txt_p_t3_chk")
                txt_p_t3_chk.Text = "/"

                Dim txt_p_t3_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_t3_rs = rpt.Section2.ReportObjects("txt_p_t3_rs")
                txt_p_t3_rs.Text = sResult
            End If
            If sSlug = "txt_p_t4" Then
                Dim txt_p_t4_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_t4_chk = rpt.Section2.ReportObjects("txt_p_t4_chk")
                txt_p_t4_chk.Text = "/"

                Dim txt_p_t4_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_t4_rs = rpt.Section2.ReportObjects("txt_p_t4_rs")
                txt_p_t4_rs.Text = sResult
            End If
            If sSlug = "txt_p_ft3" Then
                Dim txt_p_ft3_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ft3_chk = rpt.Section2.ReportObjects("txt_p_ft3_chk")
                txt_p_ft3_chk.Text = "/"

                Dim txt_p_ft3_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ft3_rs = rpt.Section2.ReportObjects("txt_p_ft3_rs")
                txt_p_ft3_rs.Text = sResult
            End If
            If sSlug = "txt_p_ft4" Then
                Dim txt_p_ft4_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ft4_chk = rpt.Section2.ReportObjects("txt_p_ft4_chk")
                txt_p_ft4_chk.Text = "/"

                Dim txt_p_ft4_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ft4_rs = rpt.Section2.ReportObjects("txt_p_ft4_rs")
                txt_p_ft4_rs.Text = sResult
            End If
            If sSlug = "txt_p_tsh" Then
                Dim txt_p_tsh_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_tsh_chk = rpt.Section2.ReportObjects("txt_p_tsh_chk")
                txt_p_tsh_chk.Text = "/"

                Dim txt_p_tsh_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_tsh_rs = rpt.Section2.ReportObjects("txt_p_tsh_rs")
                txt_p_tsh_rs.Text = sResult
            End If
            If sSlug = "txt_p_afp" Then
                Dim txt_p_afp_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_afp_chk = rpt.Section2.ReportObjects("txt_p_afp_chk")
                txt_p_afp_chk.Text = "/"

                Dim txt_p_afp_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_afp_rs = rpt.Section2.ReportObjects("txt_p_afp_rs")
                txt_p_afp_rs.Text = sResult
            End If
            If sSlug = "txt_p_cea" Then
                Dim txt_p_cea_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cea_chk = rpt.Section2.ReportObjects("txt_p_cea_chk")
                txt_p_cea_chk.Text = "/"

                Dim txt_p_cea_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cea_rs = rpt.Section2.ReportObjects("txt_p_cea_rs")
                txt_p_cea_rs.Text = sResult
            End If
            If sSlug = "txt_p_psa" Then
                Dim txt_p_psa_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_psa_chk = rpt.Section2.ReportObjects("txt_p_psa_chk")
                txt_p_psa_chk.Text = "/"

                Dim txt_p_psa_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_psa_rs = rpt.Section2.ReportObjects("txt_p_psa_rs")
                txt_p_psa_rs.Text = sResult
            End If
            If sSlug = "txt_p_gamma_gt" Then
                Dim txt_p_gamma_gt_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_gamma_gt_chk = rpt.Section2.ReportObjects("txt_p_gamma_gt_chk")
                txt_p_gamma_gt_chk.Text = "/"

                Dim txt_p_gamma_gt_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_gamma_gt_rs = rpt.Section2.ReportObjects("txt_p_gamma_gt_rs")
                txt_p_gamma_gt_rs.Text = sResult
            End If
        Next

        ' Binding after the text assignments keeps the pattern of the other buttons; the whole
        ' group table is passed as the report's data.
        rpt.SetDataSource(dsg.Tables(0))
        ' The report is handed over only after every object is filled, so the viewer never shows a
        ' half-filled sheet.
        ShowSheet(rpt)

    End Sub

    ''' <summary>
    ''' Prints the sheet for treatment group 3 of the current treatment, with the same flow as the
    ''' other report buttons and its own report class and slugs.
    ''' </summary>
    Private Sub btnOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrange.Click
        ' Like the other buttons, this reads m_nCurrentTreatmentId as left by the most recent
        ' selection, even if that selection has since been cleared.
        Dim dso As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndType(m_nCurrentTreatmentId, 3)
        Dim rpt As New rptResultOrange

        ' Header values come from the first row only; when the group has no rows, the header and
        ' the loop are both skipped and an unfilled sheet is shown.
        If dso.Tables(0).Rows.Count > 0 Then


            Dim txt_cus_name As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_name = rpt.Section1.ReportObjects("txt_cus_name")
            txt_cus_name.Text = dso.Tables(0).Rows(0)("FirstName").ToString & " " & dso.Tables(0).Rows(0)("LastName").ToString


            Dim txt_cus_age As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_age = rpt.Section1.ReportObjects("txt_cus_age")
            ' The birthday must be present and readable as a date in the current culture for CDate
            ' to produce a value for the age.
            txt_cus_age.Text = GetCurrentAge(CDate(dso.Tables(0).Rows(0)("Birthday").ToString()))

            Dim txt_report_by As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_report_by = rpt.Section2.ReportObjects("txt_report_by")
            txt_report_by.Text = dso.Tables(0).Rows(0)("UserName").ToString


            Dim txt_treatment_date As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_treatment_date = rpt.Section2.ReportObjects("txt_treatment_date")
            txt_treatment_date.Text = dso.Tables(0).Rows(0)("TreatmentDate").ToString


        End If

        Dim sSlug As String
        Dim sResult As String

        ' One pass per result row; the row order from the query does not matter except when two
        ' rows share a slug, in which case the later row wins.
        For i As Integer = 0 To dso.Tables(0).Rows.Count - 1

            sSlug = dso.Tables(0).Rows(i)("Slug_name").ToString
            sResult = dso.Tables(0).Rows(i)("Results").ToString

            ' Each matched slug ticks its _chk object with "/" and writes the row's Results text,
            ' as stored, into its _rs object.
            If sSlug = "txt_p_color" Then
                Dim txt_p_color_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_color_chk = rpt.Section2.ReportObjects("txt_p_color_chk")
                txt_p_color_chk.Text = "/"

                Dim txt_p_color_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_color_rs = rpt.Section2.ReportObjects("txt_p_color_rs")
                txt_p_color_rs.Text = sResult
            End If
            If sSlug = "txt_p_appearance" Then
                Dim txt_p_appearance_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_appearance_chk = rpt.Section2.ReportObjects("txt_p_appearance_chk")
                txt_p_appearance_chk.Text = "/"

                Dim txt_p_appearance_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_appearance_rs = rpt.Section2.ReportObjects("txt_p_appearance_rs")
                txt_p_appearance_rs.Text = sResult
            End If
            If sSlug = "txt_p_specific_gravity" Then
                Dim txt_p_specific_gravity_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_specific_gravity_chk = rpt.Section2.ReportObjects("txt_p_specific_gravity_chk")
                txt_p_specific_gravity_chk.Text = "/"

                Dim txt_p_specific_gravity_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_specific_gravity_rs = rpt.Section2.ReportObjects("txt_p_specific_gravity_rs")
                txt_p_specific_gravity_rs.Text = sResult
            End If
            If sSlug = "txt_p_ph" Then
                Dim txt_p_ph_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ph_chk = rpt.Section2.ReportObjects("txt_p_ph_chk")
                txt_p_ph_chk.Text = "/"

                Dim txt_p_ph_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ph_rs = rpt.Section2.ReportObjects("txt_p_ph_rs")
                txt_p_ph_rs.Text = sResult
            End If

            If sSlug = "txt_p_protein" Then
                Dim txt_p_protein_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_protein_chk = rpt.Section2.ReportObjects("txt_p_protein_chk")
                txt_p_protein_chk.Text = "/"

                Dim txt_p_protein_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_protein_rs = rpt.Section2.ReportObjects("txt_p_protein_rs")
                txt_p_protein_rs.Text = sResult
            End If
            If sSlug = "txt_p_sugar" Then
                Dim txt_p_sugar_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sugar_chk = rpt.Section2.ReportObjects("txt_p_sugar_chk")
                txt_p_sugar_chk.Text = "/"

                Dim txt_p_sugar_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_sugar_rs = rpt.Section2.ReportObjects("txt_p_sugar_rs")
                txt_p_sugar_rs.Text = sResult
            End If
            If sSlug = "txt_p_wbc_hpf" Then
                Dim txt_p_wbc_hpf_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_wbc_hpf_chk = rpt.Section2.ReportObjects("txt_p_wbc_hpf_chk")
                txt_p_wbc_hpf_chk.Text = "/"

                Dim txt_p_wbc_hpf_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_wbc_hpf_rs = rpt.Section2.ReportObjects("txt_p_wbc_hpf_rs")
                txt_p_wbc_hpf_rs.Text = sResult
            End If
            If sSlug = "txt_p_rbc_hpf" Then
                Dim txt_p_rbc_hpf_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_hpf_chk = rpt.Section2.ReportObjects("txt_p_rbc_hpf_chk")
                txt_p_rbc_hpf_chk.Text = "/"

                Dim txt_p_rbc_hpf_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_hpf_rs = rpt.Section2.ReportObjects("txt_p_rbc_hpf_rs")
                txt_p_rbc_hpf_rs.Text = sResult
            End If

            ' Slugs are compared exactly as written, including their spelling, so a renamed report
            ' object or data value stops that test from printing without any error.
            If sSlug = "txt_p_squarmous" Then
                Dim txt_p_squarmous_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_squarmous_chk = rpt.Section2.ReportObjects("txt_p_squarmous_chk")
                txt_p_squarmous_chk.Text = "/"

                Dim txt_p_squarmous_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_squarmous_rs = rpt.Section2.ReportObjects("txt_p_squarmous_rs")
                txt_p_squarmous_rs.Text = sResult
            End If

            If sSlug = "txt_p_renal_epithelial" Then
                Dim txt_p_renal_epithelial_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_renal_epithelial_chk = rpt.Section2.ReportObjects("txt_p_renal_epithelial_chk")
                txt_p_renal_epithelial_chk.Text = "/"

                Dim txt_p_renal_epithelial_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_renal_epithelial_rs = rpt.Section2.ReportObjects("txt_p_renal_epithelial_rs")
                txt_p_renal_epithelial_rs.Text = sResult
            End If
            If sSlug = "txt_p_bladder_epithelial" Then
                Dim txt_p_bladder_epithelial_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bladder_epithelial_chk = rpt.Section2.ReportObjects("txt_p_bladder_epithelial_chk")
                txt_p_bladder_epithelial_chk.Text = "/"

                Dim txt_p_bladder_epithelial_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bladder_epithelial_rs = rpt.Section2.ReportObjects("txt_p_bladder_epithelial_rs")
                txt_p_bladder_epithelial_rs.Text = sResult
            End If
            If sSlug = "txt_p_mucous" Then
                Dim txt_p_mucous_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mucous_chk = rpt.Section2.ReportObjects("txt_p_mucous_chk")
                txt_p_mucous_chk.Text = "/"

                Dim txt_p_mucous_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mucous_rs = rpt.Section2.ReportObjects("txt_p_mucous_rs")
                txt_p_mucous_rs.Text = sResult
            End If
            If sSlug = "txt_p_amoprhus" Then
                Dim txt_p_amoprhus_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_amoprhus_chk = rpt.Section2.ReportObjects("txt_p_amoprhus_chk")
                txt_p_amoprhus_chk.Text = "/"

                Dim txt_p_amoprhus_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_amoprhus_rs = rpt.Section2.ReportObjects("txt_p_amoprhus_rs")
                txt_p_amoprhus_rs.Text = sResult
            End If

            If sSlug = "txt_p_cast_lpf" Then
                Dim txt_p_cast_lpf_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cast_lpf_chk = rpt.Section2.ReportObjects("txt_p_cast_lpf_chk")
                txt_p_cast_lpf_chk.Text = "/"

                Dim txt_p_cast_lpf_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_cast_lpf_rs = rpt.Section2.ReportObjects("txt_p_cast_lpf_rs")
                txt_p_cast_lpf_rs.Text = sResult
            End If
            If sSlug = "txt_p_crystal_hpf" Then
                Dim txt_p_crystal_hpf_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_crystal_hpf_chk = rpt.Section2.ReportObjects("txt_p_crystal_hpf_chk")
                txt_p_crystal_hpf_chk.Text = "/"

                Dim txt_p_crystal_hpf_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_crystal_hpf_rs = rpt.Section2.ReportObjects("txt_p_crystal_hpf_rs")
                txt_p_crystal_hpf_rs.Text = sResult
            End If
            If sSlug = "txt_p_bacteria" Then
                Dim txt_p_bacteria_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bacteria_chk = rpt.Section2.ReportObjects("txt_p_bacteria_chk")
                txt_p_bacteria_chk.Text = "/"

                Dim txt_p_bacteria_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_bacteria_rs = rpt.Section2.ReportObjects("txt_p_bacteria_rs")
                txt_p_bacteria_rs.Text = sResult
            End If
            If sSlug = "txt_p_fugus_yeast" Then
                Dim txt_p_fugus_yeast_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_fugus_yeast_chk = rpt.Section2.ReportObjects("txt_p_fugus_yeast_chk")
                txt_p_fugus_yeast_chk.Text = "/"

                Dim txt_p_fugus_yeast_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_fugus_yeast_rs = rpt.Section2.ReportObjects("txt_p_fugus_yeast_rs")
                txt_p_fugus_yeast_rs.Text = sResult
            End If
            ' Blocks are independent, so the order of these tests has no effect on the output.
            If sSlug = "txt_p_pregnancy_test" Then
                Dim txt_p_pregnancy_test_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_pregnancy_test_chk = rpt.Section2.ReportObjects("txt_p_pregnancy_test_chk")
                txt_p_pregnancy_test_chk.Text = "/"

                Dim txt_p_pregnancy_test_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_pregnancy_test_rs = rpt.Section2.ReportObjects("txt_p_pregnancy_test_rs")
                txt_p_pregnancy_test_rs.Text = sResult
            End If
            If sSlug = "txt_p_metamphetamine" Then
                Dim txt_p_metamphetamine_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_metamphetamine_chk = rpt.Section2.ReportObjects("txt_p_metamphetamine_chk")
                txt_p_metamphetamine_chk.Text = "/"

                Dim txt_p_metamphetamine_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_metamphetamine_rs = rpt.Section2.ReportObjects("txt_p_metamphetamine_rs")
                txt_p_metamphetamine_rs.Text = sResult
            End If
            If sSlug = "txt_p_thc" Then
                Dim txt_p_thc_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_thc_chk = rpt.Section2.ReportObjects("txt_p_thc_chk")
                txt_p_thc_chk.Text = "/"

                Dim txt_p_thc_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_thc_rs = rpt.Section2.ReportObjects("txt_p_thc_rs")
                txt_p_thc_rs.Text = sResult
            End If
            If sSlug = "txt_p_morphine" Then
                Dim txt_p_morphine_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_morphine_chk = rpt.Section2.ReportObjects("txt_p_morphine_chk")
                txt_p_morphine_chk.Text = "/"

                Dim txt_p_morphine_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_morphine_rs = rpt.Section2.ReportObjects("txt_p_morphine_rs")
                txt_p_morphine_rs.Text = sResult
            End If
        Next

        ' The group table becomes the report's data source after the text objects are set, as in
        ' the other three buttons.
        rpt.SetDataSource(dso.Tables(0))
        ' Showing through ShowSheet disposes the sheet previously in the viewer, whichever button
        ' produced it.
        ShowSheet(rpt)

    End Sub

    ''' <summary>
    ''' Prints the sheet for the current treatment, passing an enum value rather than a numeric
    ''' literal as the group. Apart from that and the report class, it follows the same
    ''' header-then-rows flow as the other report buttons.
    ''' </summary>
    Private Sub btnPink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPink.Click
        ' The HEMATOLOGY type selects the rows whose slugs match rptResultPink's objects.
        Dim dsp As DataSet = DataAccess.GetTreatmentsDescByTreatmentIdAndType(m_nCurrentTreatmentId, Enums.TreatmentsGroupEnum.Analysis)
        ' rptResultPink is built fresh on each click and is disposed later, when another sheet
        ' replaces it in the viewer.
        Dim rpt As New rptResultPink

        ' Header fields come from the first row only, under the same assumption that patient, user
        ' and date are identical on every row.
        If dsp.Tables(0).Rows.Count > 0 Then


            Dim txt_cus_name As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_name = rpt.Section1.ReportObjects("txt_cus_name")
            txt_cus_name.Text = dsp.Tables(0).Rows(0)("FirstName").ToString & " " & dsp.Tables(0).Rows(0)("LastName").ToString


            Dim txt_cus_age As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_cus_age = rpt.Section1.ReportObjects("txt_cus_age")
            ' Age uses GetCurrentAge on the culture-parsed Birthday text, the same way as the
            ' other sheets.
            txt_cus_age.Text = GetCurrentAge(CDate(dsp.Tables(0).Rows(0)("Birthday").ToString()))


            Dim txt_report_by As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_report_by = rpt.Section2.ReportObjects("txt_report_by")
            txt_report_by.Text = dsp.Tables(0).Rows(0)("UserName").ToString


            Dim txt_treatment_date As CrystalDecisions.CrystalReports.Engine.TextObject
            txt_treatment_date = rpt.Section2.ReportObjects("txt_treatment_date")
            ' As on the other sheets, the treatment date appears in its raw ToString form.
            txt_treatment_date.Text = dsp.Tables(0).Rows(0)("TreatmentDate").ToString


        End If

        Dim sSlug As String
        Dim sResult As String

        ' Each result row is checked against every slug below; rows with unknown slugs change
        ' nothing on the sheet.
        For i As Integer = 0 To dsp.Tables(0).Rows.Count - 1

            sSlug = dsp.Tables(0).Rows(i)("Slug_name").ToString
            sResult = dsp.Tables(0).Rows(i)("Results").ToString

            ' The same tick-and-result pattern applies: "/" goes into <slug>_chk and the Results
            ' text into <slug>_rs, both looked up by exact name in Section2.
            If sSlug = "txt_p_hemoglobin" Then
                Dim txt_p_hemoglobin_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hemoglobin_chk = rpt.Section2.ReportObjects("txt_p_hemoglobin_chk")
                txt_p_hemoglobin_chk.Text = "/"

                Dim txt_p_hemoglobin_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hemoglobin_rs = rpt.Section2.ReportObjects("txt_p_hemoglobin_rs")
                txt_p_hemoglobin_rs.Text = sResult
            End If
            If sSlug = "txt_p_hematocrit" Then
                Dim txt_p_hematocrit_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hematocrit_chk = rpt.Section2.ReportObjects("txt_p_hematocrit_chk")
                txt_p_hematocrit_chk.Text = "/"

                Dim txt_p_hematocrit_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_hematocrit_rs = rpt.Section2.ReportObjects("txt_p_hematocrit_rs")
                txt_p_hematocrit_rs.Text = sResult
            End If
            If sSlug = "txt_p_wbc" Then
                Dim txt_p_wbc_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_wbc_chk = rpt.Section2.ReportObjects("txt_p_wbc_chk")
                txt_p_wbc_chk.Text = "/"

                Dim txt_p_wbc_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_wbc_rs = rpt.Section2.ReportObjects("txt_p_wbc_rs")
                txt_p_wbc_rs.Text = sResult
            End If
            If sSlug = "txt_p_rbc" Then
                Dim txt_p_rbc_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_chk = rpt.Section2.ReportObjects("txt_p_rbc_chk")
                txt_p_rbc_chk.Text = "/"

                Dim txt_p_rbc_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_rs = rpt.Section2.ReportObjects("txt_p_rbc_rs")
                txt_p_rbc_rs.Text = sResult
            End If
            If sSlug = "txt_p_neutrophil" Then
                Dim txt_p_neutrophil_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_neutrophil_chk = rpt.Section2.ReportObjects("txt_p_neutrophil_chk")
                txt_p_neutrophil_chk.Text = "/"

                Dim txt_p_neutrophil_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_neutrophil_rs = rpt.Section2.ReportObjects("txt_p_neutrophil_rs")
                txt_p_neutrophil_rs.Text = sResult
            End If
            If sSlug = "txt_p_lymphocyte" Then
                Dim txt_p_lymphocyte_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_lymphocyte_chk = rpt.Section2.ReportObjects("txt_p_lymphocyte_chk")
                txt_p_lymphocyte_chk.Text = "/"

                Dim txt_p_lymphocyte_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_lymphocyte_rs = rpt.Section2.ReportObjects("txt_p_lymphocyte_rs")
                txt_p_lymphocyte_rs.Text = sResult
            End If
            If sSlug = "txt_p_monocyte" Then
                Dim txt_p_monocyte_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_monocyte_chk = rpt.Section2.ReportObjects("txt_p_monocyte_chk")
                txt_p_monocyte_chk.Text = "/"

                Dim txt_p_monocyte_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_monocyte_rs = rpt.Section2.ReportObjects("txt_p_monocyte_rs")
                txt_p_monocyte_rs.Text = sResult
            End If
            If sSlug = "txt_p_eosinophil" Then
                Dim txt_p_eosinophil_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_eosinophil_chk = rpt.Section2.ReportObjects("txt_p_eosinophil_chk")
                txt_p_eosinophil_chk.Text = "/"

                Dim txt_p_eosinophil_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_eosinophil_rs = rpt.Section2.ReportObjects("txt_p_eosinophil_rs")
                txt_p_eosinophil_rs.Text = sResult
            End If
            If sSlug = "txt_p_basophil" Then
                Dim txt_p_basophil_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_basophil_chk = rpt.Section2.ReportObjects("txt_p_basophil_chk")
                txt_p_basophil_chk.Text = "/"

                Dim txt_p_basophil_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_basophil_rs = rpt.Section2.ReportObjects("txt_p_basophil_rs")
                txt_p_basophil_rs.Text = sResult
            End If
            If sSlug = "txt_p_platelet_count" Then
                Dim txt_p_platelet_count_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_platelet_count_chk = rpt.Section2.ReportObjects("txt_p_platelet_count_chk")
                txt_p_platelet_count_chk.Text = "/"

                Dim txt_p_platelet_count_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_platelet_count_rs = rpt.Section2.ReportObjects("txt_p_platelet_count_rs")
                txt_p_platelet_count_rs.Text = sResult
            End If
            If sSlug = "txt_p_mcv" Then
                Dim txt_p_mcv_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mcv_chk = rpt.Section2.ReportObjects("txt_p_mcv_chk")
                txt_p_mcv_chk.Text = "/"

                Dim txt_p_mcv_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mcv_rs = rpt.Section2.ReportObjects("txt_p_mcv_rs")
                txt_p_mcv_rs.Text = sResult
            End If
            If sSlug = "txt_p_mch" Then
                Dim txt_p_mch_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mch_chk = rpt.Section2.ReportObjects("txt_p_mch_chk")
                txt_p_mch_chk.Text = "/"

                Dim txt_p_mch_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mch_rs = rpt.Section2.ReportObjects("txt_p_mch_rs")
                txt_p_mch_rs.Text = sResult
            End If
            If sSlug = "txt_p_mchc" Then
                Dim txt_p_mchc_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mchc_chk = rpt.Section2.ReportObjects("txt_p_mchc_chk")
                txt_p_mchc_chk.Text = "/"

                Dim txt_p_mchc_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_mchc_rs = rpt.Section2.ReportObjects("txt_p_mchc_rs")
                txt_p_mchc_rs.Text = sResult
            End If
            If sSlug = "txt_p_rdw" Then
                Dim txt_p_rdw_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rdw_chk = rpt.Section2.ReportObjects("txt_p_rdw_chk")
                txt_p_rdw_chk.Text = "/"

                Dim txt_p_rdw_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rdw_rs = rpt.Section2.ReportObjects("txt_p_rdw_rs")
                txt_p_rdw_rs.Text = sResult
            End If
            If sSlug = "txt_p_rbc_morphology" Then
                Dim txt_p_rbc_morphology_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_morphology_chk = rpt.Section2.ReportObjects("txt_p_rbc_morphology_chk")
                txt_p_rbc_morphology_chk.Text = "/"

                Dim txt_p_rbc_morphology_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rbc_morphology_rs = rpt.Section2.ReportObjects("txt_p_rbc_morphology_rs")
                txt_p_rbc_morphology_rs.Text = sResult
            End If
            If sSlug = "txt_p_malaria" Then
                Dim txt_p_malaria_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_malaria_chk = rpt.Section2.ReportObjects("txt_p_malaria_chk")
                txt_p_malaria_chk.Text = "/"

                Dim txt_p_malaria_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_malaria_rs = rpt.Section2.ReportObjects("txt_p_malaria_rs")
                txt_p_malaria_rs.Text = sResult
            End If
            ' Related tests are matched only by their own exact slugs; a slug that is a prefix of
            ' another, such as the shorter of two similar names, does not match the longer one
            ' because the comparison is whole-string equality.
            If sSlug = "txt_p_pt" Then
                Dim txt_p_pt_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_pt_chk = rpt.Section2.ReportObjects("txt_p_pt_chk")
                txt_p_pt_chk.Text = "/"

                Dim txt_p_pt_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_pt_rs = rpt.Section2.ReportObjects("txt_p_pt_rs")
                txt_p_pt_rs.Text = sResult
            End If
            If sSlug = "txt_p_ptt" Then
                Dim txt_p_ptt_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ptt_chk = rpt.Section2.ReportObjects("txt_p_ptt_chk")
                txt_p_ptt_chk.Text = "/"

                Dim txt_p_ptt_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ptt_rs = rpt.Section2.ReportObjects("txt_p_ptt_rs")
                txt_p_ptt_rs.Text = sResult
            End If
            If sSlug = "txt_p_inr" Then
                Dim txt_p_inr_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_inr_chk = rpt.Section2.ReportObjects("txt_p_inr_chk")
                txt_p_inr_chk.Text = "/"

                Dim txt_p_inr_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_inr_rs = rpt.Section2.ReportObjects("txt_p_inr_rs")
                txt_p_inr_rs.Text = sResult
            End If
            If sSlug = "txt_p_abo" Then
                Dim txt_p_abo_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_abo_chk = rpt.Section2.ReportObjects("txt_p_abo_chk")
                txt_p_abo_chk.Text = "/"

                Dim txt_p_abo_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_abo_rs = rpt.Section2.ReportObjects("txt_p_abo_rs")
                txt_p_abo_rs.Text = sResult
            End If
            If sSlug = "txt_p_rh" Then
                Dim txt_p_rh_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rh_chk = rpt.Section2.ReportObjects("txt_p_rh_chk")
                txt_p_rh_chk.Text = "/"

                Dim txt_p_rh_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_rh_rs = rpt.Section2.ReportObjects("txt_p_rh_rs")
                txt_p_rh_rs.Text = sResult
            End If
            If sSlug = "txt_p_ers" Then
                Dim txt_p_ers_chk As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ers_chk = rpt.Section2.ReportObjects("txt_p_ers_chk")
                txt_p_ers_chk.Text = "/"

                Dim txt_p_ers_rs As CrystalDecisions.CrystalReports.Engine.TextObject
                txt_p_ers_rs = rpt.Section2.ReportObjects("txt_p_ers_rs")
                txt_p_ers_rs.Text = sResult
            End If

        Next

        ' The table is bound after all text objects are set, matching the other report buttons.
        rpt.SetDataSource(dsp.Tables(0))
        ShowSheet(rpt)

    End Sub
    ''' <summary>
    ''' Hands a finished sheet to the viewer and disposes the sheet it replaces.
    ''' </summary>
    Private Sub ShowSheet(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' The old report is captured before ReportSource is reassigned, so the viewer has already
        ' let go of it when it is disposed. If the viewer held nothing, or held a source that is
        ' not a ReportDocument, TryCast yields Nothing and nothing is disposed.
        Dim oOldReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(reportViewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Assigning the new report first means the viewer never points at a disposed document.
        reportViewer.ReportSource = rpt
        ' Only the previous ReportDocument is disposed; the new one stays alive until a later call
        ' replaces it.
        If oOldReport IsNot Nothing Then oOldReport.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the result list at load, then disables the four report buttons. Filling the list does
    ''' not select a row, so the buttons stay off until the user selects a row in LstPatientResult
    ''' or LstTreatmentDate, which also sets the treatment id the buttons need.
    ''' </summary>
    Private Sub FrmResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The list is loaded before the buttons are disabled; each load rebuilds the list from a
        ' fresh query.
        SearchCusTreatmentStatus()
        btnBlue.Enabled = False
        btnGreen.Enabled = False
        btnPink.Enabled = False
        btnOrange.Enabled = False

    End Sub

    ''' <summary>
    ''' Reloads the result list on demand. The buttons and the stored ids keep their current state,
    ''' because only the selection handlers change them.
    ''' </summary>
    Private Sub btnLoadResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadResult.Click
        SearchCusTreatmentStatus()
    End Sub

    ''' <summary>
    ''' Rebuilds LstPatientResult from SearchPatientAllTreatmentResult. The filter is always an
    ''' empty string here, so what the list contains is decided entirely by the data layer.
    ''' </summary>
    Private Sub SearchCusTreatmentStatus()
        Dim strWhere As String = ""
        Dim ds As DataSet
        ds = DataAccess.SearchPatientAllTreatmentResult(strWhere)
        ' Clearing comes first because AddDataToListViewTreatmentStatus numbers rows from the
        ' current item count.
        LstPatientResult.Items.Clear()
        Dim dr As DataRow
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dr = ds.Tables(0).Rows(i)
            AddDataToListViewTreatmentStatus(dr)
        Next
    End Sub

    ''' <summary>
    ''' Adds one row to LstPatientResult: running number, full name, then the treatment id as
    ''' visible text in sub-item 2, with the patient id kept in Tag.
    ''' LstPatientResult_SelectedIndexChanged depends on that column position.
    ''' </summary>
    Private Sub AddDataToListViewTreatmentStatus(ByVal dr As DataRow)
        Dim FirstName As String = DataManager.ConvertToString(dr("FirstName"), "")
        Dim LastName As String = DataManager.ConvertToString(dr("LastName"), "")
        ' Missing names become empty strings, so a row with neither name shows a single space.
        Dim sFullName As String = FirstName & " " & LastName
        Dim ltvItem As New ListViewItem((LstPatientResult.Items.Count + 1).ToString)
        ltvItem.SubItems.Add(sFullName)
        ' The Integer is converted to text when added, with 0 given to ConvertToInteger as the
        ' fallback value. Moving this column changes the SubItems(2) index that the selection
        ' handler reads back.
        ltvItem.SubItems.Add(DataManager.ConvertToInteger(dr("TreatmentId"), 0))
        ' Tag keeps the PatientId value as read from the row; the selection handler converts it
        ' implicitly to Integer.
        ltvItem.Tag = dr("PatientId")
        LstPatientResult.Items.Add(ltvItem)
    End Sub

    ''' <summary>
    ''' Selecting a result row enables all four report buttons, stores both ids from the row and
    ''' loads that treatment's items into LstItemResult. Deselecting does nothing, so the previous
    ''' ids and the enabled buttons remain.
    ''' </summary>
    Private Sub LstPatientResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPatientResult.SelectedIndexChanged
        If LstPatientResult.SelectedItems.Count > 0 Then
            btnBlue.Enabled = True
            btnGreen.Enabled = True
            btnPink.Enabled = True
            btnOrange.Enabled = True
            ' This overwrites the same patient id field that the LstPatient path uses, so the most
            ' recent selection in either list decides the current patient.
            m_nCurrentPatientId = LstPatientResult.SelectedItems(0).Tag
            ' The treatment id is read back from the visible text of sub-item 2, with 0 as the
            ' fallback. For a row showing "3", a name and "57", the stored id becomes 57.
            m_nCurrentTreatmentId = DataManager.ConvertToInteger(LstPatientResult.SelectedItems(0).SubItems(2).Text, 0)
            ' Both ids are passed explicitly, so the item list reflects exactly the row just
            ' selected, not any earlier state.
            LoadTreatmentByPatientIdResult(m_nCurrentPatientId, m_nCurrentTreatmentId)

        End If

    End Sub
End Class
