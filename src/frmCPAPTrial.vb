' Shows and edits one patient's CPAP trial, picked by ApplicationVariables.gPatientID, which every
' read and write here uses. A summary section is loaded from the patient record and written back
' only by the Save button. Below it, a grid lists the patient's therapy-info rows. Each committed
' row is checked for a machine and a humidifier, then inserted or updated at once. Load order
' matters: the lookup controls are bound first so that the grid's Machine and Humidifier columns
' can use them as drop-down value lists.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Partial Public Class frmCPAPTrial

    Private Sub frmCPAPTrial_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Combos come before the form fields so that cmbMachine is bound before its Text is set
        ' from the patient record. They also come before the grid so that cmbMachineID and
        ' cmbHumidifierID are filled when dg_InitializeLayout attaches them.
        PopulateCombos()
        PopulateForm()
        PopulateDg()

    End Sub

#Region " Populate Controls "

    Private Sub PopulateCombos()

        ' cmbMachine serves the summary section. cmbMachineID and cmbHumidifierID only supply
        ' values and names for the grid's ID columns.
        Me.PopulateMachineCombo()
        Me.PopulateDataGridMachine()
        Me.PopulateDataGridHumidifier()

    End Sub


    Private Sub PopulateMachineCombo()

        Try

            Dim ds As DataSet
            ' Binds the dataset. MachineID is the value and MachineName is the text shown.
            ds = clsDatabaseFunctions.MachineGetDataset(True)

            cmbMachine.DataSource = ds
            cmbMachine.ValueMember = "MachineID"
            cmbMachine.DisplayMember = "MachineName"
            cmbMachine.DataBind()

        Catch ex As Exception
            ' The error is shown and swallowed, so the form still opens, with an empty machine
            ' list.
            MsgBox("frmCPAPTrial, PopulateMachineCombo : " & ex.Message)

        End Try

    End Sub

    Private Sub cmbMachine_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbMachine.InitializeLayout

        ' Columns are addressed by position, so this relies on the dataset returning the ID first,
        ' the name second and one more column third. A change in column order would hide or
        ' caption the wrong column.
        Me.cmbMachine.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbMachine.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Machine"
        Me.cmbMachine.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub PopulateDataGridMachine()

        Try

            Dim ds As DataSet
            ' A second, separate dataset from the same query backs the grid's drop-down,
            ' independent of the summary combo.
            ds = clsDatabaseFunctions.MachineGetDataset(True)

            cmbMachineID.DataSource = ds
            cmbMachineID.ValueMember = "MachineID"
            cmbMachineID.DisplayMember = "MachineName"
            cmbMachineID.DataBind()

        Catch ex As Exception
            MsgBox("frmCPAPTrial, PopulateDataGridMachine : " & ex.Message)
        End Try

    End Sub


    Private Sub cmbMachineID_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbMachineID.InitializeLayout

        Me.cmbMachineID.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbMachineID.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Machine"
        Me.cmbMachineID.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub PopulateDataGridHumidifier()

        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.HumidifierGetDataset(True)

            ' The grid cell stores HumidifierID and displays HumidifierName from this list.
            cmbHumidifierID.DataSource = ds
            cmbHumidifierID.ValueMember = "HumidifierID"
            cmbHumidifierID.DisplayMember = "HumidifierName"
            cmbHumidifierID.DataBind()

        Catch ex As Exception
            MsgBox("frmCPAPTrial, PopulateDataGridHumidifier : " & ex.Message)
        End Try

    End Sub

    Private Sub cmbHumidifierID_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbHumidifierID.InitializeLayout

        Me.cmbHumidifierID.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbHumidifierID.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Humidifier"
        Me.cmbHumidifierID.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub PopulateForm()

        Try

            Dim ds As DataSet

            ' Only the first returned row is used. If none comes back, the summary controls keep
            ' whatever they already hold.
            ds = clsDatabaseFunctions.PatientGetDatasetByPatientID(ApplicationVariables.gPatientID)

            If ds.Tables(0).Rows.Count > 0 Then
                ' Item returns Object; ToString gives a DBNull column as empty text.
                Me.txtSymptoms.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoSymptoms").ToString()
                ' The machine is held here as display text, not an ID. btnSave_Click writes
                ' cmbMachine.Text back in the same way.
                Me.cmbMachine.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoMachineName").ToString()
                Me.txtMachineSerialNo.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoMachineSerial").ToString()
                Me.txtMaskIssued.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoMaskIssued").ToString()
                Me.txtChinstrap.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoChinstrap").ToString()
                Me.txtGeneralComment.Text = ds.Tables(0).Rows(0).Item("PatientTherapyInfoGeneralComment").ToString()
            End If
        Catch ex As Exception
            MsgBox("frmCPAPTrial, PopulateForm : " & ex.Message)
        End Try

    End Sub

#End Region


    Private Sub PopulateDg()

        Try

            Dim ds As DataSet

            ds = clsDatabaseFunctions.PatientTherapyInfoGetDatasetByPatientID(ApplicationVariables.gPatientID)
            ' Rebinding raises dg_InitializeLayout again, so the column setup below is reapplied
            ' after each reload. This includes the reload after an insert.
            dg.DataSource = ds
            dg.DataBind()

        Catch ex As Exception
            MsgBox("Error populating patient therapy info DataGrid: " & ex.Message)
        End Try

    End Sub

#Region " DataGrid "

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout


        With dg

            .DisplayLayout.Override.RowSizing = RowSizing.Free
            ' Rows are at least 60 high and can be resized by the user, which leaves room for the
            ' multi-line symptom report cell.
            .DisplayLayout.Override.MinRowHeight = 60
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4

            With .DisplayLayout.Bands(0)

                .Columns("PatientTherapyInfoID").Hidden = True

                .Columns("PatientID").Hidden = True
                .Columns("PatientTherapyInfoDate").Header.Caption = "Date"
                .Columns("PatientTherapyInfoDate").Width = 45

                .Columns("PatientTherapyInfoESS").Header.Caption = "ESS"
                .Columns("PatientTherapyInfoESS").Width = 25
                .Columns("PatientTherapyInfoESS").Style = ColumnStyle.Integer

                .Columns("PatientTherapyInfoAHI").Header.Caption = "AHI"
                .Columns("PatientTherapyInfoAHI").Width = 25
                .Columns("PatientTherapyInfoAHI").Style = ColumnStyle.Integer

                .Columns("PatientTherapyBloodPressure").Header.Caption = "BP"
                .Columns("PatientTherapyBloodPressure").Width = 35

                .Columns("PatientTherapyInfoPressure").Header.Caption = "95th Centile Pressure"
                .Columns("PatientTherapyInfoPressure").Width = 25
                .Columns("PatientTherapyInfoPressure").Style = ColumnStyle.Integer
                ' The column is hidden but still in the data. dg_AfterRowUpdate still sends its
                ' value, or 0 when the cell is null.
                .Columns("PatientTherapyInfoPressure").Hidden = True

                .Columns("PatientTherapyInfoCompliance").Header.Caption = "Compliance (hrs:mins)"
                .Columns("PatientTherapyInfoCompliance").Width = 25
                .Columns("PatientTherapyInfoCompliance").Style = ColumnStyle.Integer

                .Columns("PatientTherapyInfoProblemLeak").Header.Caption = "Problem Leak"
                .Columns("PatientTherapyInfoProblemLeak").Width = 25

                .Columns("PatientTherapyInfoSymptomReport").Header.Caption = "Symptom Report"
                .Columns("PatientTherapyInfoSymptomReport").Width = 80
                .Columns("PatientTherapyInfoSymptomReport").CellMultiLine = DefaultableBoolean.True
                .Columns("PatientTherapyInfoSymptomReport").VertScrollBar = True

                .Columns("PatientTherapyCPAPSideEffects").Header.Caption = "CPAP Side Effects"
                .Columns("PatientTherapyCPAPSideEffects").Width = 80

                .Columns("PatientTherapyTechnicalComment").Header.Caption = "Technical Comment"
                .Columns("PatientTherapyTechnicalComment").Width = 80

                .Columns("PatientTherapyPrescribedPressure").Header.Caption = "Prescribed Pressure"
                .Columns("PatientTherapyPrescribedPressure").Width = 60

                .Columns("PatientTherapyMask").Header.Caption = "Mask(s) Issued"
                .Columns("PatientTherapyMask").Width = 80

                .Columns("PatientTherapyChinstrap").Header.Caption = "Chinstrap"
                .Columns("PatientTherapyChinstrap").Width = 80

                .Columns("MachineID").Header.Caption = "Machine"
                .Columns("MachineID").Width = 50
                ' With DropDownList style and a value list, the cell holds the MachineID while the
                ' user sees and picks a machine name from cmbMachineID. Free text cannot be typed
                ' in.
                .Columns("MachineID").Style = ColumnStyle.DropDownList
                .Columns("MachineID").ValueList = Me.cmbMachineID

                .Columns("PatientTherapyMachineSerial").Header.Caption = "Machine Serial"
                .Columns("PatientTherapyMachineSerial").Width = 80


                .Columns("PatientTherapyEquipmentDueDate").Header.Caption = "Equip. Due"
                .Columns("PatientTherapyEquipmentDueDate").Width = 45

                .Columns("HumidifierID").Header.Caption = "Humidifier"
                .Columns("HumidifierID").Width = 50
                .Columns("HumidifierID").Style = ColumnStyle.DropDownList
                ' Same pattern as MachineID, using cmbHumidifierID's HumidifierID and
                ' HumidifierName.
                .Columns("HumidifierID").ValueList = Me.cmbHumidifierID

                .Columns("PatientTherapyPercentNights").Header.Caption = "%Nights > 4hrs"
                .Columns("PatientTherapyPercentNights").Width = 25
                .Columns("PatientTherapyPercentNights").Style = ColumnStyle.Double

                .Columns("PatientTherapyOutcome").Header.Caption = "Outcome / Next Follow-up"
                .Columns("PatientTherapyOutcome").Width = 80
                .Columns("PatientTherapyReviewingClinician").Header.Caption = "Reviewing Clinician"
                .Columns("PatientTherapyReviewingClinician").Width = 80

                'Set column header lines
                .ColHeaderLines = 3

            End With

        End With

    End Sub

    ''' <summary>
    ''' Runs before the grid commits a row. Cancelling keeps the row in edit so that
    ''' dg_AfterRowUpdate never sees a null MachineID or HumidifierID. It can then cast those two
    ''' cells straight to Long without DataGridBlankNull. Only the first missing field is reported
    ''' each time, and the focus moves to that cell.
    ''' </summary>
    Private Sub dg_BeforeRowUpdate(ByVal sender As Object, ByVal e As CancelableRowEventArgs) Handles dg.BeforeRowUpdate

        'Test for required fields
        If e.Row.Cells("MachineID").Value Is DBNull.Value Then
            MsgBox("Machine is a required field.", MsgBoxStyle.Exclamation, "Missing Field")
            e.Row.Cells("MachineID").Activate()
            e.Cancel = True
            Exit Sub
        End If

        If e.Row.Cells("HumidifierID").Value Is DBNull.Value Then
            MsgBox("Humidifier is a required field.", MsgBoxStyle.Exclamation, "Missing Field")
            e.Row.Cells("HumidifierID").Activate()
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub dg_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles dg.AfterRowUpdate

        Try

            ' Rows loaded from the database carry their PatientTherapyInfoID. A row newly added in
            ' the grid has DBNull there, so it takes the insert branch.
            If e.Row.Cells("PatientTherapyInfoID").Value IsNot DBNull.Value Then

                ' Null cells are replaced before casting. Dates fall back to Now, numbers to 0,
                ' text to an empty string and ProblemLeak to False. For example, a cleared ESS
                ' cell (DBNull) is sent as 0, and an empty date cell is sent as the current date
                ' and time.
                clsDatabaseFunctions.PatientTherapyInfoUpdate( _
                CType(e.Row.Cells("PatientTherapyInfoID").Value, Long), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoDate").Value, Now), Date), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoESS").Value, 0), Integer), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoAHI").Value, 0), Integer), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyBloodPressure").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoPressure").Value, 0), Integer), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoCompliance").Value, 0), Integer), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoProblemLeak").Value, False), Boolean), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoSymptomReport").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyCPAPSideEffects").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyTechnicalComment").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyPrescribedPressure").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyMask").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyChinstrap").Value, String.Empty), String), _
                CType(e.Row.Cells("MachineID").Value, Long), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyMachineSerial").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyEquipmentDueDate").Value, Now), Date), _
                CType(e.Row.Cells("HumidifierID").Value, Long), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyPercentNights").Value, 0), Decimal), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyOutcome").Value, String.Empty), String), _
                CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyReviewingClinician").Value, String.Empty), String) _
                )

            Else

                ' The patient comes from gPatientID rather than the row's PatientID cell. Unlike
                ' the update branch, null dates fall back to Nothing, which CType turns into the
                ' default Date value rather than Now.
                clsDatabaseFunctions.PatientTherapyInfoInsert( _
                    ApplicationVariables.gPatientID, _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoDate").Value, Nothing), Date), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoESS").Value, 0), Integer), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoAHI").Value, 0), Integer), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyBloodPressure").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoPressure").Value, 0), Integer), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoCompliance").Value, 0), Integer), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoProblemLeak").Value, False), Boolean), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyInfoSymptomReport").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyCPAPSideEffects").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyTechnicalComment").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyPrescribedPressure").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyMask").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyChinstrap").Value, String.Empty), String), _
                    CType(e.Row.Cells("MachineID").Value, Long), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyMachineSerial").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyEquipmentDueDate").Value, Nothing), Date), _
                    CType(e.Row.Cells("HumidifierID").Value, Long), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyPercentNights").Value, 0), Decimal), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyOutcome").Value, String.Empty), String), _
                    CType(Me.DataGridBlankNull(e.Row.Cells("PatientTherapyReviewingClinician").Value, String.Empty), String) _
                    )

                ' Reloading fetches the new row's database ID. Without it, the row would keep a
                ' DBNull ID, and editing it again would run another insert instead of an update.
                ' The update branch does not reload.
                Me.PopulateDg()

            End If

        Catch ex As Exception
            ' The error is only shown. The edited values remain in the grid even though the
            ' database write did not finish.
            MsgBox("frmCPAPTrial, dg_AfterRowUpdate : " & ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Returns objNullValue only when objValue is DBNull. Any other value, including Nothing,
    ''' passes through unchanged. For example, DBNull with 0 gives 0, while 7 with 0 gives 7.
    ''' </summary>
    Private Function DataGridBlankNull(ByVal objValue As Object, ByVal objNullValue As Object) As Object
        If objValue Is DBNull.Value Then
            DataGridBlankNull = objNullValue
        Else
            DataGridBlankNull = objValue
        End If
    End Function


    ''' <summary>
    ''' Saves only the summary fields for gPatientID. Grid rows are not touched here, because each
    ''' row was already written when it was committed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

        Try

            clsDatabaseFunctions.PatientTherapyInfoSymptomsUpdate( _
                ApplicationVariables.gPatientID, _
                Me.txtSymptoms.Text, _
                Me.cmbMachine.Text, _
                Me.txtMachineSerialNo.Text, _
                Me.txtMaskIssued.Text, _
                Me.txtChinstrap.Text, _
                Me.txtGeneralComment.Text)


        Catch ex As Exception
            ' Failures are reported and swallowed, and the summary fields keep the user's unsaved
            ' text.
            MsgBox("frmCPAPTrial, btnSave_Click : " & ex.Message)
        End Try

    End Sub

End Class
