Imports Microsoft.ApplicationBlocks.Data

Imports System.Data
Imports System.Data.SqlClient

Imports Clinic.BLL

''' <summary>
''' Each public method sends one SQL text command through SqlHelper using the connection string
''' given to the constructor. No connection or transaction is kept between calls. Lookups by key
''' wrap the first returned row in a Clinic.BLL object, or return Nothing when no row comes back.
''' List and report queries hand back the DataSet as SqlHelper filled it.
''' </summary>
Public Class SqlDataAccess
#Region "Field"
    ''' <summary>
    ''' Set once by the constructor and read through ConnectionString. GeneratePatientCode reads
    ''' this field directly; every other method goes through the property.
    ''' </summary>
    Private m_sConnectionString As String

#End Region


#Region "Constructor"
    ''' <summary>
    ''' Read-only, so the target database cannot change after construction. Each query method passes
    ''' this string to SqlHelper, which opens a connection for that call alone.
    ''' </summary>
    Public ReadOnly Property ConnectionString() As String
        Get
            Return m_sConnectionString
        End Get
    End Property
    ''' <summary>
    ''' The string is stored as given and nothing connects here. An invalid or Nothing string only
    ''' causes an error when the first query runs.
    ''' </summary>
    Public Sub New(ByVal sConnectionString As String)
        m_sConnectionString = sConnectionString
    End Sub
#End Region

#Region "UserType"
    Public Function AddUserType(ByVal pObj As UserType) As Integer
        Dim _sql As String = "Insert Into UserType ([UserTypeName], [InsertDate]) Values (@UserTypeName, GETDATE()) Select @@Identity"
        Dim params(0) As SqlParameter
        ' The name is given without the @ prefix; SqlClient adds it when binding, so it still
        ' matches @UserTypeName in the text.
        params(0) = New SqlParameter("UserTypeName", pObj.UserTypeName)
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params))
    End Function
    ''' <summary>
    ''' Returns the affected-row count from ExecuteNonQuery, which is 0 when no row has that
    ''' UserTypeId. Callers can use this to tell a missing record from a successful update. The
    ''' leading tab is only whitespace to SQL.
    ''' </summary>
    Public Function UpdateUserType(ByVal pObj As UserType) As Integer
        Dim _sql As String = _
        vbTab & "UPDATE UserType " & _
        "SET [UserTypeName] = @UserTypeName, " & _
        "[UpdateDate] = GETDATE() " & _
        "Where UserTypeId = @UserTypeId "

        ' Parameters are bound by name, so their order in the array does not need to follow the
        ' order of the placeholders in the SQL.
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@UserTypeId", pObj.UserTypeId)
        params(1) = New SqlParameter("@UserTypeName", pObj.UserTypeName)

        ' ExecuteNonQuery reports how many rows the UPDATE changed, and that number is returned
        ' unchanged.
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' The integer id is concatenated into the text rather than bound. ToString on an Integer
    ''' yields only digits and an optional minus sign. Returns the number of rows deleted, which is
    ''' 0 for an unknown id.
    ''' </summary>
    Public Function DeleteUserType(ByVal nUserTypeId As Integer) As Integer
        Dim _sql As String = "Delete From UserType Where UserTypeId =" & nUserTypeId.ToString
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns every column of every UserType row in table 0. Row order is not defined because the
    ''' query has no ORDER BY.
    ''' </summary>
    Public Function GetUserType() As DataSet
        Dim _sql As String = "Select * From UserType"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' "Select*From" is valid T-SQL without spaces. The matching row is read into a DataSet, and
    ''' only Rows(0) is used to build the object.
    ''' </summary>
    Public Function GetByUserTypeId(ByVal nUserTypeId As Integer) As UserType
        Dim _sql As String = "Select*From UserType" & _
        " Where UserTypeId = @UserTypeId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@UserTypeId", nUserTypeId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        ' An empty table means no UserType has that id, and the caller receives Nothing instead of
        ' an exception.
        If ds.Tables(0).Rows.Count > 0 Then
            Return New UserType(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
#End Region

#Region "User"
    Public Function AddUser(ByVal pObj As User) As Integer
        Dim _sql As String = _
        "INSERT INTO Users " & _
        "([PrefixId], " & _
        "[UserTypeId], " & _
        "[FirstName], " & _
        "[LastName], " & _
        "[UserName], " & _
        "[Password], " & _
        "[Address], " & _
        "[License], " & _
        "[IdCard], " & _
        "[InsertDate]) " & _
        "Values " & _
        "(@PrefixId, " & _
        "@UserTypeId, " & _
        "@FirstName, " & _
        "@LastName, " & _
        "@UserName, " & _
        "@Password,  " & _
        "@Address, " & _
        "@License, " & _
        "@IdCard, " & _
        "GETDATE()) " & _
        "SELECT @@Identity"
        ' A VB array declared with (8) has nine slots, indexes 0 to 8, one for each placeholder in
        ' the INSERT.
        Dim params(8) As SqlParameter
        params(0) = New SqlParameter("PrefixId", pObj.PrefixId)
        params(1) = New SqlParameter("UserTypeId", pObj.UserTypeId)
        params(2) = New SqlParameter("FirstName", pObj.FirstName)
        params(3) = New SqlParameter("LastName", pObj.LastName)
        params(4) = New SqlParameter("UserName", pObj.UserName)
        params(5) = New SqlParameter("Password", pObj.Password)
        params(6) = New SqlParameter("Address", pObj.Address)
        params(7) = New SqlParameter("License", pObj.License)
        params(8) = New SqlParameter("IdCard", pObj.IdCard)
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params))
    End Function
    ''' <summary>
    ''' Rewrites every editable column, Password included, from pObj. A caller that means to change
    ''' one field must pass an object already loaded with the current values of the others.
    ''' Otherwise those columns take whatever the object holds. Returns rows affected.
    ''' </summary>
    Public Function UpdateUser(ByVal pObj As User) As Integer
        Dim _sql As String = _
        " UPDATE Users " & _
        "Set [PrefixId]=@PrefixId, " & _
        "[UserTypeId]=@UserTypeId, " & _
        "[FirstName]=@FirstName, " & _
        "[LastName]=@LastName, " & _
        "[UserName]=@UserName, " & _
        "[PassWord]=@PassWord, " & _
        "[Address]=@Address, " & _
        "[License]=@License, " & _
        "[IdCard]=@IdCard, " & _
        "[UpdateDate] = GETDATE() " & _
        "Where UserId = @UserId "
        Dim params(9) As SqlParameter
        params(0) = New SqlParameter("@UserId", pObj.UserId)
        params(1) = New SqlParameter("@PrefixId", pObj.PrefixId)
        params(2) = New SqlParameter("@UserTypeId", pObj.UserTypeId)
        params(3) = New SqlParameter("@FirstName", pObj.FirstName)
        params(4) = New SqlParameter("@LastName", pObj.LastName)
        params(5) = New SqlParameter("@UserName", pObj.UserName)
        ' "@PassWord" differs from the "Password" column only in case. The placeholder in the text
        ' and this parameter name are spelled identically, so they bind.
        params(6) = New SqlParameter("@PassWord", pObj.Password)
        params(7) = New SqlParameter("@Address", pObj.Address)
        params(8) = New SqlParameter("@License", pObj.License)
        params(9) = New SqlParameter("@IdCard", pObj.IdCard)

        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' The id is concatenated as in DeleteUserType. Returns the number of rows removed, 0 when no
    ''' user has that id.
    ''' </summary>
    Public Function DeleteUser(ByVal nUserId As Integer) As Integer
        Dim _sql As String = "Delete From Users Where UserId=" & nUserId.ToString
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql)

    End Function
    ''' <summary>
    ''' All users sorted by FirstName; users with the same first name come back in no defined order.
    ''' </summary>
    Public Function GetUserDs() As DataSet
        Dim _sql As String = "Select * FROM Users Order By FirstName"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns only the UserName column, one row per user, unsorted.
    ''' </summary>
    Public Function GetUserName() As DataSet
        Dim _sql As String = "Select UserName From Users"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns Nothing when no user has the id; otherwise the first row is wrapped in a User.
    ''' </summary>
    Public Function GetUserByUserId(ByVal nUserId As Integer) As User
        Dim _sql As String = "Select * From Users" & _
        " Where UserId = @UserId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@UserId", nUserId)

        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New User(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Looks for a row whose Username and Password columns both equal the arguments. It returns
    ''' Nothing when nothing matches, and otherwise the first matching row as a User. Whether the
    ''' comparison is case-sensitive depends on the columns' collation in the database, not on this
    ''' code.
    ''' </summary>
    Public Function Authenticate(ByVal sUsername As String, ByVal sPassword As String) As User
        Dim _sql As String = _
           "SELECT * " & _
         "FROM Users " & _
         "WHERE Username = @Username " & _
         "AND Password = @Password"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@Username", sUsername)
        params(1) = New SqlParameter("@Password", sPassword)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        ' OrElse short-circuits, so Tables(0) is never read when ds is Nothing.
        If IsNothing(ds) OrElse ds.Tables(0).Rows.Count <= 0 Then
            Return Nothing
        Else
            Return New User(ds.Tables(0).Rows(0))
        End If
    End Function
    ''' <summary>
    ''' COUNT(UserName) counts matching rows that have a non-null name. Any count above 0 means the
    ''' name is already taken.
    ''' </summary>
    Public Function IsExistUserName(ByVal sUserName As String) As Boolean
        Dim _sql As String = "SELECT COUNT(UserName) FROM Users WHERE UserName=@UserName"
        Dim params(0) As SqlParameter
        ' If() replaces Nothing with an empty string. A SqlParameter whose Value is Nothing is
        ' treated as not supplied, and the command would fail. With "" the query simply counts
        ' users whose UserName is empty.
        params(0) = New SqlParameter("@UserName", If(sUserName, ""))
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    ''' <summary>
    ''' Returns True when any user already has this IdCard, including the user being edited. For
    ''' edits, IsExistUpdateUserIdCard is the check that leaves that user out.
    ''' </summary>
    Public Function IsExistUserIdCard(ByVal nIdCard As String) As Boolean
        Dim _sql As String = "SELECT COUNT(IdCard) FROM Users WHERE IdCard=@IdCard"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@IdCard", If(nIdCard, ""))
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    Public Function IsExistUpdateUserIdCard(ByVal nIdCard As String, ByVal nUserId As Integer) As Boolean
        Dim _sql As String = "SELECT COUNT(IdCard) FROM Users WHERE IdCard=@IdCard AND UserId!=@UserId"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@IdCard", If(nIdCard, ""))
        params(1) = New SqlParameter("@UserId", nUserId)
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    ''' <summary>
    ''' With an empty filter, returns all users sorted by FirstName. A non-empty sFilter replaces
    ''' the whole tail after "Users" with no space in between. It must therefore start with a space
    ''' and carry its own WHERE and ORDER BY, e.g. " WHERE FirstName LIKE 'A%' ORDER BY FirstName".
    ''' A Nothing filter compares equal to "" in VB and takes the default branch.
    ''' </summary>
    Public Function SearchName(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Users ORDER BY FirstName"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Users" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Same filter rules as SearchName; only the default sort differs, by UserName.
    ''' </summary>
    Public Function SearchUserName(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Users ORDER BY UserName"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Users" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
#End Region

#Region "Prefix"
    Public Function AddPrefix(ByVal pObj As Prefix) As Integer
        Dim _sql As String = "INSERT INTO Prefix ([PrefixName], [InsertDate]) VALUES (@PrefixName, GETDATE()) SELECT @@Identity"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PrefixName", pObj.PrefixName)
        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Renames the prefix and stamps UpdateDate with the server time. Returns 0 when no Prefix row
    ''' has the id.
    ''' </summary>
    Public Function UpdatePrefix(ByVal pObj As Prefix) As Integer
        Dim _sql As String = "UPDATE Prefix SET [PrefixName] = @PrefixName, [UpdateDate] = GETDATE() WHERE PrefixId = @PrefixId "
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@PrefixId", pObj.PrefixId)
        params(1) = New SqlParameter("@PrefixName", pObj.PrefixName)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' "DELETE Prefix" leaves out FROM, which T-SQL allows. Returns the number of rows deleted.
    ''' </summary>
    Public Function DeletePrefixByPrefixId(ByVal nPrefixId As Integer) As Integer
        Dim _sql As String = "DELETE Prefix WHERE PrefixId = @PrefixId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PrefixId", nPrefixId)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' All prefixes sorted by PrefixName.
    ''' </summary>
    Public Function GetPrefixDs() As DataSet
        Dim _sql As String = "SELECT * FROM Prefix ORDER BY PrefixName"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns Nothing when no Prefix has the id; otherwise the first row is wrapped in a Prefix.
    ''' </summary>
    Public Function GetPrefixByPrefixId(ByVal nPrefixId As Integer) As Prefix
        Dim _sql As String = "SELECT * FROM Prefix WHERE PrefixId = @PrefixId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PrefixId", nPrefixId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Prefix(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' True when any Prefix already has this name, compared under the column's collation. Nothing
    ''' becomes "" so the parameter is always supplied.
    ''' </summary>
    Public Function IsExistPrefixName(ByVal sPrefixName As String) As Boolean
        Dim _sql As String = "SELECT COUNT(PrefixName) FROM Prefix WHERE PrefixName=@PrefixName"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PrefixName", If(sPrefixName, ""))
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    ''' <summary>
    ''' A non-empty filter is appended straight after "Prefix" and drops the default ORDER BY, so it
    ''' must begin with a space.
    ''' </summary>
    Public Function SearchPrefixName(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Prefix ORDER BY PrefixName"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Prefix" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
#End Region

#Region "Printers"
    ''' <summary>
    ''' ExecuteScalar yields Nothing when no row has the name, and DataManager.ConvertToString
    ''' receives "" as its second argument. If several rows share a name, the value comes from
    ''' whichever row the server returns first.
    ''' </summary>
    Public Function GetPrinterByName(ByVal sPrinterName As String) As String
        Dim _sql As String = "SELECT PrinterValue FROM Printers WHERE PrinterName = @PrinterName "
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PrinterName", If(sPrinterName, ""))
        Return DataManager.ConvertToString(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params), "")
    End Function
    ''' <summary>
    ''' Performs an upsert in one batch. The IF counts rows with the name: if any exist,
    ''' PrinterValue is updated on all of them; otherwise one row is inserted. ExecuteNonQuery
    ''' counts only rows written by the branch that ran, not the SELECT, so a first save returns 1.
    ''' </summary>
    Public Function SavePrinter(ByVal sPrinterName As String, ByVal sPrinterValue As String) As Integer
        Dim _sql As String = "IF (SELECT COUNT(PrinterId) FROM Printers WHERE PrinterName = @PrinterName) > 0 UPDATE Printers SET PrinterValue = @PrinterValue Where PrinterName = @PrinterName ELSE INSERT INTO Printers (PrinterName, PrinterValue) VALUES (@PrinterName, @PrinterValue)"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@PrinterName", sPrinterName)
        params(1) = New SqlParameter("@PrinterValue", sPrinterValue)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
#End Region

#Region "Disease"
    Public Function AddDiseases(ByVal pObj As Diseases) As Integer
        Dim _sql As String = "INSERT INTO Diseases ([DiseaseName], [DiseasePrice]) VALUES (@DiseaseName, @DiseasePrice) SELECT @@Identity"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@DiseaseName", pObj.DiseaseName)
        params(1) = New SqlParameter("@DiseasePrice", pObj.DiseasePrice)
        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Changes name and price for one DiseaseId. Returns rows updated, which is 0 when the id is
    ''' unknown.
    ''' </summary>
    Public Function UpdateDiseases(ByVal pObj As Diseases) As Integer
        Dim _sql As String = _
         vbTab & "UPDATE Diseases " & _
         "SET [DiseaseName] = @DiseaseName, " & _
         "[DiseasePrice] = @DiseasePrice " & _
        "WHERE DiseaseId = @DiseaseId "
        Dim params(2) As SqlParameter
        params(0) = New SqlParameter("@DiseaseId", pObj.DiseaseId)
        params(1) = New SqlParameter("@DiseaseName", pObj.DiseaseName)
        params(2) = New SqlParameter("@DiseasePrice", pObj.DiseasePrice)

        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Returns the number of Diseases rows removed.
    ''' </summary>
    Public Function DeleteDiseases(ByVal nDiseaseId As Integer) As Integer
        Dim _sql As String = "DELETE Diseases WHERE DiseaseId = @DiseaseId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@DiseaseId", nDiseaseId)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' All diseases sorted by DiseaseName.
    ''' </summary>
    Public Function GetDiseases() As DataSet
        Dim _sql As String = "SELECT * FROM Diseases ORDER BY DiseaseName"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns Nothing when no disease has the id; otherwise the first row is wrapped in a
    ''' Diseases.
    ''' </summary>
    Public Function GetDiseasesById(ByVal nDiseaseId As Integer) As Diseases
        Dim _sql As String = "SELECT * FROM Diseases WHERE DiseaseId = @DiseaseId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@DiseaseId", nDiseaseId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Diseases(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' True when any disease already has this name; Nothing is sent as "" for the same reason as in
    ''' IsExistUserName.
    ''' </summary>
    Public Function IsExistDiseaseName(ByVal sDiseaseName As String) As Boolean
        Dim _sql As String = "SELECT COUNT(DiseaseName) FROM Diseases WHERE DiseaseName=@DiseaseName"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@DiseaseName", If(sDiseaseName, ""))
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    ''' <summary>
    ''' Filter rules as in SearchName: the text is appended directly after "Diseases" and the
    ''' default ORDER BY is dropped.
    ''' </summary>
    Public Function SearchDiseaseName(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Diseases ORDER BY DiseaseName"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Diseases" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
#End Region

#Region "Patient"
    Public Function SavePatient(ByVal pObj As Patientt) As Integer
        Dim _sql As String = _
        "INSERT INTO Patient" & _
        "([PrefixId], " & _
        "[IdCard], " & _
        "[FirstName], " & _
        "[LastName]," & _
        "[Sex], " & _
        "[BirthDay], " & _
        "[Disease], " & _
        "[Address], " & _
        "[Phone], " & _
        "[Blood], " & _
        "[InsertDate])" & _
        "VALUES" & _
        "(@PrefixId, " & _
        "@IdCard, " & _
        "@FirstName, " & _
        "@LastName, " & _
        "@Sex, " & _
        "@BirthDay, " & _
        "@Disease, " & _
        "@Address, " & _
        "@Phone, " & _
        "@Blood, " & _
        "GETDATE())" & _
        "SELECT @@Identity"

        ' Ten parameters, indexes 0 to 9, given without the @ prefix, which SqlClient adds when
        ' binding.
        Dim params(9) As SqlParameter
        params(0) = New SqlParameter("PrefixId", pObj.PrefixId)
        params(1) = New SqlParameter("IdCard", pObj.IdCard)
        params(2) = New SqlParameter("FirstName", pObj.FirstName)
        params(3) = New SqlParameter("LastName", pObj.LastName)
        params(4) = New SqlParameter("Sex", pObj.Sex)
        params(5) = New SqlParameter("BirthDay", pObj.BirthDay)
        params(6) = New SqlParameter("Disease", pObj.Disease)
        params(7) = New SqlParameter("Address", pObj.Address)
        params(8) = New SqlParameter("Phone", pObj.Phone)
        params(9) = New SqlParameter("Blood", pObj.Blood)
        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Rewrites every patient column except InsertDate from pObj. Returns rows affected, 0 when the
    ''' PatientId is unknown.
    ''' </summary>
    Public Function UpdatePatient(ByVal pObj As Patientt) As Integer
        Dim _sql As String = _
           "UPDATE Patient " & _
           "SET [PrefixId] = @PrefixId, " & _
           "[IdCard] = @IdCard, " & _
           "[FirstName] = @FirstName, " & _
           "[LastName] = @LastName," & _
           "[Sex] = @Sex, " & _
           "[BirthDay] = @BirthDay, " & _
           "[Disease] = @Disease, " & _
           "[Address] = @Address, " & _
           "[Phone] = @Phone, " & _
           "[Blood] = @Blood " & _
           "WHERE PatientId = @PatientId "

        Dim params(10) As SqlParameter
        params(0) = New SqlParameter("@PatientId", pObj.PatientId)
        params(1) = New SqlParameter("@PrefixId", pObj.PrefixId)
        params(2) = New SqlParameter("@IdCard", pObj.IdCard)
        params(3) = New SqlParameter("@FirstName", pObj.FirstName)
        params(4) = New SqlParameter("@LastName", pObj.LastName)
        params(5) = New SqlParameter("@Sex", pObj.Sex)
        ' "@Birthday" differs in case from the "@BirthDay" placeholder. Binding them relies on
        ' parameter names being compared case-insensitively, and the server collation decides
        ' that.
        params(6) = New SqlParameter("@Birthday", pObj.BirthDay)
        params(7) = New SqlParameter("@Disease", pObj.Disease)
        params(8) = New SqlParameter("@Address", pObj.Address)
        params(9) = New SqlParameter("@Phone", pObj.Phone)
        params(10) = New SqlParameter("@Blood", pObj.Blood)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Returns all patients ordered by first name, then last name.
    ''' </summary>
    Public Function GetPatient() As DataSet
        Dim _sql As String = "SELECT * FROM Patient ORDER BY FirstName, LastName"
        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns Nothing when no patient has the id. The other GetPatient overload, with no
    ''' arguments, returns the full list as a DataSet.
    ''' </summary>
    Public Function GetPatient(ByVal nPatientId As Integer) As Patientt
        Dim _sql As String = " SELECT Patient.* FROM Patient" & _
        " WHERE PatientId = @PatientId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PatientId", nPatientId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Patientt(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' "DELETE Patient FROM Patient" is the T-SQL form with two FROM clauses. Returns the number of
    ''' rows removed.
    ''' </summary>
    Public Function DeletePatient(ByVal nPatientId As Integer) As Integer
        Dim _sql As String = "DELETE Patient" & _
        " FROM Patient" & _
        " WHERE PatientId = @PatientId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("PatientId", nPatientId)
        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' The default order is by IdCard. A filter is appended with no space after "Patient" and
    ''' replaces the ORDER BY.
    ''' </summary>
    Public Function SearchPatientCode(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Patient ORDER BY IdCard"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Patient" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Here the filter sits between "Patient " and the fixed ORDER BY, so it must be a WHERE clause
    ''' alone. A filter carrying its own ORDER BY would put two in the statement.
    ''' </summary>
    Public Function SearchPatientName(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Patient ORDER BY FirstName, LastName"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Patient " & sFilter & " ORDER BY FirstName, LastName"
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Takes the top IdCard in descending column order, converts it to an Integer, adds one and
    ''' pads it to ten digits. Example: a top value of "0000000041" gives 41, then 42, then
    ''' "0000000042". For codes of the same width, as produced here, text order matches numeric
    ''' order. ConvertToInteger is passed 0 as its second argument; when it returns 0, e.g. for an
    ''' empty table, the first code is "0000000001".
    ''' </summary>
    Public Function GeneratePatientCode() As String
        Dim _sql As String = "SELECT TOP 1 IdCard FROM Patient ORDER BY IdCard DESC"
        Dim nId As Integer = DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(Me.m_sConnectionString, CommandType.Text, _sql), 0)
        nId += 1
        ' The custom format "0000000000" pads with leading zeros to at least ten digits; a larger
        ' number simply prints longer.
        Return String.Format("{0:0000000000}", nId)
    End Function
    ''' <summary>
    ''' Checks a new patient's IdCard: True when any patient already has it. Nothing is sent as "".
    ''' </summary>
    Public Function IsExistAddPatientIdCard(ByVal nIdCard As String) As Boolean
        Dim _sql As String = "SELECT COUNT(IdCard) FROM Patient WHERE IdCard=@IdCard"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@IdCard", If(nIdCard, ""))
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
    Public Function IsExistUpdatePatientIdCard(ByVal nIdCard As String, ByVal nPatientId As Integer) As Boolean
        Dim _sql As String = "SELECT COUNT(IdCard) FROM Patient WHERE IdCard=@IdCard AND PatientId!=@PatientId"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@IdCard", If(nIdCard, ""))
        params(1) = New SqlParameter("@PatientId", nPatientId)
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, _sql, params)) > 0
    End Function
#End Region

#Region "Appointment"
    Public Function SaveAppByPatientId(ByVal pObj As Appointment) As Integer
        Dim _sql As String = _
        "INSERT INTO Appointment" & _
        " ([Date]," & _
        " [PatientId], " & _
        "[Remark], " & _
        "[TreatmentId], " & _
        "[UserId], " & _
        "[Datetime], " & _
        "[AppType], " & _
        "[AppStatus]) " & _
        "VALUES " & _
        "(GETDATE(), " & _
        "@PatientId, " & _
        "@Remark, " & _
        "@TreatmentId, " & _
        "@UserId, " & _
        "@DateTime, " & _
        "@AppType, " & _
        "@AppStatus) " & _
        "SELECT @@Identity"

        Dim params(6) As SqlParameter
        params(0) = New SqlParameter("@PatientId", pObj.PatientId)
        params(1) = New SqlParameter("@Remark", pObj.Remark)
        params(2) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(3) = New SqlParameter("@UserId", pObj.UserId)
        ' "@Datetime" differs in case from the "@DateTime" placeholder, so binding depends on the
        ' collation as in UpdatePatient.
        params(4) = New SqlParameter("@Datetime", pObj.AppointmentDate)
        params(5) = New SqlParameter("@AppType", pObj.AppType)
        params(6) = New SqlParameter("@AppStatus", pObj.AppStatus)
        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Rows are matched by TreatmentId, not PatientId, so every Appointment row for that treatment
    ''' receives all the values in pObj. TreatmentId is written back with the same value it is
    ''' matched on. Returns rows affected.
    ''' </summary>
    Public Function UpdateAppByPatientId(ByVal pObj As Appointment) As Integer
        Dim _sql As String = _
        " UPDATE Appointment " & _
        "SET [PatientId] = @PatientId, " & _
        "[Remark] = @Remark, " & _
        "[TreatmentId] = @TreatmentId, " & _
        "[UserId] = @UserId, " & _
        "[DateTime] = @DateTime, " & _
        "[AppType] = @AppType, " & _
        "[AppStatus] = @AppStatus " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(6) As SqlParameter
        params(0) = New SqlParameter("@PatientId", pObj.PatientId)
        params(1) = New SqlParameter("@Remark", pObj.Remark)
        params(2) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(3) = New SqlParameter("@Datetime", pObj.AppointmentDate)
        params(4) = New SqlParameter("@AppType", pObj.AppType)
        params(5) = New SqlParameter("@AppStatus", pObj.AppStatus)
        params(6) = New SqlParameter("@UserId", pObj.UserId)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Changes only AppStatus on the treatment's appointment rows; every other column stays as it
    ''' was.
    ''' </summary>
    Public Function UpdateAppOkByTreatmentId(ByVal pObj As Appointment) As Integer
        Dim _sql As String = _
        " UPDATE Appointment " & _
        "SET [AppStatus] = @AppStatus " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@AppStatus", pObj.AppStatus)
        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Changes only the appointment time and remark for the treatment; status and type are left as
    ''' they are.
    ''' </summary>
    Public Function ChangeAppByTreatmentId(ByVal pObj As Appointment) As Integer
        Dim _sql As String = _
        " UPDATE Appointment " & _
        "SET [Datetime] = @Datetime, " & _
        "[Remark] = @Remark " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(2) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@Datetime", pObj.AppointmentDate)
        params(2) = New SqlParameter("@Remark", pObj.Remark)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Writes the caller's AppStatus and remark, and the appointment row stays in the table. The
    ''' status code written comes from pObj, not from this method.
    ''' </summary>
    Public Function CancelAppByTreatmentId(ByVal pObj As Appointment) As Integer
        Dim _sql As String = _
        " UPDATE Appointment " & _
        "SET [AppStatus] = @AppStatus, " & _
        "[Remark] = @Remark " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(2) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@AppStatus", pObj.AppStatus)
        params(2) = New SqlParameter("@Remark", pObj.Remark)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' No return type is declared, so this returns Object holding an Appointment. Only rows with
    ''' AppStatus = 1 qualify, and the first one is used. When none exist, a blank New Appointment
    ''' comes back instead of Nothing, so callers have to inspect its fields rather than test for
    ''' Nothing. The Integer id is concatenated into the text.
    ''' </summary>
    Public Function GetAppByPatientId(ByVal nPatientId As Integer)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, "SELECT * FROM Appointment WHERE AppStatus = 1 AND PatientId = " & nPatientId)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Appointment(ds.Tables(0).Rows(0))
        Else
            Return New Appointment
        End If
    End Function
    ''' <summary>
    ''' Also returns Object, with the same blank-Appointment fallback. SELECT * over three tables
    ''' yields duplicate column names. DataAdapter.Fill keeps the first and appends 1, 2 and so on
    ''' to later ones. With the join order Appointment, Patient, Users, "FirstName" is the patient's
    ''' and "FirstName1" is the user's.
    ''' </summary>
    Public Function GetAppByTreatmentIdObj(ByVal nTreatmentId As Integer)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, "SELECT * FROM Appointment LEFT JOIN Patient ON Patient.PatientId = Appointment.PatientId LEFT JOIN Users ON Users.UserId = Appointment.UserId WHERE TreatmentId = " & nTreatmentId)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Appointment(ds.Tables(0).Rows(0))
        Else
            Return New Appointment
        End If
    End Function
    ''' <summary>
    ''' Plain appointment rows for the treatment in table 0, which is empty when there are none.
    ''' </summary>
    Public Function GetAppByTreatmentId(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * " & _
          "FROM Appointment " & _
          "WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Uses the same three-table join as GetAppByTreatmentIdObj but returns the DataSet itself. The
    ''' LEFT JOINs keep the appointment when its patient or user row is missing, leaving those
    ''' columns null. Duplicate names are renamed as described there.
    ''' </summary>
    Public Function GetAppByTreatmentIdForAppCard(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * " & _
         "FROM Appointment LEFT JOIN Patient ON Patient.PatientId = Appointment.PatientId LEFT JOIN Users ON Users.UserId = Appointment.UserId " & _
         "WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Selects only the fields needed for the card. Inner JOINs drop the appointment if its patient
    ''' or user row is missing. Names are built as first + ' ' + last; with the default
    ''' CONCAT_NULL_YIELDS_NULL setting, a null part makes the whole name null.
    ''' </summary>
    Public Function GetAppByTreatmentIdForAppCard2(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT Appointment.Date, " & _
        "Appointment.DateTime, " & _
        "Patient.FirstName + ' ' + Patient.LastName as CustName, " & _
        "Users.FirstName + ' ' + Users.LastName As UserName, " & _
        "Appointment.Remark  " & _
        "FROM Appointment JOIN Patient ON Patient.PatientId = Appointment.PatientId " & _
        "JOIN Users ON Users.UserId = Appointment.UserId " & _
        "WHERE Appointment.TreatmentId = @TreatmentId"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
    End Function

#End Region

#Region "Treatments"
    ''' <summary>
    ''' Writes the paid flag, total, HasAppointment and status together in one statement. Returns
    ''' rows affected.
    ''' </summary>
    Public Function UpdateTreatmentWithAppointment(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET [IsPaid] = @IsPaid, " & _
        "[TotalPrice] = @TotalPrice, " & _
        "[HasAppointment] = @HasAppointment, " & _
        "[TreatmentStatus] = @TreatmentStatus " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(4) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@IsPaid", pObj.IsPaid)
        params(2) = New SqlParameter("@TotalPrice", pObj.TotalPrice)
        params(3) = New SqlParameter("@HasAppointment", pObj.HasAppointment)
        params(4) = New SqlParameter("@TreatmentStatus", pObj.TreatmentStatus)

        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Same as UpdateTreatmentWithAppointment except that HasAppointment is left unchanged.
    ''' </summary>
    Public Function UpdateTreatmentWithoutAppointment(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET [IsPaid] = @IsPaid, " & _
        "[TotalPrice] = @TotalPrice, " & _
        " TreatmentStatus = @TreatmentStatus " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(3) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@IsPaid", pObj.IsPaid)
        params(2) = New SqlParameter("@TotalPrice", pObj.TotalPrice)
        params(3) = New SqlParameter("@TreatmentStatus", pObj.TreatmentStatus)

        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Sends the same UPDATE as UpdateTreatmentWithoutAppointment. Each method holds its own copy
    ''' of the text, so editing one does not change the other.
    ''' </summary>
    Public Function UpdateTreatmentPaid(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET [IsPaid] = @IsPaid, " & _
        "[TotalPrice] = @TotalPrice, " & _
        "TreatmentStatus = @TreatmentStatus " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(3) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@IsPaid", pObj.IsPaid)
        params(2) = New SqlParameter("@TotalPrice", pObj.TotalPrice)
        params(3) = New SqlParameter("@TreatmentStatus", pObj.TreatmentStatus)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Sets only HasAppointment, to whatever pObj carries. UpdateCancelApp sends an identical
    ''' statement.
    ''' </summary>
    Public Function UpdateTreatmentAppDone(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET [HasAppointment] = @HasAppointment " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@HasAppointment", pObj.HasAppointment)
        params(1) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Identical SQL and parameters to UpdateTreatmentAppDone; the value written depends entirely
    ''' on pObj.HasAppointment.
    ''' </summary>
    Public Function UpdateCancelApp(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET [HasAppointment] = @HasAppointment " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@HasAppointment", pObj.HasAppointment)
        params(1) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Records a result: sets TreatmentDate, TreatmentStatus and HasAppointment in one statement,
    ''' so the three cannot be left half-updated by this call.
    ''' </summary>
    Public Function UpdateTreatmentResultWithAppDone(ByVal pObj As Treatments) As Integer
        Dim _sql As String = _
        " UPDATE Treatments " & _
        "SET TreatmentDate = @TreatmentDate, TreatmentStatus = @TreatmentStatus, HasAppointment = @HasAppointment " & _
        "WHERE [TreatmentId] = @TreatmentId "

        Dim params(3) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@TreatmentDate", pObj.TreatmentDate)
        params(2) = New SqlParameter("@HasAppointment", pObj.HasAppointment)
        params(3) = New SqlParameter("@TreatmentStatus", pObj.TreatmentStatus)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Deletes the Treatments row with this id rather than an Appointment row. Returns the number
    ''' of rows removed.
    ''' </summary>
    Public Function CancelApp(ByVal nTreatmentId As Integer) As Integer
        Dim _sql As String = _
        " DELETE Treatments " & _
        "FROM Treatments " & _
        "WHERE [TreatmentId] = @TreatmentId "
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Returns all treatments, newest TreatmentDate first.
    ''' </summary>
    Public Function GetTreatments() As DataSet
        Dim _sql As String = "SELECT * FROM Treatments" & _
        " ORDER BY TreatmentDate DESC"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)

    End Function
    ''' <summary>
    ''' Returns the patient's treatments with TreatmentStatus 0 and IsPaid 0, newest first.
    ''' </summary>
    Public Function GetNewTreatmentsByPatientId(ByVal nPatientId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments " & _
        "WHERE PatientId = @PatientId AND TreatmentStatus = 0 AND IsPaid = 0" & _
        " ORDER BY TreatmentDate DESC"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PatientId", nPatientId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Returns every treatment of the patient whatever its status or payment, newest first.
    ''' </summary>
    Public Function GetTreatmentsByPatientId(ByVal nPatientId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments" & _
       " WHERE PatientId = @PatientId" & _
       " ORDER BY TreatmentDate DESC"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PatientId", nPatientId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' The join with Patient adds patient columns to each row. HasAppointment = 1 keeps only the
    ''' patient's treatments flagged as having an appointment.
    ''' </summary>
    Public Function GetTreatmentsWithHasAppointmentByPatientId(ByVal nPatientId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId" & _
       " WHERE Treatments.PatientId = @PatientId AND HasAppointment = 1 ORDER BY TreatmentDate DESC"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PatientId", nPatientId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Because of the INNER JOIN, a treatment with no TreatmentDetail rows returns Nothing here
    ''' even though it exists. With several details, the first joined row builds the object.
    ''' GetOnlyTreatment reads the treatment without needing any details.
    ''' </summary>
    Public Function GetTreatment(ByVal nTreatmentId As Integer) As Treatments
        Dim _sql As String = " SELECT * FROM Treatments " & _
        "INNER JOIN TreatmentDetail ON Treatments.[TreatmentId] = TreatmentDetail.[TreatmentId] " & _
        "WHERE Treatments.TreatmentId = @TreatmentId "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Treatments(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing only when no Treatments row has the id; detail rows play no part.
    ''' </summary>
    Public Function GetOnlyTreatment(ByVal nTreatmentId As Integer) As Treatments
        Dim _sql As String = " SELECT * FROM Treatments " & _
       "WHERE Treatments.TreatmentId = @TreatmentId "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Treatments(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    Public Function AddTreatments(ByVal pObj As Treatments) As Integer
        Dim _sql As String = "INSERT INTO Treatments " & _
        "([PatientId], " & _
        "[UserId], " & _
        "[TreatmentDate], " & _
        "[TotalPrice], " & _
        "[TreatmentStatus], " & _
        "[IsPaid], " & _
        "[HasAppointment])" & _
        "VALUES" & _
        "(@PatientId, " & _
        "@UserId, " & _
        "@TreatmentDate, " & _
        "@TotalPrice, " & _
        "@TreatmentStatus, " & _
        "@IsPaid, " & _
        "@HasAppointment) " & _
        "SELECT @@Identity "

        Dim params(6) As SqlParameter
        params(0) = New SqlParameter("PatientId", pObj.PatientId)
        params(1) = New SqlParameter("UserId", pObj.UserId)
        params(2) = New SqlParameter("TreatmentDate", pObj.TreatmentDate)
        params(3) = New SqlParameter("TotalPrice", pObj.TotalPrice)
        params(4) = New SqlParameter("TreatmentStatus", pObj.TreatmentStatus)
        params(5) = New SqlParameter("IsPaid", pObj.IsPaid)
        params(6) = New SqlParameter("HasAppointment", pObj.HasAppointment)

        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' The first join is LEFT, but the following inner JOIN to TreatmentList compares against
    ''' TreatmentDetail columns. Those are null for a treatment without details, so such a treatment
    ''' yields no rows. Otherwise one row is returned per detail line.
    ''' </summary>
    Public Function GetTreatsByTreatmentId(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT *" & _
            " FROM Treatments " & _
            "LEFT JOIN TreatmentDetail ON TreatmentDetail.TreatmentId = Treatments.TreatmentId " & _
            "JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId " & _
            "WHERE Treatments.TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Returns the same rows as GetTreatsByTreatmentId, kept only when the treatment is unpaid. SQL
    ''' Server converts the string 'False' to bit 0 for the comparison.
    ''' </summary>
    Public Function GetTreatsWithoutPaidByTreatmentId(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT *" & _
            " FROM Treatments " & _
            "LEFT JOIN TreatmentDetail ON TreatmentDetail.TreatmentId = Treatments.TreatmentId " & _
            "JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId " & _
            "WHERE Treatments.TreatmentId = @TreatmentId AND IsPaid = 'False'"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Keeps unpaid treatments with status 1, joined to their patient. sFilter is appended right
    ''' after "= 1" with no space, so it must start with a space and continue the WHERE, e.g. " AND
    ''' Patient.FirstName LIKE 'A%'".
    ''' </summary>
    Public Function SearchPatientWaitingResult(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId WHERE IsPaid = 0 AND TreatmentStatus = 1"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId WHERE IsPaid = 0 AND TreatmentStatus = 1" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' nToday is midnight and nTomorrow is one second before the next midnight. Both bounds are
    ''' inclusive, so the query covers 00:00:00 through 23:59:59 of the current day. A row also
    ''' needs status 7 and an appointment with AppStatus 1 and AppType 1.
    ''' </summary>
    Public Function SearchPatientWaitingResultWithApp() As DataSet
        Dim nToday As DateTime = DateTime.Today
        Dim nTomorrow As DateTime = (System.DateTime.Today.AddDays(1).AddSeconds(-1))

        Dim _sql As String = "SELECT * FROM Treatments " & _
        "JOIN Patient ON Patient.PatientId = Treatments.PatientId " & _
        "JOIN Appointment ON Appointment.TreatmentId = Treatments.TreatmentId " & _
        "WHERE TreatmentStatus = 7 AND Appointment.AppStatus = 1 AND Appointment.AppType = 1 AND Appointment.DateTime >= @fDate And Appointment.DateTime <= @tDate"

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("fDate", nToday)
        params(1) = New SqlParameter("tDate", nTomorrow)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Unpaid treatments with patient columns. sFilter follows a space and must continue the WHERE,
    ''' typically starting with AND.
    ''' </summary>
    Public Function SearchPatientAllTreatment(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId WHERE Treatments.IsPaid = 'False'"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId WHERE Treatments.IsPaid = 'False' " & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' The window runs from today's midnight to exactly 24 hours after the current time. Example:
    ''' called at 10:00, treatments dated up to 10:00 the next day qualify. Only statuses 3, 4, 5
    ''' and 8 are kept. sFilter is appended after a space to extend the WHERE.
    ''' </summary>
    Public Function SearchPatientAllTreatmentResult(ByVal sFilter As String) As DataSet
        Dim nToday As DateTime = DateTime.Today
        Dim nTomorrow As DateTime = DateTime.Now.AddDays(1)

        Dim _sql As String = "SELECT * FROM Treatments JOIN Patient ON Patient.PatientId = Treatments.PatientId WHERE Treatments.TreatmentStatus IN (3, 4, 5, 8) AND TreatmentDate >= @fDate And TreatmentDate <= @tDate"
        If sFilter <> "" Then
            _sql = _sql & " " & sFilter
        End If
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("fDate", nToday)
        params(1) = New SqlParameter("tDate", nTomorrow)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
#End Region

#Region "TreatmentDetail"
    Public Function AddTreatmentDetail(ByVal pObj As TreatmentDetail) As Integer
        Dim _sql As String = _
        "INSERT INTO TreatmentDetail " & _
        "([TreatmentId], " & _
        "[TreatmentListId], " & _
        "[Results], " & _
        "[ResultStatus])" & _
        "VALUES" & _
        "(@TreatmentId, " & _
        "@TreatmentListId, " & _
        "@Results, " & _
        "@ResultStatus) " & _
        "SELECT @@Identity "
        Dim params(3) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("TreatmentListId", pObj.TreatmentListId)
        params(2) = New SqlParameter("Results", pObj.Result)
        params(3) = New SqlParameter("ResultStatus", pObj.ResultStatus)

        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Returns detail lines with their treatment, test entry and test type. The inner joins drop
    ''' any line whose list or type row is missing.
    ''' </summary>
    Public Function GetTreatmentsDescByTreatmentId(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentDetail INNER JOIN Treatments ON Treatments.TreatmentId = TreatmentDetail.TreatmentId INNER JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId INNER JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId WHERE Treatments.TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Same rows as GetTreatmentsDescByTreatmentId, but the treatment must also belong to the
    ''' patient, so a mismatched pair returns an empty table.
    ''' </summary>
    Public Function GetTreatmentsDescByTreatmentIdAndPatientId(ByVal nTreatmentId As Integer, ByVal nPatientId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentDetail INNER JOIN Treatments ON Treatments.TreatmentId = TreatmentDetail.TreatmentId INNER JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId INNER JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId WHERE Treatments.TreatmentId = @TreatmentId AND Treatments.PatientId = @PatientId"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        params(1) = New SqlParameter("PatientId", nPatientId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Adds Patient and Users to the joins and keeps one TreatmentTypeId. The result is one
    ''' treatment's lines of a single type, with patient and user columns renamed by Fill where
    ''' names repeat.
    ''' </summary>
    Public Function GetTreatmentsDescByTreatmentIdAndType(ByVal nTreatmentId As Integer, ByVal nType As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentDetail INNER JOIN Treatments ON Treatments.TreatmentId = TreatmentDetail.TreatmentId INNER JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId INNER JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId INNER JOIN Patient ON Patient.PatientId = Treatments.PatientId INNER JOIN Users ON Users.UserId = Treatments.UserId WHERE Treatments.TreatmentId = @TreatmentId AND TreatmentType.TreatmentTypeId = @TreatmentTypeId"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        params(1) = New SqlParameter("TreatmentTypeId", nType)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Wraps the first detail row of the treatment in a TreatmentDetail, or returns Nothing. Any
    ''' other detail rows for the same treatment are ignored.
    ''' </summary>
    Public Function GetTreatmentDetail(ByVal nTreatmentId As Integer) As TreatmentDetail
        Dim _sql As String = " SELECT * " & _
        "FROM TreatmentDetail " & _
        "INNER JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId " & _
        "WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New TreatmentDetail(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Returns detail rows joined with their parent treatment, one row per line.
    ''' </summary>
    Public Function GetTreatmentsDesc(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentDetail" & _
                                " INNER JOIN Treatments ON Treatments.TreatmentId = TreatmentDetail.TreatmentId" & _
                                " WHERE TreatmentDetail.TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Returns detail rows only, without joins, for callers that need just the TreatmentDetail
    ''' columns.
    ''' </summary>
    Public Function GetTreatmentsDesc2(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentDetail WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Returns prescription lines (PreScriptionDesc joined to Items) for the treatment, not
    ''' TreatmentDetail rows. A treatment with no prescription yields an empty table.
    ''' </summary>
    Public Function GetTreatmentDetailDsById(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM Treatments" & _
                                " INNER JOIN PreScriptionDesc ON PreScriptionDesc.TreatmentId = Treatments.TreatmentId" & _
                                " INNER JOIN Items ON Items.ItemId = PreScriptionDesc.ItemId" & _
                                " WHERE Treatments.TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Removes every detail line of the treatment. Returns the number removed, 0 when there are
    ''' none.
    ''' </summary>
    Public Function DeleteByTreatmentId(ByVal nTreatmentId As Integer) As Integer
        Dim _sql As String = "DELETE TreatmentDetail" & _
        " WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)

    End Function
#End Region

#Region "Report"
    ''' <summary>
    ''' Returns distinct id and name pairs from Reports, in no defined order.
    ''' </summary>
    Public Function GetReportName() As DataSet
        Dim _sql As String = "SELECT Distinct Reports.ReportId, ReportName" & _
        " FROM Reports"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns a fixed subset of report ids: 1, 2, 3, 4, 5 and 9. Changing which reports this list
    ''' offers means editing this condition.
    ''' </summary>
    Public Function GetReportNameForUser() As DataSet
        Dim _sql As String = "SELECT * FROM Reports WHERE ReportId = 1 OR ReportId = 2 OR ReportId = 3 OR ReportId = 4 OR ReportId = 5 OR ReportId = 9"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' The Integer id is concatenated into the text. Returns Nothing when there is no DataSet or no
    ''' row.
    ''' </summary>
    Public Function GetReportById(ByVal nReportId As Integer) As Reports
        Dim _sql As String = "SELECT * FROM Reports" & _
        " WHERE ReportId = " & nReportId.ToString
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
        If IsNothing(ds) OrElse ds.Tables(0).Rows.Count <= 0 Then
            Return Nothing
        Else
            Return New Reports(ds.Tables(0).Rows(0))
        End If
    End Function
#End Region

#Region "PreScriptionDesc"
    Public Function AddPreScriptionDesc(ByVal pObj As PreScriptionDesc) As Integer
        Dim _sql As String = _
        "INSERT INTO PreScriptionDesc" & _
        " ([TreatmentId], " & _
        " [LotItemId], " & _
        " [ItemId], " & _
        " [Qty]) " & _
         " " & vbTab & "VALUES (@TreatmentId, " & _
        " @LotItemId, " & _
        " @ItemId, " & _
        " @Qty " & _
        " ) SELECT @@Identity"
        Dim params(3) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(1) = New SqlParameter("@LotItemId", pObj.LotItemId)
        params(2) = New SqlParameter("@ItemId", pObj.ItemId)
        params(3) = New SqlParameter("@Qty", pObj.Qty)
        Return SqlHelper.ExecuteScalar(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Rewrites all four fields of the line identified by PreScriptionDescId. Returns rows
    ''' affected, 0 for an unknown id.
    ''' </summary>
    Public Function UpdatePreScriptionDesc(ByVal pObj As PreScriptionDesc) As Integer
        Dim _sql As String = _
        vbTab & "UPDATE PreScriptionDesc " & _
        "SET [TreatmentId] = @TreatmentId, " & _
        "[LotItemId] = @LotItemId, " & _
        "[ItemId] = @ItemId, " & _
        "[Qty] = @Qty " & _
         "WHERE [PreScriptionDescId] = @PreScriptionDescId " & _
         " "
        Dim params(4) As SqlParameter
        params(0) = New SqlParameter("@PreScriptionDescId", pObj.PreScriptionDescId)
        params(1) = New SqlParameter("@TreatmentId", pObj.TreatmentId)
        params(2) = New SqlParameter("@LotItemId", pObj.LotItemId)
        params(3) = New SqlParameter("@ItemId", pObj.ItemId)
        params(4) = New SqlParameter("@Qty", pObj.Qty)
        Return SqlHelper.ExecuteNonQuery(Me.ConnectionString, CommandType.Text, _sql, params)

    End Function
    ''' <summary>
    ''' Returns the treatment's prescription lines with item columns. A line whose ItemId matches no
    ''' Items row is left out by the inner join.
    ''' </summary>
    Public Function GetPreScriptionByTreatmentId(ByVal nTreatmentId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM PreScriptionDesc INNER JOIN Items ON Items.ItemId = PreScriptionDesc.ItemId" & _
                                " WHERE TreatmentId = @TreatmentId"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("TreatmentId", nTreatmentId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
#End Region

#Region "Report"
    ''' <summary>
    ''' Returns every patient row with all columns, unsorted.
    ''' </summary>
    Public Function GetAllPatientReport() As DataSet
        Dim _sql As String = "SELECT * FROM Patient"
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' BETWEEN includes both bounds, and the inner JOIN leaves out patients whose PrefixId matches
    ''' no Prefix row. Example: a To bound at midnight of a day excludes patients inserted later
    ''' that same day.
    ''' </summary>
    Public Function GetPatientReportByDay(ByVal tFromDate As DateTime, ByVal tToDate As DateTime) As DataSet
        Dim _sql As String = "SELECT PatientId, IdCard, PrefixName, FirstName, LastName, Blood, Phone, Patient.InsertDate" & _
                                " FROM Patient" & _
                                " JOIN Prefix ON Prefix.PrefixId = Patient.PrefixId" & _
                                " WHERE Patient.InsertDate BETWEEN @FromDate AND @ToDate"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@FromDate", tFromDate)
        params(1) = New SqlParameter("@ToDate", tToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Builds the year's bounds as text, "Y-01-01 00:00:00" to "Y-12-31 23:59:59", and formats them
    ''' into the SQL. The inner query sums TotalPrice per month of TreatmentDate. The outer LEFT
    ''' JOIN from [Month] keeps every month row, and ISNULL turns a month with no treatments into 0.
    ''' A null TreatmentDate is replaced by the start bound so it passes the range. MONTH() of that
    ''' null is still null, though, so its group matches no month and its total does not appear.
    ''' </summary>
    Public Function GetReportByYearGraph(ByVal tFromDate As Integer) As DataSet
        Dim sFromDate As String
        sFromDate = CStr(tFromDate) & "-01-01 00:00:00"
        Dim sToDate As String = CStr(tFromDate) & "-12-31 23:59:59"
        Dim _sql As String = String.Format("SELECT [Month].[MonthId], " & _
                                "[Month].[MonthName] As 'Month', " & _
                                "ISNULL(Total, 0) AS Total " & _
                                "FROM [Month] " & _
                                "LEFT OUTER JOIN " & _
                                "(SELECT MONTH(Treatments.TreatmentDate) " & _
                                "AS MonthId, SUM(Treatments.TotalPrice) " & _
                                "AS Total " & _
                                "FROM Treatments " & _
                                "WHERE ISNULL(Treatments.TreatmentDate, " & _
                                "'{0}') " & _
                                "BETWEEN '{0}' AND " & _
                                "'{1}' " & _
                                "GROUP BY MONTH(Treatments.TreatmentDate)) Treatments " & _
                                "ON [Month].MonthId = Treatments.MonthId " & _
                                "ORDER BY [Month].MonthId", sFromDate, sToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Returns items joined with their lot rows, sorted by ItemCode by default. A filter is
    ''' appended with no space after "LotItem.LotId" and replaces the ORDER BY, so it must start
    ''' with a space.
    ''' </summary>
    Public Function GetReportItemCode(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Items INNER JOIN LotItem ON LotItem.ItemId = Items.ItemId " & _
        "INNER JOIN Lot ON Lot.LotId = LotItem.LotId ORDER BY ItemCode"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Items INNER JOIN LotItem ON LotItem.ItemId = Items.ItemId " & _
            "INNER JOIN Lot ON Lot.LotId = LotItem.LotId" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' Uses the same join and filter rules as GetReportItemCode; only the default sort is by
    ''' ItemDesc.
    ''' </summary>
    Public Function GetReportItemDesc(ByVal sFilter As String) As DataSet
        Dim _sql As String = "SELECT * FROM Items INNER JOIN LotItem ON LotItem.ItemId = Items.ItemId " & _
        "INNER JOIN Lot ON Lot.LotId = LotItem.LotId ORDER BY ItemDesc"
        If sFilter <> "" Then
            _sql = "SELECT * FROM Items INNER JOIN LotItem ON LotItem.ItemId = Items.ItemId " & _
            "INNER JOIN Lot ON Lot.LotId = LotItem.LotId" & sFilter
        End If
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
    ''' <summary>
    ''' The inner joins give one row per pair of a treatment's detail line and prescription item,
    ''' e.g. 2 details and 3 items give 6 rows. A treatment lacking any of these links does not
    ''' appear.
    ''' </summary>
    Public Function GetReportTreatmentsByPatientId(ByVal nPatientId As Integer) As DataSet
        Dim _sql As String = "SELECT Treatments.TreatmentId, TreatmentDate, DiseaseName, TotalPrice, InitialSymptoms, Users.UserName , Items.ItemDesc" & _
        " FROM Treatments" & _
        " INNER JOIN TreatmentDetail ON Treatments.TreatmentId = TreatmentDetail.TreatmentId" & _
        " INNER JOIN Diseases ON TreatmentDetail.DiseaseId = Diseases.DiseaseId" & _
        " INNER JOIN Users ON Users.UserId = Treatments.UserId" & _
        " INNER JOIN PreScriptionDesc ON PreScriptionDesc.TreatmentId = Treatments.TreatmentId" & _
        " INNER JOIN Items ON Items.ItemId = PreScriptionDesc.ItemId" & _
        " WHERE PatientId = @PatientId" & _
        " ORDER BY TreatmentDate DESC"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@PatientId", nPatientId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Returns appointments in the inclusive range whose treatment has HasAppointment &gt; 0,
    ''' newest first. Patient and user columns are joined in.
    ''' </summary>
    Public Function GetReportApp(ByVal tFromDate As DateTime, ByVal tToDate As DateTime) As DataSet
        Dim _sql As String = "SELECT * FROM Appointment " & _
        "INNER JOIN Patient ON Patient.PatientId = Appointment.PatientId INNER JOIN Users ON Users.UserId = Appointment.UserId " & _
        "INNER JOIN Treatments ON Treatments.TreatmentId = Appointment.TreatmentId " & _
        "WHERE Treatments.HasAppointment > 0 AND Appointment.Datetime BETWEEN @FromDate AND @ToDate ORDER BY Appointment.Datetime DESC"

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@FromDate", tFromDate)
        params(1) = New SqlParameter("@ToDate", tToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Same as GetReportApp but also requires IsPaid = 1 and AppType = 0.
    ''' </summary>
    Public Function GetAppTypeNew(ByVal tFromDate As DateTime, ByVal tToDate As DateTime) As DataSet
        Dim _sql As String
        _sql = "SELECT * FROM Appointment " & _
        "INNER JOIN Patient ON Patient.PatientId = Appointment.PatientId INNER JOIN Users ON Users.UserId = Appointment.UserId " & _
        "INNER JOIN Treatments ON Treatments.TreatmentId = Appointment.TreatmentId " & _
        "WHERE Treatments.HasAppointment > 0  AND Treatments.IsPaid = 1  AND Appointment.AppType = 0  AND Appointment.Datetime BETWEEN @FromDate AND @ToDate ORDER BY Appointment.Datetime DESC"


        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@FromDate", tFromDate)
        params(1) = New SqlParameter("@ToDate", tToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Differs from GetAppTypeNew only by AppType = 1.
    ''' </summary>
    Public Function GetAppTypeResult(ByVal tFromDate As DateTime, ByVal tToDate As DateTime) As DataSet
        Dim _sql As String
        _sql = "SELECT * FROM Appointment " & _
         "INNER JOIN Patient ON Patient.PatientId = Appointment.PatientId INNER JOIN Users ON Users.UserId = Appointment.UserId " & _
         "INNER JOIN Treatments ON Treatments.TreatmentId = Appointment.TreatmentId " & _
         "WHERE Treatments.HasAppointment > 0  AND Treatments.IsPaid = 1  AND Appointment.AppType = 1  AND Appointment.Datetime BETWEEN @FromDate AND @ToDate ORDER BY Appointment.Datetime DESC"

        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@FromDate", tFromDate)
        params(1) = New SqlParameter("@ToDate", tToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function

    ''' <summary>
    ''' Returns one row per test and user. Qty counts detail lines and Total sums the TreatmentList
    ''' price, e.g. three lines of a test priced 150 by one user give Qty 3 and Total 450. Prices
    ''' are read from TreatmentList when the query runs, so a change made through
    ''' UpdateTreatmentList also changes totals for earlier periods.
    ''' </summary>
    Public Function GetReportSaleForUser(ByVal tFromDate As DateTime, ByVal tToDate As DateTime) As DataSet
        Dim _sql As String = "SELECT TreatmentList.TreatmentListId, " & _
            " TreatmentList.TreatmentListName, " & _
            " TreatmentList.Price, " & _
            " Users.UserId, " & _
            " Users.UserName, " & _
            "COUNT(TreatmentList.TreatmentListId) " & _
            "As Qty, " & _
            " SUM(TreatmentList.Price) As Total " & _
            " FROM Treatments " & _
            " JOIN TreatmentDetail ON TreatmentDetail.TreatmentId = Treatments.TreatmentId " & _
            " JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId " & _
            " JOIN Users ON Users.UserId = Treatments.UserId " & _
            " WHERE Treatments.TreatmentDate BETWEEN @FromDate AND @ToDate" & _
            " GROUP BY TreatmentList.TreatmentListId, " & _
            "TreatmentList.TreatmentListName, TreatmentList.Price, " & _
            "Users.UserId, Users.UserName "
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@FromDate", tFromDate)
        params(1) = New SqlParameter("@ToDate", tToDate)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
#End Region

#Region "Treatment List cho Name of Test (Settings treatment List)"
    ''' <summary>
    ''' Returns the tests of one type, each row carrying that type's columns from TreatmentType.
    ''' </summary>
    Public Function GetTreatmentListWithColor(ByVal nTreatmentTypeId As Integer) As DataSet
        Dim _sql As String = "SELECT * FROM TreatmentList " & _
        "JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId " & _
        "WHERE TreatmentList.TreatmentTypeId = @TreatmentTypeId "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentTypeId", nTreatmentTypeId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
    End Function
    ''' <summary>
    ''' Looks up a test by Slug_name and wraps the first row, joined with its type, in a
    ''' TreatmentListWithType. Returns Nothing when no test has that slug.
    ''' </summary>
    Public Function GetTreatmentListWithSlug(ByVal sSlugName As String) As TreatmentListWithType
        Dim _sql As String = "SELECT * FROM TreatmentList " & _
        "JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId " & _
        "WHERE Slug_name = @Slug_name "
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@Slug_name", sSlugName)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New TreatmentListWithType(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Changes only Price, matched by Slug_name, so every row sharing that slug gets the new price.
    ''' Returns rows affected, 0 for an unknown slug.
    ''' </summary>
    Public Function UpdateTreatmentList(ByVal pObj As TreatmentList) As Integer
        Dim _sql As String = " UPDATE TreatmentList" & _
                                " Set [Price]=@Price" & _
                                " Where Slug_name = @Slug_name "
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@Slug_name", pObj.TreatmentListSlug)
        params(1) = New SqlParameter("@Price", pObj.TreatmentListPrice)

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _sql, params)
    End Function
#End Region

#Region "Bill"
    ''' <summary>
    ''' Only Treatments columns are selected, but the INNER JOIN repeats the treatment once per
    ''' detail. It returns Nothing when the treatment has no details; otherwise the first row builds
    ''' the object.
    ''' </summary>
    Public Function GetBillById(ByVal nTreatmentd As Integer) As Treatments
        Dim _sql As String = "SELECT Treatments.* FROM Treatments" & _
        " INNER JOIN TreatmentDetail ON Treatments.TreatmentId = TreatmentDetail.TreatmentId" & _
        " WHERE Treatments.TreatmentId = @TreatmentId"

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@TreatmentId", nTreatmentd)
        Dim ds As DataSet = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, _sql, params)
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Treatments(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' The argument is formatted straight into IN({0}), so it must be a comma-separated list of
    ''' TreatmentDetailId values such as "3,7,12". An empty string gives "IN()", which SQL Server
    ''' rejects. Returns the chosen lines with treatment, test and type columns.
    ''' </summary>
    Public Function GetBillDetailByTreatmentId(ByVal nTreatmentDetailId As String) As DataSet
        Dim _sql As String = String.Format("SELECT * FROM TreatmentDetail " & _
                                " INNER JOIN Treatments ON Treatments.TreatmentId = TreatmentDetail.TreatmentId" & _
                                " INNER JOIN TreatmentList ON TreatmentList.TreatmentListId = TreatmentDetail.TreatmentListId" & _
                                " INNER JOIN TreatmentType ON TreatmentType.TreatmentTypeId = TreatmentList.TreatmentTypeId" & _
                                " WHERE TreatmentDetail.TreatmentDetailId IN({0})", nTreatmentDetailId)
        Return SqlHelper.ExecuteDataset(Me.ConnectionString, CommandType.Text, _sql)
    End Function
#End Region

End Class
