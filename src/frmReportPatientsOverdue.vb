''' <summary>
''' Shows a read-only report grid of patient records with stage due dates, fetched through the
''' database layer, and lets the user narrow it by date range and site and export it to Excel. On
''' load it binds the site list and sets default dates, then queries and binds the grid. The Apply
''' Filter button repeats that same query with whatever the controls hold at that moment. The two
''' InitializeLayout handlers style the site drop-down and the grid whenever data is bound. Export
''' takes its starting folder from a stored default and writes the grid to a chosen file.
''' </summary>
Public Class frmReportPatientsOverdue

    Private Sub frmReportPatientsOverdue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        PopulateComboBoxes()
        ' PopulateComboBoxes must run first so that the date pickers hold their defaults and the
        ' site list is bound before their values are read here. The site is passed as the combo's
        ' displayed text, not its SiteID.
        PopulateDg(chkFilterDate.Checked, CDate(cmbDateFrom.Value), CDate(cmbDateTo.Value), chkFilterSite.Checked, cmbSite.Text)

    End Sub

    Private Sub PopulateComboBoxes()

        PopulateSite()

        ' The default range is the past month, including the time of day. For example, opening the
        ' form on 15 March at 10:00 gives a range from 15 February 10:00 to 15 March 10:00.
        cmbDateFrom.Value = Now.AddMonths(-1)
        cmbDateTo.Value = Now

    End Sub

    Private Sub PopulateSite()

        Try

            ' If this call fails, a message is shown and the combo stays unbound, but the form
            ' still finishes loading.
            Dim dsSites As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)

            Me.cmbSite.DataSource = dsSites
            Me.cmbSite.ValueMember = "SiteID"
            Me.cmbSite.DisplayMember = "SiteDescription"

            Me.cmbSite.DataBind()

        Catch ex As Exception
            MsgBox("Error populating site: " & ex.Message)
        End Try

    End Sub

    Private Sub cmbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSite.InitializeLayout

        With cmbSite

            ' Columns are addressed by position, so this relies on the dataset's column order.
            ' Reordering the query's columns would hide or caption the wrong ones.
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"
            .DisplayLayout.Bands(0).Columns(2).Hidden = True

        End With

    End Sub

    Private Sub PopulateDg(ByVal blnFilterDate As Boolean, ByVal dDateFrom As Date, ByVal dDateTo As Date, ByVal blnFilterSite As Boolean, ByVal strSite As String)

        Try

            ' The date and site values are always passed, even when their filter boxes are
            ' unchecked. The flags alone tell the database layer whether to apply them.
            Dim dsPatients As DataSet = clsDatabaseFunctions.PatientStageGetDatasetOverdue(blnFilterDate, dDateFrom, dDateTo, blnFilterSite, strSite)

            ' If the query throws, this line is skipped and the grid keeps whatever it showed
            ' before.
            dgDisplay.DataSource = dsPatients.Tables(0).DefaultView

            dgDisplay.DataBind()

        Catch ex As Exception
            MsgBox("Error populating report DataGrid: " & ex.Message)
        End Try

    End Sub

    Private Sub uxbCommands_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uxbCommands.ItemClick

        With e.Item

            ' Items are matched on their visible text. Renaming the "Export" item would silently
            ' disable export, and any other item does nothing.
            Select Case .Text
                Case "Export"

                    If dgDisplay.Rows.Count > 0 Then

                        Try

                            Dim dsDefaultValue As DataSet = clsDatabaseFunctions.DefaultGetDataset("Document Path")
                            Dim strDefaultValue As String

                            ' With no stored default row, strDefaultValue stays Nothing and the
                            ' dialog keeps its own initial folder.
                            If dsDefaultValue.Tables(0).Rows.Count > 0 Then
                                strDefaultValue = dsDefaultValue.Tables(0).Rows(0).Item("DefaultValue")
                            End If

                            If Not strDefaultValue Is Nothing AndAlso strDefaultValue.Length > 0 Then
                                sfdExport.InitialDirectory = strDefaultValue
                            End If

                            If sfdExport.ShowDialog = Windows.Forms.DialogResult.OK Then

                                ' The exporter writes the grid's current rows to the file the user
                                ' picked.
                                Dim objBook As Infragistics.Excel.Workbook = xeExport.Export(dgDisplay, sfdExport.FileName)
                                If objBook Is Nothing OrElse objBook Is System.DBNull.Value Then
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

        End With

    End Sub

    Private Sub dgDisplay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDisplay.InitializeLayout

        With dgDisplay

            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            With .DisplayLayout.Bands(0)

                ' Columns are looked up by name, so the query must return every one of these
                ' names. PatientNotes gets no width and keeps the grid's default.
                .Columns("PatientID").Hidden = True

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

                .Columns("StageDueDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("StageDueDate").Header.Caption = "Due Date"
                .Columns("StageDueDate").Width = 70

                .Columns("SiteDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("SiteDescription").Header.Caption = "Site"
                .Columns("SiteDescription").Width = 70

                .Columns("PatientNotes").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("PatientNotes").Header.Caption = "Patient Notes"

            End With

        End With

    End Sub


    Private Sub btnApplyFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApplyFilter.Click

        ' Filters take effect only on this click. Changing a checkbox, date or site alone does not
        ' requery.
        PopulateDg(chkFilterDate.Checked, CDate(cmbDateFrom.Value), CDate(cmbDateTo.Value), chkFilterSite.Checked, cmbSite.Text)

    End Sub

End Class
