' Shows the current patient's AHI scores in a grid and lets the user delete the selected record.
' Loading the form and each remove attempt both rebind the grid to a fresh dataset from
' PatientAHIGetDataset. The layout handler then hides the key columns and makes score and date
' read-only. Deletion uses the hidden PatientAHIID of the active row.
Imports clsDatabaseFunctions
Imports Infragistics.Win.UltraWinGrid

Public Class frmPatientAHI

    Private Sub frmPatientAHI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDg()
    End Sub
    Private Sub LoadDg()
        Try
            ' gPatientID is read at call time, so each refresh shows whichever patient is current
            ' then.
            Dim ds As DataSet = PatientAHIGetDataset(gPatientID)
            dgAHI.DataSource = ds
            dgAHI.DataBind()

        Catch ex As Exception
            MsgBox("Error populating AHI dg" & ex.Message)
        End Try
    End Sub

    Private Sub dgAHI_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAHI.InitializeLayout
        dgAHI.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' Hiding keeps the ID values in the rows, which btnRemove still reads from the active row.
        dgAHI.DisplayLayout.Bands(0).Columns("PatientAHIID").Hidden = True
        dgAHI.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True


        dgAHI.DisplayLayout.Bands(0).Columns("AHI").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgAHI.DisplayLayout.Bands(0).Columns("AHI").Header.Caption = "Score"

        ' Shows two decimals, e.g. 5.4 displays as 5.40.
        dgAHI.DisplayLayout.Bands(0).Columns("AHI").Format = "#0.00"

        dgAHI.DisplayLayout.Bands(0).Columns("PatientAHIDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dgAHI.DisplayLayout.Bands(0).Columns("PatientAHIDate").Header.Caption = "Date"


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If dgAHI.Rows.Count <> 0 Then
                ' ActiveRow is checked before its cell, so having no row selected gives the
                ' message instead of an exception.
                If dgAHI.ActiveRow IsNot Nothing AndAlso Not dgAHI.ActiveRow.Cells("PatientAHIID").Value Is Nothing Then
                    Dim lngPatAHIID As Long = CLng(dgAHI.ActiveRow.Cells("PatientAHIID").Value)
                    PatientAHIDelete(lngPatAHIID)
                Else
                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Else
                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
            End If
        Catch ex As Exception
            MsgBox("Remove operation cannot be completed : " & ex.Message)
        Finally
            ' Runs after success, failure or a skipped delete, so the grid is re-read from the
            ' database in every case.
            LoadDg()
        End Try
    End Sub

End Class
