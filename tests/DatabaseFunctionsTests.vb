Imports System.IO
Imports DeKlaritPatientTracking
Imports clsDatabaseFunctions

''' <summary>
''' One test per region of clsDatabaseFunctions, through its public calls, and the two logging calls.
''' </summary>
Public Class DatabaseFunctionsTests

#Region " Administration "

    <Fact>
    Public Sub Configurations()
        Dim key As String = U("cfg")
        Assert.True(ConfigurationInsert(key, "v1", "pc1"))
        Assert.True(ConfigurationUpdate(key, "v2", "pc2"))
        ' The configuration is looked up by key alone, with value and PC filters left blank.
        Dim row As DataRow = One(ConfigurationGetDataset(key, "", ""))
        ' Value and PC are joined into one string so a single assertion shows that the update
        ' replaced both.
        Assert.Equal("v2 pc2", row("ConfigurationValue") & " " & row("ConfigurationPC"))
    End Sub

    <Fact>
    Public Sub UsersAndLogon()
        ' The privilege is made first because UsersInsert takes the privilege's ID.
        Dim privilege As String = U("priv"), name As String = U("user")
        Assert.True(PrivilegeInsert(1, privilege))
        ' Column 0 of the privilege row is its ID.
        Dim privilegeID As Integer = CInt(One(PrivilegeGetDataset(privilege))(0))
        Assert.True(UsersInsert(name, "pw", True, privilegeID))
        Dim id As Integer = CInt(One(UsersGetDataset(name, privilege, True))("UserID"))
        ' The password becomes "Secret", mixed case, for the two logon checks that follow.
        Assert.True(UsersUpdate(id, name, "Secret", True, privilegeID))
        Assert.Equal(1, LogonRows(name, "Secret"))
        ' "secret" finds no row, so the logon match on the password is case-sensitive.
        Assert.Equal(0, LogonRows(name, "secret"))
        Assert.True(UsersChangeStatus(id, False))
        ' Once the user's status is False the correct password no longer logs on.
        Assert.Equal(0, LogonRows(name, "Secret"))
        ' The inactive user is still listed when queried with False.
        Assert.Equal(1, Count(UsersGetDataset(name, "", False)))
    End Sub

    ''' <summary>
    ''' What frmLogin does: exactly one row logs the user in.
    ''' </summary>
    Private Function LogonRows(ByVal name As String, ByVal password As String) As Integer
        ' The same typed dataset and adapter are filled with the name, the password and True, and
        ' the rows are counted.
        Dim ds As New sLogonDataSet
        Dim da As New sLogonDataAdapter
        da.Fill(ds, name, password, True)
        Return Count(ds)
    End Function

    <Fact>
    Public Sub Privileges()
        Dim description As String = U("priv")
        Assert.True(PrivilegeInsert(2, description))
        Dim id As Integer = CInt(One(PrivilegeGetDataset(description))(0))
        ' The level goes from 2 to 3 and the description gains an "x" in a single update.
        Assert.True(PrivilegeUpdate(id, 3, description & "x"))
        Assert.Equal(3, CInt(One(PrivilegeGetDataset(description & "x"))("PrivilegeLevel")))

        ' frmPrivilegeView's Delete: Fill by the grid's Object value, then Update with no transaction.
        Dim ds As New xPrivilegesDataSet
        Dim da As New xPrivilegesDataAdapter
        ' The ID is passed as Object, the same static type as the grid cell's value, so Fill is
        ' called the way the page calls it.
        Dim cell As Object = id
        da.Fill(ds, cell)
        ' Delete only marks the row; da.Update writes the deletion to the database.
        ds.xPrivileges(0).Delete()
        da.Update(ds)
        Assert.Equal(0, Count(PrivilegeGetDataset(description)))
    End Sub

    <Fact>
    Public Sub Defaults()
        Dim key As String = U("key")
        Assert.True(DefaultInsert(key, "/data/docs"))
        Dim row As DataRow = One(DefaultGetDataset(key))
        ' frmMainMenu keeps Item(1), the key; frmAttachmentEdit looks it up again and reads Item(2).
        Assert.Equal("/data/docs", One(DefaultGetDataset(CStr(row(1))))(2))
        ' Column 0 of the defaults row is the ID that DefaultUpdate takes.
        Assert.True(DefaultUpdate(CInt(row(0)), key, "/data/other"))
        Assert.Equal("/data/other", One(DefaultGetDataset(key))("DefaultValue"))
    End Sub

    <Fact>
    Public Sub Statuses()
        Dim status As String = U("stat")
        ' StatusCheck returns 0 for a status that is not stored, and the new status's ID once it
        ' is inserted.
        Assert.Equal(0, StatusCheck(status))
        Assert.True(StatusInsert(status))
        Dim id As Integer = StatusCheck(status)
        ' StatusGetDataset looks up by ID when the name is blank, and by name when the ID is 0.
        Assert.Equal(status, One(StatusGetDataset(id, ""))("StatusName"))
        Assert.Equal(1, Count(StatusGetDataset(0, status)))
        ' The Integer ID is widened with CLng so it has the same type as the Long items Ids
        ' yields.
        Assert.Contains(CLng(id), Ids(StatusGetAllDataset()))
    End Sub

    <Fact>
    Public Sub LicencesAndLicenceServer()
        Dim key As String = U("lic")
        Assert.True(LicenseInsert(key, "v1"))
        Assert.True(LicenseUpdate(key, "v2"))
        Assert.Equal("v2", One(LicenseGetDataset(key, ""))("LicenseValue"))
        Assert.True(LicenseSerInsert(key, "s1"))
        Assert.True(LicenseSerUpdate(key, "s2"))
        ' The server row is picked from the full list with a DataTable.Select filter that quotes
        ' the key.
        Dim row As DataRow = LicenseSerGetDataset().Tables(0).Select("LicenseServerKey = '" & key & "'")(0)
        Assert.Equal("s2", row("LicenseServerValue"))
        ' After LicenseSerUpdate the server date column holds a value and is not an empty string.
        Assert.NotEqual("", row("LicenseServerDate"))
    End Sub

    <Fact>
    Public Sub LogErrorStampsTheRowWithTheUser()
        Dim text As String = U("error")
        ' gUserID is a shared global; it is set before LogError so the row can be told apart, and
        ' it stays 4242 after this test.
        ApplicationVariables.gUserID = 4242
        mdlLogging.LogError(text)

        Using conn As New MySqlConnector.MySqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
            conn.Open()
            ' The error row is read with a parameterised query on its description, straight from
            ' the table that LogError writes.
            Dim cmd As New MySqlConnector.MySqlCommand("SELECT UserID FROM xErrorLogging WHERE ErrorLoggingDescription = @d", conn)
            cmd.Parameters.AddWithValue("@d", text)
            Assert.Equal(4242, CInt(cmd.ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub ExceptionHandlerWritesLogBesideTheProgram()
        Dim text As String = U("crash")
        mdlLogging.ExceptionHandler(text)
        ' Log.txt is looked for in Application.StartupPath, the program's own folder.
        Assert.Contains(text, File.ReadAllText(Path.Combine(Application.StartupPath, "Log.txt")))
    End Sub

#End Region

#Region " Companies and contacts "

    <Fact>
    Public Sub Companies()
        Dim type As String = U("ctype"), code As String = U("co")
        Assert.True(CompanyTypeInsert(type, True))
        ' The type is inserted active and its ID, column 0, is passed to CompanyInsert.
        Dim typeID As Integer = CInt(One(CompanyTypeGetDataset(type, True))(0))
        Assert.True(CompanyInsert(code, "Name", "ABN", True, "note", typeID, "web"))
        ' The company is found by code together with its type's name.
        Dim id As Integer = CInt(One(CompanyGetDataset(code, "", type, True, True))("CompanyID"))
        Assert.True(CompanyUpdate(id, code, "Renamed", "ABN", True, "note", typeID, "web"))
        Assert.True(CompanyChangeStatus(id, False))
        ' After the rename and the status change to False, the row is found by code and new name
        ' with False, and its creation date comes back as a Date.
        Assert.IsType(Of Date)(One(CompanyGetDataset(code, "Renamed", "", False, True))("CompanyDateCreated"))
    End Sub

    <Fact>
    Public Sub CompanyTypes()
        Dim type As String = U("ctype")
        ' A type inserted inactive is not listed when queried with True, only with False.
        Assert.True(CompanyTypeInsert(type, False))
        Assert.Equal(0, Count(CompanyTypeGetDataset(type, True)))
        Assert.True(CompanyTypeUpdate(CInt(One(CompanyTypeGetDataset(type, False))(0)), type & "x"))
        Assert.Equal(1, Count(CompanyTypeGetDataset(type & "x", False)))
    End Sub

    <Fact>
    Public Sub AddressTypes()
        Dim type As String = U("atype")
        Assert.True(AddressTypeInsert(type, True))
        Dim id As Integer = CInt(One(AddressTypeGetDataset(type, True))(0))
        ' AddressTypeUpdateStatus takes the status as the string "False", not as a Boolean.
        Assert.True(AddressTypeUpdateStatus(id, "False"))
        Assert.Equal(0, Count(AddressTypeGetDataset(type, True)))
        ' Renaming shows the type again.
        Assert.True(AddressTypeUpdate(id, type & "x"))
        Assert.Equal(1, Count(AddressTypeGetDataset(type & "x", True)))
    End Sub

    <Fact>
    Public Sub Suburbs()
        Dim name As String = U("sub")
        ' SuburbCheck is False before the insert and True after it.
        Assert.False(SuburbCheck(name))
        Assert.True(SuburbInsert(name))
        Assert.True(SuburbCheck(name))
        Assert.True(SuburbUpdate(CInt(One(SuburbGetDataset(name))(0)), name & "x"))
        ' Looking up the old name still finds the renamed suburb, so this lookup is not an
        ' exact-name match; Postcodes, States and Salutations rely on the same thing.
        Assert.Equal(name & "x", One(SuburbGetDataset(name))("SuburbName"))
    End Sub

    <Fact>
    Public Sub Postcodes()
        Dim number As String = U("pc")
        Assert.True(PostcodeInsert(number))
        Assert.True(PostcodeCheck(number))
        Assert.True(PostcodeUpdate(CInt(One(PostcodeGetDataset(number))(0)), number & "x"))
        Assert.Equal(number & "x", One(PostcodeGetDataset(number))("PostcodeNumber"))
    End Sub

    <Fact>
    Public Sub States()
        Dim name As String = U("state")
        Assert.True(StateInsert(name))
        Assert.True(StateCheck(name))
        Assert.True(StateUpdate(CInt(One(StateGetDataset(name))(0)), name & "x"))
        Assert.Equal(name & "x", One(StateGetDataset(name))("StateName"))
    End Sub

    <Fact>
    Public Sub Countries()
        Dim name As String = U("land")
        Assert.True(CountryInsert("C1", name))
        Assert.True(CountryCheck(name))
        ' The country is found by name with a blank code, then updated to code C2 under the same
        ' name.
        Assert.True(CountryUpdate(CInt(One(CountryGetDataset("", name))(0)), "C2", name))
        Assert.Equal(1, Count(CountryGetDataset("C2", name)))
    End Sub

    <Fact>
    Public Sub Addresses()
        ' NewKey supplies two company keys, so the update can move the address from one to the
        ' other.
        Dim company As Integer = NewKey(), other As Integer = NewKey()
        Assert.True(AddressInsert("1 Main St", "", 1, 2, 3, 4, 5, company))
        Dim id As Integer = CInt(One(AddressGetDataset(CStr(company)))(0))
        Assert.True(AddressUpdate(id, "2 Main St", "", 1, 2, 3, 4, 5, other))
        ' After the update the first company has no address and the second has the updated line.
        Assert.Equal(0, Count(AddressGetDataset(CStr(company))))
        Assert.Equal("2 Main St", One(AddressGetDataset(CStr(other)))("AddressLine1"))
    End Sub

    <Fact>
    Public Sub Salutations()
        Dim name As String = U("sal")
        Assert.True(SalutationInsert(name))
        Assert.True(SalutationUpdate(CInt(One(SalutationGetDataset(name))(0)), name & "x"))
        Assert.Equal(name & "x", One(SalutationGetDataset(name))("SalutationName"))
    End Sub

    <Fact>
    Public Sub ContactsWithPicture()
        Dim code As String = U("con"), company As Integer = NewKey(), other As Integer = NewKey()
        ' The contact starts on the first company with a three-byte picture.
        Assert.True(ContactInsert(code, "pos", "Ann", "Lee", "AL", "1", "2", "3", "4", "e@x", "note", True, 1, company, 1, New Byte() {1, 2, 3}))
        Dim id As Integer = CInt(One(ContactGetDataset("", code, "", ""))(0))
        Assert.Equal(id, CInt(One(ContactForCompanyGetDataset(CStr(company)))(0)))
        ' The update moves the contact to the other company, renames Ann to Anne and replaces the
        ' picture.
        Assert.True(ContactUpdate(id, code, "pos", "Anne", "Lee", "AL", "1", "2", "3", "4", "e@x", "note", True, 1, other, 1, New Byte() {4}))
        Assert.Equal(0, Count(ContactForCompanyGetDataset(CStr(company))))
        Assert.Equal(id, CInt(One(ContactForCompanyGetDataset(CStr(other)))(0)))
        Assert.True(ContactUpdateStatus(id, False))
        ' ContactUpdatePicture is called after ContactUpdateStatus; the final row must show the
        ' new picture and still be inactive.
        Assert.True(ContactUpdatePicture(id, New Byte() {9, 8}))
        ' The contact is found by code and first name "Anne", with the other filters blank.
        Dim row As DataRow = One(ContactGetDataset("", code, "Anne", ""))
        Assert.Equal(New Byte() {9, 8}, CType(row("ContactPicture"), Byte()))
        Assert.False(CBool(row("ContactIsActive")))
    End Sub

    <Fact>
    Public Sub Departments()
        Dim code As String = U("dep")
        Assert.True(DepartmentInsert(code, "Sleep", True))
        Dim id As Integer = CInt(One(DepartmentGetDataset(code, "", True))(0))
        Assert.True(DepartmentUpdate(id, code, "Sleep Lab"))
        Assert.True(DepartmentUpdateStatus(id, False))
        ' Once its status is False the department is listed only under False, and with its new
        ' name.
        Assert.Equal(0, Count(DepartmentGetDataset(code, "", True)))
        Assert.Equal("Sleep Lab", One(DepartmentGetDataset(code, "", False))("DepartmentName"))
    End Sub

    <Fact>
    Public Sub Attachments()
        Dim contact As Integer = NewKey(), other As Integer = NewKey()
        Assert.True(AttachmentInsert("a.pdf", 1, contact))
        Dim id As Integer = CInt(One(AttachmentGetDataset(contact))(0))
        Assert.True(AttachmentUpdate(id, "b.pdf", 2, other))
        ' AttachmentUpdate moves the row to the other contact with type 2, and
        ' AttachmentUpdateFileName then changes only the name, so the row ends as c.pdf with type
        ' 2.
        Assert.True(AttachmentUpdateFileName(id, "c.pdf"))
        Assert.Equal(0, Count(AttachmentGetDataset(contact)))
        Dim row As DataRow = One(AttachmentGetDataset(other))
        Assert.Equal("c.pdf 2", row("AttachmentFileName") & " " & row("AttachmentTypeID"))
    End Sub

    <Fact>
    Public Sub AttachmentTypes()
        Dim description As String = U("atyp")
        Assert.True(AttachmentTypeInsert(description))
        Dim id As Integer = CInt(One(AttachmentTypeGetDataset(description, True))(0))
        Assert.True(AttachmentTypeUpdate(id, description & "x"))
        Assert.True(AttachmentTypeUpdateStatus(id, False))
        Assert.Equal(0, Count(AttachmentTypeGetDataset(description, True)))
        Assert.Equal(1, Count(AttachmentTypeGetDataset(description & "x", False)))
    End Sub

#End Region

#Region " Patients "

    <Fact>
    Public Sub Patients()
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        ' The site ID is taken from the stored row, so the update keeps the patient's site.
        Assert.True(PatientUpdate(id, "Zed", "Last", #1/2/1970#, "Female", 70D, #3/4/2001#, CLng(row("SiteID")), #1/1/1990#, 30D, 6D, 2D, 11D, "", "", "n2", True))
        Assert.True(PatientCurrentStageUpdate(id, "Titration", "Pending"))
        Assert.True(PatientTherapyInfoSymptomsUpdate(id, "snoring", "M1", "SN1", "Mask", "Strap", "ok"))
        row = One(PatientGetDatasetByPatientID(id))
        Assert.Equal("Zed Female Titration Mask", String.Join(" ", row("PatientFirstName"), row("PatientSex"), row("PatientCurrentStage"), row("PatientTherapyInfoMaskIssued")))
        Assert.Equal(30D, CDec(row("PatientBMI")))
        ' Partial stage and status text ("Titr", "Pend") still finds the patient at its site among
        ' active rows.
        Assert.Contains(id, Ids(PatientGetDataset("Zed", "", "Titr", "Pend", site, True)))
    End Sub

    <Fact>
    Public Sub PatientStages()
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Dim older As String = U("stage"), newer As String = U("stage")
        Assert.True(StageInsert(older, True))
        Assert.True(StageInsert(newer, True))
        ' The newer stage goes in first: the list still starts with it.
        Assert.True(PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(newer))(0)), #6/1/2020#, #7/1/2020#, 0, "second"))
        Assert.True(PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(older))(0)), #1/1/2020#, #2/1/2020#, 0, "first"))
        ' The row read back for the patient is the stage inserted first, which has the later
        ' dates.
        Dim current As DataRow = One(PatientStageGetDatasetByPatientID(id))
        Assert.Equal(newer, current("StageDescription"))
        ' Both stages are listed for the site.
        Assert.Equal(2, Count(PatientStageGetDataset("", "", site, True)))
        Assert.True(PatientStageDelete(CLng(current("PatientStageID"))))
        ' Once the current stage is deleted, the older one is what is read back for the patient.
        Assert.Equal(older, One(PatientStageGetDatasetByPatientID(id))("StageDescription"))
    End Sub

    <Fact>
    Public Sub Sites()
        CheckLookup(AddressOf SiteInsert, AddressOf SiteUpdate, AddressOf SiteGetDatasetBySiteDescription, AddressOf SiteGetDatasetBySiteID, AddressOf SiteGetDataset)
    End Sub

    <Fact>
    Public Sub Stages()
        CheckLookup(AddressOf StageInsert, AddressOf StageUpdate, AddressOf StageGetDatasetByStageDescription, AddressOf StageGetDatasetByStageID, AddressOf StageGetDataset)
    End Sub

    <Fact>
    Public Sub Outcomes()
        ' OutcomeGetDataset takes only the active flag, so the lambda drops the text to fit
        ' CheckLookup's list signature; Machines and Humidifiers do the same.
        CheckLookup(AddressOf OutcomeInsert, AddressOf OutcomeUpdate, AddressOf OutcomeGetDatasetByOutcomeName, AddressOf OutcomeGetDatasetByOutcomeID, Function(text, active) OutcomeGetDataset(active))
    End Sub

    <Fact>
    Public Sub Machines()
        CheckLookup(AddressOf MachineInsert, AddressOf MachineUpdate, AddressOf MachineGetDatasetByMachineName, AddressOf MachineGetDatasetByMachineID, Function(text, active) MachineGetDataset(active))
    End Sub

    <Fact>
    Public Sub Humidifiers()
        CheckLookup(AddressOf HumidifierInsert, AddressOf HumidifierUpdate, AddressOf HumidifierGetDatasetByHumidifierName, AddressOf HumidifierGetDatasetByHumidifierID, Function(text, active) HumidifierGetDataset(active))
    End Sub

    ''' <summary>
    ''' Insert, the by-name duplicate check (whole names only), update by ID, and the list's
    ''' active flag.
    ''' </summary>
    Private Sub CheckLookup(ByVal insert As Func(Of String, Boolean, Boolean), ByVal update As Func(Of Long, String, Boolean, Boolean),
            ByVal byName As Func(Of String, DataSet), ByVal byID As Func(Of Long, DataSet), ByVal list As Func(Of String, Boolean, DataSet))
        Dim name As String = U("look")
        Assert.True(insert(name, True))
        ' The first 8 characters of the name find nothing, so the by-name lookup needs the whole
        ' name.
        Assert.Equal(0, Count(byName(name.Substring(0, 8))))
        Dim id As Long = CLng(One(byName(name))(0))
        Assert.Contains(id, Ids(list("", True)))
        ' One update both renames the row and makes it inactive.
        Assert.True(update(id, name & "x", False))
        ' Column 1 of the by-ID row holds the name.
        Assert.Equal(name & "x", One(byID(id))(1))
        Assert.DoesNotContain(id, Ids(list("", True)))
        ' The inactive row is left out of the active list and listed when the flag is False.
        Assert.Contains(id, Ids(list("", False)))
    End Sub

    <Fact>
    Public Sub ScoreHistories()
        Dim id As Long = NewPatient()
        CheckHistory(id, AddressOf PatientBMIInsert, AddressOf PatientBMIGetDataset, AddressOf PatientBMIDelete, "BMI", 27.25D, 27.25D)
        CheckHistory(id, AddressOf PatientAHIInsert, AddressOf PatientAHIGetDataset, AddressOf PatientAHIDelete, "AHI", 12.5D, 12.5D)
        ' BerlinPos is saved as 2.5 and read back as 2, so that column keeps no fractional part;
        ' the other scores come back unchanged.
        CheckHistory(id, AddressOf PatientBerlinPosInsert, AddressOf PatientBerlinPosGetDataset, AddressOf PatientBerlinPosDelete, "BerlinPos", 2.5D, 2D)
        CheckHistory(id, AddressOf PatientESSInsert, AddressOf PatientESSGetDataset, AddressOf PatientESSDelete, "ESS", 9D, 9D)
    End Sub

    Private Sub CheckHistory(ByVal patientID As Long, ByVal insert As Func(Of Long, Decimal, Date, Boolean), ByVal list As Func(Of Long, DataSet),
            ByVal delete As Func(Of Long, Boolean), ByVal column As String, ByVal score As Decimal, ByVal stored As Decimal)
        ' The score is dated today; the single row that is listed is then deleted by its ID in
        ' column 0, and the list must be empty afterwards.
        Assert.True(insert(patientID, score, Today))
        Dim row As DataRow = One(list(patientID))
        Assert.Equal(stored, CDec(row(column)))
        Assert.True(delete(CLng(row(0))))
        Assert.Equal(0, Count(list(patientID)))
    End Sub

    <Fact>
    Public Sub TherapyVisits()
        Dim id As Long = NewPatient(), machine As Long = NewMachine()
        ' A blank visit date reaches the insert as Date.MinValue.
        Assert.True(Visit(id, machine, Date.MinValue))
        Dim row As DataRow = One(PatientTherapyInfoGetDatasetByPatientID(id))
        ' Date.MinValue is stored and read back unchanged.
        Assert.Equal(Date.MinValue, row("PatientTherapyInfoDate"))
        Assert.True(PatientTherapyInfoUpdate(CLng(row(0)), Today, 5, 6, "120/80", 9, 80, True, "", "", "", "10", "Mask", "Strap", machine, "SN", Today.AddDays(-1), 0, 75D, "", "Dr"))
        ' After the update the patient is in the lost-equipment list for today but not in the one
        ' for the day before.
        Assert.Contains(id, Ids(PatientTherapyGetDatasetLostEquipment(Today)))
        Assert.DoesNotContain(id, Ids(PatientTherapyGetDatasetLostEquipment(Today.AddDays(-1))))
    End Sub

    <Fact>
    Public Sub EquipmentReport()
        Dim used As Long = NewMachine(), unused As Long = NewMachine(), id As Long = NewPatient()
        Assert.True(Visit(id, used, Today))
        Assert.True(Visit(id, used, Today))
        Dim report As DataTable = ReportGetDatasetEquipmentByBrand().Tables(0)
        ' Two visits with the same machine count as 2, and the report's Count column is read as a
        ' Long.
        Assert.Equal(2L, CLng(report.Select("MachineID = " & used)(0)("Count")))
        ' The unused machine still has a report row, with a count of 0; Select(...)(0) would throw
        ' if it had no row.
        Assert.Equal(0L, CLng(report.Select("MachineID = " & unused)(0)("Count")))
    End Sub

#End Region

End Class
