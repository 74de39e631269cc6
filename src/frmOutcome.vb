''' <summary>
''' Adds or edits one outcome record, with gOutcomeID choosing the mode: above zero, the form loads
''' that record on opening and saving updates it; otherwise saving inserts a new record. Before
''' writing, a save refuses an empty name and a name that another record already holds. A successful
''' write shows its result in lblMessage, while refusals and errors appear in message boxes.
''' gOutcomeID is shared state that is read both at load and at save, so it must be set before the
''' form opens and stay the same while the form is open.
''' </summary>
Public Class frmOutcome

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' For example, gOutcomeID 0 inserts a new outcome, while 7 updates outcome 7.
        If gOutcomeID > 0 Then
            UpdateOutcome(txtOutcome.Text, chkActive.Checked)
        Else
            InsertOutcome(txtOutcome.Text, chkActive.Checked)
        End If
        ' Closes only once the label reports the save; after a refused name or a failed save the
        ' entry stays open to be corrected.
        If lblMessage.Text = "" Then Exit Sub
        Me.Close()
    End Sub




    Private Function ValidateOutcomeWhenInsert() As Boolean
        Try
            Dim dstOutcome As DataSet
            dstOutcome = OutcomeGetDatasetByOutcomeName(txtOutcome.Text)
            ' Any row with the same name refuses the insert. If the lookup itself throws, the
            ' Catch also returns False, so the user sees the duplicate-name prompt rather than the
            ' error.
            If dstOutcome.Tables(0).Rows.Count > 0 Then
                Return False
            Else : Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Function ValidateOutcomeWhenUpdate() As Boolean
        Try
            Dim dstOutcome As DataSet
            dstOutcome = OutcomeGetDatasetByOutcomeName(txtOutcome.Text)
            ' The entry being edited may already hold its own name, so only a match on another
            ' entry is rejected.
            If dstOutcome.Tables(0).Select("OutcomeID <> " & gOutcomeID).Length > 0 Then
                Return False
            Else : Return True
            End If
        Catch ex As Exception
            ' A failed lookup or a failed Select filter is treated the same as a clash with
            ' another record.
            Return False
        End Try
    End Function


    Private Sub InsertOutcome(ByVal strOutcomeDescription As String, ByVal blnIsActive As Boolean)
        Try
            Dim blnInsertSuccess As Boolean
            '==============================================================================
            'validation check
            '==============================================================================
            If txtOutcome.Text = "" Then
                MsgBox("Please enter outcome name.")
                Exit Sub
            End If
            If ValidateOutcomeWhenInsert() = False Then
                MsgBox("Please enter a different outcome name.")
                Exit Sub
            End If

            '==============================================================================
            'insert record
            '==============================================================================
            If ValidateOutcomeWhenInsert() = True Then
                ' The label is set only when OutcomeInsert returns True. btnSaveExit_Click relies
                ' on that label to decide whether to close.
                blnInsertSuccess = OutcomeInsert(strOutcomeDescription, blnIsActive)
                If blnInsertSuccess Then
                    lblMessage.Text = "Outcome has been added."
                Else
                    MsgBox("Error inserting outcome")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error inserting outcome: " & ex.Message)
        End Try
    End Sub


    Private Sub UpdateOutcome(ByVal strOutcomeDescription As String, ByVal blnIsActive As Boolean)
        Try
            Dim blnUpdateSuccess As Boolean
            '==============================================================================
            'validation check
            '==============================================================================
            If txtOutcome.Text = "" Then
                MsgBox("Please enter outcome name.")
                Exit Sub
            End If
            If ValidateOutcomeWhenUpdate() = False Then
                MsgBox("Please enter a different outcome name.")
                Exit Sub
            End If
            '==============================================================================
            'update record
            '==============================================================================
            If ValidateOutcomeWhenUpdate() = True Then
                ' Like the insert path, the label changes only on a True result. gOutcomeID names
                ' the row to change.
                blnUpdateSuccess = OutcomeUpdate(gOutcomeID, strOutcomeDescription, blnIsActive)
                If blnUpdateSuccess Then
                    lblMessage.Text = "Outcome has been updated."
                Else
                    MsgBox("Error updating outcome")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error updating outcome: " & ex.Message)
        End Try
    End Sub

    Private Sub frmOutcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A zero or negative ID leaves the controls blank so a new entry can be typed.
        If gOutcomeID > 0 Then
            Call PopulateForm()
        End If
    End Sub

    Private Sub PopulateForm()
        Try
            Dim dstOutcomeDetail As DataSet

            dstOutcomeDetail = OutcomeGetDatasetByOutcomeID(gOutcomeID)

            ' When no row matches the ID, the controls stay blank and no message is shown. A later
            ' save still updates by that ID.
            If dstOutcomeDetail.Tables(0).Rows.Count > 0 Then
                ' Item returns an Object that is converted implicitly. A DBNull value cannot
                ' convert to String or Boolean, so it ends up in the Catch and leaves the rest
                ' unfilled.
                txtOutcome.Text = dstOutcomeDetail.Tables(0).Rows(0).Item("OutcomeDescription")
                chkActive.Checked = dstOutcomeDetail.Tables(0).Rows(0).Item("OutcomeIsActive")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try
    End Sub

End Class
