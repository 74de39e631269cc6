' Lists humidifiers in a grid, filtered by the active checkbox, and opens the humidifier dialog to
' insert or edit one. The chosen ID is handed over through the shared
' ApplicationVariables.gHumidifierID before the dialog opens, with 0 for a new record. The grid
' reloads after each dialog closes so changes show.
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win


Public Class frmHumidifiersView


    Private Sub frmHumidifiersView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PopulateDg(chkActive.Checked)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim frm As frmHumidifier

        Select Case e.Item.Text
            Case "Insert"
                ' Zero is the ID set for a new record.
                ApplicationVariables.gHumidifierID = 0
                frm = New frmHumidifier
                frm.ShowDialog()
                Me.PopulateDg(chkActive.Checked)
            Case "Update"
                ' Rows can exist with no active row, so both checks are needed before reading a
                ' cell.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    ' The first cell's value, converted to Long, becomes the ID handed to the
                    ' dialog.
                    ApplicationVariables.gHumidifierID = CLng(dg.ActiveRow.Cells(0).Value)
                    frm = New frmHumidifier
                    frm.ShowDialog()
                    Me.PopulateDg(chkActive.Checked)
                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If
        End Select

    End Sub

    Private Sub PopulateDg(ByVal blnIsActive As Boolean)

        Dim ds As DataSet

        Try

            ds = clsDatabaseFunctions.HumidifierGetDataset(blnIsActive)
            ' Assigning the source and then calling DataBind refreshes the grid with the new rows.
            dg.DataSource = ds
            dg.DataBind()

        Catch ex As Exception
            MsgBox("Error populating humidifier dg" & ex.Message)
        End Try
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        Dim frm As frmHumidifier

        ' Works like Update but needs no row check, since the event supplies the clicked row.
        ApplicationVariables.gHumidifierID = CLng(e.Row.Cells(0).Value)
        frm = New frmHumidifier
        frm.ShowDialog()
        Me.PopulateDg(chkActive.Checked)

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        'Set layout properties
        dg.DisplayLayout.BorderStyle = 11

        ' These column keys must match the dataset's column names, or the lookup fails.
        dg.DisplayLayout.Bands(0).Columns("HumidifierID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("HumidifierName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("HumidifierName").Header.Caption = "Humidifier"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Changing the checkbox alone does not refilter; only this button, loading the form or
        ' closing a dialog does.
        Me.PopulateDg(chkActive.Checked)
    End Sub

End Class
