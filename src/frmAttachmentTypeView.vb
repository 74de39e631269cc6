''' <summary>
''' Lists attachment types in a grid and opens frmAttachmentTypeEdit to add or rename them, passing
''' the chosen row's ID through the shared gAttachmentTypeID. The grid is filled from
''' AttachmentTypeGetDataset with the search text, which is empty on load. It is refilled after
''' every explorer bar click, so edits made in the modal dialog show up once it closes.
''' </summary>
Public Class frmAttachmentTypeView

#Region "Procedure"

    Private Sub PopulateDG(ByVal strType As String)

        Dim ds As DataSet = clsDatabaseFunctions.AttachmentTypeGetDataset(strType, True)

        dg.DataSource = ds
        dg.DataBind()

    End Sub

#End Region

#Region "dg Events"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the ID that Update and Delete read.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDG("")

    End Sub

#End Region

#Region "Control Events"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtType.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Dispatch matches the item's Text, not its Key.
        Select Case e.Item.Text
            Case "Insert"
                ' Zero puts the edit dialog in insert mode; it must be set before the dialog is
                ' created because the dialog's Load reads the ID.
                gAttachmentTypeID = 0
                Dim frmEdit As New frmAttachmentTypeEdit
                frmEdit.ShowDialog()

            Case "Update"
                If dg.ActiveRow IsNot Nothing Then
                    Try
                        ' A cell value that cannot convert falls back to zero, which opens the
                        ' dialog in insert mode instead of editing the selected row.
                        gAttachmentTypeID = CInt(dg.ActiveRow.Cells(0).Value)
                    Catch ex As Exception
                        gAttachmentTypeID = 0
                    End Try
                    Dim frmEdit As New frmAttachmentTypeEdit
                    frmEdit.ShowDialog()
                End If

            Case "Delete"
                Dim msgRes = MsgBox("Are you sure you want to delete Attachment Type?", MsgBoxStyle.OkCancel, "Deleting Attachment Type")
                ' The row is checked only after the prompt, so with no row selected the question
                ' is still asked and OK then does nothing.
                If msgRes = MsgBoxResult.Ok AndAlso dg.ActiveRow IsNot Nothing Then
                    ' Delete only marks the type inactive, so it drops out of the active list.
                    clsDatabaseFunctions.AttachmentTypeUpdateStatus(CInt(dg.ActiveRow.Cells(0).Value), False)
                End If

            Case Else

        End Select

        PopulateDG(txtType.Text)

    End Sub

#End Region

End Class
