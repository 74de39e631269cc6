''' <summary>
''' A form for adding or editing one stage record. On load, a positive shared gStageID fills the
''' text box and active checkbox from the stored stage. Saving then updates that stage; otherwise it
''' inserts a new one. Both save paths reject an empty name and a description held by another stage.
''' They report success only by setting lblMessage, which the save button checks before closing. The
''' shared ID must be set before the form opens, because both loading and saving read it.
''' </summary>
Public Class frmStage

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' This is the same gStageID test the Load handler uses, so a form opened for an existing
        ' stage saves over it, and zero or a negative ID means a new stage.
        If ApplicationVariables.gStageID > 0 Then
            UpdateStage(Me.txtStage.Text, Me.chkActive.Checked)
        Else
            InsertStage(Me.txtStage.Text, Me.chkActive.Checked)
        End If
        ' The form closes only once the label reports the save; after a validation message or a
        ' failed save it stays open with what was typed.
        If Me.lblMessage.Text = "" Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when the lookup finds no stage with the typed description. A lookup error
    ''' also returns False, so it shows as the duplicate-name message.
    ''' </summary>
    Private Function ValidateStageWhenInsert() As Boolean
        Try
            Dim dsDataSet As DataSet = clsDatabaseFunctions.StageGetDatasetByStageDescription(Me.txtStage.Text)

            If dsDataSet.Tables(0).Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch objException As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' As with the insert check, any exception here returns False and shows up as a duplicate-name
    ''' message.
    ''' </summary>
    Private Function ValidateStageWhenUpdate() As Boolean
        Try
            Dim dsDataSet As DataSet = clsDatabaseFunctions.StageGetDatasetByStageDescription(Me.txtStage.Text)

            ' The stage being edited can match its own description; a match on any other stage
            ' counts as a duplicate.
            If dsDataSet.Tables(0).Select("StageID <> " & ApplicationVariables.gStageID).Length > 0 Then
                Return False
            Else
                Return True
            End If
        Catch objException As Exception
            Return False
        End Try
    End Function

    Private Sub InsertStage(ByVal strStageDescription As String, ByVal blnIsActive As Boolean)
        Dim blnSuccess As Boolean
        Try
            If Me.txtStage.Text = "" Then
                MsgBox("Please enter a stage name.")
            ElseIf ValidateStageWhenInsert() = False Then
                MsgBox("Please enter a different stage name.")
            ElseIf ValidateStageWhenInsert() = True Then
                blnSuccess = clsDatabaseFunctions.StageInsert(strStageDescription, blnIsActive)
                If blnSuccess Then
                    ' Setting the label is what lets btnSaveExit_Click close the form. Failures
                    ' only raise message boxes and leave the label untouched.
                    Me.lblMessage.Text = "Stage has been added."
                Else
                    MsgBox("Error inserting stage")
                End If
            End If
        Catch objException As Exception
            MsgBox("Error inserting stage: " & objException.Message)
        End Try
    End Sub

    Private Sub UpdateStage(ByVal strStageDescription As String, ByVal blnIsActive As Boolean)
        Dim blnSuccess As Boolean
        Try
            If Me.txtStage.Text = "" Then
                MsgBox("Please enter a stage name.")
            ElseIf ValidateStageWhenUpdate() = False Then
                MsgBox("Please enter a different stage name.")
            ElseIf ValidateStageWhenUpdate() = True Then
                ' The row to change is chosen by the shared gStageID, not by anything on the form.
                blnSuccess = clsDatabaseFunctions.StageUpdate(ApplicationVariables.gStageID, strStageDescription, blnIsActive)
                If blnSuccess Then
                    Me.lblMessage.Text = "Stage has been updated."
                Else
                    MsgBox("Error updating stage")
                End If
            End If
        Catch objException As Exception
            MsgBox("Error updating stage: " & objException.Message)
        End Try
    End Sub

    Private Sub frmStage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ApplicationVariables.gStageID > 0 Then
            PopulateForm()
        End If
    End Sub

    Private Sub PopulateForm()
        Try
            ' If no row matches the ID, the controls are left as they were and no message is
            ' shown.
            Dim dsDataSet As DataSet = clsDatabaseFunctions.StageGetDatasetByStageID(ApplicationVariables.gStageID)

            If dsDataSet.Tables(0).Rows.Count > 0 Then
                ' A null column value makes CStr or CBool throw, which lands in the catch below.
                Me.txtStage.Text = CStr(dsDataSet.Tables(0).Rows(0).Item("StageDescription"))
                Me.chkActive.Checked = CBool(dsDataSet.Tables(0).Rows(0).Item("StageIsActive"))
            End If

        Catch objException As Exception
            MsgBox("Error populating form: " & objException.Message)
        End Try
    End Sub

End Class
