Public Class frmPatientStage
    Private Sub frmPatientStage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateComboBoxes()
    End Sub

    Private Sub PopulateComboBoxes()

        ' Populate Combo Boxes
        Call PopulateStage()
        ' Now.AddDays(1) keeps the time of day, so opening at 14:30 gives a due date of 14:30
        ' tomorrow.
        Call PopulateOutcome()
        ' Set default value for cmbDueDate
        cmbDueDate.Value = Now.AddDays(1)

    End Sub
    Private Sub PopulateStage()

        Try
            ' Get Dataset of Stages
            Dim dsStage As DataSet
            dsStage = clsDatabaseFunctions.StageGetDataset("", True)

            ' Bind dataset
            ' code to set datasource
            Me.cmbStage.DataSource = dsStage
            ' value member = Stage ID Column in dataset
            Me.cmbStage.ValueMember = "StageID"
            ' Display member = Stage Description Column in dataset
            Me.cmbStage.DisplayMember = "StageDescription"
            Me.cmbStage.DataBind()

        Catch ex As Exception
            ' On failure the form still opens, with an empty stage list.
            MsgBox("Error populating stage: " & ex.Message)
        End Try

    End Sub
    Private Sub PopulateOutcome()

        Try

            ' Get Dataset of Outcomes
            Dim dsOutcome As DataSet
            dsOutcome = clsDatabaseFunctions.OutcomeGetDataset(True)

            ' Bind dataset
            ' code to set datasource
            Me.cmbOutcome.DataSource = dsOutcome
            ' value member = Outcome ID Column in dataset
            Me.cmbOutcome.ValueMember = "OutcomeID"
            ' Display member = Outcome Description Column in dataset
            Me.cmbOutcome.DisplayMember = "OutcomeDescription"
            Me.cmbOutcome.DataBind()

        Catch ex As Exception
            MsgBox("Error populating outcome: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Insert failures are shown as messages, and the dialog stays open.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim lngPatientID As Long

        ' Check required fields (Stage, Outcome)
        If cmbStage.Text.Length = 0 Or cmbOutcome.Text.Length = 0 Then
            MsgBox("Stage and Outcome are required fields.", MsgBoxStyle.Exclamation, "Missing Data")
            ' The dialog stays open until both fields are filled in.
            Exit Sub
        End If

        ' Get patient ID out of application variables
        lngPatientID = ApplicationVariables.gPatientID

        ' Insert patient stage
        Call InsertPatientStage(lngPatientID, CLng(cmbStage.Value), CDate(cmbDate.Value), CDate(cmbDueDate.Value), CLng(cmbOutcome.Value), txtNote.Text)

    End Sub

    ''' <summary>
    ''' Catches every error itself, and closes the dialog with OK only once the row is written.
    ''' </summary>
    Private Sub InsertPatientStage(ByVal lngPatientID As Long, ByVal lngStageID As Long, ByVal dDate As Date, ByVal dDueDate As Date, ByVal lngOutcomeID As Long, ByVal strNote As String)

        Dim blnInserted As Boolean

        Try
            ' Insert Patient Stage
            blnInserted = clsDatabaseFunctions.PatientStageInsert(lngPatientID, lngStageID, dDate, dDueDate, lngOutcomeID, strNote)

            ' Validate Insert
            If blnInserted = False Then
                MsgBox("Error inserting patient stage")
            Else
                ' The OK result is set here and not on the button in the designer: Mono closes a
                ' dialog as soon as its result is set, before this handler could cancel it.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            MsgBox("Error inserting patient stage: " & ex.Message)
        End Try

    End Sub

    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout
        ' Columns are found by position: 0 and 2 are hidden and 1 shows the description, so the
        ' dataset needs at least three columns in that order.
        cmbStage.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStage.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stage"
        cmbStage.DisplayLayout.Bands(0).Columns(1).Width = 250
        cmbStage.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub cmbOutcome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbOutcome.InitializeLayout
        ' Uses the same positional column layout as the stage list.
        cmbOutcome.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbOutcome.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Outcome"
        cmbOutcome.DisplayLayout.Bands(0).Columns(1).Width = 250
        cmbOutcome.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub
End Class
