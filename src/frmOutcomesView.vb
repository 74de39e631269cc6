''' <summary>
''' Lists outcome records in a grid, filtered by the active checkbox, and opens a frmOutcome dialog
''' to add or edit one. The dialog is told which record to use through the shared
''' ApplicationVariables.gOutcomeID: it is set to 0 before an insert, or to the first cell of the
''' chosen row before an edit. Every path that opens the dialog waits for it to close, disposes it
''' and then reloads the grid so that changes show. Loading the form, the search button and each
''' dialog close all refresh the grid through PopulateDg.
''' </summary>
Public Class frmOutcomesView

#Region " Form Event Handlers "

    Private Sub frmOutcomesView_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PopulateDg(chkActive.Checked)
    End Sub

#End Region

#Region " ItemClick "

    Private Sub UltraExplorerBar1_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Declare variables
        Dim frmOutcomeDetails As frmOutcome
        Dim frmOutcomeUpdate As frmOutcome

        ' Items are matched by their displayed text, so renaming an item in the explorer bar
        ' silently stops its branch from running.
        Select Case e.Item.Text

            Case "Insert"

                ApplicationVariables.gOutcomeID = 0

                frmOutcomeDetails = New frmOutcome

                frmOutcomeDetails.ShowDialog()
                frmOutcomeDetails.Dispose()

                ' Populate outcome data grid
                PopulateDg(chkActive.Checked)

            Case "Update"

                ' Both checks guard the next line, which would fail if no row were active.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    ApplicationVariables.gOutcomeID = Me.dg.ActiveRow.Cells(0).Value

                    frmOutcomeUpdate = New frmOutcome

                    frmOutcomeUpdate.ShowDialog()
                    frmOutcomeUpdate.Dispose()

                    ' Populate outcome data grid
                    PopulateDg(chkActive.Checked)

                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If

        End Select

    End Sub


#End Region

#Region " Functions "

    ''' <summary>
    ''' If fetching the dataset throws, the grid keeps its previous data source and the error is
    ''' only shown in a message box.
    ''' </summary>
    Private Sub PopulateDg(ByVal blnIsActive As Boolean)

        Try

            ' Declare local variables
            Dim dsOutcome As DataSet

            ' Get outcomes
            dsOutcome = clsDatabaseFunctions.OutcomeGetDataset(blnIsActive)

            ' Assign outcome datasource
            Me.dg.DataSource = dsOutcome

            ' Bind outcome data grid
            Me.dg.DataBind()

        Catch ex As Exception

            MsgBox("Error populating outcome dg" & ex.Message)

        End Try

    End Sub

#End Region

#Region " Data Grid Event Handlers "

    Private Sub dg_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow

        Dim frmOutcomeUpdate As frmOutcome

        ' The event supplies the clicked row, so no active-row check is needed here.
        ApplicationVariables.gOutcomeID = e.Row.Cells(0).Value

        frmOutcomeUpdate = New frmOutcome

        frmOutcomeUpdate.ShowDialog()
        frmOutcomeUpdate.Dispose()

        ' Populate outcome data grid
        PopulateDg(chkActive.Checked)

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Columns are looked up by name, so the dataset must contain OutcomeID and
        ' OutcomeDescription or this handler throws.
        dg.DisplayLayout.Bands(0).Columns("OutcomeID").Hidden = True
        ' Disabled cells cannot be edited in the grid, so descriptions change only through the
        ' dialog.
        dg.DisplayLayout.Bands(0).Columns("OutcomeDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("OutcomeDescription").Header.Caption = "Outcome"

    End Sub

#End Region

#Region " Toolbar Event Handlers "

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDg(chkActive.Checked)
    End Sub

#End Region

End Class
