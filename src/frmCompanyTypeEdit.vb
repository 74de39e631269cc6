''' <summary>
''' Edits one company type name in a modal dialog whose mode comes from the shared gCompanyTypeID
''' set by the caller. On Load a positive ID fills the text box from the stored row. Save and Exit
''' passes the typed name to CompanyTypeUpdate for that ID, or to CompanyTypeInsert when the ID is
''' zero, and then closes. Database errors on load or save appear in a message box and are not
''' raised further.
''' </summary>
Public Class frmCompanyTypeEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gCompanyTypeID means an existing company type is being edited; zero adds one.
        If gCompanyTypeID > 0 Then
            UpdateCompanyType(txtCompanyType.Text)
        Else
            InsertCompanyType(txtCompanyType.Text)
        End If

        ' The dialog closes even when an empty name made the save return early, so nothing is
        ' written in that case.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertCompanyType(ByVal strName As String)

        Try
            ' Validation reads txtCompanyType directly, which matches strName because the click
            ' handler passes that box's text.
            If txtCompanyType.Text = "" Then
                MsgBox("Please enter a company type.")
                Exit Sub
            End If
            clsDatabaseFunctions.CompanyTypeInsert(strName, True)
            lblMessage.Text = "Company type has been added."
        Catch ex As Exception
            MsgBox("Error inserting company type: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateCompanyType(ByVal strName As String)

        Try
            If txtCompanyType.Text = "" Then
                MsgBox("Please enter a company type.")
                Exit Sub
            End If
            clsDatabaseFunctions.CompanyTypeUpdate(gCompanyTypeID, strName)
            lblMessage.Text = "Company type has been updated."
        Catch ex As Exception
            MsgBox("Error updating company type: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gCompanyTypeID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>No getter takes an ID, so the row is filled by ID through the table adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim xCompanyTypes As New DeKlaritPatientTracking.xCompanyTypesDataSet
            Dim xCompanyTypesDataAdapter As New DeKlaritPatientTracking.xCompanyTypesDataAdapter
            xCompanyTypesDataAdapter.Fill(xCompanyTypes, gCompanyTypeID)
            ' With no row for the ID the box stays empty, so a save is refused until a name is
            ' typed.
            If xCompanyTypes.Tables(0).Rows.Count > 0 Then
                txtCompanyType.Text = xCompanyTypes.xCompanyTypes(0).CompanyTypeName
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
