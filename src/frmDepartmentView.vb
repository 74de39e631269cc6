''' <summary>
''' Lists departments in a grid filtered by code and name, and routes explorer-bar items to add,
''' edit or delete one. The department to edit reaches frmDepartmentEdit through the shared
''' ApplicationVariables.gDepartmentID, which must be set before ShowDialog, with 0 used for Insert.
''' The grid is refilled on load with empty filters, on Search, and after every explorer-bar click.
''' </summary>
Public Class frmDepartmentView
    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        dg.DataSource = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName, True)
        dg.DataBind()
    End Sub


    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the department ID that Update and Delete read from the active row, so it
        ' stays in the grid while hidden.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    Private Sub frmDepartmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("", "")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                ' Zero is the value the edit form receives when no existing department is chosen.
                ApplicationVariables.gDepartmentID = 0
                Dim frm As New frmDepartmentEdit
                frm.ShowDialog()
            Case "Update"
                If dg.ActiveRow IsNot Nothing Then
                    Dim ActiveId As Object = dg.ActiveRow.Cells(0).Value
                    Try
                        ' A null or non-numeric ID makes CInt throw, and the catch falls back to
                        ' 0, the same value Insert sets.
                        ApplicationVariables.gDepartmentID = CInt(ActiveId)
                    Catch ex As Exception
                        ApplicationVariables.gDepartmentID = 0
                    End Try
                    Dim frm As New frmDepartmentEdit
                    frm.ShowDialog()
                End If
            Case "Delete"
                Dim result As Object = MsgBox("Are you sure you want to delete Department?", MsgBoxStyle.OkCancel, "Deleting Department")
                ' Only OK continues; Cancel falls through to the refresh.
                Select Case result
                    Case MsgBoxResult.Ok
                        If dg.ActiveRow IsNot Nothing Then
                            Dim ActiveId As Object = dg.ActiveRow.Cells(0).Value
                            Try
                                ' A False return and a thrown exception both show a message and
                                ' leave the grid as refreshed below.
                                If Not clsDatabaseFunctions.DepartmentUpdateStatus(CInt(ActiveId), False) Then MsgBox("Remove operation cannot be completed")
                            Catch ex As Exception
                                MsgBox("Remove operation cannot be completed : " & ex.Message)
                            End Try
                        End If
                End Select
            ' Other item texts do nothing here.
            Case Else
        End Select
        ' This runs after every branch, including Cancel, and reapplies the search filters.
        PopulateDG(Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
    End Sub
End Class
