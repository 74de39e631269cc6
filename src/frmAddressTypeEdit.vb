Public Class frmAddressTypeEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gAddressTypeID means an existing address type is being renamed; zero means a
        ' new address type is added.
        If gAddressTypeID > 0 Then
            UpdateAddressType(txtAddressType.Text)
        Else
            InsertAddressType(txtAddressType.Text)
        End If

        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertAddressType(ByVal strName As String)

        Try
            If txtAddressType.Text = "" Then
                MsgBox("Please enter an address type.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            ' New address types are shown, the flag the view lists by.
            blnInserted = clsDatabaseFunctions.AddressTypeInsert(strName, True)
            lblMessage.Text = "Address type has been added."
        Catch ex As Exception
            MsgBox("Error inserting address type: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateAddressType(ByVal strName As String)

        Try
            If txtAddressType.Text = "" Then
                MsgBox("Please enter an address type.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            blnUpdated = clsDatabaseFunctions.AddressTypeUpdate(gAddressTypeID, strName)
            lblMessage.Text = "Address type has been updated."
        Catch ex As Exception
            MsgBox("Error updating address type: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmAddressTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gAddressTypeID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with the address type gAddressTypeID.</summary>
    ''' <remarks>No getter takes an address type ID, so the row is filled by ID through the
    ''' address types adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As New DeKlaritPatientTracking.xAddressTypesDataSet
            Dim da As New DeKlaritPatientTracking.xAddressTypesDataAdapter
            da.Fill(ds, gAddressTypeID)
            If ds.Tables(0).Rows.Count > 0 Then
                txtAddressType.Text = ds.Tables(0).Rows(0).Item("AddressTypeName")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
