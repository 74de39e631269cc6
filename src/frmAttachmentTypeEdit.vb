''' <summary>
''' Edits one attachment type description in a modal dialog whose mode comes from the shared
''' gAttachmentTypeID, which the caller sets before showing it. On Load a positive ID fills the text
''' box from the stored row. Save and Exit then sends the typed text to an update for that ID, or to
''' an insert when the ID is zero. Both save paths reject empty text with a prompt, and they show
''' database errors in a message box instead of raising them.
''' </summary>
Public Class frmAttachmentTypeEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gAttachmentTypeID means an existing attachment type is being renamed; zero
        ' means a new attachment type is added.
        If gAttachmentTypeID > 0 Then
            UpdateAttachmentType(txtAttachmentType.Text)
        Else
            InsertAttachmentType(txtAttachmentType.Text)
        End If

        ' Close runs on every path, so an empty entry that stopped the insert or update early
        ' still closes the dialog without saving anything.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertAttachmentType(ByVal strTypeDescription As String)

        Try
            ' The check reads the text box, not the parameter; both hold the same text because
            ' btnSaveExit_Click passes txtAttachmentType.Text.
            If txtAttachmentType.Text = "" Then
                MsgBox("Please enter an attachment type.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            blnInserted = clsDatabaseFunctions.AttachmentTypeInsert(strTypeDescription)
            lblMessage.Text = "Attachment type has been added."
        Catch ex As Exception
            MsgBox("Error inserting attachment type: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateAttachmentType(ByVal strTypeDescription As String)

        Try
            If txtAttachmentType.Text = "" Then
                MsgBox("Please enter an attachment type.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            blnUpdated = clsDatabaseFunctions.AttachmentTypeUpdate(gAttachmentTypeID, strTypeDescription)
            lblMessage.Text = "Attachment type has been updated."
        Catch ex As Exception
            MsgBox("Error updating attachment type: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gAttachmentTypeID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with the attachment type gAttachmentTypeID.</summary>
    ''' <remarks>No getter takes an attachment type ID, so the row is filled by ID through the
    ''' attachment type adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As New DeKlaritPatientTracking.xAttachmentTypeDataSet
            Dim da As New DeKlaritPatientTracking.xAttachmentTypeDataAdapter
            da.Fill(ds, gAttachmentTypeID)
            ' When no row comes back for the ID, the text box stays empty, so Save and Exit
            ' refuses to save until a description is typed.
            If ds.Tables(0).Rows.Count > 0 Then
                txtAttachmentType.Text = ds.Tables(0).Rows(0).Item("AttachmentTypeDescription")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
