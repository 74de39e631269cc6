Imports clsDatabaseFunctions

''' <summary>
''' The side menu's Users, Attachment Type, Company Type, Salutation and Configurations pages,
''' opened by frmMainMenu.ShowPage, and the dialogs their items open.
''' </summary>
Public Class AdministrationTests

    <Fact>
    Public Sub Users_AddedAndEditedOnThePage_CanSignIn()
        Dim name As String = U("User")
        ' Captures the password the edit dialog loads for the saved user, so the assertion further
        ' down checks that the update form was filled from the first save.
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
                ' The search uses only part of the privilege name, yet the row saved as "General
                ' User" must still be found for ClickRow to select it.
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
        ' Exactly one match shows the Update changed the user's row rather than adding a second
        ' user under the same name.
        Assert.Equal(1, Count(UsersGetDataset(name, "General User", True)))
        ' SignIn gives an empty result on success, as the inactive-user test's checks also show,
        ' so this proves the new password from the update is in force.
        Assert.Empty(SignIn(name, "second"))
    End Sub

    <Fact>
    Public Sub AttachmentTypes_AddedRenamedAndDeletedOnThePage()
        Dim name As String = U("Type")
        ' Starts at -1 rather than 0, so the later assertion fails if the lambda never reaches the
        ' row count after the Delete.
        Dim shownAfterDelete As Integer = -1
        OnPage(Of frmAttachmentTypeView)("Attachment Type",
            Sub(page)
                Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(f) SaveText(f.txtAttachmentType, name, f.btnSaveExit))
                ClickItem(page, "Insert")
                page.txtType.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                ' The new name is built from the text the dialog loaded, so the row is named name
                ' & "2" only if the dialog was filled from the selected row.
                Ui.OnDialog(Of frmAttachmentTypeEdit)(Sub(f) SaveText(f.txtAttachmentType, f.txtAttachmentType.Text & "2", f.btnSaveExit))
                ClickItem(page, "Update")
                ClickRow(page.dg, name & "2")
                ' Set up before the Delete click so that the message box the click raises is
                ' answered with OK.
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
                shownAfterDelete = page.dg.Rows.Count
            End Sub)

        Assert.Equal(0, shownAfterDelete)
        ' After the Delete, the grid shows no row, yet AttachmentTypeGetDataset called with False
        ' still returns the renamed type once.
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

        ' One row under the new name means the edit renamed the inserted type rather than saving a
        ' copy; the salutation test below checks the same way.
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
                    ' All three boxes are cleared on every pass; otherwise the tag left in an
                    ' earlier box would still narrow the next search. Each stored value is the tag
                    ' plus a suffix, for example tag & "key", so a count of 1 needs a match on
                    ' part of the value.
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
                ' The user is inserted directly, not through the dialog, with the Administrator
                ' privilege's ID taken from the single row that PrivilegeGetDataset returns.
                UsersInsert(name, "secret", True, CInt(One(PrivilegeGetDataset("Administrator"))("PrivilegeID")))
                signedInBefore = SignIn(name, "secret").Count = 0
                page.txtUserName.Text = name
                page.btnSearch.PerformClick()
                ClickRow(page.dg, name)
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
            End Sub)

        Assert.True(signedInBefore)
        ' After the page's Delete, the same credentials give exactly the one message "Error
        ' Incorrect Logon".
        Assert.Equal({"Error Incorrect Logon"}, SignIn(name, "secret"))
    End Sub

    <Fact>
    Public Sub Configurations_UpdatedOnThePage_AreFoundUnderTheirKey()
        Dim key As String = U("Key")
        Dim loadedValue As String = Nothing
        ' The configuration is inserted before the page opens, so the key search on the page can
        ' find it.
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

        ' Looked up by key alone, with the value and PC filters passed empty; a count of 1 shows
        ' the Update replaced the values instead of adding a row.
        Dim found As DataSet = ConfigurationGetDataset(key, "", "")
        Assert.Equal("old", loadedValue)
        Assert.Equal(1, Count(found))
        Assert.Equal({"new", "pc2"}, {CStr(One(found)("ConfigurationValue")), CStr(One(found)("ConfigurationPC"))})
    End Sub

End Class
