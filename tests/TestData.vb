Imports clsDatabaseFunctions

''' <summary>
''' Shared test data. The tests share one database, made fresh per run, so every name is unique.
''' </summary>
Friend Module TestData

    Private m_NextKey As Integer = 100000

    ''' <summary>
    ''' A name no other test uses: the prefix and twelve hex digits.
    ''' </summary>
    Public Function U(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' An ID for a foreign key that no other test uses.
    ''' </summary>
    Public Function NewKey() As Integer
        m_NextKey += 1
        Return m_NextKey
    End Function

    Public Function One(ByVal ds As DataSet) As DataRow
        Return ds.Tables(0).Rows(0)
    End Function

    Public Function Count(ByVal ds As DataSet) As Integer
        Return ds.Tables(0).Rows.Count
    End Function

    ''' <summary>
    ''' Column 0 of every row, in order.
    ''' </summary>
    Public Function Ids(ByVal ds As DataSet) As List(Of Long)
        Return (From r As DataRow In ds.Tables(0).Rows Select id = CLng(r(0)) Order By id).ToList()
    End Function

    Public Function NewSite() As String
        Dim site As String = U("Site")
        Assert.True(SiteInsert(site, True))
        Return site
    End Function

    Public Function NewPatient(Optional ByVal site As String = Nothing, Optional ByVal referral As Date = #1/1/2000#, Optional ByVal active As Boolean = True) As Long
        site = If(site, NewSite())
        Dim siteID As Long = CLng(One(SiteGetDatasetBySiteDescription(site))(0))
        Dim first As String = U("First")
        Assert.True(PatientInsert(first, "Last", #1/2/1970#, "Male", 80D, referral, siteID, #1/1/1990#, 25D, 5D, 1D, 10D,
            "Stage", "Outcome", "Notes", active, "", "", "", "", "", ""))
        Return CLng(One(PatientGetDataset(first, "", "", "", site, active))("PatientID"))
    End Function

    ''' <summary>
    ''' Runs a statement on the database directly, as another user's change or stored data would
    ''' come; the values are @p0, @p1, ...
    ''' </summary>
    Public Sub Sql(ByVal text As String, ByVal ParamArray values() As Object)
        Using conn As New MySqlConnector.MySqlConnection(DeKlaritPatientTracking.Configuration.ConnectionString)
            conn.Open()
            Dim cmd As New MySqlConnector.MySqlCommand(text, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function NewMachine() As Long
        Dim name As String = U("Machine")
        Assert.True(MachineInsert(name, True))
        Return CLng(One(MachineGetDatasetByMachineName(name))(0))
    End Function

    Public Function Visit(ByVal patientID As Long, ByVal machineID As Long, ByVal dueDate As Date) As Boolean
        Return PatientTherapyInfoInsert(patientID, Date.MinValue, 5, 6, "120/80", 9, 80, False, "", "", "", "10", "Full face", "Strap",
            machineID, "SN1", dueDate, 0, 75D, "", "Dr Who")
    End Function

End Module
