' Shows one patient's BerlinPos records in a grid and lets the user delete one of them. On load,
' LoadDg fetches a dataset for gPatientID and binds it to the grid, and InitializeLayout then
' hides the ID columns and makes score and date read-only. Remove deletes the active row's record
' by its ID and then reloads the grid through LoadDg.
Imports clsDatabaseFunctions
Imports Infragistics.Win.UltraWinGrid
Imports ApplicationVariables
Public Class frmPatientBerlinPos

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub frmPatientBerlinPos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call LoadDg()

    End Sub

    ''' <summary>
    ''' A load error is shown, and the grid keeps whatever it showed before.
    ''' </summary>
    Private Sub LoadDg()
        Try
            ' gPatientID is read on each call, so every reload shows the records of whichever
            ' patient it names at that moment.
            Dim ds As DataSet = clsDatabaseFunctions.PatientBerlinPosGetDataset(gPatientID)
            dgBerlinPos.DataSource = ds
            dgBerlinPos.DataBind()


        Catch ex As Exception
            MsgBox("Error populating Berlin dg" & ex.Message)
        End Try
    End Sub

    Private Sub dgBerlinPos_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgBerlinPos.InitializeLayout
        dgBerlinPos.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Hidden columns stay in the bound rows, so btnRemove_Click can still read
        ' PatientBerlinPosID from the active row.
        dgBerlinPos.DisplayLayout.Bands(0).Columns("PatientBerlinPosID").Hidden = True
        dgBerlinPos.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True

        dgBerlinPos.DisplayLayout.Bands(0).Columns("BerlinPos").CellActivation = Activation.NoEdit
        dgBerlinPos.DisplayLayout.Bands(0).Columns("BerlinPos").Header.Caption = "Score"
        ' The format "#0" shows whole numbers, so a stored 3.6 displays as 4.
        dgBerlinPos.DisplayLayout.Bands(0).Columns("BerlinPos").Format = "#0"

        dgBerlinPos.DisplayLayout.Bands(0).Columns("PatientBerlinPosDate").CellActivation = Activation.NoEdit
        dgBerlinPos.DisplayLayout.Bands(0).Columns("PatientBerlinPosDate").Header.Caption = "Date"

    End Sub

#Region " Berlin Pos Remove "

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If dgBerlinPos.Rows.Count <> 0 Then
                If dgBerlinPos.ActiveRow IsNot Nothing AndAlso dgBerlinPos.ActiveRow.Cells("PatientBerlinPosID").Value IsNot Nothing Then
                    Dim PatientBerlinPosID As Long = dgBerlinPos.ActiveRow.Cells("PatientBerlinPosID").Value
                    ' The active row's key picks the one record deleted, and no confirmation is
                    ' asked first.
                    clsDatabaseFunctions.PatientBerlinPosDelete(PatientBerlinPosID)

                Else
                    ' The OkCancel result is not read, so either button just closes the message.
                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Else
                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")

            End If
        Catch ex As Exception
            MsgBox("Remove operation cannot be completed : " & ex.Message)
        Finally
            ' Finally reloads after every outcome, whether a delete, a message or an error, so the
            ' grid matches the database again.
            Call LoadDg()
        End Try

    End Sub

#End Region


End Class
