''' <summary>
''' Creates or edits one patient record, the one keyed by ApplicationVariables.gPatientID, where 0
''' means a new patient and a positive value means an existing one. Load binds the site list first,
''' then for an existing patient fills the fields from the database and shows the patient's stage
''' rows in a grid. The save button either writes score history and updates the patient row, or
''' inserts a new row and then looks up its ID so that stages can be added. Adding or deleting a
''' stage refreshes the grid and then writes the first stage row's description and outcome back onto
''' the patient row and its labels. Other dialogs are opened modally with no arguments.
''' </summary>
Public Class frmPatientEdit
    ''' <summary>
    ''' These hold the newest stage found by SetPatientCurrentStageDetails. They are emptied when the
    ''' patient has no stages.
    ''' </summary>
    Dim CurrentStageDescription As String = ""
    Dim CurrentStageOutcome As String = ""

    Private Sub frmPatientEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The site list is bound before PopulateForm runs, so that setting cmbSite.Value to a
        ' SiteID finds a row through the ValueMember set in PopulateSite.
        PopulateComboBoxes()

        ' A positive ID means an existing patient. Stage and trial buttons are enabled only then,
        ' because those records need a patient ID to attach to.
        If ApplicationVariables.gPatientID > 0 Then
            btnUpdateStage.Enabled = True
            btnRemove.Enabled = True
            btnTrial.Enabled = True
            PopulateForm()
            PopulateStageDg()
        Else
            If cmbSleepStudyDate.Value = "1/1/1990 12:00:00 AM" Then cmbSleepStudyDate.Value = Nothing
            btnUpdateStage.Enabled = False
            btnRemove.Enabled = False
            btnTrial.Enabled = False
            Me.Text = "New Patient"
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnUpdateStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateStage.Click
        Dim frm As New frmPatientStage
        frm.ShowDialog()

        ' The grid is refreshed before the current stage is recomputed. Both read the same stage
        ' query separately, so the patient row and the grid stay consistent after the dialog has
        ' changed stages.
        PopulateStageDg()
        UpdatePatientCurrentStage()
    End Sub

    Private Sub UpdatePatientCurrentStage()
        'get the current stage and update general info
        Try
            ' SetPatientCurrentStageDetails catches its own errors. If its query fails, the two
            ' fields keep their earlier values, and those earlier values are what get written to
            ' the patient row below.
            SetPatientCurrentStageDetails()
            clsDatabaseFunctions.PatientCurrentStageUpdate(ApplicationVariables.gPatientID, CurrentStageDescription, CurrentStageOutcome)
            lblCurrentStage.Text = CurrentStageDescription
            lblCurrentStageOutcome.Text = CurrentStageOutcome
        Catch ex As Exception
            MsgBox("UpdatePatientCurrentStage : " & ex.Message)
        End Try
    End Sub
    Private Sub SetPatientCurrentStageDetails()
        Dim ds As DataSet

        Try
            ds = clsDatabaseFunctions.PatientStageGetDatasetByPatientID(ApplicationVariables.gPatientID)
            ' The first row returned is taken as the current stage, so this depends on the query's
            ' row order. With no rows, both fields become empty strings, and empty text is what
            ' gets stored on the patient.
            If ds.Tables(0).Rows.Count > 0 Then
                CurrentStageDescription = ds.Tables(0).Rows(0)("StageDescription").ToString()
                CurrentStageOutcome = ds.Tables(0).Rows(0)("OutcomeDescription").ToString()
            Else
                CurrentStageDescription = ""
                CurrentStageOutcome = ""
            End If
        Catch ex As Exception
            MsgBox("SetPatientCurrentStageDetails : " & ex.Message)
        End Try
    End Sub
    Private Sub PopulateStageDg()
        Dim ds As DataSet

        Try
            ds = clsDatabaseFunctions.PatientStageGetDatasetByPatientID(ApplicationVariables.gPatientID)
            ' The whole DataSet is bound, and the grid shows its first table as band 0.
            dgStage.DataSource = ds
            dgStage.DataBind()
        Catch ex As Exception
            MsgBox("Error populating patient stage dg" & ex.Message)
        End Try
    End Sub

    Private Sub dgStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgStage.InitializeLayout
        dgStage.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4


        ' Key columns are hidden and every visible column is made read-only, so stages change only
        ' through the stage dialog and the Remove button.
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageID").Hidden = True
        dgStage.DisplayLayout.Bands(0).Columns("PatientID").Hidden = True

        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDate").Header.Caption = "Date"
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDate").Width = 70

        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDueDate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDueDate").Header.Caption = "Due Date"
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageDueDate").Width = 70

        dgStage.DisplayLayout.Bands(0).Columns("StageID").Hidden = True

        dgStage.DisplayLayout.Bands(0).Columns("StageDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgStage.DisplayLayout.Bands(0).Columns("StageDescription").Header.Caption = "Stage"

        dgStage.DisplayLayout.Bands(0).Columns("OutcomeID").Hidden = True

        dgStage.DisplayLayout.Bands(0).Columns("OutcomeDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgStage.DisplayLayout.Bands(0).Columns("OutcomeDescription").Header.Caption = "Outcome"

        dgStage.DisplayLayout.Bands(0).Columns("PatientStageNote").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgStage.DisplayLayout.Bands(0).Columns("PatientStageNote").Header.Caption = "Note"

    End Sub

    Private Sub cmbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSite.InitializeLayout
        ' Columns are addressed by position, so this depends on the column order that
        ' SiteGetDataset returns. Only the second column is shown, captioned "Site".
        cmbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSite.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"
        cmbSite.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub PopulateComboBoxes()
        PopulateSite()
    End Sub
    Private Sub PopulateSite()
        Dim ds As DataSet

        Try
            ds = clsDatabaseFunctions.SiteGetDataset("", True)
            cmbSite.DataSource = ds
            ' ValueMember makes cmbSite.Value a SiteID, which is what the save path passes as the
            ' site. DisplayMember controls the text the user sees.
            cmbSite.ValueMember = "SiteID"
            cmbSite.DisplayMember = "SiteDescription"
            cmbSite.DataBind()
        Catch ex As Exception
            MsgBox("Error populating site: " & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim strSex As String
        Dim SleepStudyDate As Date

        ' If neither radio button is checked, the sex is saved as an empty string.
        If rbMale.Checked() Then
            strSex = "Male"
        ElseIf rbFemale.Checked() Then
            strSex = "Female"
        Else
            strSex = ""
        End If

        ' Both DBNull and Nothing count as an empty picker and are saved as the sentinel date that
        ' PopulateForm turns back into an empty picker.
        If cmbSleepStudyDate.Value Is DBNull.Value Or cmbSleepStudyDate.Value Is Nothing Then
            SleepStudyDate = "1/1/1990 12:00:00 AM"
        Else
            SleepStudyDate = cmbSleepStudyDate.Value
        End If
        ' Convert.ToDecimal throws on empty or non-numeric text, for example an empty txtWeight.
        ' That lands in the catch below, and no patient row is written.
        Try
            'Insert or update based on patient id, if patient ID = 0 then its an insert, if patient id > 0 then its an update
            If ApplicationVariables.gPatientID > 0 Then
                'first save patient score values, only if they have changed
                SaveScores()

                UpdatePatient(txtFirstName.Text, txtLastName.Text, cmbDOB.Value, strSex, Convert.ToDecimal(txtWeight.Text), cmbReferralDate.Value, cmbSite.Value, SleepStudyDate, Convert.ToDecimal(txtBMI.Text), Convert.ToDecimal(txtESS.Value), Convert.ToDecimal(txtBerlinPos.Value), Convert.ToDecimal(txtAHI.Text), lblCurrentStage.Text, lblCurrentStageOutcome.Text, txtNotes.Text, chkActive.Checked)
            Else
                ' The six trailing empty strings fill the therapy-info parameters of
                ' PatientInsert, which this form does not edit.
                InsertPatient(txtFirstName.Text, txtLastName.Text, cmbDOB.Value, strSex, Convert.ToDecimal(txtWeight.Text), cmbReferralDate.Value, cmbSite.Value, SleepStudyDate, Convert.ToDecimal(txtBMI.Text), Convert.ToDecimal(txtESS.Value), Convert.ToDecimal(txtBerlinPos.Value), Convert.ToDecimal(txtAHI.Text), lblCurrentStage.Text, lblCurrentStageOutcome.Text, txtNotes.Text, chkActive.Checked, "", "", "", "", "", "")
            End If
        Catch ex As Exception
            MsgBox("frmPatientEdit -> btnSaveExit_Click : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the stored BMI, AHI, Berlin and ESS values with the text boxes and adds a dated
    ''' history entry for each score that differs. It must run before PatientUpdate, since that
    ''' overwrites the stored values used for the comparison.
    ''' </summary>
    Private Sub SaveScores()
        Dim decBMI, decAHI, decBerlinPos, decESS As Decimal
        Dim ds As DataSet

        Try
            'get current details
            ds = clsDatabaseFunctions.PatientGetDatasetByPatientID(ApplicationVariables.gPatientID)

            'populate fields
            If ds.Tables(0).Rows.Count > 0 Then
                ' If the patient row is missing, all four decimals stay at 0, so any non-zero
                ' entry counts as a change.
                decBMI = ds.Tables(0).Rows(0)("PatientBMI")
                decAHI = ds.Tables(0).Rows(0)("PatientAHI")
                decBerlinPos = ds.Tables(0).Rows(0)("PatientBerlinPos")
                decESS = ds.Tables(0).Rows(0)("PatientESS")
            End If

            'Save if genuinely changed
            If decBMI <> Convert.ToDecimal(txtBMI.Text) Then clsDatabaseFunctions.PatientBMIInsert(ApplicationVariables.gPatientID, decBMI, Today())
            ' Each check works the same way. For example, a stored AHI of 14.2 and a box showing
            ' 15 differ, so an AHI entry dated today is inserted. A stored 15 and a box showing 15
            ' insert nothing.
            If decAHI <> Convert.ToDecimal(txtAHI.Text) Then clsDatabaseFunctions.PatientAHIInsert(ApplicationVariables.gPatientID, decAHI, Today())
            If decBerlinPos <> Convert.ToDecimal(txtBerlinPos.Text) Then clsDatabaseFunctions.PatientBerlinPosInsert(ApplicationVariables.gPatientID, decBerlinPos, Today())
            If decESS <> Convert.ToDecimal(txtESS.Text) Then clsDatabaseFunctions.PatientESSInsert(ApplicationVariables.gPatientID, decESS, Today())
        Catch ex As Exception
            MsgBox("SaveScores: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean from PatientUpdate decides the outcome. True shows a status line on the form,
    ''' while False and exceptions show a message box, and the form stays open in every case.
    ''' </summary>
    Private Sub UpdatePatient(ByVal strPatientFirstName As String, ByVal strPatientLastName As String, ByVal dPatientDOB As Date, ByVal strPatientSex As String, ByVal decPatientWeight As Decimal, ByVal dPatientReferralDate As Date, ByVal longSiteID As Long, ByVal dPatientSleepStudyDate As Date, ByVal decPatientBMI As Decimal, ByVal decPatientESS As Decimal, ByVal decPatientBerlinPos As Decimal, ByVal decPatientAHI As Decimal, ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strPatientNotes As String, ByVal blnPatientIsActive As Boolean)
        Dim blnResult As Boolean
        Try
            blnResult = clsDatabaseFunctions.PatientUpdate(ApplicationVariables.gPatientID, strPatientFirstName, strPatientLastName, dPatientDOB, strPatientSex, decPatientWeight, dPatientReferralDate, longSiteID, dPatientSleepStudyDate, decPatientBMI, decPatientESS, decPatientBerlinPos, decPatientAHI, strPatientCurrentStage, strPatientCurrentStageOutcome, strPatientNotes, blnPatientIsActive)
            If blnResult Then
                lblMessage.Text = "Patient has been updated."
            Else
                MsgBox("Error updating patient")
            End If
        Catch ex As Exception
            MsgBox("Error updating patient: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On success, the patient ID is set so that later saves on this form take the update path
    ''' instead of inserting again.
    ''' </summary>
    Private Sub InsertPatient(ByVal strPatientFirstName As String, ByVal strPatientLastName As String, ByVal dPatientDOB As Date, ByVal strPatientSex As String, ByVal decPatientWeight As Decimal, ByVal dPatientReferralDate As Date, ByVal longSiteID As Long, ByVal dPatientSleepStudyDate As Date, ByVal decPatientBMI As Decimal, ByVal decPatientESS As Decimal, ByVal decPatientBerlinPos As Decimal, ByVal decPatientAHI As Decimal, ByVal strPatientCurrentStage As String, ByVal strPatientCurrentStageOutcome As String, ByVal strPatientNotes As String, ByVal blnPatientIsActive As Boolean, ByVal strPatientTherapyInfoSymptoms As String, ByVal strPatientTherapyInfoMachineName As String, ByVal strPatientTherapyInfoMachineSerial As String, ByVal strPatientTherapyInfoMaskIssued As String, ByVal strPatientTherapyInfoChinstrap As String, ByVal strPatientTherapyInfoGeneralComment As String)
        Dim blnResult As Boolean
        Try
            blnResult = clsDatabaseFunctions.PatientInsert(strPatientFirstName, strPatientLastName, dPatientDOB, strPatientSex, decPatientWeight, dPatientReferralDate, longSiteID, dPatientSleepStudyDate, decPatientBMI, decPatientESS, decPatientBerlinPos, decPatientAHI, strPatientCurrentStage, strPatientCurrentStageOutcome, strPatientNotes, blnPatientIsActive, strPatientTherapyInfoSymptoms, strPatientTherapyInfoMachineName, strPatientTherapyInfoMachineSerial, strPatientTherapyInfoMaskIssued, strPatientTherapyInfoChinstrap, strPatientTherapyInfoGeneralComment)
            If blnResult Then
                ' The new ID is found by name, site and active flag, taking the newest match, the
                ' one just added; with no match it is 0.
                ' Only Update is enabled here; Remove and Therapy Info stay disabled until the
                ' form is reopened.
                ApplicationVariables.gPatientID = GetPatientID()
                lblMessage.Text = "Patient has been added."
                btnUpdateStage.Enabled = True
            Else
                MsgBox("Error inserting patient")
            End If
        Catch ex As Exception
            MsgBox("Error inserting patient: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0, the Long default, when no row matches, because the function result is assigned
    ''' only inside the If.
    ''' </summary>
    Private Function GetPatientID() As Long
        Dim ds As DataSet

        ds = clsDatabaseFunctions.PatientGetDataset(txtFirstName.Text, txtLastName.Text, "", "", cmbSite.Text, chkActive.Checked)
        If ds.Tables(0).Rows.Count > 0 Then
            ' With an empty filter, Compute takes the maximum over every row the search returned.
            ' For example, two matches with IDs 41 and 57 give 57.
            GetPatientID = ds.Tables(0).Compute("MAX(PatientID)", "")
        End If
    End Function

    ''' <summary>
    ''' Fills the controls from the patient row. If the row is missing, the controls keep their
    ''' current values and the title is not changed.
    ''' </summary>
    Private Sub PopulateForm()
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.PatientGetDatasetByPatientID(ApplicationVariables.gPatientID)
            If ds.Tables(0).Rows.Count > 0 Then
                txtFirstName.Text = ds.Tables(0).Rows(0)("PatientFirstName")
                txtLastName.Text = ds.Tables(0).Rows(0)("PatientLastName")
                cmbDOB.Value = ds.Tables(0).Rows(0)("PatientDOB")
                txtWeight.Value = ds.Tables(0).Rows(0)("PatientWeight")
                ' Any stored value other than "Male", including an empty one, checks the Female
                ' button.
                If ds.Tables(0).Rows(0)("PatientSex") = "Male" Then
                    rbMale.Checked = True
                Else
                    rbFemale.Checked = True
                End If
                cmbReferralDate.Value = ds.Tables(0).Rows(0)("PatientReferralDate")
                cmbSite.Value = ds.Tables(0).Rows(0)("SiteID")
                ' The sentinel date written by btnSaveExit_Click is shown as an empty picker, so
                ' the two paths round-trip an empty date.
                If ds.Tables(0).Rows(0)("PatientSleepStudyDate") = "1/1/1990 12:00:00 AM" Then
                    cmbSleepStudyDate.Value = Nothing
                Else
                    cmbSleepStudyDate.Value = ds.Tables(0).Rows(0)("PatientSleepStudyDate")
                End If
                ' BMI and AHI are shown to 2 decimals, and ESS and Berlin to whole numbers.
                ' Math.Round defaults to banker's rounding, so 27.456 becomes 27.46, while an ESS
                ' of 12.5 becomes 12 and 13.5 becomes 14.
                txtBMI.Value = Math.Round(ds.Tables(0).Rows(0)("PatientBMI"), 2)
                txtESS.Value = Math.Round(ds.Tables(0).Rows(0)("PatientESS"), 0)
                txtBerlinPos.Value = Math.Round(ds.Tables(0).Rows(0)("PatientBerlinPos"), 0)
                txtAHI.Value = Math.Round(ds.Tables(0).Rows(0)("PatientAHI"), 2)
                lblCurrentStage.Text = ds.Tables(0).Rows(0)("PatientCurrentStage")
                lblCurrentStageOutcome.Text = ds.Tables(0).Rows(0)("PatientCurrentStageOutcome")
                txtNotes.Text = ds.Tables(0).Rows(0)("PatientNotes")
                chkActive.Checked = ds.Tables(0).Rows(0)("PatientIsActive")
                Me.Text = "Patient : " & txtFirstName.Text & " " & txtLastName.Text
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim lPatientStageId As Long

        Try
            ' The grid must have rows and an active row with a stage ID before anything is
            ' deleted.
            If dgStage.Rows.Count <> 0 Then
                If Not dgStage.ActiveRow Is Nothing AndAlso Not dgStage.ActiveRow.Cells("PatientStageID").Value Is Nothing Then
                    lPatientStageId = dgStage.ActiveRow.Cells("PatientStageID").Value
                    clsDatabaseFunctions.PatientStageDelete(lPatientStageId)
                    ' Recomputes the current stage after the delete. Removing the last stage
                    ' writes empty description and outcome text to the patient row.
                    UpdatePatientCurrentStage()
                Else
                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If
            Else
                MsgBox("There is no record for the action to be done", , "No Records")
            End If
        Catch ex As Exception
            MsgBox("Remove operation cannot be completed : " + ex.Message)
        Finally
            ' Runs after a delete, a refusal or an exception alike, so the grid always reflects
            ' what is in the database.
            PopulateStageDg()
        End Try
    End Sub

    Private Sub btnBMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBMI.Click
        ' Each score dialog is opened modally, and nothing on this form is reloaded after it
        ' closes.
        Dim frm As New frmPatientBMI
        frm.ShowDialog()
    End Sub

    Private Sub btnAHI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAHI.Click
        Dim frm As New frmPatientAHI
        frm.ShowDialog()
    End Sub

    Private Sub btnBerlinPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerlinPos.Click
        Dim frm As New frmPatientBerlinPos
        frm.ShowDialog()
    End Sub

    Private Sub btnESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESS.Click
        Dim frm As New frmPatientESS
        frm.ShowDialog()
    End Sub

    Private Sub btnTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrial.Click
        ' Opened only when the button was enabled at load, which requires an existing patient ID.
        Dim frm As New frmCPAPTrial
        frm.ShowDialog()
    End Sub
End Class
