''' <summary>
''' Adds or edits a privilege's level and description, picked by the shared gPrivilegeID. Load fills
''' both fields for a positive ID. Save &amp; Exit inserts or updates, then closes either way. Only
''' the description is checked for emptiness; the level is converted from the editor's Value when
''' saving.
''' </summary>
Public Class frmPrivilegeEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gPrivilegeID means an existing privilege is being edited; zero means a new
        ' privilege is added.
        If gPrivilegeID > 0 Then
            ' The description is passed in, but the level is read from txtLevel inside each
            ' helper.
            UpdatePrivilege(txtDescription.Text)
        Else
            InsertPrivilege(txtDescription.Text)
        End If

        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertPrivilege(ByVal strDescription As String)

        Try
            ' An empty description stops the save, but the form still closes afterward.
            If txtDescription.Text = "" Then
                MsgBox("Please enter a privilege description.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            ' CInt of Nothing is 0 in Visual Basic, so a blank level saves as 0. Fractions round
            ' half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            blnInserted = clsDatabaseFunctions.PrivilegeInsert(CInt(txtLevel.Value), strDescription)
            lblMessage.Text = "Privilege has been added."
        Catch ex As Exception
            MsgBox("Error inserting privilege: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdatePrivilege(ByVal strDescription As String)

        Try
            If txtDescription.Text = "" Then
                MsgBox("Please enter a privilege description.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            ' This uses the same level conversion as insert, and gPrivilegeID picks the row.
            blnUpdated = clsDatabaseFunctions.PrivilegeUpdate(gPrivilegeID, CInt(txtLevel.Value), strDescription)
            lblMessage.Text = "Privilege has been updated."
        Catch ex As Exception
            MsgBox("Error updating privilege: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmPrivilegeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Zero leaves both fields blank for a new privilege.
        If gPrivilegeID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with the privilege gPrivilegeID.</summary>
    ''' <remarks>No getter takes a privilege ID, so the row is filled by ID through the privileges
    ''' adapter, as the view's Delete does.</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As New DeKlaritPatientTracking.xPrivilegesDataSet
            Dim da As New DeKlaritPatientTracking.xPrivilegesDataAdapter
            da.Fill(ds, gPrivilegeID)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The level is set before the description, so a failure on the description still
                ' leaves the level shown.
                txtLevel.Value = ds.Tables(0).Rows(0).Item("PrivilegeLevel")
                txtDescription.Text = ds.Tables(0).Rows(0).Item("PrivilegeDescription")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
