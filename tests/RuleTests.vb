Imports DeKlaritPatientTracking
Imports clsDatabaseFunctions

''' <summary>
''' The rules the calls rest on: failed writes, transactions, and the four hand-written queries.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub UnknownIdOrKeyMakesUpdateReturnFalseAndWriteNothing()
        ' U appends twelve hex digits of a new Guid to the prefix, so neither an existing site nor
        ' a configuration key can carry this name, and ID -1 matches no site row.
        Dim name As String = U("none")
        Assert.False(SiteUpdate(-1, name, True))
        Assert.False(ConfigurationUpdate(name, "v", "pc"))
        ' The update calls must report False rather than throw. These counts also show that
        ' neither call inserted a row under the new name in place of the missing one.
        Assert.Equal(0, Count(SiteGetDatasetBySiteDescription(name)))
        Assert.Equal(0, Count(ConfigurationGetDataset(name, "", "")))
    End Sub

    <Fact>
    Public Sub LicenseSerInsertThrowsWhereOthersReturnFalse()
        ' The same 300-character key goes to both calls. LicenseInsert must turn the failure into
        ' False, while LicenseSerInsert must let an exception escape, so its callers need their
        ' own Try.
        Dim tooLong As New String("k"c, 300)
        Assert.False(LicenseInsert(tooLong, "v"))
        Assert.ThrowsAny(Of Exception)(Sub() LicenseSerInsert(tooLong, "v"))
    End Sub

    <Fact>
    Public Sub FailedWriteInsideTransactionLeavesNothing()
        Dim name As String = U("tx")

        Using tran As New DeklaritTransaction
            Dim ds As New xSuburbsDataSet
            Dim da As New xSuburbsDataAdapter
            ds.xSuburbs.AddxSuburbsRow(name)
            ' This first Update succeeds inside the transaction. The second row's 300-character
            ' name makes the next Update throw, and the Using block ends without any commit call.
            da.Update(ds)
            ds.xSuburbs.AddxSuburbsRow(New String("s"c, 300))
            Assert.ThrowsAny(Of Exception)(Sub() da.Update(ds))
        End Using

        ' No suburb may be found under the name, which holds only if leaving the transaction also
        ' undid the earlier successful write.
        Assert.False(SuburbCheck(name))
    End Sub

    <Fact>
    Public Sub PatientQueriesFilterByReferralDateAndSiteText()
        ' Site names are "Site" plus twelve hex digits, so Substring(6, 6) takes the third to
        ' eighth digits. For "Site0a1b2c3d4e5f" that is "1b2c3d", a fragment from the middle
        ' rather than the start.
        Dim site As String = NewSite(), part As String = site.Substring(6, 6)
        Dim march As Long = NewPatient(site, #3/1/2001#), june As Long = NewPatient(site, #6/1/2001#)
        ' This patient shares the site and the March referral but is inactive, so it must be
        ' absent from every result below.
        NewPatient(site, #3/1/2001#, False)
        Dim queries() As Func(Of Boolean, Date, Date, Boolean, String, DataSet) = {AddressOf PatientGetDatasetFiltered, AddressOf PatientStageLocationGetDatasetFiltered}

        For Each query As Func(Of Boolean, Date, Date, Boolean, String, DataSet) In queries
            ' Active patients only; the site text matches anywhere in the description.
            Assert.Equal({march, june}, Ids(query(False, Nothing, Nothing, True, part)))
            ' A range ending 3/1/2001 still includes the patient referred on that day, so the
            ' upper date bound is inclusive.
            Assert.Equal({march}, Ids(query(True, #2/1/2001#, #3/1/2001#, True, part)))
            ' The site filter is off here, so other tests' patients can appear. That is why this
            ' check uses DoesNotContain rather than an exact list.
            Assert.DoesNotContain(march, Ids(query(True, #2/1/2001#, #2/28/2001#, False, "")))
        Next
    End Sub

    <Fact>
    Public Sub OverdueCountsOnlyEachPatientsLatestDueDate()
        Dim site As String = NewSite(), part As String = site.Substring(6, 6)
        Dim late As Long = NewPatient(site), onTime As Long = NewPatient(site)
        Assert.True(PatientStageInsert(late, 0, Now.AddDays(-60), Now.AddDays(-30), 0, ""))
        Assert.True(PatientStageInsert(late, 0, Now.AddDays(-20), Now.AddDays(-5), 0, ""))
        ' Overdue on its own, but a later stage of the same patient is not due yet.
        Assert.True(PatientStageInsert(onTime, 0, Now.AddDays(-60), Now.AddDays(-10), 0, ""))
        Assert.True(PatientStageInsert(onTime, 0, Now.AddDays(-5), Now.AddDays(40), 0, ""))

        Assert.Equal({late}, Ids(PatientStageGetDatasetOverdue(False, Nothing, Nothing, True, part)))
        Assert.Equal({late}, Ids(PatientStageGetDatasetOverdue(True, Now.AddDays(-6), Now.AddDays(-4), True, part)))
        ' This range holds late's earlier due date (-30 days) but not its latest (-5), and the
        ' result is empty. So only each patient's latest due date is judged.
        Assert.Empty(Ids(PatientStageGetDatasetOverdue(True, Now.AddDays(-40), Now.AddDays(-20), True, part)))
        ' frmPatientsView's alarm check: no filters.
        Assert.Contains(late, Ids(PatientStageGetDatasetOverdue(False, Date.MinValue, Date.MinValue, False, CStr(-1))))
    End Sub

End Class
