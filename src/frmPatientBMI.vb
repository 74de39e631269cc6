' Shows the current patient's BMI records in an UltraWinGrid and lets the user delete the selected
' one. Both form load and every remove attempt call LoadDg, which fetches a fresh DataSet for
' gPatientID and rebinds the grid. InitializeLayout hides the ID columns and makes score and date
' read-only.
Imports Infragistics.Win.UltraWinGrid

Public Class frmPatientBMI

    Private Sub frmPatientBMI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDg()
    End Sub

    Private Sub LoadDg()
        Try
            ' gPatientID is read here on every reload, so it must already hold the patient's ID
            ' when the form opens.
            Dim patientBMIDataset As DataSet = clsDatabaseFunctions.PatientBMIGetDataset(gPatientID)
            dgBMI.DataSource = patientBMIDataset
            dgBMI.DataBind()
        Catch ex As Exception
            MsgBox("Error populating BMI dg" & ex.Message)
        End Try
    End Sub  'LoadDg

    Private Sub dgBMI_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgBMI.InitializeLayout
        dgBMI.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' These column keys must match the column names in the DataSet that PatientBMIGetDataset
        ' returns.
        dgBMI.DisplayLayout.Bands(0).Columns("PatientBMIID").Hidden = True
        dgBMI.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True
        dgBMI.DisplayLayout.Bands(0).Columns("BMI").CellActivation = Activation.NoEdit
        dgBMI.DisplayLayout.Bands(0).Columns("BMI").Header.Caption = "Score"
        ' Shows two decimals with at least one integer digit, so 24.5 appears as 24.50.
        dgBMI.DisplayLayout.Bands(0).Columns("BMI").Format = "#0.00"
        dgBMI.DisplayLayout.Bands(0).Columns("PatientBMIDate").CellActivation = Activation.NoEdit
        dgBMI.DisplayLayout.Bands(0).Columns("PatientBMIDate").Header.Caption = "Date"
    End Sub   'dgBMI_InitializeLayout

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If dgBMI.Rows.Count <> 0 Then
                ' The delete runs only when a row is active and its PatientBMIID cell has a value,
                ' which CLng then converts.
                If dgBMI.ActiveRow IsNot Nothing AndAlso dgBMI.ActiveRow.Cells("PatientBMIID").Value IsNot Nothing Then
                    Dim patientBMIToRemove As Long = CLng(dgBMI.ActiveRow.Cells("PatientBMIID").Value)
                    clsDatabaseFunctions.PatientBMIDelete(patientBMIToRemove)
                Else
                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Else
                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
            End If
        Catch ex As Exception
            MsgBox("Remove operation cannot be completed : " & ex.Message)
        Finally
            ' Runs after success, skipped delete or error alike, so the grid always reloads from
            ' the database.
            LoadDg()
        End Try
    End Sub
End Class
