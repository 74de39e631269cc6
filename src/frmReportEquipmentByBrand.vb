''' <summary>
''' Loads a read-only report grid of equipment usage counts when the form opens and lets the user
''' export that grid to an Excel file. On load, PopulateDg binds the first table of the report
''' dataset to dgDisplay, and the grid's InitializeLayout handler then hides MachineID and captions
''' and locks the MachineName and Count columns. The Export command reads the "Document Path"
''' default to choose the save dialog's starting folder before writing the workbook.
''' </summary>
Public Class frmReportEquipmentByBrand

#Region "Form Functions and Subroutines"

    Private Sub frmReportEquipmentByBrand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDg()

    End Sub

    Private Sub PopulateDg()

        'Purpose: to populate the dataGrid.

        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.ReportGetDatasetEquipmentByBrand()
            ' Any exception here, such as the dataset having no tables, is caught and reported,
            ' leaving the grid without data.
            dgDisplay.DataSource = ds.Tables(0).DefaultView
            dgDisplay.DataBind()
        Catch ex As Exception
            MsgBox("Error populating equipment DataGrid" & ex.Message)
        End Try

    End Sub

    Private Sub uxbCommands_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uxbCommands.ItemClick

        'Purpose: To call the respective sub routine, depending on which command is chosen

        Select Case e.Item.Text
            Case "Export"
                'Export the grid to Excel
                If dgDisplay.Rows.Count > 0 Then
                    Try
                        ' Only the first row's DefaultValue is used; with no rows sDocPath stays
                        ' Nothing and the dialog keeps its own starting folder.
                        Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset("Document Path")

                        Dim sDocPath As String
                        If ds.Tables(0).Rows.Count > 0 Then
                            sDocPath = ds.Tables(0).Rows(0)("DefaultValue")
                        End If

                        ' Empty paths are skipped as well as Nothing.
                        If Not sDocPath Is Nothing AndAlso sDocPath.Length > 0 Then
                            sfdExport.InitialDirectory = sDocPath
                        End If

                        ' Cancelling the dialog writes no file.
                        If sfdExport.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim wb As Infragistics.Excel.Workbook
                            wb = xeExport.Export(dgDisplay, sfdExport.FileName)
                            ' Only a null workbook is reported here; exceptions thrown by Export
                            ' go to the Catch block.
                            If wb Is Nothing OrElse wb Is DBNull.Value Then
                                MsgBox("Failed to export to Excel. Export returned a null object.", MsgBoxStyle.Critical, "Error")
                            End If
                        End If

                    Catch ex As Exception
                        MsgBox("Error exporting to Excel: " & ex.Message)

                    End Try
                Else
                    MsgBox("There are no records to export.", MsgBoxStyle.Exclamation, "Error")

                End If

        End Select
    End Sub
#End Region

#Region "Grid Functions and Subroutines"

    Private Sub dgDisplay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDisplay.InitializeLayout
        dgDisplay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.RectangleEtched
        ' These lookups expect band 0 to contain columns named MachineID, MachineName and Count.
        With dgDisplay.DisplayLayout.Bands(0)
            With .Columns("MachineID")
                .Hidden = True
            End With
            With .Columns("MachineName")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Header.Caption = "Machine"
                .Width = 70
            End With
            With .Columns("Count")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Header.Caption = "Times Used"
                .Width = 70
            End With

        End With
    End Sub

#End Region
End Class
