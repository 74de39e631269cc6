''' <summary>
''' Lists users filtered by name, privilege text and the active checkbox, and opens frmUsersEdit to
''' add or edit one. The selected ID goes into the dialog's own intUserID field rather than a
''' global, and it is set before ShowDialog so the dialog's Load sees it. Delete asks for
''' confirmation and then sets the user inactive. Every explorer-bar click refreshes the grid with
''' the current filters.
''' </summary>
Public Class frmUsersView

#Region "Procedure"

    Private Sub PopulateDG(ByVal strName As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean)

        Dim ds As DataSet = clsDatabaseFunctions.UsersGetDataset(strName, strPrivilege, blnIsActive)

        dg.DataSource = ds
        dg.DataBind()

    End Sub

#End Region

#Region "dg Events"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the user ID that Update and Delete read.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        ' This index is fixed, so reordering the dataset's columns would change which column is
        ' hidden.
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmUsersView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Even the first load applies the checkbox's initial state as the active filter.
        PopulateDG("", "", chkActive.Checked)

    End Sub

#End Region

#Region "Control Events"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtUserName.Text, txtPrivilege.Text, chkActive.Checked)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Dispatch matches the item's Text, not its Key.
        Select Case e.Item.Text
            Case "Insert"
                ' A new dialog's intUserID is 0, which adds a user.
                Dim frmEdit As New frmUsersEdit
                frmEdit.ShowDialog()

            Case "Update"
                If dg.ActiveRow IsNot Nothing Then
                    Dim frmEdit As New frmUsersEdit
                    Try
                        ' Set before ShowDialog because frmUsersEdit reads intUserID in its Load
                        ' handler. A cell that fails to convert falls back to 0.
                        frmEdit.intUserID = CInt(dg.ActiveRow.Cells(0).Value)
                    Catch ex As Exception
                        frmEdit.intUserID = 0
                    End Try
                    frmEdit.ShowDialog()
                End If

            Case "Delete"
                Dim msgRes = MsgBox("Are you sure you want to delete User?", MsgBoxStyle.OkCancel, "Deleting User")
                ' AndAlso checks for a row only after OK. Unlike Update, the conversion below has
                ' no Try, so a bad cell throws out of the handler before the refresh.
                If msgRes = MsgBoxResult.Ok AndAlso dg.ActiveRow IsNot Nothing Then
                    ' Delete only marks the user inactive, which stops the user signing in.
                    clsDatabaseFunctions.UsersChangeStatus(CInt(dg.ActiveRow.Cells(0).Value), False)
                End If

            ' Other item texts skip to the refresh below.
            Case Else

        End Select

        PopulateDG(txtUserName.Text, txtPrivilege.Text, chkActive.Checked)

    End Sub

#End Region

End Class
