''' <summary>
''' A grid of attachment rows is shown for the foreign ID held in gAttachmentForeignID, and is
''' reloaded on load, on search and after every explorer-bar item click. Insert and Update open a
''' modal frmAttachmentEdit after setting the shared gAttachmentID (0 for Insert, the active row's
''' first cell for Update). Delete asks for confirmation, then fills a typed dataset for the active
''' row's ID and sends the deletion back through its adapter.
''' </summary>
Public Class frmAttachmentView

    Private Sub PopulateDG(ByVal intID As Integer)

        Dim ds As DataSet
        ' The grid is rebound to a new dataset on each call, so earlier rows are not kept.
        ds = clsDatabaseFunctions.AttachmentGetDataset(intID)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmAttachmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG(gAttachmentForeignID)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The search reloads the same foreign ID as the form load; no other filter is passed.
        PopulateDG(gAttachmentForeignID)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text

            Case "Insert"
                gAttachmentID = 0
                Dim edit As New frmAttachmentEdit
                edit.ShowDialog()
                edit.Dispose()

            Case "Update"
                Dim ID As Object
                ' With no active row, the edit form is skipped, but the grid still reloads at the
                ' end.
                If dg.ActiveRow Is Nothing Then Exit Select
                ID = dg.ActiveRow.Cells(0).Value

                Try
                    ' A cell value that cannot convert to Integer falls back to 0, the same value
                    ' Insert uses.
                    gAttachmentID = CType(ID, Integer)
                Catch ex As Exception
                    gAttachmentID = 0
                End Try

                Dim edit As New frmAttachmentEdit
                edit.ShowDialog()
                edit.Dispose()

            Case "Delete"
                Dim res As MsgBoxResult = MsgBox("Are you sure you want to delete Attachment?", MsgBoxStyle.OkCancel, "Deleting Attachment")
                Select Case res
                    Case MsgBoxResult.Ok

                        Dim ds As New DeKlaritPatientTracking.xAttachmentDataSet
                        Dim da As New DeKlaritPatientTracking.xAttachmentDataAdapter
                        Dim ID As Object

                        ' This Exit Select leaves only the inner Select, so the grid reload below
                        ' still runs.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        ID = dg.ActiveRow.Cells(0).Value

                        Try
                            ' The deletion reaches the database only through Update. A failure is
                            ' shown, and the grid still reloads.
                            da.Fill(ds, ID)

                            ' If the fill returns no rows, indexing row 0 throws, and the catch
                            ' shows its message.
                            ds.xAttachment(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("Remove operation cannot be completed : " & ex.Message)
                        End Try

                End Select

            Case Else

        End Select

        ' Runs after every item, including a cancelled delete and unmatched item text.
        PopulateDG(gAttachmentForeignID)

    End Sub
End Class
