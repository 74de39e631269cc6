Imports System.Reflection
Imports clsDatabaseFunctions

''' <summary>
''' The Patient page that the main window opens at start-up, and the patient, stage, CPAP trial
''' and score history dialogs reached from it.
''' </summary>
Public Class PatientTests

    <Fact>
    Public Sub PatientList_FiltersOnSearch_AndItsOverdueBannerOpensTheOverduePage()
        ' The hidden site is inserted with False while the stage and outcome get True, and the
        ' site combo is later expected to leave the hidden site out but offer the stage and
        ' outcome.
        Dim site As String = NewSite(), stage As String = U("Stage"), outcome As String = U("Outcome"), hidden As String = U("Site")
        Assert.True(StageInsert(stage, True) And OutcomeInsert(outcome, True) And SiteInsert(hidden, False))
        ' Three patients share a new site so that each search can be scoped to this test's rows;
        ' only the third is created inactive.
        Dim staged As Long = NewPatient(site), other As Long = NewPatient(site), inactive As Long = NewPatient(site, active:=False)
        ' Only staged gets a current stage and outcome, which makes it the one patient the stage
        ' and outcome filters can match.
        Assert.True(PatientCurrentStageUpdate(staged, stage, outcome))
        Assert.True(PatientStageInsert(staged, 0, Today.AddDays(-20), Today.AddDays(-1), 0, ""))
        ' found gets one ID array per filter step, in order; listed, banner, opened and failure
        ' carry results out of the handler so that the assertions run after the window has closed.
        Dim found As New List(Of Long()), listed As Boolean() = Nothing, banner As String = Nothing, opened As Boolean, failure As Exception = Nothing

        ' The program runs the main window's default instance, which the banner's View calls.
        Dim forms As Object = GetType(frmMainMenu).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' Everything done on the main window happens inside this handler, which is registered
        ' before ShowDialog below; results are copied to locals rather than asserted here.
        Ui.OnDialog(Of frmMainMenu)(
            Sub(menu)
                ' The Catch keeps the first exception in failure, and the Finally always closes
                ' the menu, so the ShowDialog below returns even when a step throws.
                Try
                    ' Single throws unless exactly one Patient page is hosted in the right-hand
                    ' panel.
                    Dim page As frmPatientsView = menu.SplitContainer1.Panel2.Controls.OfType(Of frmPatientsView)().Single()
                    ' The four flags are in the same order as the expected {True, False, True,
                    ' True}: new site offered, hidden site not offered, stage offered, outcome
                    ' offered.
                    listed = {page.cmbSite.Items.Contains(site), page.cmbSite.Items.Contains(hidden), page.cmbStage.Items.Contains(stage), page.cmbOutcome.Items.Contains(outcome)}
                    ' The site is set before every search and never cleared, so patients from
                    ' other tests never reach found.
                    page.cmbSite.Text = site
                    ' Each filter set narrows the list; with Active unticked, clearing them again lists the inactive patient.
                    For Each filter As Action In New Action() {
                            Sub() page.txtFirstName.Text = "",
                            Sub() page.cmbStage.Text = stage,
                            Sub() page.cmbOutcome.Text = outcome,
                            Sub() page.txtLastName.Text = "Last",
                            Sub() page.txtFirstName.Text = CStr(One(PatientGetDatasetByPatientID(staged))("PatientFirstName")),
                            Sub() page.chkActive.Checked = False,
                            Sub() page.txtFirstName.Text = "",
                            Sub() page.cmbStage.Text = "",
                            Sub() page.cmbOutcome.Text = ""}
                        ' Filters accumulate because no step resets another: site only lists
                        ' {staged, other}; stage, outcome, last name and first name each leave
                        ' {staged}; unticking Active gives {}; clearing first name and stage still
                        ' gives {}; clearing outcome leaves site, last name and Active unticked,
                        ' which lists {inactive}.
                        filter()
                        page.btnSearch.PerformClick()
                        ' ToArray snapshots the IDs, so a later search cannot change an entry
                        ' already added.
                        found.Add(ListedIDs(page).ToArray())
                    Next
                    ' The banner text is taken only when grpAlarm is shown; otherwise the empty
                    ' string fails the comparison below.
                    banner = If(page.grpAlarm.Visible, page.lblAlarm.Text, "")
                    ' View is expected to load the overdue report into the same right-hand panel,
                    ' which is what opened checks.
                    page.btnAlarmView.PerformClick()
                    opened = menu.SplitContainer1.Panel2.Controls.OfType(Of frmReportPatientsOverdue)().Any()
                Catch ex As Exception
                    failure = ex
                Finally
                    ' Closing the menu ends the modal loop that ShowDialog below is waiting on.
                    menu.Close()
                End Try
            End Sub)
        ' forms is typed Object, so frmMainMenu is resolved late-bound at run time; ShowDialog
        ' blocks until the handler's Finally closes the window.
        forms.frmMainMenu.ShowDialog()
        ' Assigning Nothing clears the closed default instance, so later code that touches
        ' frmMainMenu gets a fresh one.
        forms.frmMainMenu = Nothing

        ' failure is checked first, so an exception raised inside the handler is reported instead
        ' of the mismatches it would cause below.
        Assert.Null(failure)
        Assert.Equal({True, False, True, True}, listed)
        Assert.Equal({New Long() {staged, other}, New Long() {staged}, New Long() {staged}, New Long() {staged}, New Long() {staged},
            New Long() {}, New Long() {}, New Long() {}, New Long() {inactive}}, found)
        ' The expected text is built from the overdue query at assertion time, so overdue stages
        ' that other tests leave behind do not break the count.
        Assert.Equal("There are " & Count(PatientStageGetDatasetOverdue(False, Date.MinValue, Date.MinValue, False, CStr(-1))) & " patients with overdue stages!", banner)
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub PatientList_ExportsItsStageRows_AndSaysWhenThereIsNoRecord()
        ' The single stage makes the site-scoped search at the end list one row, which gives
        ' Export something to write.
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Assert.True(PatientStageInsert(id, 0, Today, Today.AddDays(30), 0, ""))
        Dim seen As New List(Of String), file As String = Nothing

        OnPage(Of frmPatientsView)("Patient",
            Sub(page)
                ' This first name is expected to match no patient, so the list stays empty for the
                ' Update and Export clicks that follow.
                page.txtFirstName.Text = U("Nobody")
                page.btnSearch.PerformClick()
                ' Each expected message gets its own OnMessageBox call placed just before the
                ' click that raises it, so seen records the texts in the order they appear.
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ClickItem(page, "Update")
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ClickItem(page, "Export")
                ' The path comes from the Document Path default; deleting the file here makes the
                ' final File.Exists prove that the last export wrote it.
                file = CStr(One(DefaultGetDataset("Document Path"))("DefaultValue")) & "\PatientsList.xls"
                IO.File.Delete(file)
                page.txtFirstName.Text = ""
                page.cmbSite.Text = site
                page.btnSearch.PerformClick()
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ClickItem(page, "Export")
            End Sub)

        ' The first two messages come from the empty list, the last from the export of the site's
        ' one row.
        Assert.Equal({"There is no record.", "There is no record to export.", "Export successful!!"}, seen)
        Assert.True(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub NewPatient_SavedFromInsert_IsStoredAndCanGetStages()
        Dim site As String = NewSite(), first As String = U("First")
        Dim stageEnabled As Boolean, listed As List(Of Long) = Nothing

        OnPage(Of frmPatientsView)("Patient",
            Sub(page)
                Ui.OnDialog(Of frmPatientEdit)(
                    Sub(f)
                        ' Every field is filled before the save, and each value comes back in the
                        ' row check below.
                        f.txtFirstName.Text = first
                        f.txtLastName.Text = "Added"
                        f.cmbDOB.Value = #3/4/1960#
                        f.rbFemale.Checked = True
                        f.txtWeight.Text = "70.5"
                        f.cmbReferralDate.Value = #5/6/2020#
                        f.cmbSite.Text = site
                        f.txtBMI.Text = "22.5"
                        f.txtESS.Text = "3"
                        f.txtBerlinPos.Text = "1"
                        f.txtAHI.Text = "4.25"
                        f.txtNotes.Text = "new"
                        ' Save & Exit leaves the form open here: the test then reads
                        ' btnUpdateStage.Enabled and still has to press Exit.
                        f.btnSaveExit.PerformClick()
                        stageEnabled = f.btnUpdateStage.Enabled
                        f.btnExit.PerformClick()
                    End Sub)
                ' The edit-form handler is registered above, before Insert is clicked.
                ClickItem(page, "Insert")
                ' The list is read after the edit form returns, so it shows the page's state after
                ' the insert.
                listed = ListedIDs(page)
            End Sub)

        ' The new patient is found by name, site and active flag, then reread by ID so that every
        ' column is available.
        Dim row As DataRow = One(PatientGetDatasetByPatientID(CLng(One(PatientGetDataset(first, "Added", "", "", site, True))("PatientID"))))
        Assert.True(stageEnabled)
        Assert.Contains(CLng(row("PatientID")), listed)
        ' Decimal literals are used because Object.Equals is false between a Decimal and a Double,
        ' and the stored numbers are compared as Decimal.
        Assert.Equal(New Object() {"Female", "new", #3/4/1960#, #5/6/2020#, 70.5D, 22.5D, 3D, 1D, 4.25D},
            {row("PatientSex"), row("PatientNotes"), row("PatientDOB"), row("PatientReferralDate"), row("PatientWeight"), row("PatientBMI"), row("PatientESS"), row("PatientBerlinPos"), row("PatientAHI")})
    End Sub

    <Fact>
    Public Sub Rule_NewPatient_NamedLikeAnotherAtTheSameSite_GetsTheStageAddedAfterItsSave()
        ' twin already exists at the site, and the new patient reuses its first name so that the
        ' two share a first name and a site.
        Dim site As String = NewSite(), twin As Long = NewPatient(site), stage As String = U("Stage"), outcome As String = U("Outcome")
        Dim first As String = CStr(One(PatientGetDatasetByPatientID(twin))("PatientFirstName"))
        Assert.True(StageInsert(stage, True) And OutcomeInsert(outcome, True))

        OnPage(Of frmPatientsView)("Patient",
            Sub(page)
                Ui.OnDialog(Of frmPatientEdit)(
                    Sub(f)
                        f.txtFirstName.Text = first
                        f.txtLastName.Text = "Last"
                        f.cmbSite.Text = site
                        For Each box As Control In {f.txtWeight, f.txtBMI, f.txtESS, f.txtBerlinPos, f.txtAHI}
                            box.Text = "1"
                        Next
                        f.btnSaveExit.PerformClick()
                        ' The stage-dialog handler is registered before btnUpdateStage opens it,
                        ' after the patient has been saved.
                        Ui.OnDialog(Of frmPatientStage)(
                            Sub(s)
                                s.cmbStage.Text = stage
                                s.cmbOutcome.Text = outcome
                                s.btnSaveExit.PerformClick()
                            End Sub)
                        f.btnUpdateStage.PerformClick()
                        f.btnExit.PerformClick()
                    End Sub)
                ClickItem(page, "Insert")
            End Sub)

        ' Max takes the highest ID among the matching patients, which the test treats as the one
        ' just added; NotEqual checks that this is not the twin.
        Dim added As Long = Ids(PatientGetDataset(first, "Last", "", "", site, True)).Max()
        Assert.NotEqual(twin, added)
        ' The twin keeps no stages, so the stage went to the saved patient and not to the earlier
        ' one with the same name.
        Assert.Equal(0, Count(PatientStageGetDatasetByPatientID(twin)))
        Assert.Equal(stage, One(PatientStageGetDatasetByPatientID(added))("StageDescription"))
    End Sub

    <Fact>
    Public Sub EditedPatient_LoadsEveryField_AndOnlyAChangedScoreGoesToItsHistory()
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Dim loaded As Object() = Nothing

        OnPatientEdit(id,
            Sub(f)
                ' The captured order mirrors the expected array below, which holds the values the
                ' patient was created with.
                loaded = {f.txtLastName.Text, f.cmbDOB.Value, f.rbMale.Checked, f.txtWeight.Value, f.cmbReferralDate.Value, f.cmbSite.Text,
                    f.txtBMI.Value, f.txtESS.Value, f.txtBerlinPos.Value, f.txtAHI.Value, f.lblCurrentStage.Text, f.txtNotes.Text, f.chkActive.Checked}
                ' Only BMI and Notes change; the other scores keep their loaded values.
                f.txtBMI.Text = "30"
                f.txtNotes.Text = "edited"
                f.btnSaveExit.PerformClick()
            End Sub)

        Assert.Equal(New Object() {"Last", #1/2/1970#, True, 80D, #1/1/2000#, site, 25D, 5D, 1D, 10D, "Stage", "Notes", True}, loaded)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        Assert.Equal(New Object() {30D, "edited"}, {row("PatientBMI"), row("PatientNotes")})
        Dim history As DataRow = One(PatientBMIGetDataset(id))
        ' The history row holds the previous BMI, 25, dated today, so a changed score archives its
        ' old value.
        Assert.Equal(New Object() {25D, Today}, {history("BMI"), history("PatientBMIDate")})
        ' AHI, ESS and Berlin were left as loaded, and none of them gets a history row.
        Assert.Equal({0, 0, 0}, {Count(PatientAHIGetDataset(id)), Count(PatientESSGetDataset(id)), Count(PatientBerlinPosGetDataset(id))})
    End Sub

    <Fact>
    Public Sub Rule_SleepStudyDate_LeftBlankIsStoredAsThePlaceholder_WhichShowsBlank()
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        ' A real sleep-study date is stored first, so the form has a value to show and then clear.
        Assert.True(PatientUpdate(id, CStr(row("PatientFirstName")), "Last", #1/2/1970#, "Male", 80D, #1/1/2000#, CLng(row("SiteID")), #7/8/2021#, 25D, 5D, 1D, 10D, "", "", "Notes", True))
        Dim before As Object = Nothing, after As Object = "unset", cell As Object = Nothing

        OnPage(Of frmPatientsView)("Patient",
            Sub(page)
                Dim first As String = Search(page, id)
                Ui.OnDialog(Of frmPatientEdit)(
                    Sub(f)
                        before = f.cmbSleepStudyDate.Value
                        ' Nothing leaves the date picker blank before Save.
                        f.cmbSleepStudyDate.Value = Nothing
                        f.btnSaveExit.PerformClick()
                        f.btnExit.PerformClick()
                    End Sub)
                ' The double-click reopens the edit form for the saved patient; the handler for it
                ' is registered just below, while the first dialog's handler was registered
                ' before.
                DoubleClickRow(page.dg, first)
                Ui.OnDialog(Of frmPatientEdit)(
                    Sub(f)
                        after = f.cmbSleepStudyDate.Value
                        f.btnExit.PerformClick()
                    End Sub)
                DoubleClickRow(page.dg, first)
                ' The page grid's first row is read for the stored date as the list shows it.
                cell = CType(page.dg.DataSource, DataView)(0)("PatientSleepStudyDate")
            End Sub)

        Assert.Equal(#7/8/2021#, before)
        ' The database holds this fixed date after the blank save, while the form shows Nothing
        ' and the grid shows DBNull.
        Assert.Equal(#1/1/1990#, One(PatientGetDatasetByPatientID(id))("PatientSleepStudyDate"))
        Assert.Null(after)
        Assert.Equal(DBNull.Value, cell)
    End Sub

    <Fact>
    Public Sub Stages_AddedFromTheEditForm_TheNewestIsCurrent_AndRemoveDeletesTheSelectedOne()
        Dim site As String = NewSite(), id As Long = NewPatient(site)
        Dim newer As String = U("Stage"), older As String = U("Stage"), outcome As String = U("Outcome")
        Assert.True(StageInsert(newer, True) And StageInsert(older, True) And OutcomeInsert(outcome, True))
        ' seen, dueDate, cancelled, current and left carry results out of the edit form for the
        ' assertions below.
        Dim seen As New List(Of String), dueDate As Object = Nothing, cancelled As Object = Nothing, current As String = Nothing, left As List(Of Long) = Nothing

        OnPatientEdit(id,
            Sub(f)
                ' Closed unsaved while the patient has no stage: its current stage is saved blank.
                Ui.OnDialog(Of frmPatientStage)(Sub(s) s.btnExit.PerformClick())
                ' The stage dialog's handler above answers this click by closing without saving.
                f.btnUpdateStage.PerformClick()
                ' The row is reread straight after the unsaved close, before any stage exists.
                cancelled = One(PatientGetDatasetByPatientID(id))("PatientCurrentStage")
                Ui.OnDialog(Of frmPatientStage)(
                    Sub(s)
                        ' The due date is read before anything is typed and is expected to default
                        ' to tomorrow.
                        dueDate = s.cmbDueDate.Value
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        ' With no stage or outcome chosen, Save only shows the required message
                        ' and the dialog stays open, so the next Save in the same handler works.
                        s.btnSaveExit.PerformClick()
                        s.cmbStage.Text = newer
                        s.cmbOutcome.Text = outcome
                        s.btnSaveExit.PerformClick()
                    End Sub)
                f.btnUpdateStage.PerformClick()
                ' Added after it, but dated a month earlier.
                Ui.OnDialog(Of frmPatientStage)(
                    Sub(s)
                        s.cmbStage.Text = older
                        s.cmbOutcome.Text = outcome
                        ' Dated thirty days back, so it is older than newer even though it is
                        ' added later.
                        s.cmbDate.Value = Today.AddDays(-30)
                        s.btnSaveExit.PerformClick()
                    End Sub)
                f.btnUpdateStage.PerformClick()
                ' The label still shows newer, so the current stage follows the stage date and not
                ' the order of insertion.
                current = f.lblCurrentStage.Text
                ' The row whose text matches older is selected before Remove.
                ClickRow(f.dgStage, older, 5)
                f.btnRemove.PerformClick()
                ' The grid's IDs are read after Remove and must equal the stored stages, of which
                ' only newer remains.
                left = Ids(CType(f.dgStage.DataSource, DataSet))
            End Sub)

        Assert.Equal(Of Object)("", cancelled)
        Assert.Equal({"Stage and Outcome are required fields."}, seen)
        Assert.Equal(Today.AddDays(1), CDate(dueDate).Date)
        Assert.Equal(newer, current)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        Assert.Equal({newer, outcome}, {CStr(row("PatientCurrentStage")), CStr(row("PatientCurrentStageOutcome"))})
        Dim stages As DataSet = PatientStageGetDatasetByPatientID(id)
        Assert.Equal(Ids(stages), left)
        Assert.Equal(newer, One(stages)("StageDescription"))
    End Sub

    <Fact>
    Public Sub Rule_StageGrid_ListsExactlyThePatientsStages_AfterAClickUnderThemAndAReload()
        Dim id As Long = NewPatient(), stage As String = U("Stage"), outcome As String = U("Outcome")
        Assert.True(StageInsert(stage, True) And OutcomeInsert(outcome, True))
        Dim stageID As Long = CLng(One(StageGetDatasetByStageDescription(stage))(0)), outcomeID As Long = CLng(One(OutcomeGetDatasetByOutcomeName(outcome))(0))
        ' Two stages for the same patient, one dated thirty days back, give the grid two data
        ' rows.
        Assert.True(PatientStageInsert(id, stageID, Today.AddDays(-30), Today, outcomeID, "") And PatientStageInsert(id, stageID, Today, Today, outcomeID, ""))
        Dim shown As New List(Of Long)

        OnPatientEdit(id,
            Sub(f)
                ' The click lands under the last stage, then the stage dialog is closed unsaved.
                Dim grid As DataGridView = f.dgStage
                MouseClick(grid, 2, "StageDescription")
                Ui.OnDialog(Of frmPatientStage)(Sub(s) s.btnExit.PerformClick())
                ' The click on Update Stage opens the stage dialog that the handler above closes
                ' unsaved, and the grid reloads afterwards.
                f.btnUpdateStage.PerformClick()
                For Each row As DataGridViewRow In grid.Rows
                    ' The add-row has no bound item, so it is skipped.
                    If Not row.IsNewRow Then shown.Add(CLng(CType(row.DataBoundItem, DataRowView)("PatientStageID")))
                Next
            End Sub)

        ' Sorting makes the comparison independent of the grid's display order.
        shown.Sort()
        Assert.Equal(Ids(PatientStageGetDatasetByPatientID(id)), shown)
    End Sub

    <Fact>
    Public Sub Rule_StageDialog_StaysOpenWithWhatWasTyped_AfterItsRequiredMessage()
        Dim stage As String = U("Stage"), seen As New List(Of String), kept As String = Nothing
        Assert.True(StageInsert(stage, True))
        ' The dialog is shown directly below and not from an edit form, so the patient ID is set
        ' in the global first.
        gPatientID = NewPatient()
        Ui.OnDialog(Of frmPatientStage)(
            Sub(s)
                s.cmbStage.Text = stage
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ' Only the stage is chosen, so Save is expected to show the required message.
                s.btnSaveExit.PerformClick()
                ' Answered once the dialog has gone on with its own loop, if it is still open.
                Ui.OnDialog(Of frmPatientStage)(
                    Sub(again)
                        kept = again.cmbStage.Text
                        again.btnExit.PerformClick()
                    End Sub)
            End Sub)
        ' Using disposes the dialog once ShowDialog returns.
        Using dialog As New frmPatientStage
            dialog.ShowDialog()
        End Using
        Ui.StopWaiting()

        Assert.Equal({"Stage and Outcome are required fields."}, seen)
        ' kept holds what the still-open dialog showed after the message, so the typed stage
        ' survived.
        Assert.Equal(stage, kept)
    End Sub

    <Fact>
    Public Sub Rule_RemovingTheNewestStage_MakesTheOneBeforeItCurrent()
        Dim id As Long = NewPatient(), newer As String = U("Stage"), older As String = U("Stage"), outcome As String = U("Outcome")
        Assert.True(StageInsert(newer, True) And StageInsert(older, True) And OutcomeInsert(outcome, True))
        Dim outcomeID As Long = CLng(One(OutcomeGetDatasetByOutcomeName(outcome))(0))
        ' newer is made current before the form opens, so removing it needs something to replace
        ' it.
        Assert.True(PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(older))(0)), Today.AddDays(-30), Today, outcomeID, "") And
            PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(newer))(0)), Today, Today, outcomeID, "") And
            PatientCurrentStageUpdate(id, newer, outcome))
        Dim shown As String = Nothing

        OnPatientEdit(id,
            Sub(f)
                ' The newest stage's row is selected before Remove.
                ClickRow(f.dgStage, newer, 5)
                f.btnRemove.PerformClick()
                ' The label is read right after Remove, before the form closes.
                shown = f.lblCurrentStage.Text
            End Sub)

        Assert.Equal(older, shown)
        Assert.Equal(older, One(PatientGetDatasetByPatientID(id))("PatientCurrentStage"))
    End Sub

    <Fact>
    Public Sub Rule_RemovingTheOnlyStageAddedInTheOpenForm_LeavesNoCurrentStage()
        Dim id As Long = NewPatient(), stage As String = U("Stage"), outcome As String = U("Outcome")
        Assert.True(StageInsert(stage, True) And OutcomeInsert(outcome, True))
        Dim shown As String() = Nothing

        OnPatientEdit(id,
            Sub(f)
                Ui.OnDialog(Of frmPatientStage)(
                    Sub(s)
                        s.cmbStage.Text = stage
                        s.cmbOutcome.Text = outcome
                        s.btnSaveExit.PerformClick()
                    End Sub)
                f.btnUpdateStage.PerformClick()
                ClickRow(f.dgStage, stage, 5)
                f.btnRemove.PerformClick()
                ' Both labels are read after the only stage is removed, and the database row is
                ' checked for the same blanks below.
                shown = {f.lblCurrentStage.Text, f.lblCurrentStageOutcome.Text}
            End Sub)

        Assert.Equal({"", ""}, shown)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        Assert.Equal({"", ""}, {CStr(row("PatientCurrentStage")), CStr(row("PatientCurrentStageOutcome"))})
    End Sub

    <Fact>
    Public Sub Rule_NewestStageWithNoOutcomeOnRecord_IsMadeCurrentWithABlankOutcome()
        Dim id As Long = NewPatient(), newest As String = U("Stage"), older As String = U("Stage"), outcome As String = U("Outcome")
        Assert.True(StageInsert(newest, True) And StageInsert(older, True) And OutcomeInsert(outcome, True))
        ' The newest stage is stored with outcome ID 0, so it has no outcome on record, while the
        ' older one has a real outcome.
        Assert.True(PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(older))(0)), Today.AddDays(-30), Today, CLng(One(OutcomeGetDatasetByOutcomeName(outcome))(0)), "") And
            PatientStageInsert(id, CLng(One(StageGetDatasetByStageDescription(newest))(0)), Today, Today, 0, ""))
        Dim seen As New List(Of String)

        OnPatientEdit(id,
            Sub(f)
                ' Any message box during the update would be captured in seen, which must stay
                ' empty.
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                Ui.OnDialog(Of frmPatientStage)(Sub(s) s.btnExit.PerformClick())
                f.btnUpdateStage.PerformClick()
                Ui.StopWaiting()
            End Sub)

        Assert.Empty(seen)
        Dim row As DataRow = One(PatientGetDatasetByPatientID(id))
        ' The newest stage becomes current and its outcome is saved blank.
        Assert.Equal({newest, ""}, {CStr(row("PatientCurrentStage")), CStr(row("PatientCurrentStageOutcome"))})
    End Sub

    <Fact>
    Public Sub TrialVisits_TheAddRowInsertsAVisit_ThatAnEditThenUpdates_AndTheSummaryIsSaved()
        Dim site As String = NewSite(), id As Long = NewPatient(site), machine As Long = NewMachine(), humidifier As String = U("Hum")
        Dim machineName As String = CStr(One(MachineGetDatasetByMachineID(machine))("MachineName"))
        Assert.True(HumidifierInsert(humidifier, True))
        Dim humidifierID As Long = CLng(One(HumidifierGetDatasetByHumidifierName(humidifier))(0))
        ' One visit is stored with the machine and humidifier, so grid row 0 has IDs to show as
        ' names.
        Assert.True(PatientTherapyInfoInsert(id, Today, 5, 6, "120/80", 9, 80, False, "", "", "", "10", "Full face", "Strap", machine, "SN1", Today, humidifierID, 75D, "", "Dr"))
        Assert.True(PatientTherapyInfoSymptomsUpdate(id, "snores", machineName, "SN1", "Full face", "Strap", "ok"))
        Dim summary As String() = Nothing, names As Object() = Nothing, refused As New List(Of String), addedID As Object = Nothing

        OnTrial(id,
            Sub(t)
                ' The summary fields are read as loaded, before the mask is changed and saved.
                summary = {t.txtSymptoms.Text, t.cmbMachine.Text, t.txtMachineSerialNo.Text, t.txtMaskIssued.Text, t.txtChinstrap.Text, t.txtGeneralComment.Text}
                t.txtMaskIssued.Text = "Nasal"
                t.btnSave.PerformClick()
                Dim grid As DataGridView = t.dg
                ' FormattedValue shows the machine and humidifier names for the stored IDs.
                names = {grid.Rows(0).Cells("MachineID").FormattedValue, grid.Rows(0).Cells("HumidifierID").FormattedValue}
                ' A visit typed into the add-row is committed by moving to the first row,
                ' which is refused until it has a machine and a humidifier.
                grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells("PatientTherapyMask")
                ' DoEvents lets the grid's queued messages run before the value is typed into the
                ' add-row.
                Application.DoEvents()
                grid.CurrentCell.Value = "Pillows"
                Ui.OnMessageBox("OK", AddressOf refused.Add)
                grid.CurrentCell = grid.Rows(0).Cells("PatientTherapyMask")
                ' The refused move leaves the new row current, so the machine is set on the visit
                ' still being typed.
                grid.CurrentRow.Cells("MachineID").Value = machine
                Ui.OnMessageBox("OK", AddressOf refused.Add)
                grid.CurrentCell = grid.Rows(0).Cells("PatientTherapyMask")
                grid.CurrentRow.Cells("HumidifierID").Value = humidifierID
                ' This third move succeeds once both required IDs are set, which commits the
                ' insert.
                grid.CurrentCell = grid.Rows(0).Cells("PatientTherapyMask")
                Application.DoEvents()
                ' The new visit, edited and committed again.
                addedID = CType(grid.Rows(1).DataBoundItem, DataRowView)("PatientTherapyInfoID")
                grid.CurrentCell = grid.Rows(1).Cells("PatientTherapyMask")
                grid.CurrentCell.Value = "Pillows 2"
                ' Leaving row 1 commits the edit to the visit already stored.
                grid.CurrentCell = grid.Rows(0).Cells("PatientTherapyMask")
                Application.DoEvents()
            End Sub)

        Assert.Equal({"snores", machineName, "SN1", "Full face", "Strap", "ok"}, summary)
        Assert.Equal("Nasal", One(PatientGetDatasetByPatientID(id))("PatientTherapyInfoMaskIssued"))
        Assert.Equal(New Object() {machineName, humidifier}, names)
        Assert.Equal({"Machine is a required field.", "Humidifier is a required field."}, refused)
        Dim visits As DataRowCollection = PatientTherapyInfoGetDatasetByPatientID(id).Tables(0).Rows
        ' Two visits only: the original and the added one, with no duplicate from the second
        ' commit.
        Assert.Equal(2, visits.Count)
        Assert.Equal(New Object() {addedID, "Pillows 2", machine, humidifierID}, {visits(1)("PatientTherapyInfoID"), visits(1)("PatientTherapyMask"), visits(1)("MachineID"), visits(1)("HumidifierID")})
    End Sub

    <Fact>
    Public Sub Rule_TrialSummary_LoadsEveryStoredField_WhenOneOfThemIsEmptyOnRecord()
        Dim id As Long = NewPatient()
        Assert.True(PatientTherapyInfoSymptomsUpdate(id, "snores", "", "SN1", "Full face", "Strap", "ok"))
        ' The symptoms column is nulled directly in SQL, so the trial form loads a record with an
        ' empty field.
        Sql("UPDATE ptPatient SET PatientTherapyInfoSymptoms = NULL WHERE PatientID = @p0", id)
        Dim seen As New List(Of String), summary As String() = Nothing

        Ui.OnMessageBox("OK", AddressOf seen.Add)
        ' Any message while loading would land in seen.
        OnTrial(id, Sub(t) summary = {t.txtSymptoms.Text, t.txtMachineSerialNo.Text, t.txtMaskIssued.Text, t.txtChinstrap.Text, t.txtGeneralComment.Text})
        Ui.StopWaiting()

        Assert.Empty(seen)
        ' The null symptoms show as an empty string, and the other fields still load.
        Assert.Equal({"", "SN1", "Full face", "Strap", "ok"}, summary)
    End Sub

    <Fact>
    Public Sub Rule_TrialVisits_AnExistingVisitEditedInItsCell_IsStoredWhenTheUserLeavesTheRow()
        Dim id As Long = NewPatient(), machine As Long = NewMachine()
        ' Two stored visits give the grid two data rows above the add-row.
        Assert.True(Visit(id, machine, Today) And Visit(id, machine, Today))
        Dim visits As DataRowCollection = Nothing

        OnTrial(id,
            Sub(t)
                ' Typed into the second visit's cell as a user does, then the user moves to the add-row.
                Dim grid As DataGridView = t.dg
                grid.CurrentCell = grid.Rows(1).Cells("PatientTherapyMask")
                ' BeginEdit with EditingControl.Text types into the editor, so the value is only
                ' in the cell's editor until the user leaves the row.
                grid.BeginEdit(True)
                grid.EditingControl.Text = "Nasal pillows"
                grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells("PatientTherapyMask")
                Application.DoEvents()
                ' The rows are reread while the form is still open, so the edit was stored on
                ' leaving the row and not on closing.
                visits = PatientTherapyInfoGetDatasetByPatientID(id).Tables(0).Rows
            End Sub)

        Assert.Equal(New Object() {"Full face", "Nasal pillows"}, {visits(0)("PatientTherapyMask"), visits(1)("PatientTherapyMask")})
    End Sub

    <Fact>
    Public Sub Rule_TrialVisits_AVisitTypedCellByCellInTheAddRow_IsListedAsStoredAfterTheReload_AndAnUntouchedAddRowAddsNothing()
        Dim id As Long = NewPatient(), machine As Long = NewMachine(), humidifier As String = U("Hum")
        ' Two stored visits plus the one typed here make three data rows.
        Assert.True(HumidifierInsert(humidifier, True) And Visit(id, machine, Today) And Visit(id, machine, Today))
        Dim humidifierID As Long = CLng(One(HumidifierGetDatasetByHumidifierName(humidifier))(0))
        Dim seen As New List(Of String), listed As New List(Of Object()), blank As Boolean, untouched As Integer

        OnTrial(id,
            Sub(t)
                Dim grid As DataGridView = t.dg
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ' Typed a cell at a time with the mouse, then committed by a click on the visit above.
                MouseClick(grid, grid.NewRowIndex, "PatientTherapyMask")
                grid.BeginEdit(True)
                grid.EditingControl.Text = "Pillows"
                MouseClick(grid, grid.CurrentCell.RowIndex, "PatientTherapyChinstrap")
                grid.BeginEdit(True)
                grid.EditingControl.Text = "Strap"
                MouseClick(grid, grid.CurrentCell.RowIndex, "MachineID")
                ' The machine and humidifier are set on the current row, the add-row still being
                ' typed.
                grid.CurrentRow.Cells("MachineID").Value = machine
                grid.CurrentRow.Cells("HumidifierID").Value = humidifierID
                ' Clicking the visit above commits the typed row.
                MouseClick(grid, 0, "PatientTherapyMask")
                Application.DoEvents()
                For Each row As DataGridViewRow In grid.Rows
                    If row.IsNewRow Then
                        ' blank is true only when the add-row is last and its mask is empty, so
                        ' nothing typed is left behind in it.
                        blank = row.Index = grid.Rows.Count - 1 AndAlso row.Cells("PatientTherapyMask").Value Is Nothing
                    Else
                        Dim item As DataRowView = CType(row.DataBoundItem, DataRowView)
                        ' Each grid row's ID, mask and chinstrap are collected and compared with
                        ' the database below.
                        listed.Add({item("PatientTherapyInfoID"), item("PatientTherapyMask"), item("PatientTherapyChinstrap")})
                    End If
                Next
                ' The add-row clicked and left untouched.
                MouseClick(grid, grid.NewRowIndex, "PatientTherapyMask")
                MouseClick(grid, 0, "PatientTherapyMask")
                ' Four rows: the two stored visits, the one just added and the add-row, so the
                ' untouched add-row inserted nothing.
                untouched = grid.Rows.Count
                Ui.StopWaiting()
            End Sub)

        Assert.Empty(seen)
        Dim stored = From r As DataRow In PatientTherapyInfoGetDatasetByPatientID(id).Tables(0).Rows
                     Select New Object() {r("PatientTherapyInfoID"), r("PatientTherapyMask"), r("PatientTherapyChinstrap")}
        Assert.Equal(stored.ToList(), listed)
        ' The last listed row is the typed visit with the values that were entered.
        Assert.Equal({"Pillows", "Strap"}, listed.Last().Skip(1))
        Assert.True(blank)
        Assert.Equal(4, untouched)
    End Sub

    <Fact>
    Public Sub ScoreHistories_ListThePatientsEntries_AndRemoveDeletesTheSelectedOne()
        Dim id As Long = NewPatient()
        ' inserts, lists and forms are parallel arrays; index i picks the score type in each one.
        Dim inserts() As Func(Of Long, Decimal, DateTime, Boolean) = {AddressOf PatientBMIInsert, AddressOf PatientAHIInsert, AddressOf PatientESSInsert, AddressOf PatientBerlinPosInsert}
        Dim lists() As Func(Of Long, DataSet) = {AddressOf PatientBMIGetDataset, AddressOf PatientAHIGetDataset, AddressOf PatientESSGetDataset, AddressOf PatientBerlinPosGetDataset}
        Dim forms() As Form = {New frmPatientBMI, New frmPatientAHI, New frmPatientESS, New frmPatientBerlinPos}
        Dim listed As New List(Of Integer)
        gPatientID = id

        For i As Integer = 0 To forms.Length - 1
            ' Two entries per score, valued 1 and 2 and dated a month apart.
            Assert.True(inserts(i)(id, 1D, #1/1/2020#) And inserts(i)(id, 2D, #2/1/2020#))
            Ui.OnDialog(Of Form)(
                Sub(f)
                    ' frmPatientBMI holds dgBMI, frmPatientAHI dgAHI, and so on.
                    Dim grid As DataGridView = CType(f.Controls.Find("dg" & f.Name.Substring("frmPatient".Length), True).Single(), DataGridView)
                    listed.Add(CType(grid, Infragistics.Win.UltraWinGrid.UltraGrid).Rows.Count)
                    ' The entry dated 1/1/2020 is selected, so Remove deletes the older one.
                    ClickRow(grid, Convert.ToString(#1/1/2020#), 3)
                    CType(f.Controls.Find("btnRemove", True).Single(), Button).PerformClick()
                    ' Closing the form ends the ShowDialog below.
                    f.Close()
                End Sub)
            forms(i).ShowDialog()
            forms(i).Dispose()
        Next

        Assert.Equal({2, 2, 2, 2}, listed)
        For Each list As Func(Of Long, DataSet) In lists
            ' The remaining entry's date is 2/1/2020, so only the selected entry was removed.
            Assert.Equal(#2/1/2020#, One(list(id))(3))
        Next
    End Sub

    ''' <summary>Opens the patient from the Patient page's Update, runs work on the edit form and
    ''' leaves it by Exit.</summary>
    Private Shared Sub OnPatientEdit(ByVal id As Long, ByVal work As Action(Of frmPatientEdit))
        OnPage(Of frmPatientsView)("Patient",
            Sub(page)
                ' The page search lists the patient by first name, then the matching row is
                ' selected for Update.
                ClickRow(page.dg, Search(page, id))
                Ui.OnDialog(Of frmPatientEdit)(
                    Sub(f)
                        work(f)
                        ' Exit is pressed after work, so every caller's edit form closes the same
                        ' way.
                        f.btnExit.PerformClick()
                    End Sub)
                ' Update opens the edit form that the handler above answers.
                ClickItem(page, "Update")
            End Sub)
    End Sub

    ''' <summary>Opens the patient's CPAP trial form from the edit form, runs work on it and closes it.</summary>
    Private Shared Sub OnTrial(ByVal id As Long, ByVal work As Action(Of frmCPAPTrial))
        OnPatientEdit(id,
            Sub(f)
                Ui.OnDialog(Of frmCPAPTrial)(
                    Sub(t)
                        work(t)
                        ' Close returns control to the edit form, which the enclosing
                        ' OnPatientEdit then leaves by Exit.
                        t.Close()
                    End Sub)
                ' The trial handler is registered before the Trial button opens the form.
                f.btnTrial.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Lists the patient on the page by first name; returns the name.</summary>
    Private Shared Function Search(ByVal page As frmPatientsView, ByVal id As Long) As String
        page.txtFirstName.Text = CStr(One(PatientGetDatasetByPatientID(id))("PatientFirstName"))
        page.btnSearch.PerformClick()
        ' The name is returned from the text box, so callers get the value that was searched on.
        Return page.txtFirstName.Text
    End Function

    ''' <summary>The IDs of the patients the page lists.</summary>
    Private Shared Function ListedIDs(ByVal page As frmPatientsView) As List(Of Long)
        ' The IDs come from the DataSet behind the grid's DataView, the table that the last search
        ' loaded.
        Return Ids(CType(page.dg.DataSource, DataView).Table.DataSet)
    End Function

End Class
