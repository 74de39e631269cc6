' Shows the privilege list in the grid dg and lets the user insert, update, delete or search
' privileges. PopulateDG fills the grid from clsDatabaseFunctions.PrivilegeGetDataset, filtered by
' a description string. Insert and Update open frmPrivilegeEdit as a modal dialog, passing the
' selected ID through the shared gPrivilegeID. After any explorer bar click, the grid is reloaded
' with the text in txtPrivileges.
Imports Infragistics.Win.UltraWinExplorerBar

Public Class frmPrivilegeView
#Region "Procedure"
    ''' <summary>
    ''' Rebinds the grid to a fresh dataset each time; the form's Load passes an empty description.
    ''' </summary>
    Private Sub PopulateDG(ByVal strDescription As String)
        Dim ds As DataSet = Nothing
        ds = clsDatabaseFunctions.PrivilegeGetDataset(strDescription)

        dg.DataSource = ds
        dg.DataBind()
    End Sub
#End Region

#Region "Grid Event"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        ' Column 0 is hidden but still holds the ID that Update and Delete read from Cells(0).
        dg.DisplayLayout.Bands.Item(0).Columns.Item(0).Hidden = True
        dg.DisplayLayout.Bands.Item(0).Columns.Item(1).Width = 100
    End Sub

#End Region

    Private Sub frmPrivilegeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDG("")
    End Sub

#Region "TaskBar Event"
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                ' gPrivilegeID is set before the dialog opens: 0 for Insert, and the selected
                ' row's ID for Update.
                gPrivilegeID = 0
                Dim frmEdit As New frmPrivilegeEdit()
                frmEdit.ShowDialog()
                frmEdit.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim ActiveId As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ' If the cell value cannot be converted to Integer, CInt throws and the ID
                    ' falls back to 0, the same value Insert uses.
                    gPrivilegeID = CInt(ActiveId)
                Catch ex As Exception
                    gPrivilegeID = 0
                End Try
                Dim frmEdit As New frmPrivilegeEdit()
                frmEdit.ShowDialog()
                frmEdit.Dispose()
            Case "Delete"
                Dim msg As Object = MsgBox("Are you sure you want to delete Privileges?", vbOKCancel, "Deleting Privileges")
                Select Case msg
                    Case vbOK
                        Dim xPrivileges As New DeKlaritPatientTracking.xPrivilegesDataSet
                        Dim xPrivilegesDataAdapter As New DeKlaritPatientTracking.xPrivilegesDataAdapter
                        ' On Cancel or with no active row, nothing is deleted, but the grid is
                        ' still reloaded.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        Dim intPrivilegeID As Object = dg.ActiveRow.Cells(0).Value

                        Try
                            ' Fill loads the row matching the ID, and Update writes the delete. If
                            ' no row comes back, xPrivileges(0) throws and the message box reports
                            ' the error.
                            xPrivilegesDataAdapter.Fill(xPrivileges, intPrivilegeID)
                            xPrivileges.xPrivileges(0).Delete()
                            xPrivilegesDataAdapter.Update(xPrivileges)
                        Catch ex As Exception
                            MsgBox("Remove operation cannot be completed : " & ex.Message)
                        End Try
                End Select
            Case Else
        End Select

        'Repopulate Grid
        PopulateDG(txtPrivileges.Text)
    End Sub
#End Region

#Region "Toolbar Event"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtPrivileges.Text)
    End Sub
#End Region
End Class
