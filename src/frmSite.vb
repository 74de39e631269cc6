''' <summary>
''' Adds a new site or edits an existing one, chosen by the shared gSiteID: a positive value loads
''' that site on open and saves through SiteUpdate, otherwise saving inserts. Each save first
''' refuses an empty name, then looks the name up by description and refuses it if a different site
''' already uses it. A successful write sets lblMessage, which the Save and Exit handler reads to
''' decide whether to close the form.
''' </summary>
Public Class frmSite

#Region " Event Handlers "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' A gSiteID above zero means an existing site is open; zero or below means a new site is
        ' being added.
        If gSiteID > 0 Then
            UpdateSite(txtSite.Text, chkActive.Checked)
        Else
            InsertSite(txtSite.Text, chkActive.Checked)
        End If

        ' Closes only once the label reports the save; after a refused name or a failed save the
        ' entry stays open to be corrected.
        If lblMessage.Text = "" Then Exit Sub
        Me.Close()

    End Sub
#End Region

#Region " Private Functions "
    Private Function ValidateSiteWhenInsert() As Boolean

        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.SiteGetDatasetBySiteDescription(txtSite.Text)
            ' Any row with this description means the name is taken, so entering an existing
            ' site's name refuses the insert.
            If ds.Tables(0).Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' A failed lookup is treated as a taken name, so the save is refused rather than
            ' attempted.
            Return False
        End Try

    End Function
    Private Function ValidateSiteWhenUpdate() As Boolean

        Try
            Dim ds As DataSet
            ' Example: editing site 5 named North, the lookup returns only site 5's row; the
            ' filter SiteID <> 5 then matches nothing and the name is accepted.
            ds = clsDatabaseFunctions.SiteGetDatasetBySiteDescription(txtSite.Text)
            ' A match is accepted only when it is the site being edited, which may already carry
            ' this name; a match on any other site means another site shares it.
            If ds.Tables(0).Select("SiteID <> " & gSiteID).Length > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function
    Private Sub InsertSite(ByVal strSiteDescription As String, ByVal blnIsActive As Boolean)

        Try
            ' Only exactly empty text is refused here; text made of spaces goes on to the name
            ' lookup.
            If txtSite.Text = "" Then
                MsgBox("Please enter a site name.")
                Exit Sub
            End If
            If Not ValidateSiteWhenInsert() Then
                MsgBox("Please enter a different site name.")
                Exit Sub
            End If
            If ValidateSiteWhenInsert() Then
                Dim blnInserted As Boolean
                blnInserted = clsDatabaseFunctions.SiteInsert(strSiteDescription, blnIsActive)
                If blnInserted Then
                    ' Setting the label is what lets the Save and Exit handler close the form;
                    ' every failure path shows only a message box.
                    lblMessage.Text = "Site has been added."
                Else
                    MsgBox("Error inserting site")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error inserting site: " & ex.Message)
        End Try

    End Sub
    Private Sub UpdateSite(ByVal strSiteDescription As String, ByVal blnIsActive As Boolean)

        Try
            If txtSite.Text = "" Then
                MsgBox("Please enter a site name.")
                Exit Sub
            End If
            If Not ValidateSiteWhenUpdate() Then
                MsgBox("Please enter a different site name.")
                Exit Sub
            End If
            If ValidateSiteWhenUpdate() Then
                Dim blnUpdated As Boolean
                ' gSiteID selects which stored row is overwritten with the new description and
                ' active flag.
                blnUpdated = clsDatabaseFunctions.SiteUpdate(gSiteID, strSiteDescription, blnIsActive)
                If blnUpdated Then
                    lblMessage.Text = "Site has been updated."
                Else
                    MsgBox("Error updating site")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error updating site: " & ex.Message)
        End Try

    End Sub
#End Region

    Private Sub frmSite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' For a new site the controls keep the values they open with.
        If gSiteID > 0 Then
            PopulateForm()
        End If

    End Sub

#Region " PopulateForm "

    ''' <summary> Populates the form with values from the database.</summary>
    ''' <remarks>None</remarks>
    Private Sub PopulateForm()

        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.SiteGetDatasetBySiteID(gSiteID)
            ' If no row matches gSiteID the form stays blank, yet saving still takes the update
            ' path because gSiteID is positive.
            If ds.Tables(0).Rows.Count > 0 Then
                ' The column values are converted implicitly to String and Boolean; a value that
                ' cannot convert raises an error reported by the catch below.
                txtSite.Text = ds.Tables(0).Rows(0).Item("SiteDescription")
                chkActive.Checked = ds.Tables(0).Rows(0).Item("SiteIsActive")
            End If
        Catch ex As Exception
            MsgBox("Error populating form: " & ex.Message)
        End Try

    End Sub
#End Region

End Class
