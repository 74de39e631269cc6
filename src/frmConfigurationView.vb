''' <summary>
''' Shows configurations filtered by key, value and PC, and opens frmConfigurationEdit by setting
''' the shared gConfigurationKey. Load lists with three empty filters and Search uses the text
''' boxes. Every explorer-bar click refreshes the grid afterward with the current filters. Update
''' reads the row's ConfigurationKey cell by name rather than by position.
''' </summary>
Public Class frmConfigurationView

#Region "Procedure"

    Private Sub PopulateDG(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)

        Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset(strKey, strValue, strPC)

        dg.DataSource = ds
        dg.DataBind()

    End Sub

#End Region

#Region "dg Events"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Only the first column is hidden. Update looks up ConfigurationKey by name, so it does
        ' not depend on that column's position.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmConfigurationView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDG("", "", "")

    End Sub

#End Region

#Region "Control Events"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Dispatch matches the item's Text, not its Key.
        Select Case e.Item.Text
            Case "Insert"
                ' An empty key adds a configuration.
                gConfigurationKey = ""
                Dim frmEdit As New frmConfigurationEdit
                frmEdit.ShowDialog()

            Case "Update"
                ' With no selected row, Update opens nothing and the grid is simply refreshed.
                If dg.ActiveRow IsNot Nothing Then
                    ' Configurations are found by their key, not by an ID.
                    gConfigurationKey = CStr(dg.ActiveRow.Cells("ConfigurationKey").Value)
                    Dim frmEdit As New frmConfigurationEdit
                    frmEdit.ShowDialog()
                End If

            ' No Delete item is handled here. Any other text only refreshes the grid.
            Case Else

        End Select

        ' This runs after the modal dialog has closed, so an added or changed configuration
        ' appears at once.
        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

    End Sub

#End Region

End Class
