''' <summary>
''' Lists address types in a grid filtered by the search text, and lets the user insert, update or
''' delete one through explorer bar items. Load, search and every item click all go through
''' PopulateDG, which rebinds the grid from a freshly fetched dataset. Insert and Update set the
''' shared gAddressTypeID before opening the edit dialog modally.
''' </summary>
Public Class frmAddressTypeView


#Region "Global Declarations"

    Private Sub PopulateDG(ByVal strType As String)

        Dim ds As DataSet = clsDatabaseFunctions.AddressTypeGetDataset(strType, True)

        dg.DataSource = ds
        dg.DataBind()

    End Sub

#End Region

#Region "dg Events"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the ID that Update and Delete read from the active row, so it stays bound
        ' though hidden.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmAddressTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An empty filter is passed on first load, before anything is typed.
        PopulateDG("")

    End Sub

#End Region

#Region "Control Events"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtType.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim ActiveId
        Select Case e.Item.Text
            Case "Insert"
                gAddressTypeID = 0
                Dim frmEdit As New frmAddressTypeEdit
                frmEdit.ShowDialog()

            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                ActiveId = dg.ActiveRow.Cells(0).Value
                Try
                    ' A null or non-numeric cell throws here and falls back to 0, the same value
                    ' Insert uses, so the dialog still opens.
                    gAddressTypeID = CInt(ActiveId)
                Catch ex As Exception
                    gAddressTypeID = 0
                End Try
                Dim frmEdit As New frmAddressTypeEdit
                frmEdit.ShowDialog()

            Case "Delete"
                Dim msgRes = MsgBox("Are you sure you want to delete Address Type?", MsgBoxStyle.OkCancel, "Deleting Address Type")
                Select Case msgRes
                    Case MsgBoxResult.Ok
                        ' The row is checked only after confirming, so OK with no row selected
                        ' does nothing.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        ActiveId = dg.ActiveRow.Cells(0).Value
                        Try
                            ' A False return and an exception both report failure; only the
                            ' exception adds its message.
                            If Not clsDatabaseFunctions.AddressTypeUpdateStatus(CInt(ActiveId), CStr(False)) Then MsgBox("Remove operation cannot be completed")
                        Catch ex As Exception
                            MsgBox("Remove operation cannot be completed : " & ex.Message)
                        End Try
                End Select
            Case Else


        End Select

        ' Runs after every item, even a cancelled delete; since ShowDialog blocks, changes made in
        ' the dialog appear here.
        PopulateDG(txtType.Text)

    End Sub

#End Region

End Class
