''' <summary>
''' Adds or edits one key/value default, picked by the shared gDefaultID. Load fills the fields when
''' that ID is positive. Save &amp; Exit updates that ID or inserts a new row, then closes whatever
''' the outcome. Both paths refuse an empty key with a message and report database errors in a
''' message box.
''' </summary>
Public Class frmDefaultEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gDefaultID means an existing default is being edited; zero means a new
        ' default is added.
        If gDefaultID > 0 Then
            UpdateDefault(txtKey.Text, txtValue.Text)
        Else
            InsertDefault(txtKey.Text, txtValue.Text)
        End If

        ' The form closes even after a refused key or a failed save, so the entry has to be typed
        ' again.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertDefault(ByVal strKey As String, ByVal strValue As String)

        Try
            ' The check reads txtKey.Text, which is the same text the caller passed as strKey.
            If txtKey.Text = "" Then
                MsgBox("Please enter a key.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            blnInserted = clsDatabaseFunctions.DefaultInsert(strKey, strValue)
            lblMessage.Text = "Default has been added."
        Catch ex As Exception
            MsgBox("Error inserting default: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The row is found by gDefaultID and the key is passed as data, so renaming a default's key
    ''' goes through this path.
    ''' </summary>
    Private Sub UpdateDefault(ByVal strKey As String, ByVal strValue As String)

        Try
            If txtKey.Text = "" Then
                MsgBox("Please enter a key.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            blnUpdated = clsDatabaseFunctions.DefaultUpdate(gDefaultID, strKey, strValue)
            lblMessage.Text = "Default has been updated."
        Catch ex As Exception
            MsgBox("Error updating default: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmDefaultEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Zero or negative IDs leave both boxes blank for a new default.
        If gDefaultID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with the default gDefaultID.</summary>
    ''' <remarks>No getter takes a default ID, so the row is filled by ID through the defaults
    ''' adapter, as the view's Delete does.</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As New DeKlaritPatientTracking.xDefaultsDataSet
            Dim da As New DeKlaritPatientTracking.xDefaultsDataAdapter
            da.Fill(ds, gDefaultID)
            ' With no matching row, the boxes stay blank, and a save then writes whatever is typed
            ' to gDefaultID.
            If ds.Tables(0).Rows.Count > 0 Then
                ' Item returns an Object that is converted to text on assignment. A DBNull cell
                ' throws into the Catch, and the boxes not yet set stay blank.
                txtKey.Text = ds.Tables(0).Rows(0).Item("DefaultKey")
                txtValue.Text = ds.Tables(0).Rows(0).Item("DefaultValue")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
