' Shows the current patient's ESS records in a grid and lets the user delete the selected one. On
' load, LoadDg fetches a dataset for ApplicationVariables.gPatientID and binds it, and
' InitializeLayout then hides the ID columns and makes the score and date read-only. Remove
' deletes by the active row's PatientESSID and then reloads the grid from the database.
Option Explicit On 

Imports clsDatabaseFunctions
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Deployment.Application
Imports ApplicationVariables

Public Class frmPatientESS

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPatientESS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadDg()
    End Sub
    Private Sub LoadDg()

        Try
            Dim ds As DataSet

            ' The grid only ever shows records for the patient ID held globally at the moment this
            ' runs. Any error is reported in a message box instead of being thrown.
            ds = clsDatabaseFunctions.PatientESSGetDataset(ApplicationVariables.gPatientID)
            Me.dgESS.DataSource = ds
            Me.dgESS.DataBind()
        Catch ex As Exception
            MsgBox("Error populating ESS dg" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Runs when the grid binds, so the column keys used here must match the column names in the
    ''' returned dataset.
    ''' </summary>
    Private Sub dgESS_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgESS.InitializeLayout
        dgESS.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched
        dgESS.DisplayLayout.Bands(0).Columns("PatientESSID").Hidden = True
        dgESS.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True
        dgESS.DisplayLayout.Bands(0).Columns("ESS").CellActivation = Activation.Disabled
        dgESS.DisplayLayout.Bands(0).Columns("ESS").Header.Caption = "Score"
        ' Shows the score as a whole number, so 7.0 displays as 7.
        dgESS.DisplayLayout.Bands(0).Columns("ESS").Format = "#0"
        dgESS.DisplayLayout.Bands(0).Columns("PatientESSDate").CellActivation = Activation.Disabled
        dgESS.DisplayLayout.Bands(0).Columns("PatientESSDate").Header.Caption = "Date"
    
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Dim essID As Long
            If Me.dgESS.Rows.Count <> 0 Then
                ' Requires both an active row and a non-Nothing ID before calling the delete.
                If Me.dgESS.ActiveRow IsNot Nothing AndAlso Not Me.dgESS.ActiveRow.Cells("PatientESSID").Value Is Nothing Then
                    essID = Me.dgESS.ActiveRow.Cells("PatientESSID").Value
                    PatientESSDelete(essID)
                Else
                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Else
                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
            End If
        Catch ex As Exception
            MsgBox("Remove operation cannot be completed : " & ex.Message)
        Finally
            ' Placed in Finally so the grid is refreshed after a delete, after either prompt, or
            ' after an error.
            LoadDg()
        End Try
    End Sub
End Class
