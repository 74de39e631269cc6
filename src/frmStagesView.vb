''' <summary>
''' Lists stages in a grid, filtered by the description text box and the active check box, and opens
''' the frmStage dialog to insert or edit a stage. Before showing the dialog, each path sets the
''' shared gStageID: 0 for Insert, otherwise the first cell of the chosen row. After the modal
''' dialog closes, the grid is reloaded with the current filter. PopulateDg is the only reload point
''' and runs on load, on search and after each dialog.
''' </summary>
Public Class frmStagesView

    Private Sub frmStagesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDg(txtStage.Text, chkActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                gStageID = 0
                Dim frmStage As New frmStage
                frmStage.ShowDialog()
                PopulateDg(txtStage.Text, chkActive.Checked)
            Case "Update"
                ' Both checks are needed because rows can exist while none is active; without an
                ' active row, the user only gets a message.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    ' The ID is taken by position, so this relies on the ID being the dataset's
                    ' first column.
                    gStageID = dg.ActiveRow.Cells(0).Value
                    Dim frmStage As New frmStage
                    frmStage.ShowDialog()
                    PopulateDg(txtStage.Text, chkActive.Checked)
                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If
        End Select

    End Sub

    Private Sub PopulateDg(ByVal strStageDescription As String, ByVal blnIsActive As Boolean)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.StageGetDataset(strStageDescription, blnIsActive)
            dg.DataSource = ds
            dg.DataBind()
        Catch Ex As Exception
            ' On failure the grid keeps its previous data. No separator is added before the
            ' exception text.
            MsgBox("Error populating stage dg" & Ex.Message)
        End Try
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        gStageID = e.Row.Cells(0).Value
        Dim frmStage As New frmStage
        frmStage.ShowDialog()
        PopulateDg(txtStage.Text, chkActive.Checked)
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Columns are looked up by name, so a dataset without these columns makes this handler
        ' throw.
        dg.DisplayLayout.Bands(0).Columns("StageID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("StageDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("StageDescription").Header.Caption = "Stage"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDg(txtStage.Text, chkActive.Checked)
    End Sub
End Class
