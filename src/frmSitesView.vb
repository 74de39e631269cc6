' Lists sites in the grid dg, filtered by the text in txtSite and the Active check box, and opens
' frmSite as a modal dialog to add or edit one. Each path that opens frmSite first sets the shared
' gSiteID: 0 for Insert, or the chosen row's first cell for Update or double-click. Once the
' dialog closes, the grid is reloaded with the current filter, so changes show without a new
' search.
Imports Infragistics.Win.UltraWinExplorerBar

Public Class frmSitesView

    Private Sub frmSitesView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDg(txtSite.Text, chkActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim frm As frmSite
        ' Items are matched by their displayed text, so renaming an item in the explorer bar stops
        ' its branch from running.
        Select Case e.Item.Text
            Case "Insert"
                gSiteID = 0
                frm = New frmSite
                frm.ShowDialog()
                PopulateDg(txtSite.Text, chkActive.Checked)
            Case "Update"
                ' Update needs a selected row; with an empty grid or no active row, only a warning
                ' is shown.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    gSiteID = dg.ActiveRow.Cells(0).Value
                    frm = New frmSite
                    frm.ShowDialog()
                    PopulateDg(txtSite.Text, chkActive.Checked)
                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If
        End Select
    End Sub

    Private Sub PopulateDg(ByVal strSiteDescription As String, ByVal blnIsActive As Boolean)
        ' If the query throws, the message box reports it and the grid keeps its previous data.
        Try
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset(strSiteDescription, blnIsActive)
            dg.DataSource = ds
            dg.DataBind()
        Catch ex As Exception
            MsgBox("Error populating site dg" & ex.Message)
        End Try
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        gSiteID = e.Row.Cells(0).Value
        Dim frm As New frmSite
        frm.ShowDialog()
        PopulateDg(txtSite.Text, chkActive.Checked)
    End Sub

    ''' <summary>
    ''' Runs when data is bound and relies on the dataset having SiteID and SiteDescription columns.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dg.DisplayLayout.Bands(0).Columns.Item("SiteID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns.Item("SiteDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns.Item("SiteDescription").Header.Caption = "Site"

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDg(txtSite.Text, chkActive.Checked)

    End Sub
End Class
