Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports clsDatabaseFunctions

''' <summary>
''' The side menu's Users, Attachment Type, Company Type, Salutation and Configurations pages,
''' opened by frmMainMenu.ShowPage, and the dialogs their items open.
''' </summary>
Public Class AdministrationTests

    <Fact>
    Public Sub Users_AddedAndEditedOnThePage_CanSignIn()
        Dim name As String = U("User")
        Dim loadedPassword As String = Nothing
        OnPage(Of frmUsersView)("Users",
            Sub(page)
                Ui.OnDialog(Of frmUsersEdit)(
                    Sub(f)
                        f.txtUserName.Text = name
                        f.txtPassword.Text = "first"
                        f.cmbPrivilege.Text = "General User"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Insert")
                page.txtUserName.Text = name
                page.txtPrivilege.Text = "General"
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnDialog(Of frmUsersEdit)(
                    Sub(f)
                        loadedPassword = f.txtPassword.Text
                        f.txtPassword.Text = "second"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal("first", loadedPassword)
        Assert.Equal(1, Count(UsersGetDataset(name, "General User", True)))
        Assert.True(SignIn(name, "second"))
    End Sub

    <Fact>
    Public Sub AttachmentTypes_AddedRenamedAndDeletedOnThePage()
        Dim name As String = U("Type")
        Dim shownAfterDelete As Integer = -1
        OnPage(Of frmAttachmentTypeView)("Attachment Type",
            Sub(page)
                Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(f) SaveText(f.txtAttachmentType, name, f.btnSaveExit))
                ClickItem(page, "Insert")
                page.txtType.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(f) SaveText(f.txtAttachmentType, f.txtAttachmentType.Text & "2", f.btnSaveExit))
                ClickItem(page, "Update")
                ClickRow(page.dg, name & "2")
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
                shownAfterDelete = page.dg.Rows.Count
            End Sub)

        Assert.Equal(0, shownAfterDelete)
        Assert.Equal(1, Count(AttachmentTypeGetDataset(name & "2", False)))
    End Sub

    <Fact>
    Public Sub CompanyTypes_AddedShownAndRenamedOnThePage()
        Dim name As String = U("CompanyType")
        OnPage(Of frmCompanyTypeView)("Company Type",
            Sub(page)
                Ui.OnDialog(Of frmCompanyTypeEdit)(Sub(f) SaveText(f.txtCompanyType, name, f.btnSaveExit))
                ClickItem(page, "Insert")
                page.txtType.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnDialog(Of frmCompanyTypeEdit)(Sub(f) SaveText(f.txtCompanyType, f.txtCompanyType.Text & "2", f.btnSaveExit))
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal(1, Count(CompanyTypeGetDataset(name & "2", True)))
    End Sub

    <Fact>
    Public Sub Salutations_AddedAndRenamedOnThePage()
        Dim name As String = U("Salutation")
        OnPage(Of frmSalutationView)("Salutation",
            Sub(page)
                Ui.OnDialog(Of frmSalutationEdit)(Sub(f) SaveText(f.txtSalutation, name, f.btnSaveExit))
                ClickItem(page, "Insert")
                page.txtSalutation.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnDialog(Of frmSalutationEdit)(Sub(f) SaveText(f.txtSalutation, f.txtSalutation.Text & "2", f.btnSaveExit))
                ClickItem(page, "Update")
            End Sub)

        Assert.Equal(1, Count(SalutationGetDataset(name & "2")))
    End Sub

    <Fact>
    Public Sub Configurations_AddedOnThePage_AreFoundByKeyValueOrPC()
        Dim tag As String = U("Configuration")
        Dim found As New List(Of Integer)
        OnPage(Of frmConfigurationView)("Configurations",
            Sub(page)
                Ui.OnDialog(Of frmConfigurationEdit)(
                    Sub(f)
                        f.txtKey.Text = tag & "key"
                        f.txtValue.Text = tag & "value"
                        f.txtPC.Text = tag & "pc"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Insert")
                ' Each filter alone, holding only the tag, finds the one new row.
                For Each box As TextBox In {page.txtKey, page.txtValue, page.txtPC}
                    page.txtKey.Text = ""
                    page.txtValue.Text = ""
                    page.txtPC.Text = ""
                    box.Text = tag
                    page.btnSearch.PerformClick()
                    found.Add(page.dg.Rows.Count)
                Next
            End Sub)

        Assert.Equal({1, 1, 1}, found)
    End Sub

    <Fact>
    Public Sub Users_MadeInactiveOnThePage_CanNoLongerSignIn()
        Dim name As String = U("User")
        Dim signedInBefore As Boolean
        OnPage(Of frmUsersView)("Users",
            Sub(page)
                UsersInsert(name, "secret", True, CInt(One(PrivilegeGetDataset("Administrator"))("PrivilegeID")))
                signedInBefore = SignIn(name, "secret")
                page.txtUserName.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
            End Sub)

        Assert.True(signedInBefore)
        Assert.False(SignIn(name, "secret"))
    End Sub

    <Fact>
    Public Sub Configurations_UpdatedOnThePage_AreFoundUnderTheirKey()
        Dim key As String = U("Key")
        Dim loadedValue As String = Nothing
        ConfigurationInsert(key, "old", "pc1")
        OnPage(Of frmConfigurationView)("Configurations",
            Sub(page)
                page.txtKey.Text = key
                page.btnSearch.PerformClick()
                ClickRow(page.dg, key)
                Ui.OnDialog(Of frmConfigurationEdit)(
                    Sub(f)
                        loadedValue = f.txtValue.Text
                        f.txtValue.Text = "new"
                        f.txtPC.Text = "pc2"
                        f.btnSaveExit.PerformClick()
                    End Sub)
                ClickItem(page, "Update")
            End Sub)

        Dim found As DataSet = ConfigurationGetDataset(key, "", "")
        Assert.Equal("old", loadedValue)
        Assert.Equal(1, Count(found))
        Assert.Equal({"new", "pc2"}, {CStr(One(found)("ConfigurationValue")), CStr(One(found)("ConfigurationPC"))})
    End Sub

    ''' <summary>
    ''' Shows the main window, opens the page that ShowPage makes for key, runs work on it and
    ''' closes the window; a failure in work is thrown here.
    ''' </summary>
    Private Shared Sub OnPage(Of T As Form)(ByVal key As String, ByVal work As Action(Of T))
        Dim failure As ExceptionDispatchInfo = Nothing
        Ui.OnDialog(Of frmMainMenu)(
            Sub(menu)
                Try
                    menu.ShowPage(key)
                    work(menu.SplitContainer1.Panel2.Controls.OfType(Of T)().Single())
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    menu.Close()
                End Try
            End Sub)
        Using menu As New frmMainMenu
            menu.ShowDialog()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Clicks the page's explorer-bar item with this caption.</summary>
    Private Shared Sub ClickItem(ByVal page As Form, ByVal caption As String)
        Dim bar As Control = page.Controls.Find("UltraExplorerBar1", True).Single()
        bar.Controls.OfType(Of Button)().Single(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>Clicks the grid row whose first shown column holds text, making it the active row.</summary>
    Private Shared Sub ClickRow(ByVal grid As DataGridView, ByVal text As String)
        Dim row As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = text)
        grid.CurrentCell = row.Cells(1)
        Dim mouseDown As MethodInfo = GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        mouseDown.Invoke(grid, New Object() {New DataGridViewCellMouseEventArgs(1, row.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
    End Sub

    ''' <summary>Types text into a dialog's box and saves.</summary>
    Private Shared Sub SaveText(ByVal box As TextBox, ByVal text As String, ByVal save As Button)
        box.Text = text
        save.PerformClick()
    End Sub

    ''' <summary>Signs in through frmLogin, and tells whether it let the user in.</summary>
    Private Shared Function SignIn(ByVal name As String, ByVal password As String) As Boolean
        gResult = 0
        ' A refused sign-in shows a message box and leaves the form open. The watch has that box
        ' answered and stops when the click is over, so nothing is left waiting for a box.
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm") Then
                    watch.Stop()
                    Ui.OnMessageBox("OK")
                End If
            End Sub
        Ui.OnDialog(Of frmLogin)(
            Sub(f)
                f.txtUsername.Text = name
                f.txtPassword.Text = password
                watch.Start()
                f.OK.PerformClick()
                watch.Stop()
                If gResult <> 1 Then f.Close()
            End Sub)
        Using login As New frmLogin
            login.ShowDialog()
        End Using
        watch.Dispose()
        Return gResult = 1
    End Function

End Class
