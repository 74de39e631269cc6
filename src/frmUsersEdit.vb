Public Class frmUsersEdit

    ''' <summary>
    ''' The user being edited, set by frmUsersView before ShowDialog; 0 adds a new user.
    ''' </summary>
    Friend intUserID As Integer

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive intUserID means an existing user is being edited; zero adds one.
        If intUserID > 0 Then
            UpdateUser(txtUserName.Text, txtPassword.Text, chkActive.Checked, CInt(cmbPrivilege.Value))
        Else
            InsertUser(txtUserName.Text, txtPassword.Text, chkActive.Checked, CInt(cmbPrivilege.Value))
        End If

        Me.Close()

    End Sub

    Private Sub cmbPrivilege_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPrivilege.InitializeLayout

        ' Column 0 is the hidden privilege ID, the combo's value.
        Me.cmbPrivilege.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub
#End Region

#Region " Private Functions "
    Private Sub PopulatePrivilege()

        Try
            Me.cmbPrivilege.DataSource = clsDatabaseFunctions.PrivilegeGetDataset("")
            Me.cmbPrivilege.ValueMember = "PrivilegeID"
            Me.cmbPrivilege.DisplayMember = "PrivilegeDescription"
            Me.cmbPrivilege.DataBind()
        Catch ex As Exception
            MsgBox("Error populating privileges: " & ex.Message)
        End Try

    End Sub
    Private Sub InsertUser(ByVal strName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean, ByVal intPrivilegeID As Integer)

        Try
            If txtUserName.Text = "" Then
                MsgBox("Please enter a user name.")
                Exit Sub
            End If
            clsDatabaseFunctions.UsersInsert(strName, strPassword, blnIsActive, intPrivilegeID)
            lblMessage.Text = "User has been added."
        Catch ex As Exception
            MsgBox("Error inserting user: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateUser(ByVal strName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean, ByVal intPrivilegeID As Integer)

        Try
            If txtUserName.Text = "" Then
                MsgBox("Please enter a user name.")
                Exit Sub
            End If
            ' UsersUpdate writes every field, so the stored password loaded by PopulateForm goes
            ' back unless it was changed here.
            clsDatabaseFunctions.UsersUpdate(intUserID, strName, strPassword, blnIsActive, intPrivilegeID)
            lblMessage.Text = "User has been updated."
        Catch ex As Exception
            MsgBox("Error updating user: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmUsersEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The privilege list must be bound before PopulateForm sets cmbPrivilege.Value.
        PopulatePrivilege()
        If intUserID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>No getter takes an ID, so the row is filled by ID through the table adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim xUsers As New DeKlaritPatientTracking.xUsersDataSet
            Dim xUsersDataAdapter As New DeKlaritPatientTracking.xUsersDataAdapter
            xUsersDataAdapter.Fill(xUsers, intUserID)
            If xUsers.Tables(0).Rows.Count > 0 Then
                txtUserName.Text = xUsers.xUsers(0).UserName
                txtPassword.Text = xUsers.xUsers(0).UserPassword
                chkActive.Checked = xUsers.xUsers(0).UserIsActive
                cmbPrivilege.Value = xUsers.xUsers(0).PrivilegeID
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
