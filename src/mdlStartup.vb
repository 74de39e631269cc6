' Starts the application: Main shows the login form modally, then runs the main menu only if
' gResult was set above zero during login, and otherwise exits. PopulateProgramDefaults seeds
' lookup data (a Default company type, salutations, states and privileges) by querying each name
' and inserting it only when no row comes back, so repeated runs add no duplicates. Main as shown
' does not call it.
Imports System
Imports DeKlaritPatientTracking

Friend Module mdlStartUp

    <STAThread()> _
    Sub Main()
        Dim _UserLogin As Form

        _UserLogin = New frmLogin()
        ' ShowDialog blocks until the login form closes, so gResult is read only after login has
        ' finished with it.
        _UserLogin.ShowDialog()

        ' Closing the login form without setting gResult leaves it at 0, which ends the program.
        If gResult > 0 Then
            Application.Run(frmMainMenu)
        Else
            Application.Exit()
        End If

    End Sub

    Private Sub PopulateProgramDefaults()

        Dim ds As DataSet

        Dim strSalutations As String
        Dim salutationList() As String

        Dim strState As String
        Dim stateList() As String

        Dim strPrivileges As String
        Dim privilegeList() As String

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)

        If ds.Tables(0).Rows.Count < 1 Then
            clsDatabaseFunctions.CompanyTypeInsert("Default", False)
        End If

        '---------------------------------------------------------------------------

        strSalutations = "Mr,Mrs,Miss,Ms,Dr"
        salutationList = Split(strSalutations, ",")

        For i As Integer = 0 To salutationList.Length - 1
            ds.Clear()
            ds = clsDatabaseFunctions.SalutationGetDataset(salutationList(i))
            If ds.Tables(0).Rows.Count = 0 Then
                clsDatabaseFunctions.SalutationInsert(salutationList(i))
            End If
        Next

        '---------------------------------------------------------------------------

        strState = "Western Australia,South Australia,Victoria,New South Wales,Queensland,Northern Territory,Tasmania"
        stateList = Split(strState, ",")

        For i As Integer = 0 To stateList.Length - 1
            ds.Clear()
            ds = clsDatabaseFunctions.StateGetDataset(stateList(i))
            If ds.Tables(0).Rows.Count = 0 Then
                clsDatabaseFunctions.StateInsert(stateList(i))
            End If
        Next

        '---------------------------------------------------------------------------

        strPrivileges = "Administrator,General,Guest"
        privilegeList = Split(strPrivileges, ",")

        For i As Integer = 0 To privilegeList.Length - 1
            ds.Clear()
            ds = clsDatabaseFunctions.PrivilegeGetDataset(privilegeList(i))
            If ds.Tables(0).Rows.Count = 0 Then
                ' The privilege ID follows list position: Administrator gets 1, General 2 and
                ' Guest 3, so reordering strPrivileges changes which ID each name gets.
                clsDatabaseFunctions.PrivilegeInsert(i + 1, privilegeList(i))
            End If
        Next

    End Sub

End Module
