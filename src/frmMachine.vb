''' <summary>
''' Adds or edits one machine record, chosen by ApplicationVariables.gMachineID. A positive ID loads
''' that machine on Load and saves by update, and any other value saves as a new insert. Each save
''' refuses an empty name, then looks up machines with the same name through clsDatabaseFunctions to
''' block duplicates before writing. Success is reported only by setting lblMessage, which
''' btnSaveExit_Click reads to decide whether to close with OK.
''' </summary>
Public Class frmMachine

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If ApplicationVariables.gMachineID > 0 Then
            UpdateMachine(txtMachine.Text, chkActive.Checked)
        Else
            InsertMachine(txtMachine.Text, chkActive.Checked)
        End If
        ' The dialog closes, with OK, only once the label reports the save; after a refused name
        ' or a failed save it stays open with what was typed.
        If lblMessage.Text = "" Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function ValidateMachineWhenInsert() As Boolean
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.MachineGetDatasetByMachineName(txtMachine.Text)
            ' Any existing row with this name blocks the insert.
            If ds.Tables(0).Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ValidateMachineWhenUpdate() As Boolean
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.MachineGetDatasetByMachineName(txtMachine.Text)
            ' A machine saved under its unchanged name passes; a match on any other machine is
            ' refused.
            If ds.Tables(0).Select("MachineID <> " & ApplicationVariables.gMachineID).Length > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub InsertMachine(ByVal strMachineName As String, ByVal blnIsActive As Boolean)
        Try
            Dim blnRtnValue As Boolean
            If txtMachine.Text = "" Then
                MsgBox("Please enter machine name.")
            ElseIf Not ValidateMachineWhenInsert() Then
                MsgBox("Please enter a different machine name.")
            ElseIf ValidateMachineWhenInsert() Then
                blnRtnValue = clsDatabaseFunctions.MachineInsert(strMachineName, blnIsActive)
                If blnRtnValue Then
                    ' This label text is the only signal btnSaveExit_Click uses to close the
                    ' dialog.
                    lblMessage.Text = "Machine has been added."
                Else
                    ' A False return leaves the label empty, so the form stays open for another
                    ' try.
                    MsgBox("Error inserting machine")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error inserting machine: " & ex.Message)
        End Try
    End Sub

    Private Sub UpdateMachine(ByVal strMachineName As String, ByVal blnIsActive As Boolean)
        Try
            Dim blnRtnValue As Boolean
            If txtMachine.Text = "" Then
                MsgBox("Please enter machine name.")
            ElseIf Not ValidateMachineWhenUpdate() Then
                MsgBox("Please enter a different machine name.")
            ElseIf ValidateMachineWhenUpdate() Then
                ' The record rewritten is the one gMachineID names, not one found by the typed
                ' name.
                blnRtnValue = clsDatabaseFunctions.MachineUpdate(ApplicationVariables.gMachineID, strMachineName, blnIsActive)
                If blnRtnValue Then
                    lblMessage.Text = "Machine has been updated."
                Else
                    MsgBox("Error updating machine")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error updating machine: " & ex.Message)
        End Try
    End Sub

    Private Sub frmMachine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ApplicationVariables.gMachineID > 0 Then
            PopulateForm()
        End If
    End Sub

    Private Sub PopulateForm()
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.MachineGetDatasetByMachineID(ApplicationVariables.gMachineID)
            ' With no row for the ID the fields keep their designer values, yet a save still takes
            ' the update path because gMachineID stays positive.
            If ds.Tables(0).Rows.Count > 0 Then
                txtMachine.Text = CStr(ds.Tables(0).Rows(0).Item("MachineName"))
                ' A null in either column makes the conversion throw, and the handler below
                ' reports it.
                chkActive.Checked = CBool(ds.Tables(0).Rows(0).Item("MachineActive"))
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try
    End Sub
End Class
