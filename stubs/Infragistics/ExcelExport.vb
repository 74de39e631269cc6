' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    ''' <summary>Writes a grid's rows to an .xls file.</summary>
    Public Class UltraGridExcelExporter
        Inherits System.ComponentModel.Component

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Writes one sheet: a header row of the captions of the columns that are not hidden, then
        ''' one row per bound row of the grid. Dates from 1900 on, numbers and Booleans keep their
        ''' type, DBNull leaves the cell blank and anything else is written as text.
        ''' </summary>
        Public Function Export(grid As UltraGrid, fileName As String) As Global.Infragistics.Excel.Workbook
            Dim columns As New List(Of UltraGridColumn)
            For Each column As UltraGridColumn In grid.DisplayLayout.Bands(0).Columns.All
                If Not column.Hidden Then columns.Add(column)
            Next

            Dim book As New HSSFWorkbook()
            Dim sheet As ISheet = book.CreateSheet("Sheet1")
            Dim dateStyle As ICellStyle = book.CreateCellStyle()
            dateStyle.DataFormat = HSSFDataFormat.GetBuiltinFormat("m/d/yy")
            Dim dateTimeStyle As ICellStyle = book.CreateCellStyle()
            dateTimeStyle.DataFormat = HSSFDataFormat.GetBuiltinFormat("m/d/yy h:mm")

            Dim header As IRow = sheet.CreateRow(0)
            For i As Integer = 0 To columns.Count - 1
                header.CreateCell(i).SetCellValue(columns(i).Header.Caption)
            Next

            Dim rowIndex As Integer = 1
            For Each row As DataRow In grid.BoundRows()
                Dim line As IRow = sheet.CreateRow(rowIndex)
                For i As Integer = 0 To columns.Count - 1
                    Dim value As Object = row(columns(i).Key)
                    If value Is DBNull.Value Then Continue For
                    Dim cell As ICell = line.CreateCell(i)
                    Select Case Type.GetTypeCode(value.GetType())
                        Case TypeCode.DateTime
                            Dim day As Date = DirectCast(value, Date)
                            If day.Year < 1900 Then
                                ' A sheet holds no date before 1900, so such a date is written as text.
                                cell.SetCellValue(Convert.ToString(day, CultureInfo.CurrentCulture))
                            Else
                                cell.SetCellValue(day)
                                cell.CellStyle = If(day.TimeOfDay = TimeSpan.Zero, dateStyle, dateTimeStyle)
                            End If
                        Case TypeCode.Boolean
                            cell.SetCellValue(DirectCast(value, Boolean))
                        Case TypeCode.SByte To TypeCode.Decimal
                            cell.SetCellValue(Convert.ToDouble(value, CultureInfo.InvariantCulture))
                        Case Else
                            cell.SetCellValue(Convert.ToString(value, CultureInfo.CurrentCulture))
                    End Select
                Next
                rowIndex += 1
            Next

            Using stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
            Return New Global.Infragistics.Excel.Workbook()
        End Function

    End Class

End Namespace

Namespace Infragistics.Excel

    ''' <summary>Returned by a finished export.</summary>
    Public NotInheritable Class Workbook

        Friend Sub New()
        End Sub

    End Class

End Namespace
