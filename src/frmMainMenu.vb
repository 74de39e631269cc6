' Acts as the application shell: on load it seeds the lookup tables with default rows, sets its
' title and opens the patient page. All navigation goes through ShowPage, which is called from the
' load handler and from explorer bar clicks. ShowPage closes the form currently hosted, highlights
' the explorer bar item whose key matches, and builds the view for that key inside
' SplitContainer1.Panel2. The fields frm and m_ChildFormNumber together track that single hosted
' form. Globals carry state to other screens: gCompanyType chooses the company list,
' gstrSavePathKey points at the stored document path, and gResult reports the outcome of sign-in.
Imports System.ServiceProcess

Public Class frmMainMenu

    ''' <summary>
    ''' Count of hosted child forms; ShowPage by itself keeps it at 0 or 1 (its close loop resets it
    ''' to 0 and each page adds 1), so every page it opens is titled "Window 1".
    ''' </summary>
    Public m_ChildFormNumber As Integer
    ''' <summary>
    ''' The child form now shown in Panel2; it is Nothing before the first page and after a key that
    ''' opens no form.
    ''' </summary>
    Dim frm As Form

    Private Sub frmMainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Runs before the first screen opens so the seeded lookup rows and gstrSavePathKey exist when
        ' the patient view loads.
        LoadProgramDefaults()

        ' Uses the assembly's Title attribute when set, otherwise the assembly name stripped of
        ' any extension.
        Dim strTitle As String
        If My.Application.Info.Title <> "" Then
            strTitle = My.Application.Info.Title
        Else
            strTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = strTitle

        ' The key must equal both a Case label in ShowPage and an explorer bar item key for the
        ' page to open with its menu item selected.
        ShowPage("Patient")

    End Sub

    ''' <summary>
    ''' Each block looks a row up and inserts it only when nothing comes back, so running this on
    ''' every start adds rows only on the first run, or after a seeded row has been deleted.
    ''' </summary>
    Private Sub LoadProgramDefaults()

        ' StatusCheck returns a count; zero or less is read as absent, so the status is inserted
        ' once.
        If clsDatabaseFunctions.StatusCheck("Active") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Active")
        End If
        If clsDatabaseFunctions.StatusCheck("Pending") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Pending")
        End If
        If clsDatabaseFunctions.StatusCheck("Complete") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Complete")
        End If
        If clsDatabaseFunctions.StatusCheck("Cancelled") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Cancelled")
        End If

        'load program defaults
        Dim ds As Data.DataSet
        ' The same DataSet variable is reused for every lookup; the Boolean is passed identically
        ' to the lookup and the insert, so the check matches the row the insert writes.
        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CompanyTypeInsert("Default", False)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Customer", True)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CompanyTypeInsert("Customer", True)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Employee", True)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CompanyTypeInsert("Employee", True)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Supplier", True)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CompanyTypeInsert("Supplier", True)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.AddressTypeGetDataset("Postal", True)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.AddressTypeInsert("Postal", True)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.AddressTypeGetDataset("Physical", True)
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.AddressTypeInsert("Physical", True)
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.PrivilegeGetDataset("Administrator")
        If ds.Tables(0).Rows.Count < 1 Then
            ' Privileges are looked up by name only but inserted with fixed numbers 1, 2 and 3.
            clsDatabaseFunctions.PrivilegeInsert(1, "Administrator")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.PrivilegeGetDataset("General User")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.PrivilegeInsert(2, "General User")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.PrivilegeGetDataset("Guest User")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.PrivilegeInsert(3, "Guest User")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Mr")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.SalutationInsert("Mr")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Mrs")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.SalutationInsert("Mrs")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Miss")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.SalutationInsert("Miss")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Ms")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.SalutationInsert("Ms")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("W.A.")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("W.A.")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("N.S.W.")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("N.S.W.")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("Vic")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("Vic")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("S.A.")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("S.A.")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("Qld")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("Qld")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("N.T.")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("N.T.")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.StateGetDataset("Tas")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.StateInsert("Tas")
            ds.Clear()
        End If

        ' The country is checked and inserted as a code and name pair.
        ds = clsDatabaseFunctions.CountryGetDataset("Aus", "Australia")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CountryInsert("Aus", "Australia")
            ds.Clear()
        End If

        ds = clsDatabaseFunctions.DefaultGetDataset("Document Path")
        If ds.Tables(0).Rows.Count < 1 Then
            ' The initial document path is the per-user local application data folder; an existing
            ' "Document Path" row is left untouched, so a changed path survives restarts.
            clsDatabaseFunctions.DefaultInsert("Document Path", Application.LocalUserAppDataPath)
            ds.Clear()
        End If
        ' Read again after the possible insert so Rows(0) exists; column 1 holds the key, under
        ' which frmAttachmentEdit looks the stored path up again.
        ds = clsDatabaseFunctions.DefaultGetDataset("Document Path")
        gstrSavePathKey = CStr(ds.Tables(0).Rows(0).Item(1))

        ' The state default "W.A." is one of the states seeded above, and like the path it is
        ' written only when no "State" default exists.
        ds = clsDatabaseFunctions.DefaultGetDataset("State")
        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.DefaultInsert("State", "W.A.")
            ds.Clear()
        End If

        ' Only the dataset from the last lookup is disposed here.
        ds.Dispose()

    End Sub

    ''' <summary>
    ''' Shows sign-in as a modal dialog and keeps this window open only when the dialog leaves
    ''' gResult above zero; zero or less closes the main menu.
    ''' </summary>
    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click

        Dim frmLog As New frmLogin
        ' Closing the sign-in with its title bar sets no result, so the previous one is cleared.
        gResult = 0
        frmLog.ShowDialog()

        If gResult > 0 Then
            Exit Sub
        Else
            Me.Close()
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AboutBox As New frmAboutBox
        AboutBox.ShowDialog()
    End Sub

#Region " Procedures "

    ''' <summary>
    ''' Opening a page first closes the old one, then syncs the explorer bar, then creates the new
    ''' view, so at most one child form is hosted at a time.
    ''' </summary>
    Public Sub ShowPage(ByVal strName As String)

        ' The loop bound is read once, and with the count at 0 or 1 the body runs at most once.
        ' For example, after "Patient" the count is 1; ShowPage("Site") closes and disposes the
        ' patient view, resets the count to 0, and the Site case raises it back to 1.
        For intCounter As Integer = 0 To m_ChildFormNumber - 1
            frm.Close()
            frm.Dispose()
            frm = Nothing
            m_ChildFormNumber = 0
        Next

        ' Every item in every group is checked, so a call from code highlights the same item a
        ' click would; if no key matches the selection is left as it was, and if keys repeat the
        ' last match wins.
        For Each eg As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In exMainMenu.Groups
            For Each ei As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In eg.Items
                If ei.Key = strName Then
                    exMainMenu.SelectedGroup = eg
                    exMainMenu.ActiveItem = ei
                End If
            Next
        Next

        ' Keys are compared as strings against these labels, so each explorer bar item key must be
        ' spelled exactly the same to open its page.
        Select Case strName
            Case "Customers"

                ' The three company pages share frmCompanyView and differ only in this global,
                ' which is set before the view is created and shown.
                gCompanyType = "Customers"

                frm = New frmCompanyView

                ' A child that is no longer top-level can be placed inside Panel2, beside the
                ' menu, by Parent (Mono refuses a Parent for a form that has an MdiParent).
                frm.TopLevel = False
                ' TopLevel must be turned off before Parent is set, since WinForms refuses to add
                ' a top-level form to a control.
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                ' Text is set from the count, which is 1 here after the reset.
                frm.Text = "Window " & m_ChildFormNumber

                ' Show comes after parenting so the form appears inside the panel instead of as
                ' its own window.
                frm.Show()

            Case "Suppliers"

                gCompanyType = "Suppliers"

                frm = New frmCompanyView

                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Employees"

                gCompanyType = "Employees"

                frm = New frmCompanyView

                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            ' This and the pages below leave gCompanyType at whatever value it last held.
            Case "Company Information"

                frm = New frmCompanyInfoView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            ' No form is built for this key, so the previous view is closed and the panel stays
            ' empty with the count at 0.
            Case "Database Management"

            Case "Configurations"

                frm = New frmConfigurationView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Salutation"

                frm = New frmSalutationView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Departments"

                frm = New frmDepartmentView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Privileges"

                frm = New frmPrivilegeView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Address Type"

                frm = New frmAddressTypeView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Attachment Type"

                frm = New frmAttachmentTypeView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Attachment"

                frm = New frmAttachmentView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Company Type"

                frm = New frmCompanyTypeView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Users"

                frm = New frmUsersView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Defaults"

                frm = New frmDefaultView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            ' The start page opened by the load handler.
            Case "Patient"

                frm = New frmPatientsView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Site"

                frm = New frmSitesView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Stage"

                frm = New frmStagesView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Outcome"

                frm = New frmOutcomesView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()


            Case "Machine"

                frm = New frmMachinesView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Humidifier"

                frm = New frmHumidifiersView
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            ' Report pages are hosted in the panel the same way as the list views.
            Case "Patient Location"

                frm = New frmReportPatientLocation
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Stage Location"

                frm = New frmReportStageLocation
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Lost Equipment"

                frm = New frmReportLostEquipment
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()


            Case "Equipment by Brand"

                frm = New frmReportEquipmentByBrand
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            Case "Overdue Patients"

                frm = New frmReportPatientsOverdue
                frm.TopLevel = False
                frm.Parent = SplitContainer1.Panel2

                m_ChildFormNumber += 1
                frm.Text = "Window " & m_ChildFormNumber

                frm.Show()

            ' An unknown key behaves like "Database Management": the old form is already closed
            ' and nothing replaces it.
            Case Else

                'do nothing

        End Select

    End Sub

    ''' <summary>
    ''' The clicked item's Key is passed straight to ShowPage, so the Key doubles as the page name.
    ''' </summary>
    Private Sub exMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles exMainMenu.ItemClick

        Me.ShowPage(e.Item.Key)

    End Sub

#End Region

End Class
