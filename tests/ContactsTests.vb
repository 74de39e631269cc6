Imports clsDatabaseFunctions

''' <summary>
''' The Customers, Suppliers and Employees pages (frmCompanyView) and Company Information.
''' </summary>
Public Class ContactsTests

    ' Unique to this run, so the rows made here match no other test's rows.
    Private ReadOnly Tag As String = "con" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <Fact>
    Public Sub Customers_AddedFoundEditedAndDeletedOnThePage()
        ' found, loaded and shownAfterDelete are filled inside the page callback and asserted only
        ' after OnPage returns, so a failed assertion never leaves the page open.
        Dim loaded As String() = Nothing
        Dim found, shownAfterDelete As Integer
        OnPage(Of frmCompanyView)("Customers",
            Sub(page)
                ' The Insert dialog's handler is set up before Insert is clicked, because the
                ' click is what opens the dialog; code, ABN, website and note are typed first, and
                ' the name goes in last through SaveText with Save & Exit.
                Ui.OnDialog(Of frmCompanyEdit)(
                    Sub(f)
                        f.txtCode.Text = Tag & "c"
                        f.txtABN.Text = "12 345"
                        f.txtWebsite.Text = "www.example.com"
                        f.txtNote.Text = "note"
                        SaveText(f.txtName, Tag & "co", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Insert")
                ' With both filters set to the new code and name, the grid should list exactly the
                ' one customer just inserted.
                found = Search(page, Tag & "c", Tag & "co")
                ClickRow(page.dg, Tag & "c")
                Ui.OnDialog(Of frmCompanyEdit)(
                    Sub(f)
                        ' These are read before anything is changed, so they hold what the Update
                        ' dialog loaded from the selected row.
                        loaded = {f.txtCode.Text, f.txtName.Text, f.txtABN.Text, f.txtWebsite.Text, f.txtNote.Text}
                        SaveText(f.txtName, Tag & "co2", f.btnSaveExit)
                    End Sub)
                ClickItem(page, "Update")
                ClickRow(page.dg, Tag & "c")
                ' The OK answer is queued before Delete, which asks for confirmation.
                Ui.OnMessageBox("OK")
                ClickItem(page, "Delete")
                shownAfterDelete = page.dg.Rows.Count
            End Sub)

        Assert.Equal(1, found)
        Assert.Equal({Tag & "c", Tag & "co", "12 345", "www.example.com", "note"}, loaded)
        Assert.Equal(0, shownAfterDelete)
        ' After Delete the renamed customer still has one row when queried with False in the
        ' fourth argument, as the Companies test in DatabaseFunctionsTests queries after
        ' CompanyChangeStatus(id, False).
        Assert.Equal(1, Count(CompanyGetDataset(Tag & "c", Tag & "co2", "Customer", False, True)))
    End Sub

    <Fact>
    Public Sub CompanyInformation_FirstSaveCreatesTheOwnersCompany_LaterSavesUpdateIt()
        Dim shown As New List(Of String)
        ' Two passes over the page: the first Save has no owner's company to update, and the
        ' second must update the row the first one made.
        For Each name As String In {Tag & "own", Tag & "own2"}
            OnPage(Of frmCompanyInfoView)("Company Information",
                Sub(page)
                    shown.Add(page.txtName.Text)
                    page.txtCode.Text = Tag
                    page.txtWebsite.Text = "www.example.com"
                    page.txtName.Text = name
                    ClickItem(page, "Save")
                End Sub)
        Next

        Dim owner As DataTable = CompanyGetDataset("", "", "Default", True, False).Tables(0)
        ' shown(1) is the name the page loaded when it opened the second time, which must be the
        ' first pass's name.
        Assert.Equal(Tag & "own", shown(1))
        ' One owner row after two saves shows that the second Save updated rather than inserted.
        Assert.Equal(1, owner.Rows.Count)
        Assert.Equal({Tag, Tag & "own2", "www.example.com"}, {owner.Rows(0)("CompanyCode"), owner.Rows(0)("CompanyName"), owner.Rows(0)("CompanyWebsite")})
    End Sub

    <Fact>
    Public Sub Rule_ACompanyAddedOnTheCustomersPage_IsNotListedOnTheSuppliersPage()
        Dim listed As New List(Of Integer)
        OnPage(Of frmCompanyView)("Customers",
            Sub(page)
                ' Only the name is typed; the code stays blank.
                Ui.OnDialog(Of frmCompanyEdit)(Sub(f) SaveText(f.txtName, Tag & "cust", f.btnSaveExit))
                ClickItem(page, "Insert")
                listed.Add(Search(page, "", Tag & "cust"))
            End Sub)
        ' The same blank-code, name-only search on the Suppliers page must find nothing.
        OnPage(Of frmCompanyView)("Suppliers", Sub(page) listed.Add(Search(page, "", Tag & "cust")))

        Assert.Equal({1, 0}, listed)
    End Sub

    ''' <summary>Searches the page by code and name, and counts the rows it lists.</summary>
    Private Shared Function Search(ByVal page As frmCompanyView, ByVal code As String, ByVal name As String) As Integer
        ' Both filters are set before Search is clicked, and the count is read only after the
        ' click has reloaded the grid.
        page.txtCompanyCode.Text = code
        page.txtCompanyName.Text = name
        page.btnSearch.PerformClick()
        Return page.dg.Rows.Count
    End Function

End Class
