''' <summary>
''' Shows a filterable grid of patients with their site, and lets the user export that grid to
''' Excel. Load fills the site combo and sets a one-month default date range, then fetches patients
''' through PopulateDg. The Apply Filter button reruns PopulateDg with the current checkbox, date
''' and site values, so the grid changes only when that button is clicked. The two layout handlers
''' hide key columns and set captions once data is bound. Export starts the save dialog in a
''' configured document folder and writes the grid's rows to the chosen file.
''' </summary>
Public Class frmReportPatientLocation

    Private Sub frmReportPatientLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'fill combo boxes and populate grid using filters selected (default none)
        PopulateComboBoxes()
        ' This runs after PopulateComboBoxes so the date pickers already hold their default range.
        ' The site is passed as the combo's display text, not its SiteID.
        PopulateDg(chkFilterDate.Checked, cmbDateFrom.Value, cmbDateTo.Value, chkFilterSite.Checked, cmbSite.Text)

    End Sub
    Private Sub PopulateComboBoxes()

        'populate site drop down
        PopulateSite()

        ' The default window runs from one month before the current moment to now, time of day
        ' included. For example, opening on 15 March gives a range of 15 February to 15 March.
        cmbDateFrom.Value = Now.AddMonths(-1)
        cmbDateTo.Value = Now
    End Sub
    Private Sub PopulateSite()

        Dim dsSites As DataSet

        Try
            'load site dataset.
            dsSites = clsDatabaseFunctions.SiteGetDataset("", True)

            cmbSite.DataSource = dsSites
            cmbSite.ValueMember = "SiteID"
            cmbSite.DisplayMember = "SiteDescription"
            cmbSite.DataBind()

        Catch exp As Exception
            ' A failure only shows a message, and the form still goes on to load the patient grid.
            MsgBox("Error populating site: " & exp.Message)
        End Try
    End Sub
    Private Sub cmbSite_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSite.InitializeLayout
        'setup site combo box layout.
        Me.cmbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbSite.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"
        Me.cmbSite.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    ''' <summary>
    ''' All five filter values go straight to PatientGetDatasetFiltered, even when their checkboxes
    ''' are cleared. The first table's default view then replaces whatever the grid held.
    ''' </summary>
    Private Sub PopulateDg(ByVal blnFilterDate As Boolean, ByVal dDateFrom As Date, ByVal dDateTo As Date, ByVal blnFilterSite As Boolean, ByVal strSite As String)
        Dim dsPatients As DataSet

        Try
            'load patient dataset
            dsPatients = _
               clsDatabaseFunctions.PatientGetDatasetFiltered(blnFilterDate, dDateFrom, dDateTo, blnFilterSite, strSite)

            'load data into grid
            dgDisplay.DataSource = dsPatients.Tables(0).DefaultView
            dgDisplay.DataBind()

        Catch exp As Exception
            ' On error the grid keeps its earlier contents, because DataSource is replaced only
            ' after a successful load.
            MsgBox("Error populating patient dg" & exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the "Export" item is handled. Any other item text falls through the Select Case and
    ''' does nothing.
    ''' </summary>
    Private Sub uxbCommands_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uxbCommands.ItemClick

        Dim dsExportLocation As DataSet
        Dim strExportPath As String
        Dim xwWorkbook As Infragistics.Excel.Workbook

        Select Case e.Item.Text
            Case "Export"
                'export the grid to excel
                If dgDisplay.Rows.Count > 0 Then
                    Try

                        'get the default location for exports
                        dsExportLocation = clsDatabaseFunctions.DefaultGetDataset("Document Path")
                        ' Only the first row of the "Document Path" default is read, and its
                        ' DefaultValue is used as the folder.
                        If dsExportLocation.Tables(0).Rows.Count > 0 Then
                            strExportPath = dsExportLocation.Tables(0).Rows(0)("DefaultValue")
                        End If

                        ' If no path was found or it is empty, the dialog keeps its own initial
                        ' directory.
                        If Not strExportPath Is Nothing AndAlso strExportPath.Length > 0 Then
                            sfdExport.InitialDirectory = strExportPath
                        End If

                        'show save dialog box
                        If sfdExport.ShowDialog() = Windows.Forms.DialogResult.OK Then


                            'export
                            xwWorkbook = xeExport.Export(dgDisplay, sfdExport.FileName)
                            ' Export writes the grid to the chosen file and returns the workbook.
                            ' A Nothing result is reported here, while exceptions go to the Catch
                            ' below. Cancelling the dialog skips the export without any message.
                            If xwWorkbook Is Nothing OrElse xwWorkbook Is System.DBNull.Value Then
                                MsgBox("Failed to export to Excel. Export returned a null object.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
                            End If
                        End If

                    Catch exp As Exception
                        MsgBox("Error Exporting Excel!!!: " & exp.Message)
                    End Try
                Else
                    'grid is empty. throw error
                    MsgBox("There are no records to export.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
                End If
        End Select
    End Sub

    Private Sub dgDisplay_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDisplay.InitializeLayout
        ' Runs when the grid binds data. It relies on the patient dataset returning every column
        ' name used below.
        With dgDisplay.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            With .Bands(0)
                ' PatientID stays in the bound data but is not shown. Every visible column is made
                ' read-only and given a fixed width.
                .Columns.Item("PatientID").Hidden = True

                .Columns.Item("PatientFirstName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientFirstName").Header.Caption = "First Name"
                .Columns.Item("PatientFirstName").Width = 70

                .Columns.Item("PatientLastName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientLastName").Header.Caption = "Last Name"
                .Columns.Item("PatientLastName").Width = 100

                .Columns.Item("PatientDOB").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientDOB").Header.Caption = "DOB"
                .Columns.Item("PatientDOB").Width = 70

                .Columns.Item("PatientSex").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientSex").Header.Caption = "Gender"
                .Columns.Item("PatientSex").Width = 50

                .Columns.Item("PatientReferralDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientReferralDate").Header.Caption = "Ref Date"
                .Columns.Item("PatientReferralDate").Width = 70

                .Columns.Item("SiteDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("SiteDescription").Header.Caption = "Site"
                .Columns.Item("SiteDescription").Width = 70

                .Columns.Item("PatientNotes").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("PatientNotes").Header.Caption = "Patient Notes"
                .Columns.Item("PatientNotes").Width = 240

            End With
        End With
    End Sub

    Private Sub btnApplyFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyFilter.Click
        ' The controls are read at click time, so edits to the dates, site or checkboxes take
        ' effect only when this button is pressed.
        PopulateDg(chkFilterDate.Checked, cmbDateFrom.Value, cmbDateTo.Value, chkFilterSite.Checked, cmbSite.Text)
    End Sub
End Class
