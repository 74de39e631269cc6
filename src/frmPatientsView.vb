' Lists patients in a filterable grid, loads a second stage-level grid that feeds an Excel export,
' and shows a blinking banner when the overdue-stage query returns rows. On load, the site, stage
' and outcome combos are bound first, and then both grids and the alarm check run with the current
' filter values. Insert, update, double-click and search all end with the same three calls:
' PopulateDg, PopulateExcelDg and CheckForAlarms. Those three calls keep the visible grid, the
' export grid and the banner in step. The edit form is opened modally, and the selected patient is
' passed to it through ApplicationVariables.gPatientID.
#Region " Imports "
#End Region

Public Class frmPatientsView

#Region " Events "

    Private Sub frmPatientsView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Combos are bound before the grids so that their Text values exist when the filters are
        ' read on the next lines.
        PopulateComboBoxes()
        PopulateDg(txtFirstName.Text, txtLastName.Text, cmbStage.Text, cmbOutcome.Text, cmbSite.Text, chkActive.Checked)
        PopulateExcelDg(txtFirstName.Text, txtLastName.Text, cmbSite.Text, chkActive.Checked)
        CheckForAlarms()
    End Sub

#End Region

#Region " Methods "

    Private Sub PopulateComboBoxes()
        ' Each Populate call catches its own errors, so a failure in one combo still lets the
        ' other two load.
        PopulateSite()
        PopulateStage()
        PopulateOutcome()
    End Sub

    Private Sub PopulateSite()
        Try
            Dim dstSite As DataSet

            ' SiteGetDataset is called with an empty string and True; the same argument pattern is
            ' used for the stage list below.
            dstSite = clsDatabaseFunctions.SiteGetDataset("", True)

            cmbSite.DataSource = dstSite
            cmbSite.ValueMember = "SiteID"
            cmbSite.DisplayMember = "SiteDescription"
            ' After binding, the InitializeLayout handler for this combo hides the ID column and
            ' the third column.
            cmbSite.DataBind()

        Catch ex As Exception
            MsgBox("Error populating site: " & ex.Message)
        End Try
    End Sub

    Private Sub cmbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSite.InitializeLayout
        ' Columns are addressed by position, so this layout assumes the dataset returns an ID
        ' first, then the description, then a third column.
        cmbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSite.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"
        cmbSite.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub PopulateStage()
        Try
            Dim dstStage As DataSet

            dstStage = clsDatabaseFunctions.StageGetDataset("", True)

            cmbStage.DataSource = dstStage
            cmbStage.ValueMember = "StageID"
            cmbStage.DisplayMember = "StageDescription"
            cmbStage.DataBind()

        Catch ex As Exception
            MsgBox("Error populating stage: " & ex.Message)
        End Try
    End Sub

    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout
        cmbStage.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStage.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stage"
        ' Width 220 widens the dropdown so that long stage descriptions fit; the outcome combo
        ' uses the same width.
        cmbStage.DisplayLayout.Bands(0).Columns(1).Width = 220
        cmbStage.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub PopulateOutcome()
        Try
            Dim dstOutcome As DataSet

            ' Unlike the site and stage lookups, the outcome lookup takes only the Boolean
            ' argument.
            dstOutcome = clsDatabaseFunctions.OutcomeGetDataset(True)

            cmbOutcome.DataSource = dstOutcome
            cmbOutcome.ValueMember = "OutcomeID"
            cmbOutcome.DisplayMember = "OutcomeDescription"
            cmbOutcome.DataBind()

        Catch ex As Exception
            MsgBox("Error populating outcome: " & ex.Message)
        End Try
    End Sub

    Private Sub cmbOutcome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbOutcome.InitializeLayout
        cmbOutcome.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbOutcome.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Outcome"
        cmbOutcome.DisplayLayout.Bands(0).Columns(1).Width = 220
        cmbOutcome.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    ''' <summary>
    ''' The grid is refreshed from the database on each call rather than filtered locally, so edits
    ''' made in the edit form appear after any refresh.
    ''' </summary>
    Private Sub PopulateDg(ByVal strFirstName As String, ByVal strLastName As String, ByVal strStage As String, ByVal strOutcome As String, ByVal strSite As String, ByVal blnIsActive As Boolean)
        Try
            Dim dstPatient As DataSet

            ' The combo filters are passed as their displayed Text, not their ValueMember IDs, so
            ' the query receives descriptions such as a site name.
            dstPatient = clsDatabaseFunctions.PatientGetDataset(strFirstName, strLastName, strStage, _
                                                                strOutcome, strSite, blnIsActive)
            ' Binding to DefaultView makes the first table the row source. If the query throws,
            ' the catch keeps the grid's previous binding and shows a message.
            dg.DataSource = dstPatient.Tables(0).DefaultView
            dg.DataBind()

        Catch ex As Exception
            MsgBox("Error populating patient dg" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the hidden-from-view export grid with stage-level rows. It takes only the name, site
    ''' and active filters, so stage and outcome selections do not narrow the export.
    ''' </summary>
    Private Sub PopulateExcelDg(ByVal strFirstName As String, ByVal strLastName As String, ByVal strSite As String, ByVal blnIsActive As Boolean)
        Try
            Dim dstPatient As DataSet

            dstPatient = clsDatabaseFunctions.PatientStageGetDataset(strFirstName, strLastName, strSite, blnIsActive)
            dgExcel.DataSource = dstPatient.Tables(0).DefaultView
            dgExcel.DataBind()

        Catch ex As Exception
            MsgBox("Error populating patient excel dg" & ex.Message)
        End Try
    End Sub

    Private Sub CheckForAlarms()
        Try
            Dim dstPatient As DataSet

            ' The overdue query ignores the on-screen filters, so the banner reflects every
            ' matching patient regardless of the current search.
            dstPatient = clsDatabaseFunctions.PatientStageGetDatasetOverdue(False, Date.MinValue, Date.MinValue, False, "-1")
            If dstPatient.Tables(0).Rows.Count > 0 Then
                ' The message uses the row count of the first table, so with 3 rows it reads
                ' "There are 3 patients with overdue stages!".
                ShowHideAlarm(True, "There are " & dstPatient.Tables(0).Rows.Count & " patients with overdue stages!")
            Else
                ShowHideAlarm(False)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim frmEdit As frmPatientEdit
        Select Case e.Item.Text
            Case "Insert"
                ' An ID of 0 is placed in the shared variable before the edit form opens in the
                ' insert path, while the update paths place the selected row's ID there.
                ApplicationVariables.gPatientID = 0
                frmEdit = New frmPatientEdit()
                ' ShowDialog blocks until the edit form closes, so the refresh calls below run
                ' only after the user has finished editing.
                frmEdit.ShowDialog()
                PopulateDg(txtFirstName.Text, txtLastName.Text, cmbStage.Text, cmbOutcome.Text, cmbSite.Text, chkActive.Checked)
                PopulateExcelDg(txtFirstName.Text, txtLastName.Text, cmbSite.Text, chkActive.Checked)
                CheckForAlarms()

            Case "Update"
                ' Both checks are needed: a grid can have rows but no active row, and reading
                ' ActiveRow.Cells would then fail.
                If dg.Rows.Count > 0 AndAlso dg.ActiveRow IsNot Nothing Then
                    ' Cells(0) is taken by position, so this relies on the patient ID being the
                    ' first column of the bound view.
                    ApplicationVariables.gPatientID = dg.ActiveRow.Cells(0).Value

                    frmEdit = New frmPatientEdit()
                    frmEdit.ShowDialog()

                    PopulateDg(txtFirstName.Text, txtLastName.Text, cmbStage.Text, cmbOutcome.Text, cmbSite.Text, chkActive.Checked)
                    PopulateExcelDg(txtFirstName.Text, txtLastName.Text, cmbSite.Text, chkActive.Checked)
                    CheckForAlarms()
                Else
                    MsgBox("There is no record.", MsgBoxStyle.Exclamation, "No Record Selected")
                End If

            Case "Export"
                ' The check counts rows in the visible grid, but the file is written from dgExcel,
                ' which is loaded with fewer filters.
                If dg.Rows.Count > 0 Then
                    Try
                        'get doc path in system default table'
                        Dim strDocPath As String
                        ' The target folder comes from the defaults table under the key "Document
                        ' Path", using the DefaultValue column of the first matching row.
                        Dim dstDefault As DataSet = clsDatabaseFunctions.DefaultGetDataset("Document Path")
                        If dstDefault.Tables(0).Rows.Count > 0 Then
                            strDocPath = dstDefault.Tables(0).Rows(0).Item("DefaultValue")
                        End If
                        ' If no default row exists, strDocPath stays Nothing, and VB compares
                        ' Nothing equal to "", so the user is asked for a folder and the export
                        ' stops.
                        If strDocPath = "" Then
                            MsgBox("Please specify a folder to save the document.")
                            Exit Sub
                        End If

                        Dim wb As Infragistics.Excel.Workbook
                        ' The file name is fixed, so each export targets the same PatientsList.xls
                        ' inside the configured folder.
                        wb = UltraGridExcelExporter1.Export(dgExcel, strDocPath & "\PatientsList.xls")
                        If wb IsNot DBNull.Value Then
                            MsgBox("Export successful!!", MsgBoxStyle.Information, "Excel Export")
                        End If

                    Catch ex As Exception
                        MsgBox("Error Exporting Excel!!!: " & ex.Message)
                    End Try
                Else
                    MsgBox("There is no record to export.", MsgBoxStyle.Exclamation, "No Record to export")
                End If

        End Select
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        ' A double-click works like the Update menu item but takes the ID from the clicked row
        ' rather than the active row.
        ApplicationVariables.gPatientID = e.Row.Cells(0).Value

        Dim frmEdit As frmPatientEdit = New frmPatientEdit()
        frmEdit.ShowDialog()

        PopulateDg(txtFirstName.Text, txtLastName.Text, cmbStage.Text, cmbOutcome.Text, cmbSite.Text, chkActive.Checked)
        PopulateExcelDg(txtFirstName.Text, txtLastName.Text, cmbSite.Text, chkActive.Checked)
        CheckForAlarms()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        ' This layout runs when the grid is bound. Every column is looked up by name, so a column
        ' missing from the patient query makes this handler throw.
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        dg.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True

        ' Each visible column is set to NoEdit so the grid is read-only; changes go through the
        ' edit form.
        dg.DisplayLayout.Bands(0).Columns("PatientFirstName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientFirstName").Header.Caption = "First Name"
        dg.DisplayLayout.Bands(0).Columns("PatientFirstName").Width = 70
        dg.DisplayLayout.Bands(0).Columns("PatientLastName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientLastName").Header.Caption = "Last Name"
        dg.DisplayLayout.Bands(0).Columns("PatientLastName").Width = 100
        dg.DisplayLayout.Bands(0).Columns("PatientDOB").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientDOB").Header.Caption = "DOB"
        dg.DisplayLayout.Bands(0).Columns("PatientDOB").Width = 70
        dg.DisplayLayout.Bands(0).Columns("PatientSex").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientSex").Header.Caption = "Gender"
        dg.DisplayLayout.Bands(0).Columns("PatientSex").Width = 50
        dg.DisplayLayout.Bands(0).Columns("PatientReferralDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientReferralDate").Header.Caption = "Ref Date"
        dg.DisplayLayout.Bands(0).Columns("PatientReferralDate").Width = 70

        dg.DisplayLayout.Bands(0).Columns("SiteDescription").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("PatientIsActive").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientIsActive").Header.Caption = "Active"

        dg.DisplayLayout.Bands(0).Columns("PatientSleepStudyDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientSleepStudyDate").Header.Caption = "Sleep Study Date"
        dg.DisplayLayout.Bands(0).Columns("PatientSleepStudyDate").Width = 75

        dg.DisplayLayout.Bands(0).Columns("PatientBMI").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientBMI").Header.Caption = "BMI"
        ' The "#0.00" format shows two decimals, for example 27.456 as 27.46, even though this
        ' column is hidden below.
        dg.DisplayLayout.Bands(0).Columns("PatientBMI").Format = "#0.00"
        dg.DisplayLayout.Bands(0).Columns("PatientBMI").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientESS").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientESS").Header.Caption = "ESS"
        dg.DisplayLayout.Bands(0).Columns("PatientESS").Format = "#0"
        dg.DisplayLayout.Bands(0).Columns("PatientESS").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientBerlinPos").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientBerlinPos").Header.Caption = "Berlin Pos"
        dg.DisplayLayout.Bands(0).Columns("PatientBerlinPos").Format = "#0"
        dg.DisplayLayout.Bands(0).Columns("PatientBerlinPos").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientAHI").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientAHI").Header.Caption = "AHI"
        dg.DisplayLayout.Bands(0).Columns("PatientAHI").Format = "#0.00"
        dg.DisplayLayout.Bands(0).Columns("PatientAHI").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientCurrentStage").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientCurrentStage").Header.Caption = "Stage"
        ' The current stage is shown in bold as the main status column of the list.
        dg.DisplayLayout.Bands(0).Columns("PatientCurrentStage").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        dg.DisplayLayout.Bands(0).Columns("PatientCurrentStageOutcome").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("PatientCurrentStageOutcome").Header.Caption = "Outcome"

        dg.DisplayLayout.Bands(0).Columns("PatientNotes").Hidden = True
        ' PatientIsActive was given a caption earlier but is hidden here; this later assignment is
        ' the one that takes effect.
        dg.DisplayLayout.Bands(0).Columns("PatientIsActive").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("PatientTherapyInfoSymptoms").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientTherapyInfoMachineName").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PatientTherapyInfoMachineSerial").Hidden = True
    End Sub

    Private Sub dgExcel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgExcel.InitializeLayout
        ' The ID columns are hidden in dgExcel, so the export omits them while keeping the
        ' descriptive stage and outcome columns.
        dgExcel.DisplayLayout.Bands(0).Columns("PatientStageID").Hidden = True
        dgExcel.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True
        dgExcel.DisplayLayout.Bands(0).Columns("StageID").Hidden = True
        dgExcel.DisplayLayout.Bands(0).Columns("OutcomeID").Hidden = True
        dgExcel.DisplayLayout.Bands(0).Columns("PatientBMI").Header.Caption = "BMI"
        dgExcel.DisplayLayout.Bands(0).Columns("PatientAHI").Header.Caption = "AHI"
        dgExcel.DisplayLayout.Bands(0).Columns("PatientBerlinPos").Header.Caption = "Berlin Pos"
        dgExcel.DisplayLayout.Bands(0).Columns("PatientESS").Header.Caption = "ESS"
        dgExcel.DisplayLayout.Bands(0).Columns("StageDescription").Header.Caption = "Stage"
        dgExcel.DisplayLayout.Bands(0).Columns("OutcomeDescription").Header.Caption = "Outcome"
        dgExcel.DisplayLayout.Bands(0).Columns("PatientStageDate").Header.Caption = "Stage Update Date"
    End Sub

#Region " dg InitializeRow Event "

    'to check if date in PatientSleepStudyDate column = default value 1/1/1990 12:00:00 AM,
    'if it is, reset it to DBNull
    Private Sub dg_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dg.InitializeRow
        Try
            ' The cell value is compared with a string literal, so the match depends on how the
            ' date converts to text under the current culture.
            If e.Row.Cells("PatientSleepStudyDate").Value = "1/1/1990 12:00:00 AM" Then
                Try
                    ' Replacing the value with DBNull makes the placeholder date show as an empty
                    ' cell instead of a real date.
                    e.Row.Cells("PatientSleepStudyDate").Value = DBNull.Value
                Catch ex As Exception
                    Debug.WriteLine("e.Row.Cells('PatientSleepStudyDate').Value = DBNull.Value - " & ex.Message)
                End Try
            End If

        Catch ex As Exception
            ' Failures in the comparison or the assignment are only written to debug output, so
            ' row initialisation continues for the remaining rows.
            Debug.WriteLine("If e.Row.Cells('PatientSleepStudyDate').Value = CDate('1/1/1990 12:00:00 AM') Then - " & ex.Message)
        End Try
    End Sub

#End Region

#Region " dgExcel InitializeRow Event "

    'to check if date in PatientSleepStudyDate column = default value 1/1/1990 12:00:00 AM,
    'if it is, reset it to DBNull
    Private Sub dgExcel_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgExcel.InitializeRow
        Try
            ' This applies the same placeholder clearing to the export grid, so exported rows also
            ' show an empty sleep study date.
            If e.Row.Cells("PatientSleepStudyDate").Value = "1/1/1990 12:00:00 AM" Then
                Try
                    e.Row.Cells("PatientSleepStudyDate").Value = DBNull.Value
                Catch ex As Exception
                    Debug.WriteLine("e.Row.Cells('PatientSleepStudyDate').Value = DBNull.Value - " & ex.Message)
                End Try
            End If

        Catch ex As Exception
            Debug.WriteLine("If e.Row.Cells('PatientSleepStudyDate').Value = CDate('1/1/1990 12:00:00 AM') Then - " & ex.Message)
        End Try
    End Sub

#End Region

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Search re-queries both grids and re-runs the alarm check, using the same three-call
        ' sequence as load and edit.
        PopulateDg(txtFirstName.Text, txtLastName.Text, cmbStage.Text, cmbOutcome.Text, cmbSite.Text, chkActive.Checked)
        PopulateExcelDg(txtFirstName.Text, txtLastName.Text, cmbSite.Text, chkActive.Checked)
        CheckForAlarms()
    End Sub

    ''' <summary>
    ''' The grid is resized around the banner. With dg.Top 10, grpAlarm.Top 400 and margins of 3,
    ''' showing the banner gives 400-3-3-10 = 384. With grpAlarm.Height 60, hiding it gives
    ''' 400+60-10 = 450, which fills the banner's space.
    ''' </summary>
    Private Sub ShowHideAlarm(ByVal blnShow As Boolean, Optional ByVal strText As String = "")
        If blnShow Then
            grpAlarm.Visible = True
            dg.Height = grpAlarm.Top - grpAlarm.Margin.Top - dg.Margin.Bottom - dg.Top
        Else
            grpAlarm.Visible = False
            dg.Height = grpAlarm.Top + grpAlarm.Height - dg.Top
        End If
        ' The text is set in both branches; hiding the banner passes no text, so the optional
        ' default clears the label.
        lblAlarm.Text = strText
    End Sub

    Private Sub timTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timTimer.Tick
        ' Each tick flips the label's visibility, which makes the message blink; it is seen only
        ' while grpAlarm is visible.
        lblAlarm.Visible = Not (lblAlarm.Visible)
    End Sub

    Private Sub btnAlarmView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAlarmView.Click
        ' Uses the default instance of frmMainMenu to switch to the page named "Overdue Patients"
        ' instead of opening a new form.
        My.Forms.frmMainMenu.ShowPage("Overdue Patients")
    End Sub

#End Region

End Class
