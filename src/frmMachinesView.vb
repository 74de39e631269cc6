''' <summary>
''' Lists machines in a grid, filtered by the active checkbox, and opens the frmMachine dialog to
''' add or edit one. The Insert, Update and double-click paths each set the shared gMachineID before
''' showing frmMachine modally: zero for Insert, otherwise the row's first cell. Each path then
''' disposes the dialog and reloads the grid so any changes appear. Every reload goes through
''' PopulateDg, which binds the dataset from clsDatabaseFunctions and shows any error in a message
''' box.
''' </summary>
Public Class frmMachinesView

    Private Sub frmMachinesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateDg(chkActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text
            Case "Insert"
                gMachineID = 0
                Dim f As New frmMachine
                f.ShowDialog()
                f.Dispose()
                Call PopulateDg(chkActive.Checked)

            Case "Update"
                ' Reading Cells(0) of a missing ActiveRow would throw, so a warning is shown
                ' instead.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    gMachineID = CLng(dg.ActiveRow.Cells(0).Value)
                    Dim f As New frmMachine
                    f.ShowDialog()
                    f.Dispose()
                    Call PopulateDg(chkActive.Checked)
                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If

        End Select

    End Sub

    Private Sub PopulateDg(ByVal blnIsActive As Boolean)
        Try

            ' The checkbox state is passed straight through as the active filter.
            Dim ds As DataSet = clsDatabaseFunctions.MachineGetDataset(blnIsActive)
            dg.DataSource = ds
            dg.DataBind()

        Catch ex As Exception
            MsgBox("Error populating machine dg" & ex.Message)
        End Try
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        ' Unlike Update, this path needs no row check because the event always supplies the
        ' clicked row.
        gMachineID = CLng(e.Row.Cells(0).Value)
        Dim f As New frmMachine
        f.ShowDialog()
        f.Dispose()
        Call PopulateDg(chkActive.Checked)
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' These column names must exist in the bound dataset.
        dg.DisplayLayout.Bands(0).Columns("MachineID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("MachineName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("MachineName").Header.Caption = "Machine"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDg(chkActive.Checked)
    End Sub
End Class
