''' <summary>
''' Lists defaults in a grid and runs Insert, Update and Delete from the explorer bar. The grid is
''' filled from clsDatabaseFunctions.DefaultGetDataset using a search key. Before frmDefaultEdit
''' opens, the shared ApplicationVariables.gDefaultID is set to the selected row's ID, or to 0.
''' After any explorer-bar click, the grid reloads with the current search text.
''' </summary>
Public Class frmDefaultView

    Private Sub PopulateDG(ByVal strKey As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.DefaultGetDataset(strKey)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the ID that Update and Delete read through Cells.Item(0), so it stays in
        ' the grid but hidden.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    Private Sub frmDefaultView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading uses an empty key, while searches pass txtDefault.Text.
        PopulateDG("")
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                ApplicationVariables.gDefaultID = 0
                Dim DefaultEdit As New frmDefaultEdit
                DefaultEdit.ShowDialog()
                DefaultEdit.Dispose()
            Case "Update"
                Try
                    ' With no active row, ActiveRow is Nothing and this throws, so the Catch sets
                    ' 0 and the dialog opens as it does for Insert.
                    ApplicationVariables.gDefaultID = dg.ActiveRow.Cells.Item(0).Value
                Catch ex As Exception
                    ApplicationVariables.gDefaultID = 0
                End Try
                Dim DefaultEdit As New frmDefaultEdit
                DefaultEdit.ShowDialog()
                DefaultEdit.Dispose()
            Case "Delete"
                Dim msgRes = MsgBox("Are you sure you want to delete Defaults?", MsgBoxStyle.OkCancel, "Deleting Defaults")
                Select Case msgRes
                    Case MsgBoxResult.Ok
                        Dim Ds As New DeKlaritPatientTracking.xDefaultsDataSet
                        Dim DA As New DeKlaritPatientTracking.xDefaultsDataAdapter
                        Try
                            ' Loads only the record whose key is the hidden column-0 value; Delete
                            ' marks it, and Update writes the removal.
                            DA.Fill(Ds, dg.ActiveRow.Cells.Item(0).Value)
                            ' If no row is selected or Fill returns no row, this throws and the
                            ' Catch shows that the delete could not be done.
                            Ds.xDefaults(0).Delete()
                            DA.Update(Ds)
                        Catch ex As Exception
                            MsgBox("Remove operation cannot be completed : " & ex.Message)
                        End Try
                End Select
            Case Else

        End Select
        ' This reload runs for every item, Case Else included, so the grid reflects the dialog's
        ' or the delete's changes.
        PopulateDG(txtDefault.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDefault.Text)
    End Sub
End Class
