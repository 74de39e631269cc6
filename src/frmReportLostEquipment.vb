''' <summary>
''' Shows, in a grid, the patient therapy records that the lost-equipment query returns for today's
''' date, and exports that grid to an Excel file. Loading the form calls PopulateDg once to fetch
''' and bind the data. Binding raises InitializeLayout, which hides the ID column and sets read-only
''' captions and widths. The Export command item writes the bound grid to a path picked in a save
''' dialog, which opens in the configured document folder when one is set.
''' </summary>
Public Class frmReportLostEquipment

    Private Sub frmReportLostEquipment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateDg()
    End Sub


    Private Sub PopulateDg()
        Try
            ' Now.Date drops the time of day, so the query gets today's date at midnight. Only the
            ' first table of the returned set is bound.
            Dim dsGrid As DataSet = clsDatabaseFunctions.PatientTherapyGetDatasetLostEquipment(Now.Date)
            dgDisplay.DataSource = dsGrid.Tables(0).DefaultView
            dgDisplay.DataBind()
        Catch ex As Exception
            ' On failure the grid stays unbound, so no rows can be exported.
            MsgBox("Error populating patient dg" & ex.Message)
        End Try

    End Sub

    Private Sub uxbCommands_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uxbCommands.ItemClick

        ' Only the "Export" item text is handled, and clicks on any other item do nothing.
        Select Case e.Item.Text
            Case "Export"
                ' An empty grid is refused before the save dialog opens, so no empty workbook is
                ' written.
                If dgDisplay.Rows.Count > 0 Then
                    Try
                        ' The "Document Path" default only sets where the dialog starts. With no
                        ' row or an empty value, the dialog keeps its own starting folder.
                        Dim dsDocPath As DataSet = clsDatabaseFunctions.DefaultGetDataset("Document Path")
                        If dsDocPath.Tables(0).Rows.Count > 0 Then
                            Dim strPath As String = CStr(dsDocPath.Tables(0).Rows(0).Item("DefaultValue"))
                            If (Not strPath Is Nothing AndAlso strPath.Length > 0) Then
                                sfdExport.InitialDirectory = strPath
                            End If
                        End If
                        If sfdExport.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' The exporter writes the grid itself rather than the dataset, so the
                            ' captions set in InitializeLayout become the headers.
                            Dim wbResult As Infragistics.Excel.Workbook = xeExport.Export(Me.dgDisplay, sfdExport.FileName)
                            If (wbResult Is Nothing OrElse wbResult Is DBNull.Value) Then
                                MsgBox("Failed to export to Excel. Export returned a null object.", MsgBoxStyle.Critical, "Error")
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox("Error Exporting Excel!!!: " & ex.Message())
                    End Try
                Else
                    MsgBox("There are no records to export.", MsgBoxStyle.Exclamation, "Error")
                End If
        End Select

    End Sub

    Private Sub dgDisplay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDisplay.InitializeLayout

        With dgDisplay.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

            Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = .Bands(0)


            ' These keys must match the field names returned by the lost-equipment query.
            Dim ugc As Infragistics.Win.UltraWinGrid.UltraGridColumn = band.Columns("PatientID")
            ' PatientID stays in the bound data but is not displayed.
            ugc.Hidden = True
            ugc = Nothing

            ugc = band.Columns("PatientFirstName")
            ' NoEdit makes each listed column read-only, so the grid works only as a report.
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "First Name"
            ugc.Width = 70
            ugc = Nothing

            ugc = band.Columns("PatientLastName")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "Last Name"
            ugc.Width = 100
            ugc = Nothing

            ugc = band.Columns("PatientDOB")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "D.O.B."
            ugc.Width = 30
            ugc = Nothing

            ugc = band.Columns("MachineName")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "Type"
            ugc.Width = 50
            ugc = Nothing

            ugc = band.Columns("PatientTherapyMask")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "Mask"
            ugc.Width = 50
            ugc = Nothing

            ugc = band.Columns("PatientTherapyChinstrap")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "Chin Strap"
            ugc.Width = 50
            ugc = Nothing

            ugc = band.Columns("PatientTherapyInfoDate")
            ugc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ugc.Header.Caption = "Loaned"
            ugc.Width = 30
            ugc = Nothing

            band = Nothing

        End With

    End Sub
End Class
