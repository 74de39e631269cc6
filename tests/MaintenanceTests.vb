Imports System.IO

''' <summary>
''' The maintenance and defaults pages that frmMainMenu.ShowPage opens, their edit dialogs, and
''' attachments.
''' </summary>
Public Class MaintenanceTests

    ' Unique to this run, so the rows made here match no other test's rows.
    Private ReadOnly Tag As String = "mnt" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <Fact>
    Public Sub SitesStagesOutcomesMachinesHumidifiers_AddedOnTheirPages_AndEditedByDoubleClick()
        OnPage(Of frmSitesView)("Site",
            Sub(page)
                ' Each dialog's handler is set up before the click that opens it; this one types
                ' the new site's name and saves.
                Ui.OnDialog(Of frmSite)(Sub(f) SaveText(f.txtSite, Tag & "site", f.btnSaveExit))
                ClickItem(page, "Insert")
                ' The list has reloaded: the new site is there to double-click.
                Ui.OnDialog(Of frmSite)(Sub(f) SaveText(f.txtSite, f.txtSite.Text & "2", f.btnSaveExit))
                ' The second handler appends "2" to whatever name the dialog loaded, so a site
                ' stored as "site2" shows that double-clicking opened the right row.
                DoubleClickRow(page.dg, Tag & "site")
            End Sub)
        OnPage(Of frmStagesView)("Stage",
            Sub(page)
                Ui.OnDialog(Of frmStage)(Sub(f) SaveText(f.txtStage, Tag & "stage", f.btnSaveExit))
                ClickItem(page, "Insert")
            End Sub)
        OnPage(Of frmOutcomesView)("Outcome",
            Sub(page)
                Ui.OnDialog(Of frmOutcome)(Sub(f) SaveText(f.txtOutcome, Tag & "outcome", f.btnSaveExit))
                ClickItem(page, "Insert")
            End Sub)
        OnPage(Of frmMachinesView)("Machine",
            Sub(page)
                Ui.OnDialog(Of frmMachine)(Sub(f) SaveText(f.txtMachine, Tag & "machine", f.btnSaveExit))
                ClickItem(page, "Insert")
            End Sub)
        OnPage(Of frmHumidifiersView)("Humidifier",
            Sub(page)
                Ui.OnDialog(Of frmHumidifier)(Sub(f) SaveText(f.txtHumidifier, Tag & "humidifier", f.btnSaveExit))
                ClickItem(page, "Insert")
            End Sub)

        ' The edited site, and each of the other four inserts, must leave exactly one row under
        ' its name.
        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDatasetBySiteDescription(Tag & "site2")))
        Assert.Equal(1, Count(clsDatabaseFunctions.StageGetDatasetByStageDescription(Tag & "stage")))
        Assert.Equal(1, Count(clsDatabaseFunctions.OutcomeGetDatasetByOutcomeName(Tag & "outcome")))
        Assert.Equal(1, Count(clsDatabaseFunctions.MachineGetDatasetByMachineName(Tag & "machine")))
        Assert.Equal(1, Count(clsDatabaseFunctions.HumidifierGetDatasetByHumidifierName(Tag & "humidifier")))
    End Sub

    <Fact>
    Public Sub Privileges_AddedAndEditedOnThePage()
        Dim loaded As Object() = Nothing
        OnPage(Of frmPrivilegeView)("Privileges",
            Sub(page)
                Ui.OnDialog(Of frmPrivilegeEdit)(
                    Sub(f)
                        ' The level is typed before the description, because SaveText on the
                        ' description also presses Save & Exit.
                        f.txtLevel.Value = 7
                        SaveText(f.txtDescription, Tag & "priv", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "priv")
                Ui.OnDialog(Of frmPrivilegeEdit)(
                    Sub(f)
                        ' Both are read before they are changed, so they hold what the Update
                        ' dialog loaded.
                        loaded = {f.txtLevel.Value, f.txtDescription.Text}
                        f.txtLevel.Value = 8
                        SaveText(f.txtDescription, Tag & "priv2", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Dim row As DataRow = One(clsDatabaseFunctions.PrivilegeGetDataset(Tag & "priv2"))
        ' The level is expected as 7D because the level control's Value is a Decimal, and an
        ' Integer 7 would not equal it.
        Assert.Equal({7D, Tag & "priv"}, loaded)
        Assert.Equal(8, CInt(row("PrivilegeLevel")))
    End Sub

    <Fact>
    Public Sub Departments_AddedAndEditedOnThePage()
        Dim loaded As String() = Nothing
        OnPage(Of frmDepartmentView)("Departments",
            Sub(page)
                Ui.OnDialog(Of frmDepartmentEdit)(
                    Sub(f)
                        ' The code is typed first; SaveText then fills the name and saves.
                        f.txtDepartmentCode.Text = Tag & "c"
                        SaveText(f.txtDepartmentName, Tag & "dept", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "c")
                Ui.OnDialog(Of frmDepartmentEdit)(
                    Sub(f)
                        loaded = {f.txtDepartmentCode.Text, f.txtDepartmentName.Text}
                        SaveText(f.txtDepartmentName, Tag & "dept2", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal({Tag & "c", Tag & "dept"}, loaded)
        ' After the edit the department is found by its code and new name among active rows.
        Assert.Equal(1, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", Tag & "dept2", True)))
    End Sub

    <Fact>
    Public Sub AddressTypes_AddedShownAndRenamedOnThePage()
        Dim loaded As String = Nothing
        OnPage(Of frmAddressTypeView)("Address Type",
            Sub(page)
                Ui.OnDialog(Of frmAddressTypeEdit)(Sub(f) SaveText(f.txtAddressType, Tag & "addr", f.btnSaveExit))
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "addr")
                Ui.OnDialog(Of frmAddressTypeEdit)(
                    Sub(f)
                        loaded = f.txtAddressType.Text
                        SaveText(f.txtAddressType, Tag & "addr2", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal(Tag & "addr", loaded)
        ' The renamed type is listed as active.
        Assert.Equal(1, Count(clsDatabaseFunctions.AddressTypeGetDataset(Tag & "addr2", True)))
    End Sub

    <Fact>
    Public Sub Defaults_AddedAndEditedOnThePage()
        Dim loaded As String() = Nothing
        OnPage(Of frmDefaultView)("Defaults",
            Sub(page)
                Ui.OnDialog(Of frmDefaultEdit)(
                    Sub(f)
                        ' The key is typed first; SaveText then fills the value and saves.
                        f.txtKey.Text = Tag & "key"
                        SaveText(f.txtValue, "first", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "key")
                Ui.OnDialog(Of frmDefaultEdit)(
                    Sub(f)
                        loaded = {f.txtKey.Text, f.txtValue.Text}
                        SaveText(f.txtValue, "second", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal({Tag & "key", "first"}, loaded)
        ' Only the value changed, so the row is still found under the same key.
        Assert.Equal("second", CStr(One(clsDatabaseFunctions.DefaultGetDataset(Tag & "key"))("DefaultValue")))
    End Sub

    <Fact>
    Public Sub Rule_DefaultsSearch_ListsTheKeysThatStartWithTheTextTyped()
        Dim listed As New List(Of Integer)
        ' Both keys begin with Tag, so the search must go by the whole typed text, not only the
        ' shared prefix.
        clsDatabaseFunctions.DefaultInsert(Tag & "find", "1")
        clsDatabaseFunctions.DefaultInsert(Tag & "other", "2")
        OnPage(Of frmDefaultView)("Defaults",
            Sub(page)
                For Each text As String In {Tag & "find", ""}
                    ' The search text is typed and Search is pressed; the grid's DataSet is
                    ' counted afterwards.
                    SaveText(page.txtDefault, text, page.btnSearch)
                    listed.Add(Count(CType(page.dg.DataSource, DataSet)))
                Next
            End Sub)

        ' "find" lists one row, and blank text lists as many rows as DefaultGetDataset("")
        ' returns.
        Assert.Equal({1, Count(clsDatabaseFunctions.DefaultGetDataset(""))}, listed)
    End Sub

    <Fact>
    Public Sub Attachments_AddedWithANewTypeFromThePage_AndUpdatedKeepingTheirStoredFile()
        Dim source As String = NewFile()
        Dim typeListed As Boolean
        Dim loaded As String() = Nothing
        ' The program starts with no contact chosen; the Attachment Type page leaves the last type
        ' it updated in gAttachmentTypeID.
        gContactID = 0
        ' Foreign ID 0 is the ID this test's attachment is saved and listed under.
        gAttachmentForeignID = 0
        clsDatabaseFunctions.AttachmentTypeInsert(Tag & "old")
        Dim oldType As Integer = CInt(One(clsDatabaseFunctions.AttachmentTypeGetDataset(Tag & "old", True))("AttachmentTypeID"))
        ' The old type is made and set as the leftover type, so the test can show that saving the
        ' attachment leaves that type untouched.
        gAttachmentTypeID = oldType
        OnPage(Of frmAttachmentView)("Attachment",
            Sub(page)
                Ui.OnDialog(Of frmAttachmentEdit)(
                    Sub(f)
                        ' The type dialog is opened from inside the attachment dialog; its handler
                        ' is set up before its button is clicked.
                        Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(t) SaveText(t.txtAttachmentType, Tag & "type", t.btnSaveExit))
                        f.btnAttachmentType.PerformClick()
                        ' The new type must already be in the type list when control returns to
                        ' the attachment dialog.
                        typeListed = f.cmdType.Items.Contains(Tag & "type")
                        f.cmdType.Text = Tag & "type"
                        ' The source path is typed as the file name, and the attachment is saved
                        ' under the new type.
                        SaveText(f.txtFileName, source, f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ' Listed among the attachments of foreign ID 0, it is picked for Update, and only
                ' its type is changed.
                ClickRow(page.dg, Path.GetFileName(source), 2)
                Ui.OnDialog(Of frmAttachmentEdit)(
                    Sub(f)
                        ' The file name and type are read as loaded, before the type is changed
                        ' back to the old one.
                        loaded = {f.txtFileName.Text, f.cmdType.Text}
                        f.cmdType.Text = Tag & "old"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        ' Stored picks contact 0's row whose stored file name ends with the source file's name.
        Dim row As DataRow = Stored(0, source)
        Assert.True(typeListed)
        ' The old type is still listed once and still active.
        Assert.Equal(1, Count(clsDatabaseFunctions.AttachmentTypeGetDataset(Tag & "old", True)))
        ' The edit dialog showed the stored file name, not the source path, and the type chosen on
        ' insert.
        Assert.Equal({CStr(row("AttachmentFileName")), Tag & "type"}, loaded)
        ' The Update, which changed only the type, saved the old type.
        Assert.Equal(oldType, CInt(row("AttachmentTypeID")))
        Assert.True(File.Exists(CStr(row("AttachmentFileName"))))
        ' The stored copy is removed after the assertions so each run leaves no file behind.
        File.Delete(CStr(row("AttachmentFileName")))
    End Sub

    <Fact>
    Public Sub Rule_UpdateOnAFreshlyLoadedPage_OpensItsFirstRow()
        Assert.True(clsDatabaseFunctions.StageInsert(Tag & "stage", True))
        Dim first As Object = Nothing, loaded As String = Nothing
        OnPage(Of frmStagesView)("Stage",
            Sub(page)
                ' The first grid row's description is read before any row is clicked.
                first = CType(CType(page.dg, DataGridView).Rows(0).DataBoundItem, DataRowView)("StageDescription")
                Ui.OnDialog(Of frmStage)(
                    Sub(f)
                        loaded = f.txtStage.Text
                        ' Exit closes the dialog without saving anything.
                        f.btnExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        ' Update with no row clicked opened the dialog on the grid's first row.
        Assert.Equal(first, loaded)
    End Sub

    <Fact>
    Public Sub Rule_SiteNames_AreRefusedOnInsertAndOnUpdate_WhenAnotherSiteHasThem()
        Dim seen As New List(Of String)
        ' Sites a and b are stored before the page opens, so the page lists both.
        clsDatabaseFunctions.SiteInsert(Tag & "a", True)
        clsDatabaseFunctions.SiteInsert(Tag & "b", True)
        OnPage(Of frmSitesView)("Site",
            Sub(page)
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        ' The refusal message is answered with OK and recorded; Exit then closes
                        ' the dialog that stayed open.
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        SaveText(f.txtSite, Tag & "a", f.btnSaveExit)
                        f.btnExit.PerformClick()
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "b")
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        ' Here b's dialog is given a's name, which must be refused as well.
                        SaveText(f.txtSite, Tag & "a", f.btnSaveExit)
                        f.btnExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
                ' Saved under its own unchanged name, a site is not taken for a duplicate.
                ClickRow(page.dg, Tag & "b")
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        ' Only the active box changes, so the name is saved unchanged.
                        f.chkActive.Checked = False
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        ' Exactly two refusals are expected: one for the insert and one for the rename to a's
        ' name.
        Assert.Equal({"Please enter a different site name.", "Please enter a different site name."}, seen)
        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDatasetBySiteDescription(Tag & "a")))
        ' b is no longer listed as active but is listed as inactive, so its save under its own
        ' name went through.
        Assert.Equal(0, Count(clsDatabaseFunctions.SiteGetDataset(Tag & "b", True)))
        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDataset(Tag & "b", False)))
    End Sub

    <Fact>
    Public Sub Rule_LookupDialogs_StayOpenWithTheNameTyped_AfterARefusal_AndSaveItOnceCorrected()
        Dim kept As New List(Of String), seen As New List(Of String)
        ' One "dup" row per lookup type is stored first, so each Insert dialog has a name to
        ' collide with.
        Assert.True(clsDatabaseFunctions.SiteInsert(Tag & "dup", True) And clsDatabaseFunctions.StageInsert(Tag & "dup", True) And
            clsDatabaseFunctions.OutcomeInsert(Tag & "dup", True) And clsDatabaseFunctions.MachineInsert(Tag & "dup", True) And
            clsDatabaseFunctions.HumidifierInsert(Tag & "dup", True))
        RefusedThenSaved(Of frmSitesView, frmSite)("Site", "txtSite", seen, kept)
        RefusedThenSaved(Of frmStagesView, frmStage)("Stage", "txtStage", seen, kept)
        RefusedThenSaved(Of frmOutcomesView, frmOutcome)("Outcome", "txtOutcome", seen, kept)
        RefusedThenSaved(Of frmMachinesView, frmMachine)("Machine", "txtMachine", seen, kept)
        RefusedThenSaved(Of frmHumidifiersView, frmHumidifier)("Humidifier", "txtHumidifier", seen, kept)

        Assert.Equal({"Please enter a different site name.", "Please enter a different stage name.", "Please enter a different outcome name.",
            "Please enter a different machine name.", "Please enter a different humidifier name."}, seen)
        ' Each dialog still held "dup" after its refusal.
        Assert.Equal(Enumerable.Repeat(Tag & "dup", 5), kept)
        ' Each lookup type ends with exactly one row under the corrected name.
        Assert.Equal({1, 1, 1, 1, 1}, {Count(clsDatabaseFunctions.SiteGetDatasetBySiteDescription(Tag & "fixed")),
            Count(clsDatabaseFunctions.StageGetDatasetByStageDescription(Tag & "fixed")), Count(clsDatabaseFunctions.OutcomeGetDatasetByOutcomeName(Tag & "fixed")),
            Count(clsDatabaseFunctions.MachineGetDatasetByMachineName(Tag & "fixed")), Count(clsDatabaseFunctions.HumidifierGetDatasetByHumidifierName(Tag & "fixed"))})
    End Sub

    ''' <summary>On the page's Insert dialog, saves the name another row has; if the dialog is still
    ''' open after the message, notes the name it holds and saves a corrected one.</summary>
    Private Sub RefusedThenSaved(Of TPage As Form, TDialog As Form)(ByVal key As String, ByVal box As String, ByVal seen As List(Of String), ByVal kept As List(Of String))
        ' Controls are found by name anywhere in the form; Single throws unless exactly one
        ' control matches.
        Dim find As Func(Of Form, String, Control) = Function(f, name) f.Controls.Find(name, True).Single()
        OnPage(Of TPage)(key,
            Sub(page)
                Ui.OnDialog(Of TDialog)(
                    Sub(f)
                        ' The refusal message is answered with OK and its text recorded in seen.
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        SaveText(find(f, box), Tag & "dup", find(f, "btnSaveExit"))
                        ' This handler is set up inside the first one, after the refused save, and
                        ' it acts on the dialog still showing.
                        Ui.OnDialog(Of TDialog)(
                            Sub(again)
                                ' The name is recorded before it is replaced with the corrected
                                ' one.
                                kept.Add(find(again, box).Text)
                                SaveText(find(again, box), Tag & "fixed", find(again, "btnSaveExit"))
                            End Sub)
                    End Sub)
                ClickItem(page, "Insert")
                Ui.StopWaiting()
            End Sub)
    End Sub

    <Fact>
    Public Sub Rule_UpdateAndDelete_WithNoActiveRow_OpenNothing_AndTheLookupPagesSayThereIsNoRecord()
        Dim seen As New List(Of String)
        ' One row of each kind is stored so that every page's grid has at least one row to show.
        Assert.True(clsDatabaseFunctions.StageInsert(Tag & "s", True) And clsDatabaseFunctions.OutcomeInsert(Tag & "o", True) And
            clsDatabaseFunctions.MachineInsert(Tag & "m", True) And clsDatabaseFunctions.HumidifierInsert(Tag & "h", True) And
            clsDatabaseFunctions.AddressTypeInsert(Tag & "a", True) And clsDatabaseFunctions.AttachmentInsert(Tag & "f", 0, 0) And
            clsDatabaseFunctions.PrivilegeInsert(1, Tag & "p"))
        ' Foreign ID 0 matches the attachment inserted above, so it is listed on the Attachment
        ' page.
        gAttachmentForeignID = 0
        ' The lookup pages answer Update with a message; the others do nothing, for Delete too
        ' where the page shows it.
        For Each key As String In {"Stage", "Outcome", "Machine", "Humidifier", "Address Type", "Attachment", "Privileges"}
            OnPage(Of Form)(key,
                Sub(page)
                    Dim grid As DataGridView = page.Controls.Find("dg", True).OfType(Of DataGridView)().Single()
                    Assert.NotEqual(0, grid.Rows.Count)
                    ' Clearing the current cell leaves the grid with no active row.
                    grid.CurrentCell = Nothing
                    Ui.OnMessageBox("OK", AddressOf seen.Add)
                    ClickItem(page, "Update")
                    ' Delete is pressed only on the Attachment page.
                    If key = "Attachment" Then ClickItem(page, "Delete")
                    Ui.StopWaiting()
                End Sub)
        Next

        ' The four lookup pages each answer Update with "There is no record.", in key order; the
        ' only other message is the Attachment page's delete question.
        Assert.Equal(Enumerable.Repeat("There is no record.", 4).Concat({"Are you sure you want to delete Attachment?"}), seen)
    End Sub

    <Fact>
    Public Sub Rule_DeleteOfAnAttachmentAnotherUserRemoved_SaysItCannotBeCompleted()
        Dim seen As New List(Of String)
        ' Foreign ID 0 matches the attachment inserted next, so the page lists it.
        gAttachmentForeignID = 0
        Assert.True(clsDatabaseFunctions.AttachmentInsert(Tag & "gone", 0, 0))
        OnPage(Of frmAttachmentView)("Attachment",
            Sub(page)
                ClickRow(page.dg, Tag & "gone", 2)
                ' The row is removed straight from the table after the page has loaded it.
                Sql("DELETE FROM xAttachment WHERE AttachmentFileName = @p0", Tag & "gone")
                ' Two answers are queued, one for the delete confirmation and one for the error
                ' message that follows it.
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                Ui.OnMessageBox("OK", AddressOf seen.Add)
                ClickItem(page, "Delete")
                Ui.StopWaiting()
            End Sub)

        Assert.Equal(2, seen.Count)
        ' The second message is the failure, with text after the fixed prefix.
        Assert.StartsWith("Remove operation cannot be completed : ", seen(1))
    End Sub

    <Fact>
    Public Sub Rule_Delete_MakesTheDepartmentInactive()
        clsDatabaseFunctions.DepartmentInsert(Tag & "c", Tag & "gone", True)
        OnPage(Of frmDepartmentView)("Departments",
            Sub(page)
                ' The department is selected by its code.
                ClickRow(page.dg, Tag & "c")
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
            End Sub)

        ' After Delete the department is no longer listed as active but is still listed as
        ' inactive.
        Assert.Equal(0, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", "", True)))
        Assert.Equal(1, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", "", False)))
    End Sub

    <Fact>
    Public Sub Rule_AttachmentFile_IsCopiedIntoTheDocumentFolder_UnderTheContactsNumber()
        Dim source As String = NewFile()
        ' Random.Next excludes its upper bound, so the contact number has six digits, from 100000
        ' to 999998.
        Dim contact As Integer = New Random().Next(100000, 999999)
        Dim seen As New List(Of String), open As Boolean
        clsDatabaseFunctions.AttachmentTypeInsert(Tag & "t")
        ' gContactID is a global that decides the copy's folder; it is put back to 0 in Finally,
        ' even when the page fails.
        gContactID = contact
        Try
            OnPage(Of frmAttachmentView)("Attachment",
                Sub(page)
                    ' The same file twice: the second copy would overwrite the first, so it is refused.
                    For i As Integer = 1 To 2
                        Ui.OnDialog(Of frmAttachmentEdit)(
                            Sub(f)
                                f.cmdType.Text = Tag & "t"
                                Ui.OnMessageBox("OK", AddressOf seen.Add)
                                SaveText(f.txtFileName, source, f.btnSaveExit)
                                ' Read after the save: on the first pass the dialog has closed,
                                ' and on the second it has stayed open after the refusal, so Exit
                                ' closes it.
                                open = f.Visible
                                If open Then f.btnExit.PerformClick()
                            End Sub)
                        ClickItem(page, "Insert")
                        Ui.StopWaiting()
                    Next
                End Sub)
        Finally
            gContactID = 0
        End Try

        ' The document folder is the stored value of the "Document Path" default.
        Dim folder As String = CStr(One(clsDatabaseFunctions.DefaultGetDataset("Document Path"))("DefaultValue"))
        Dim copy As String = Path.Combine(folder, CStr(contact), Path.GetFileName(source))
        Assert.True(File.Exists(copy))
        Assert.Equal(File.ReadAllText(source), File.ReadAllText(copy))
        ' The stored name is the folder, the contact number and the file name, joined with
        ' backslashes.
        Assert.Equal(folder & "\" & contact & "\" & Path.GetFileName(source), CStr(Stored(contact, source)("AttachmentFileName")))
        Assert.Equal(1, Count(clsDatabaseFunctions.AttachmentGetDataset(contact)))
        ' One message only, from the refused second copy.
        Assert.Single(seen)
        ' open holds the second pass's value: the refused dialog stayed open.
        Assert.True(open)
        File.Delete(copy)
    End Sub

    ''' <summary>A new file to attach, with a name unique to this run.</summary>
    Private Function NewFile() As String
        ' The name begins with Tag followed by six hex characters from a new GUID, and the file is
        ' placed in the temp folder.
        Dim name As String = Path.Combine(Path.GetTempPath(), Tag & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt")
        ' This text is compared with the copy's text later.
        File.WriteAllText(name, "attached")
        Return name
    End Function

    ''' <summary>The attachment row of this contact stored for the file of that name.</summary>
    Private Shared Function Stored(ByVal contact As Integer, ByVal source As String) As DataRow
        ' The row is matched on the end of its stored name, because the stored name has a folder
        ' in front of the file name; Single throws unless exactly one row matches.
        Return clsDatabaseFunctions.AttachmentGetDataset(contact).Tables(0).Rows.Cast(Of DataRow)() _
            .Single(Function(r) CStr(r("AttachmentFileName")).EndsWith(Path.GetFileName(source)))
    End Function

End Class
