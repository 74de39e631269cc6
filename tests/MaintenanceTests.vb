Imports System.IO

''' <summary>
''' The maintenance and defaults pages that frmMainMenu.ShowPage opens, their edit dialogs, and
''' attachments (issue 6).
''' </summary>
Public Class MaintenanceTests

    ' Unique to this run, so the rows made here match no other test's rows.
    Private ReadOnly Tag As String = "mnt" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <Fact>
    Public Sub Job1_SitesStagesOutcomesMachinesHumidifiers_AddedOnTheirPages_AndEditedByDoubleClick()
        OnPage(Of frmSitesView)("Site",
            Sub(page)
                Ui.OnDialog(Of frmSite)(Sub(f) SaveText(f.txtSite, Tag & "site", f.btnSaveExit))
                ClickItem(page, "Insert")
                ' The list has reloaded: the new site is there to double-click.
                Ui.OnDialog(Of frmSite)(Sub(f) SaveText(f.txtSite, f.txtSite.Text & "2", f.btnSaveExit))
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

        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDatasetBySiteDescription(Tag & "site2")))
        Assert.Equal(1, Count(clsDatabaseFunctions.StageGetDatasetByStageDescription(Tag & "stage")))
        Assert.Equal(1, Count(clsDatabaseFunctions.OutcomeGetDatasetByOutcomeName(Tag & "outcome")))
        Assert.Equal(1, Count(clsDatabaseFunctions.MachineGetDatasetByMachineName(Tag & "machine")))
        Assert.Equal(1, Count(clsDatabaseFunctions.HumidifierGetDatasetByHumidifierName(Tag & "humidifier")))
    End Sub

    <Fact>
    Public Sub Job2_Privileges_AddedAndEditedOnThePage()
        Dim loaded As Object() = Nothing
        OnPage(Of frmPrivilegeView)("Privileges",
            Sub(page)
                Ui.OnDialog(Of frmPrivilegeEdit)(
                    Sub(f)
                        f.txtLevel.Value = 7
                        SaveText(f.txtDescription, Tag & "priv", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "priv")
                Ui.OnDialog(Of frmPrivilegeEdit)(
                    Sub(f)
                        loaded = {f.txtLevel.Value, f.txtDescription.Text}
                        f.txtLevel.Value = 8
                        SaveText(f.txtDescription, Tag & "priv2", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Dim row As DataRow = One(clsDatabaseFunctions.PrivilegeGetDataset(Tag & "priv2"))
        Assert.Equal({7D, Tag & "priv"}, loaded)
        Assert.Equal(8, CInt(row("PrivilegeLevel")))
    End Sub

    <Fact>
    Public Sub Job3_Departments_AddedAndEditedOnThePage()
        Dim loaded As String() = Nothing
        OnPage(Of frmDepartmentView)("Departments",
            Sub(page)
                Ui.OnDialog(Of frmDepartmentEdit)(
                    Sub(f)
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
        Assert.Equal(1, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", Tag & "dept2", True)))
    End Sub

    <Fact>
    Public Sub Job4_AddressTypes_AddedShownAndRenamedOnThePage()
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
        Assert.Equal(1, Count(clsDatabaseFunctions.AddressTypeGetDataset(Tag & "addr2", True)))
    End Sub

    <Fact>
    Public Sub Job5_Defaults_AddedAndEditedOnThePage()
        Dim loaded As String() = Nothing
        OnPage(Of frmDefaultView)("Defaults",
            Sub(page)
                Ui.OnDialog(Of frmDefaultEdit)(
                    Sub(f)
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
        Assert.Equal("second", CStr(One(clsDatabaseFunctions.DefaultGetDataset(Tag & "key"))("DefaultValue")))
    End Sub

    <Fact>
    Public Sub Rule_DefaultsSearch_ListsTheKeysThatStartWithTheTextTyped()
        Dim listed As New List(Of Integer)
        clsDatabaseFunctions.DefaultInsert(Tag & "find", "1")
        clsDatabaseFunctions.DefaultInsert(Tag & "other", "2")
        OnPage(Of frmDefaultView)("Defaults",
            Sub(page)
                For Each text As String In {Tag & "find", ""}
                    SaveText(page.txtDefault, text, page.btnSearch)
                    listed.Add(Count(CType(page.dg.DataSource, DataSet)))
                Next
            End Sub)

        Assert.Equal({1, Count(clsDatabaseFunctions.DefaultGetDataset(""))}, listed)
    End Sub

    <Fact>
    Public Sub Job6_Attachments_AddedWithANewTypeFromThePage_AndUpdatedKeepingTheirStoredFile()
        Dim source As String = NewFile()
        Dim typeListed As Boolean
        Dim loaded As String() = Nothing
        ' The program starts with no contact chosen; the Attachment Type page leaves the last type
        ' it updated in gAttachmentTypeID.
        gContactID = 0
        gAttachmentForiegnID = 0
        clsDatabaseFunctions.AttachmentTypeInsert(Tag & "old")
        Dim oldType As Integer = CInt(One(clsDatabaseFunctions.AttachmentTypeGetDataset(Tag & "old", True))("AttachmentTypeID"))
        gAttachmentTypeID = oldType
        OnPage(Of frmAttachmentView)("Attachment",
            Sub(page)
                Ui.OnDialog(Of frmAttachmentEdit)(
                    Sub(f)
                        Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(t) SaveText(t.txtAttachmentType, Tag & "type", t.btnSaveExit))
                        f.btnAttachmentType.PerformClick()
                        typeListed = f.cmdType.Items.Contains(Tag & "type")
                        f.cmdType.Text = Tag & "type"
                        SaveText(f.txtFileName, source, f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ' Listed among the attachments of foreign ID 0, it is picked for Update, and only
                ' its type is changed.
                ClickRow(page.dg, Path.GetFileName(source), 2)
                Ui.OnDialog(Of frmAttachmentEdit)(
                    Sub(f)
                        loaded = {f.txtFileName.Text, f.cmdType.Text}
                        f.cmdType.Text = Tag & "old"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Dim row As DataRow = Stored(0, source)
        Assert.True(typeListed)
        Assert.Equal(1, Count(clsDatabaseFunctions.AttachmentTypeGetDataset(Tag & "old", True)))
        Assert.Equal({CStr(row("AttachmentFileName")), Tag & "type"}, loaded)
        Assert.Equal(oldType, CInt(row("AttachmentTypeID")))
        Assert.True(File.Exists(CStr(row("AttachmentFileName"))))
        File.Delete(CStr(row("AttachmentFileName")))
    End Sub

    <Fact>
    Public Sub Rule_UpdateOnAFreshlyLoadedPage_OpensItsFirstRow()
        Assert.True(clsDatabaseFunctions.StageInsert(Tag & "stage", True))
        Dim first As Object = Nothing, loaded As String = Nothing
        OnPage(Of frmStagesView)("Stage",
            Sub(page)
                first = CType(CType(page.dg, DataGridView).Rows(0).DataBoundItem, DataRowView)("StageDescription")
                Ui.OnDialog(Of frmStage)(
                    Sub(f)
                        loaded = f.txtStage.Text
                        f.btnExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal(first, loaded)
    End Sub

    <Fact>
    Public Sub Rule_SiteNames_AreRefusedOnInsertAndOnUpdate_WhenAnotherSiteHasThem()
        Dim seen As New List(Of String)
        clsDatabaseFunctions.SiteInsert(Tag & "a", True)
        clsDatabaseFunctions.SiteInsert(Tag & "b", True)
        OnPage(Of frmSitesView)("Site",
            Sub(page)
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        SaveText(f.txtSite, Tag & "a", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ClickRow(page.dg, Tag & "b")
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        Ui.OnMessageBox("OK", AddressOf seen.Add)
                        SaveText(f.txtSite, Tag & "a", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
                ' Saved under its own unchanged name, a site is not taken for a duplicate.
                ClickRow(page.dg, Tag & "b")
                Ui.OnDialog(Of frmSite)(
                    Sub(f)
                        f.chkActive.Checked = False
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal({"Please enter a different site name.", "Please enter a different site name."}, seen)
        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDatasetBySiteDescription(Tag & "a")))
        Assert.Equal(0, Count(clsDatabaseFunctions.SiteGetDataset(Tag & "b", True)))
        Assert.Equal(1, Count(clsDatabaseFunctions.SiteGetDataset(Tag & "b", False)))
    End Sub

    <Fact>
    Public Sub Rule_Delete_MakesTheDepartmentInactive()
        clsDatabaseFunctions.DepartmentInsert(Tag & "c", Tag & "gone", True)
        OnPage(Of frmDepartmentView)("Departments",
            Sub(page)
                ClickRow(page.dg, Tag & "c")
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
            End Sub)

        Assert.Equal(0, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", "", True)))
        Assert.Equal(1, Count(clsDatabaseFunctions.DepartmentGetDataset(Tag & "c", "", False)))
    End Sub

    <Fact>
    Public Sub Rule_AttachmentFile_IsCopiedIntoTheDocumentFolder_UnderTheContactsNumber()
        Dim source As String = NewFile()
        Dim contact As Integer = New Random().Next(100000, 999999)
        gContactID = contact
        Try
            OnPage(Of frmAttachmentView)("Attachment",
                Sub(page)
                    Ui.OnDialog(Of frmAttachmentEdit)(Sub(f) SaveText(f.txtFileName, source, f.btnSaveExit))
                    ClickItem(page, "Insert")
                End Sub)
        Finally
            gContactID = 0
        End Try

        Dim folder As String = CStr(One(clsDatabaseFunctions.DefaultGetDataset("Document Path"))("DefaultValue"))
        Dim copy As String = Path.Combine(folder, CStr(contact), Path.GetFileName(source))
        Assert.True(File.Exists(copy))
        Assert.Equal(File.ReadAllText(source), File.ReadAllText(copy))
        Assert.Equal(folder & "\" & contact & "\" & Path.GetFileName(source), CStr(Stored(contact, source)("AttachmentFileName")))
        File.Delete(copy)
    End Sub

    ''' <summary>A new file to attach, with a name unique to this run.</summary>
    Private Function NewFile() As String
        Dim name As String = Path.Combine(Path.GetTempPath(), Tag & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt")
        File.WriteAllText(name, "attached")
        Return name
    End Function

    ''' <summary>The attachment row of this contact stored for the file of that name.</summary>
    Private Shared Function Stored(ByVal contact As Integer, ByVal source As String) As DataRow
        Return clsDatabaseFunctions.AttachmentGetDataset(contact).Tables(0).Rows.Cast(Of DataRow)() _
            .Single(Function(r) CStr(r("AttachmentFileName")).EndsWith(Path.GetFileName(source)))
    End Function

End Class
