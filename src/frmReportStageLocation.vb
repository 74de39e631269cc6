' Shows patient stage and site records in a read-only grid that can be filtered by date range and
' site, and exports that grid to an Excel workbook. On load, the site combo is bound and the date
' range defaults to the last month, then the grid is filled once from the current filter controls.
' The Apply Filter button repeats the same query with whatever the controls hold at that moment.
' Both paths send the two checkbox states, both dates and the site combo's displayed text to one
' filtered dataset call. The grid layout handler addresses columns by name, so the query must
' return every column it configures.
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Public Class frmReportStageLocation


    Private Sub frmReportStageLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateComboBoxes()
        ' Runs after PopulateComboBoxes, so the first query uses the default one-month range
        ' rather than unset dates.
        PopulateDg(chkFilterDate.Checked, CDate(Me.cmbDateFrom.Value), CDate(Me.cmbDateTo.Value), Me.chkFilterSite.Checked, Me.cmbSite.Text)
    End Sub

    Private Sub PopulateComboBoxes()
        PopulateSite()
        ' The range includes the time of day, for example opened on 15 March at 10:00 it spans 15
        ' February 10:00 to 15 March 10:00.
        Me.cmbDateFrom.Value = Now.AddMonths(-1)
        Me.cmbDateTo.Value = Now()
    End Sub

    Private Sub PopulateSite()
        Try
            ' Any failure here is only reported in a message box, leaving the combo unbound while
            ' the form still finishes loading.
            Dim dsSite As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)

            Me.cmbSite.DataSource = dsSite
            Me.cmbSite.ValueMember = "SiteID"
            Me.cmbSite.DisplayMember = "SiteDescription"
            Me.cmbSite.DataBind()
        Catch ex As Exception
            MsgBox("Error populating site: " & ex.Message)
        End Try
    End Sub

    Private Sub cmbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSite.InitializeLayout
        ' Columns are picked by position, so this assumes the site dataset returns at least three
        ' columns in a fixed order, with the visible one second.
        cmbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSite.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"
        cmbSite.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub PopulateDg(ByVal blnFilterDate As Boolean, ByVal dDateFrom As Date, ByVal dDateTo As Date, ByVal blnFilterSite As Boolean, ByVal strSite As String)
        Try
            Dim dsPatient As DataSet = clsDatabaseFunctions.PatientStageLocationGetDatasetFiltered(blnFilterDate, dDateFrom, dDateTo, blnFilterSite, strSite)
            ' Only the first table is shown; if the query throws, the grid keeps whatever it
            ' displayed before.
            Me.dgDisplay.DataSource = dsPatient.Tables(0).DefaultView
            Me.dgDisplay.DataBind()
        Catch ex As Exception
            MsgBox("Error populating patient dg" & ex.Message)
        End Try
    End Sub

    Private Sub uxbCommands_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uxbCommands.ItemClick
        ' Dispatch is on the item's display text, so renaming the Export item in the bar stops
        ' export from running.
        Select Case e.Item.Text
            Case "Export"
                If Me.dgDisplay.Rows.Count > 0 Then
                    Try

                        Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset("Document Path")
                        Dim strDefaultPath As String
                        Dim wb As Workbook

                        ' When no default row exists, strDefaultPath stays Nothing and the next
                        ' line leaves the dialog's own starting folder in place.
                        If ds.Tables(0).Rows.Count > 0 Then strDefaultPath = CType(ds.Tables(0).Rows(0)("DefaultValue"), String)
                        If Not strDefaultPath Is Nothing AndAlso strDefaultPath.Length > 0 Then Me.sfdExport.InitialDirectory = strDefaultPath ' Set default directory
                        If Me.sfdExport.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' Writes the grid to the file chosen in the dialog and returns the
                            ' workbook; cancelling the dialog skips export entirely.
                            wb = Me.xeExport.Export(dgDisplay, sfdExport.FileName)
                            If wb Is Nothing OrElse wb Is System.DBNull.Value Then
                                MsgBox("Failed to export to Excel. Export returned a null object.", MsgBoxStyle.Critical, "Error")
                            End If

                        End If
                    Catch ex As Exception
                        MsgBox("Error Exporting Excel!!!: " & ex.Message)
                    End Try
                Else
                    MsgBox("There are no records to export.", MsgBoxStyle.Exclamation, "Error")
                End If
        End Select
    End Sub

    Private Sub dgDisplay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDisplay.InitializeLayout
        Me.dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        ' A column missing from the query result makes these by-name lookups throw inside the
        ' layout event.
        With Me.dgDisplay.DisplayLayout.Bands(0)
            .Columns("PatientID").Hidden = True

            ' Every configured column is set to NoEdit, so the report cannot be used to change
            ' patient data.
            .Columns("PatientFirstName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientFirstName").Header.Caption = "First Name"
            .Columns("PatientFirstName").Width = 70

            .Columns("PatientLastName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientLastName").Header.Caption = "Last Name"
            .Columns("PatientLastName").Width = 100

            .Columns("PatientDOB").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientDOB").Header.Caption = "DOB"
            .Columns("PatientDOB").Width = 70

            .Columns("PatientSex").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientSex").Header.Caption = "Gender"
            .Columns("PatientSex").Width = 50

            .Columns("PatientReferralDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientReferralDate").Header.Caption = "Ref Date"
            .Columns("PatientReferralDate").Width = 70

            .Columns("PatientCurrentStage").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientCurrentStage").Header.Caption = "Stage"
            .Columns("PatientCurrentStage").Width = 70

            .Columns("SiteDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("SiteDescription").Header.Caption = "Site"
            .Columns("SiteDescription").Width = 70

            .Columns("PatientNotes").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("PatientNotes").Header.Caption = "Patient Notes"
            .Columns("PatientNotes").Width = 240

        End With
    End Sub

    Private Sub btnApplyFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyFilter.Click
        ' Reads the controls at click time; cmbSite.Text passes the shown site description, not
        ' the SiteID value member.
        PopulateDg(chkFilterDate.Checked, CDate(Me.cmbDateFrom.Value), CDate(Me.cmbDateTo.Value), Me.chkFilterSite.Checked, Me.cmbSite.Text)
    End Sub
End Class
