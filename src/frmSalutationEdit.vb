''' <summary>
''' Adds or renames one salutation, picked by the shared gSalutationID that frmSalutationView sets
''' before opening it. Load shows the current name for a positive ID. Save &amp; Exit inserts or
''' updates, then closes whichever path ran. An empty name is refused with a message, and database
''' errors are reported rather than raised.
''' </summary>
Public Class frmSalutationEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gSalutationID means an existing salutation is being edited; zero adds one.
        If gSalutationID > 0 Then
            ' Both paths take the same single text box, and only gSalutationID decides between
            ' them.
            UpdateSalutation(txtSalutation.Text)
        Else
            InsertSalutation(txtSalutation.Text)
        End If

        ' Close runs even after a refused or failed save.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertSalutation(ByVal strSalutation As String)

        Try
            ' Only an exactly empty string is refused. Spaces are saved as a name.
            If txtSalutation.Text = "" Then
                MsgBox("Please enter a salutation.")
                Exit Sub
            End If
            clsDatabaseFunctions.SalutationInsert(strSalutation)
            lblMessage.Text = "Salutation has been added."
        Catch ex As Exception
            MsgBox("Error inserting salutation: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateSalutation(ByVal strSalutation As String)

        Try
            If txtSalutation.Text = "" Then
                MsgBox("Please enter a salutation.")
                Exit Sub
            End If
            ' The ID from the view's hidden first column picks the row to rename.
            clsDatabaseFunctions.SalutationUpdate(gSalutationID, strSalutation)
            lblMessage.Text = "Salutation has been updated."
        Catch ex As Exception
            MsgBox("Error updating salutation: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmSalutationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A fallback ID of 0 from the view lands here and leaves the box blank.
        If gSalutationID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>No getter takes an ID, so the row is filled by ID through the table adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim xSalutation As New DeKlaritPatientTracking.xSalutationDataSet
            Dim xSalutationDataAdapter As New DeKlaritPatientTracking.xSalutationDataAdapter
            xSalutationDataAdapter.Fill(xSalutation, gSalutationID)
            ' With no row for the ID, the box stays blank, and a save still calls SalutationUpdate
            ' with that ID.
            If xSalutation.Tables(0).Rows.Count > 0 Then
                ' The typed accessor takes the first row, which is the only one expected for a
                ' single ID.
                txtSalutation.Text = xSalutation.xSalutation(0).SalutationName
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
