''' <summary>
''' Lists companies of a single type in a grid and hands the chosen row to frmCompanyEdit through
''' shared globals. The type is fixed when the form is constructed, from gCompanyType, so that
''' global must be set before the form is created. Load looks up the type's ID into gCompanyTypeID
''' and fills the grid with empty filters, and Search refills it from the code and name boxes. Every
''' explorer-bar click, whether or not its text matches, ends by refilling the grid with the current
''' filters, so changes made in the dialog or by Delete show at once.
''' </summary>
Public Class frmCompanyView
    ''' <summary>
    ''' The seeded company type this page lists. ShowPage sets gCompanyType to the plural menu Key
    ''' ("Customers"), while LoadProgramDefaults seeds the singular type names ("Customer").
    ''' </summary>
    Private strCompanyType As String = gCompanyType.TrimEnd("s"c)

    ''' <summary>
    ''' Each call binds a new dataset in place of the old rows. The type argument is always
    ''' strCompanyType, so the code and name boxes only search within that type.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCompanyCode As String, ByVal strCompanyName As String)
        dg.DataSource = clsDatabaseFunctions.CompanyGetDataset(strCompanyCode, strCompanyName, strCompanyType, True, True)
        dg.DataBind()
    End Sub


    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the company ID that Update and Delete read.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    ''' <summary>
    ''' The type lookup's first row is read with no count check. If no type matches strCompanyType,
    ''' Rows(0) throws and the grid is never filled.
    ''' </summary>
    Private Sub frmCompanyView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmCompanyEdit inserts new companies with this type.
        gCompanyTypeID = CInt(clsDatabaseFunctions.CompanyTypeGetDataset(strCompanyType, True).Tables(0).Rows(0).Item("CompanyTypeID"))
        ' These are the same empty filters that Search sends when both boxes are blank.
        PopulateDG("", "")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtCompanyCode.Text, Me.txtCompanyName.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                ' Resetting to 0 clears any ID left by an earlier Update before the dialog opens.
                ApplicationVariables.gCompanyID = 0
                Dim frm As New frmCompanyEdit
                ' ShowDialog blocks until the dialog closes, so the refill after End Select sees
                ' what it saved.
                frm.ShowDialog()
            Case "Update"
                If dg.ActiveRow IsNot Nothing Then
                    Dim ActiveId As Object = dg.ActiveRow.Cells(0).Value
                    Try
                        ApplicationVariables.gCompanyID = CInt(ActiveId)
                    Catch ex As Exception
                        ' A cell that cannot convert, such as DBNull, leaves gCompanyID at 0, the
                        ' same value Insert sets.
                        ApplicationVariables.gCompanyID = 0
                    End Try
                    Dim frm As New frmCompanyEdit
                    frm.ShowDialog()
                End If
            Case "Delete"
                ' The prompt comes before the ActiveRow check, so pressing OK with no row selected
                ' changes nothing.
                Dim result As Object = MsgBox("Are you sure you want to delete " & strCompanyType & "?", MsgBoxStyle.OkCancel, "Deleting " & strCompanyType)
                Select Case result
                    Case MsgBoxResult.Ok
                        If dg.ActiveRow IsNot Nothing Then
                            Dim ActiveId As Object = dg.ActiveRow.Cells(0).Value
                            ' The empty Catch swallows any failure of the conversion or the status
                            ' change, and the grid is refreshed the same way either way.
                            Try
                                ' Deleting only makes the company inactive, so it drops out of the list.
                                clsDatabaseFunctions.CompanyChangeStatus(CInt(ActiveId), False)
                            Catch ex As Exception
                            End Try
                        End If
                End Select
            ' Any other item text does nothing here but still falls through to the refresh below.
            Case Else
        End Select
        PopulateDG(Me.txtCompanyCode.Text, Me.txtCompanyName.Text)
    End Sub
End Class
