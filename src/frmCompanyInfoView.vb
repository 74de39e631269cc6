''' <summary>
''' Shows and saves the program owner's company details on one form. Load and every explorer bar
''' click run PopulateForm, which looks up the company of the Default type and records its ID in
''' gCompanyID. Save then updates that company, or inserts one when gCompanyID is zero, always as
''' active and under the Default type's ID.
''' </summary>
Public Class frmCompanyInfoView

#Region " PopulateForm "

    ''' <summary> Shows the program owner's company: the company of the hidden "Default" type that
    ''' LoadProgramDefaults seeds. gCompanyID stays 0 until the first Save creates it.</summary>
    Private Sub PopulateForm()

        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Default", True, False)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Only the first matching row is used, so if several companies have the Default
                ' type, the others are never shown.
                gCompanyID = CInt(ds.Tables(0).Rows(0).Item("CompanyID"))
                txtCode.Text = ds.Tables(0).Rows(0).Item("CompanyCode")
                txtName.Text = ds.Tables(0).Rows(0).Item("CompanyName")
                txtABN.Text = ds.Tables(0).Rows(0).Item("CompanyABN")
                txtWebsite.Text = ds.Tables(0).Rows(0).Item("CompanyWebsite")
                txtNote.Text = ds.Tables(0).Rows(0).Item("CompanyNote")
            Else
                gCompanyID = 0
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmCompanyInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Save"
                SaveCompany()
            Case Else
        End Select
        ' Reloading after Save picks up the new company's ID, so a second Save updates that
        ' company instead of inserting another.
        PopulateForm()
    End Sub

#Region " Private Functions "
    Private Sub SaveCompany()

        Try
            If txtName.Text = "" Then
                MsgBox("Please enter a company name.")
                Exit Sub
            End If
            ' With no Default type row, Rows(0) throws; the catch reports it and nothing is saved.
            Dim intCoType As Integer = CInt(clsDatabaseFunctions.CompanyTypeGetDataset("Default", False).Tables(0).Rows(0).Item("CompanyTypeID"))
            If gCompanyID > 0 Then
                clsDatabaseFunctions.CompanyUpdate(gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, intCoType, txtWebsite.Text)
            Else
                clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, intCoType, txtWebsite.Text)
            End If
            lblMessage.Text = "Company information has been saved."
        Catch ex As Exception
            MsgBox("Error saving company information: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
