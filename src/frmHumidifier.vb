''' <summary>
''' Edits one humidifier record: when the shared ApplicationVariables.gHumidifierID is above zero,
''' the form loads that record and saves changes to it; otherwise it adds a new one. Saving checks
''' that a name was typed and that no other record already uses it, through clsDatabaseFunctions
''' lookups, before calling insert or update. Success is signalled only through lblMessage, which
''' the save button reads to decide whether to close; every failure is shown in a message box
''' instead.
''' </summary>
Public Class frmHumidifier

    ''' <summary>
    ''' A positive shared ID means an existing record is being edited; zero or below means a new
    ''' record, the same test the Load handler uses.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If ApplicationVariables.gHumidifierID > 0 Then
            UpdateHumidifier(Me.txtHumidifier.Text, Me.chkActive.Checked)
        Else
            InsertHumidifier(Me.txtHumidifier.Text, Me.chkActive.Checked)
        End If
        ' The dialog closes, with OK, only once the label reports the save; after a rejected name
        ' or a failed save it stays open with what was typed.
        If Me.lblMessage.Text = "" Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when the name lookup finds no rows; any exception also returns False, so a
    ''' failed lookup is treated like a name already taken.
    ''' </summary>
    Private Function ValidateHumidifierWhenInsert() As Boolean
        Try
            Dim dsHumidifier As DataSet

            dsHumidifier = clsDatabaseFunctions.HumidifierGetDatasetByHumidifierName(Me.txtHumidifier.Text)
            If dsHumidifier.Tables(0).Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ValidateHumidifierWhenUpdate() As Boolean
        Try
            Dim dsHumidifier As DataSet

            dsHumidifier = clsDatabaseFunctions.HumidifierGetDatasetByHumidifierName(Me.txtHumidifier.Text)
            ' The record being edited may already carry this name; a match on any other record is
            ' refused.
            If dsHumidifier.Tables(0).Select("HumidifierID <> " & ApplicationVariables.gHumidifierID).Length > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub InsertHumidifier(ByVal strHumidifierName As String, ByVal blnIsActive As Boolean)
        Try
            ' Emptiness is tested on the text box rather than the parameter; the save button
            ' passes the text box value, so the two agree.
            If Me.txtHumidifier.Text = "" Then
                MsgBox("Please enter humidifier name.")
                Exit Sub
            End If

            If Not ValidateHumidifierWhenInsert() Then
                MsgBox("Please enter a different humidifier name.")
                Exit Sub
            End If

            If ValidateHumidifierWhenInsert() Then
                Dim blnFlag As Boolean
                blnFlag = clsDatabaseFunctions.HumidifierInsert(strHumidifierName, blnIsActive)

                ' Only this branch writes lblMessage, which is what lets btnSaveExit_Click close
                ' the dialog.
                If blnFlag Then
                    Me.lblMessage.Text = "Humidifier has been added."
                Else
                    MsgBox("Error inserting humidifier")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error inserting humidifier: " & ex.Message)
        End Try

    End Sub

    Private Sub UpdateHumidifier(ByVal strHumidifierName As String, ByVal blnIsActive As Boolean)
        Try
            If Me.txtHumidifier.Text = "" Then
                MsgBox("Please enter humidifier name.")
                Exit Sub
            End If

            If Not ValidateHumidifierWhenUpdate() Then
                MsgBox("Please enter a different humidifier name.")
                Exit Sub
            End If

            If ValidateHumidifierWhenUpdate() Then
                Dim blnFlag As Boolean
                ' The record to change comes from the shared ID, not from a parameter.
                blnFlag = clsDatabaseFunctions.HumidifierUpdate(ApplicationVariables.gHumidifierID, strHumidifierName, blnIsActive)

                If blnFlag Then
                    Me.lblMessage.Text = "Humidifier has been updated."
                Else
                    MsgBox("Error updating humidifier")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error updating humidifier: " & ex.Message)
        End Try
    End Sub

    Private Sub frmHumidifier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ApplicationVariables.gHumidifierID > 0 Then
            PopulateForm()
        End If

    End Sub

    Private Sub PopulateForm()
        Try
            Dim dsHumidifier As DataSet

            dsHumidifier = clsDatabaseFunctions.HumidifierGetDatasetByHumidifierID(ApplicationVariables.gHumidifierID)
            ' With no matching row the controls keep their designer defaults; only the first row
            ' is read, and a null column makes CStr or CBool throw into the Catch.
            If dsHumidifier.Tables(0).Rows.Count > 0 Then
                Me.txtHumidifier.Text = CStr(dsHumidifier.Tables(0).Rows(0)("HumidifierName"))
                Me.chkActive.Checked = CBool(dsHumidifier.Tables(0).Rows(0)("HumidifierActive"))
            End If

        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try
    End Sub

End Class
