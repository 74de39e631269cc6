''' <summary>
''' Adds or edits a department's code, name and active flag, picked by the shared gDepartmentID.
''' Load fills the form for a positive ID. Save &amp; Exit inserts or updates, then always closes.
''' Insert sends the flag with the new row, while Update makes two calls, one for code and name and
''' then one for status.
''' </summary>
Public Class frmDepartmentEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gDepartmentID means an existing department is being edited; zero means a new
        ' department is added.
        If gDepartmentID > 0 Then
            ' Both paths pass the checkbox state, but only Update needs a separate call to store
            ' it.
            UpdateDepartment(txtDepartmentCode.Text, txtDepartmentName.Text, chkActive.Checked)
        Else
            InsertDepartment(txtDepartmentCode.Text, txtDepartmentName.Text, chkActive.Checked)
        End If

        ' Close follows even when the name check or the save failed.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertDepartment(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean)

        Try
            ' Only the name is required. An empty department code is sent as it stands.
            If txtDepartmentName.Text = "" Then
                MsgBox("Please enter a department name.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            ' On insert, the active flag goes in the same call as code and name.
            blnInserted = clsDatabaseFunctions.DepartmentInsert(strDepartmentCode, strDepartmentName, blnIsActive)
            lblMessage.Text = "Department has been added."
        Catch ex As Exception
            MsgBox("Error inserting department: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateDepartment(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean)

        Try
            If txtDepartmentName.Text = "" Then
                MsgBox("Please enter a department name.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            ' If this call throws, the status call below is skipped. If the status call throws
            ' instead, the code and name change is already saved.
            blnUpdated = clsDatabaseFunctions.DepartmentUpdate(gDepartmentID, strDepartmentCode, strDepartmentName)
            ' DepartmentUpdate leaves the active flag alone, so it is saved through its own call.
            blnUpdated = clsDatabaseFunctions.DepartmentUpdateStatus(gDepartmentID, blnIsActive)
            lblMessage.Text = "Department has been updated."
        Catch ex As Exception
            MsgBox("Error updating department: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmDepartmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any ID that is not positive leaves the fields as the designer set them, ready for a new
        ' department.
        If gDepartmentID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with the department gDepartmentID.</summary>
    ''' <remarks>No getter takes a department ID, so the row is filled by ID through the
    ''' department adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As New DeKlaritPatientTracking.xDepartmentDataSet
            Dim da As New DeKlaritPatientTracking.xDepartmentDataAdapter
            da.Fill(ds, gDepartmentID)
            ' An empty result leaves the form blank, and a save then updates gDepartmentID with
            ' what is typed.
            If ds.Tables(0).Rows.Count > 0 Then
                txtDepartmentCode.Text = ds.Tables(0).Rows(0).Item("DepartmentCode")
                txtDepartmentName.Text = ds.Tables(0).Rows(0).Item("DepartmentName")
                ' The checkbox takes the cell's Object value. A DBNull here throws into the Catch
                ' after code and name are already shown.
                chkActive.Checked = ds.Tables(0).Rows(0).Item("DepartmentIsActive")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
