''' <summary>
''' Edits one company in a modal dialog driven by two shared values. gCompanyID picks the row to
''' load and update, or is zero for a new company, and gCompanyTypeID supplies the type written on
''' both insert and update. On Load a positive ID fills the code, name, ABN, website, note and
''' active fields from the stored row. Save and Exit sends them all back through CompanyUpdate or
''' CompanyInsert and then closes; only the name is required.
''' </summary>
Public Class frmCompanyEdit

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A positive gCompanyID means an existing company is being edited; zero means a new company
        ' of the type frmCompanyView put in gCompanyTypeID is added.
        If gCompanyID > 0 Then
            UpdateCompany()
        Else
            InsertCompany()
        End If

        ' Closing follows either branch, so a missing name shows the prompt and then the dialog
        ' closes with nothing saved.
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Sub InsertCompany()

        Try
            If txtName.Text = "" Then
                MsgBox("Please enter a company name.")
                Exit Sub
            End If
            Dim blnInserted As Boolean
            blnInserted = clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, chkActive.Checked, txtNote.Text, gCompanyTypeID, txtWebsite.Text)
            lblMessage.Text = "Company has been added."
        Catch ex As Exception
            MsgBox("Error inserting company: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateCompany()

        Try
            If txtName.Text = "" Then
                MsgBox("Please enter a company name.")
                Exit Sub
            End If
            Dim blnUpdated As Boolean
            ' The type comes from gCompanyTypeID, not from the loaded row, so an edit gives the
            ' company whatever type the caller last set.
            blnUpdated = clsDatabaseFunctions.CompanyUpdate(gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, chkActive.Checked, txtNote.Text, gCompanyTypeID, txtWebsite.Text)
            lblMessage.Text = "Company has been updated."
        Catch ex As Exception
            MsgBox("Error updating company: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gCompanyID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>No getter takes a company ID, so the row is filled by ID through the adapter.</remarks>
    Private Sub PopulateForm()

        Try
            Dim xCompanies As New DeKlaritPatientTracking.xCompaniesDataSet
            Dim xCompaniesDataAdapter As New DeKlaritPatientTracking.xCompaniesDataAdapter
            xCompaniesDataAdapter.Fill(xCompanies, gCompanyID)
            ' If the ID matches no row, the fields are left as they were and a later save goes to
            ' CompanyUpdate with whatever they hold.
            If xCompanies.xCompanies.Rows.Count > 0 Then
                txtCode.Text = xCompanies.xCompanies(0).CompanyCode
                txtName.Text = xCompanies.xCompanies(0).CompanyName
                txtABN.Text = xCompanies.xCompanies(0).CompanyABN
                txtWebsite.Text = xCompanies.xCompanies(0).CompanyWebsite
                txtNote.Text = xCompanies.xCompanies(0).CompanyNote
                chkActive.Checked = xCompanies.xCompanies(0).CompanyIsActive
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
