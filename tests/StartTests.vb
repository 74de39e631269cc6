Imports clsDatabaseFunctions

''' <summary>
''' The program's start: sign-in, the main window with its seeded lookups, side menu and menus,
''' and the About box.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub SignInTakesTheActiveUserWithThatPasswordOnly()
        Dim name As String = U("User")
        Assert.True(PrivilegeInsert(1, U("Privilege")))
        Assert.True(UsersInsert(name, "secret", True, CInt(One(PrivilegeGetDataset(""))("PrivilegeID"))))
        Dim userID As Integer = CInt(One(UsersGetDataset(name, "", True))("UserID"))
        ' gUserID is cleared first, so the later equality proves the successful sign-in set it.
        gUserID = 0

        ' A blank password and a wrong one each give their message and leave the form open.
        Assert.Equal({"Blank Password", "Error Incorrect Logon"}, SignIn(name, "", "wrong", "secret"))
        ' gResult must be 1 after the wrong attempts are followed by the correct password.
        Assert.Equal(1, gResult)
        Assert.Equal(userID, gUserID)

        Assert.Equal({"Blank User Name"}, SignIn("", "secret"))
        ' The blank user name attempt must leave gResult at -1 instead.
        Assert.Equal(-1, gResult)
    End Sub

    <Fact>
    Public Sub MainWindowSeedsItsLookupsOnceAndOpensThePatientPage()
        ' The window is opened and disposed twice so the checks below, which expect exactly one
        ' row per seeded value, catch a second start adding duplicates.
        For i As Integer = 1 To 2
            Using main As New frmMainMenu
                main.Show()
                Assert.IsType(Of frmPatientsView)(main.SplitContainer1.Panel2.Controls(0))
            End Using
        Next

        ' Rows are counted by exact equality on the named column, so any other rows the lookup
        ' call returns for the same argument are not counted.
        Dim exactly = Function(ds As DataSet, column As String, value As String) _
            ds.Tables(0).Select(column & " = '" & value & "'").Length
        ' The Cancelled status only has to exist, so a count above zero is enough.
        Assert.True(StatusCheck("Cancelled") > 0)
        Assert.Equal(1, exactly(CompanyTypeGetDataset("Default", False), "CompanyTypeName", "Default"))
        Assert.Equal(1, exactly(AddressTypeGetDataset("Postal", True), "AddressTypeName", "Postal"))
        Assert.Equal(1, exactly(PrivilegeGetDataset("Guest User"), "PrivilegeDescription", "Guest User"))
        Assert.Equal(1, exactly(SalutationGetDataset("Mr"), "SalutationName", "Mr"))
        Assert.Equal(1, exactly(StateGetDataset("N.T."), "StateName", "N.T."))
        Assert.Equal(1, exactly(CountryGetDataset("Aus", "Australia"), "CountryName", "Australia"))
        Assert.Equal(1, exactly(DefaultGetDataset("State"), "DefaultKey", "State"))
        ' gstrSavePathKey holds the key under which the document path is stored.
        Assert.Equal(Application.LocalUserAppDataPath, One(DefaultGetDataset(gstrSavePathKey))("DefaultValue"))
    End Sub

    <Fact>
    Public Sub ShowPageOpensThePageOfEachKey()
        ' Each key is opened in turn from the page left by the one before, so every switch must
        ' replace the panel's content.
        Dim pages As New Dictionary(Of String, Type) From {
            {"Customers", GetType(frmCompanyView)}, {"Company Information", GetType(frmCompanyInfoView)},
            {"Configurations", GetType(frmConfigurationView)}, {"Salutation", GetType(frmSalutationView)},
            {"Departments", GetType(frmDepartmentView)}, {"Privileges", GetType(frmPrivilegeView)},
            {"Address Type", GetType(frmAddressTypeView)}, {"Attachment Type", GetType(frmAttachmentTypeView)},
            {"Attachment", GetType(frmAttachmentView)}, {"Company Type", GetType(frmCompanyTypeView)},
            {"Users", GetType(frmUsersView)}, {"Defaults", GetType(frmDefaultView)},
            {"Site", GetType(frmSitesView)}, {"Stage", GetType(frmStagesView)}, {"Outcome", GetType(frmOutcomesView)},
            {"Machine", GetType(frmMachinesView)}, {"Humidifier", GetType(frmHumidifiersView)},
            {"Patient Location", GetType(frmReportPatientLocation)}, {"Stage Location", GetType(frmReportStageLocation)},
            {"Lost Equipment", GetType(frmReportLostEquipment)}, {"Equipment by Brand", GetType(frmReportEquipmentByBrand)},
            {"Overdue Patients", GetType(frmReportPatientsOverdue)}}

        Using main As New frmMainMenu
            main.Show()
            For Each page In pages
                main.ShowPage(page.Key)
                ' The panel must hold the new page as its first control, and the side-menu item
                ' with the same key must become the active one.
                Assert.IsType(page.Value, main.SplitContainer1.Panel2.Controls(0))
                Assert.Equal(page.Key, main.exMainMenu.ActiveItem.Key)
            Next
            ' A key without a page closes the current one and leaves the panel empty.
            main.ShowPage("Database Management")
            Assert.Equal(0, main.SplitContainer1.Panel2.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MenusReachLogoutExitAndAbout()
        Dim name As String = U("User")
        ' Privilege 1 is passed directly so that the logout sign-in below has an active user with
        ' a known password.
        Assert.True(UsersInsert(name, "pw", True, 1))
        Using main As New frmMainMenu
            main.Show()
            ' FileMenu has to belong to the strip set as the form's MainMenuStrip.
            Assert.Same(main.MainMenuStrip, main.FileMenu.Owner)

            ' about stays Nothing unless the About box appeared and its handler ran before OK
            ' closed it.
            Dim about As String = Nothing
            Ui.OnDialog(Of frmAboutBox)(Sub(f)
                                            about = f.lblTitle.Text & "|" & f.lblVersion.Text & "|" & f.txtDescription.Text
                                            f.btnOK.PerformClick()
                                        End Sub)
            main.AboutToolStripMenuItem.PerformClick()
            Dim app As Reflection.Assembly = GetType(frmAboutBox).Assembly
            ' The box must show the assembly's title attribute, "Version " followed by the
            ' assembly version, and the description attribute, joined here with "|".
            Assert.Equal(app.GetCustomAttributes(GetType(Reflection.AssemblyTitleAttribute), False)(0).Title & "|Version " &
                app.GetName().Version.ToString() & "|" & app.GetCustomAttributes(GetType(Reflection.AssemblyDescriptionAttribute), False)(0).Description, about)

            ' Logout: signing in again keeps the window; cancelling closes it.
            Ui.OnDialog(Of frmLogin)(Sub(f)
                                         f.txtUsername.Text = name
                                         f.txtPassword.Text = "pw"
                                         f.OK.PerformClick()
                                     End Sub)
            main.LogoutToolStripMenuItem.PerformClick()
            Assert.True(main.Visible)
            Ui.OnDialog(Of frmLogin)(Sub(f) f.Cancel.PerformClick())
            main.LogoutToolStripMenuItem.PerformClick()
            Assert.False(main.Visible)
        End Using
        ' A new window is needed because cancelling the logout left the first one hidden; Exit
        ' must hide this one too.
        Using main As New frmMainMenu
            main.Show()
            main.ExitToolStripMenuItem.PerformClick()
            Assert.False(main.Visible)
        End Using
    End Sub

End Class
