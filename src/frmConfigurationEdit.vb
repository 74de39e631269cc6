''' <summary>
''' Adds or edits one configuration row made of a key, a value and a PC, picked by the shared
''' gConfigurationKey that frmConfigurationView sets before opening it. Load fills the fields and
''' locks the key box when a key is set. Save &amp; Exit then updates by that key or inserts a new
''' row, and closes the form in either case. Errors while filling or saving are shown in a message
''' box rather than raised.
''' </summary>
Public Class frmConfigurationEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Close runs after the call even when Insert stops for an empty key or fails, so the typed
    ''' input is not kept for another try.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A key in gConfigurationKey means that configuration is being edited; an empty key adds
        ' one.
        If gConfigurationKey <> "" Then
            UpdateConfiguration(txtValue.Text, txtPC.Text)
        Else
            ' Only the insert path reads txtKey. On update the key box is disabled and
            ' gConfigurationKey picks the row.
            InsertConfiguration(txtKey.Text, txtValue.Text, txtPC.Text)
        End If

        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertConfiguration(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)

        Try
            ' Only an exactly empty key is refused. A key of spaces passes through to
            ' ConfigurationInsert.
            If txtKey.Text = "" Then
                MsgBox("Please enter a configuration key.")
                Exit Sub
            End If
            clsDatabaseFunctions.ConfigurationInsert(strKey, strValue, strPC)
            lblMessage.Text = "Configuration has been added."
        Catch ex As Exception
            MsgBox("Error inserting configuration: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' There is no empty check here, because the key comes from the global and not from the locked
    ''' box.
    ''' </summary>
    Private Sub UpdateConfiguration(ByVal strValue As String, ByVal strPC As String)

        Try
            ' The row is found by gConfigurationKey, so only the value and PC change.
            clsDatabaseFunctions.ConfigurationUpdate(gConfigurationKey, strValue, strPC)
            lblMessage.Text = "Configuration has been updated."
        Catch ex As Exception
            MsgBox("Error updating configuration: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmConfigurationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With an empty key, all three boxes stay blank and editable for a new entry.
        If gConfigurationKey <> "" Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>The row is filled by its key through the table adapter, as ConfigurationUpdate finds it.</remarks>
    Private Sub PopulateForm()

        Try
            Dim xConfigurations As New DeKlaritPatientTracking.xConfigurationsDataSet
            Dim xConfigurationsDataAdapter As New DeKlaritPatientTracking.xConfigurationsDataAdapter
            xConfigurationsDataAdapter.Fill(xConfigurations, gConfigurationKey)
            ' The key box takes the global even when no row is found, and disabling it keeps
            ' Update pointed at that key.
            txtKey.Text = gConfigurationKey
            txtKey.Enabled = False
            ' With no row, value and PC stay blank, and a save then calls ConfigurationUpdate with
            ' blanks for that key.
            If xConfigurations.Tables(0).Rows.Count > 0 Then
                txtValue.Text = xConfigurations.xConfigurations(0).ConfigurationValue
                txtPC.Text = xConfigurations.xConfigurations(0).ConfigurationPC
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
