Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports clsDatabaseFunctions
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>
''' The five report pages of the side menu, opened by frmMainMenu.ShowPage: each lists its rows,
''' filters where it has filters, and exports its grid to an .xls file.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub PatientLocation_ListsLastMonthsReferrals_FiltersBySite_AndExports()
        Dim site As String = NewSite()
        Dim recent As Long = NewPatient(site, Today.AddDays(-3)), old As Long = NewPatient(site, Today.AddMonths(-2))
        Dim elsewhere As Long = NewPatient(Nothing, Today.AddDays(-3))
        OnPage(Of frmReportPatientLocation)("Patient Location",
            Sub(page)
                ' Opened with the date filter on: the last month's referrals of every site.
                Assert.Contains(recent, Shown(page.dgDisplay))
                Assert.Contains(elsewhere, Shown(page.dgDisplay))
                Assert.DoesNotContain(old, Shown(page.dgDisplay))

                page.chkFilterDate.Checked = False
                page.chkFilterSite.Checked = True
                page.cmbSite.Text = site
                page.btnApplyFilter.PerformClick()
                Assert.Equal({recent, old}, Shown(page.dgDisplay))
                Export(page, page.sfdExport)
            End Sub)
    End Sub

    <Fact>
    Public Sub StageLocation_ListsPatientsWithTheirStage_InTheDatesAndSiteChosen()
        Dim site As String = NewSite()
        Dim inRange As Long = NewPatient(site, #5/10/2003#)
        NewPatient(site, #5/20/2003#)
        OnPage(Of frmReportStageLocation)("Stage Location",
            Sub(page)
                page.cmbDateFrom.Value = #5/1/2003#
                page.cmbDateTo.Value = #5/15/2003#
                page.chkFilterSite.Checked = True
                page.cmbSite.Text = site
                page.btnApplyFilter.PerformClick()
                Assert.Equal({inRange}, Shown(page.dgDisplay))
                Assert.Equal("Stage", DirectCast(page.dgDisplay, DataGridView).Rows(0).Cells("PatientCurrentStage").Value)
                Export(page, page.sfdExport)

                ' An empty grid is not exported: a message, and no save dialog.
                Dim messages As New List(Of String)
                page.cmbSite.Text = U("Nowhere")
                page.btnApplyFilter.PerformClick()
                Ui.OnMessageBox("OK", AddressOf messages.Add)
                Ui.ClickItem(page, "Export")
                Ui.StopWaiting()
                Assert.Equal({"There are no records to export."}, messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub LostEquipment_ListsVisitsWhoseEquipmentIsPastDue_AndExports()
        Dim machine As Long = NewMachine(), lost As Long = NewPatient(), onLoan As Long = NewPatient()
        Assert.True(Visit(lost, machine, Today.AddDays(-1)))
        Assert.True(Visit(onLoan, machine, Today.AddDays(1)))
        OnPage(Of frmReportLostEquipment)("Lost Equipment",
            Sub(page)
                Assert.Contains(lost, Shown(page.dgDisplay))
                Assert.DoesNotContain(onLoan, Shown(page.dgDisplay))
                Export(page, page.sfdExport)
            End Sub)
    End Sub

    <Fact>
    Public Sub EquipmentByBrand_CountsEachMachinesVisits_AndExports()
        Dim used As Long = NewMachine(), unused As Long = NewMachine(), patient As Long = NewPatient()
        Assert.True(Visit(patient, used, Today))
        Assert.True(Visit(patient, used, Today))
        OnPage(Of frmReportEquipmentByBrand)("Equipment by Brand",
            Sub(page)
                Dim counts As Dictionary(Of Long, Long) = DirectCast(page.dgDisplay, DataGridView).Rows.Cast(Of DataGridViewRow)().ToDictionary(
                    Function(r) CLng(r.Cells("MachineID").Value), Function(r) CLng(r.Cells("Count").Value))
                Assert.Equal(2L, counts(used))
                Assert.Equal(0L, counts(unused))
                Export(page, page.sfdExport)
            End Sub)
    End Sub

    <Fact>
    Public Sub PatientsOverdue_ListsPatientsPastTheirDueDate_FiltersBySite_AndExports()
        Dim site As String = NewSite()
        Dim late As Long = NewPatient(site), elsewhere As Long = NewPatient()
        Assert.True(PatientStageInsert(late, 0, Now.AddDays(-20), Now.AddDays(-5), 0, ""))
        Assert.True(PatientStageInsert(elsewhere, 0, Now.AddDays(-20), Now.AddDays(-5), 0, ""))
        OnPage(Of frmReportPatientsOverdue)("Overdue Patients",
            Sub(page)
                ' Opened with no filter: every site's overdue patients.
                Assert.Contains(late, Shown(page.dgDisplay))
                Assert.Contains(elsewhere, Shown(page.dgDisplay))

                page.chkFilterSite.Checked = True
                page.cmbSite.Text = site
                page.btnApplyFilter.PerformClick()
                Assert.Equal({late}, Shown(page.dgDisplay))
                Export(page, page.sfdExport)
            End Sub)
    End Sub

    <Fact>
    Public Sub LostEquipmentIsEachVisitDueBeforeTheDay_BrandCountsVisitsOfEveryMachine()
        Dim machine As Long = NewMachine(), patient As Long = NewPatient()
        Dim inactive As String = U("Machine")
        Assert.True(MachineInsert(inactive, False))
        Assert.True(Visit(patient, machine, #3/9/2004#))
        Assert.True(Visit(patient, machine, #3/9/2004#))
        Assert.True(Visit(patient, machine, #3/10/2004#))

        ' One row per visit; a visit due on the day itself is not yet lost.
        Dim lost As DataSet = PatientTherapyGetDatasetLostEquipment(#3/10/2004#)
        Assert.Equal(2, lost.Tables(0).Select("PatientID = " & patient).Length)

        ' Visits are counted, not patients; an inactive machine is listed too.
        Dim brand As DataTable = ReportGetDatasetEquipmentByBrand().Tables(0)
        Assert.Equal(3L, CLng(brand.Select("MachineID = " & machine)(0)("Count")))
        Assert.Single(brand.Select("MachineName = '" & inactive & "'"))
    End Sub

    ''' <summary>Column 0, the hidden ID, of each row the grid shows, in order of ID.</summary>
    Private Function Shown(ByVal grid As DataGridView) As List(Of Long)
        Return (From r As DataGridViewRow In grid.Rows Select id = CLng(r.Cells(0).Value) Order By id).ToList()
    End Function

    ''' <summary>
    ''' Clicks the page's Export item and, in the save dialog it opens (under Mono a form of the
    ''' FileDialog), types a new file name and saves. Checks that the dialog started in the
    ''' "Document Path" folder, that no message came, and that the file's sheet holds the captions
    ''' of the grid's visible columns and then each of its rows.
    ''' </summary>
    Private Sub Export(ByVal page As Form, ByVal dialog As SaveFileDialog)
        Dim fileName As String = Path.Combine(Path.GetTempPath(), U("report") & ".xls")
        Dim messages As New List(Of String)
        Ui.OnForm(Function(f) f.GetType().Name = "DialogForm",
                  Sub(f)
                      Dim box As Control = DirectCast(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Control)
                      box.Text = fileName
                      DirectCast(f.AcceptButton, Button).PerformClick()
                  End Sub)
        Ui.OnMessageBox("OK", AddressOf messages.Add)
        Ui.ClickItem(page, "Export")
        Ui.StopWaiting()

        Assert.Empty(messages)
        Assert.Equal(CStr(One(DefaultGetDataset("Document Path"))("DefaultValue")), dialog.InitialDirectory)
        Dim grid As DataGridView = page.Controls.Find("dgDisplay", True).OfType(Of DataGridView)().Single()
        Dim columns As List(Of DataGridViewColumn) = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        Dim expected As New List(Of String()) From {columns.Select(Function(c) c.HeaderText).ToArray()}
        expected.AddRange(From r As DataGridViewRow In grid.Rows Select columns.Select(Function(c) Text(r.Cells(c.Index).Value)).ToArray())
        Try
            Dim sheet As ISheet
            Using stream As FileStream = File.OpenRead(fileName)
                sheet = New HSSFWorkbook(stream).GetSheetAt(0)
            End Using
            Dim written = From i In Enumerable.Range(0, sheet.LastRowNum + 1) Let row = sheet.GetRow(i)
                          Select columns.Select(Function(c, j) Text(Value(row.GetCell(j)))).ToArray()
            Assert.Equal(expected, written.ToList())
        Finally
            File.Delete(fileName)
        End Try
    End Sub

    ''' <summary>What a cell of the sheet holds: a date, number, Boolean or text; DBNull if blank.</summary>
    Private Function Value(ByVal cell As ICell) As Object
        If cell Is Nothing Then Return DBNull.Value
        Select Case cell.CellType
            Case CellType.Numeric
                If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                Return cell.NumericCellValue
            Case CellType.Boolean
                Return cell.BooleanCellValue
            Case CellType.Blank
                Return DBNull.Value
        End Select
        Return cell.StringCellValue
    End Function

    ''' <summary>A value as text to compare by, numbers as Doubles.</summary>
    Private Function Text(ByVal value As Object) As String
        Select Case Convert.GetTypeCode(value)
            Case TypeCode.SByte To TypeCode.Decimal
                Return Convert.ToDouble(value).ToString(CultureInfo.InvariantCulture)
        End Select
        Return Convert.ToString(value)
    End Function

End Class
