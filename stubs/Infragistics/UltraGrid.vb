' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' A DataGridView bound to the first table of a DataSet, or to a DataView, by DataSource and
    ''' DataBind. DataBind builds the columns, raises InitializeLayout, applies the column settings
    ''' made there, shows the rows and then raises InitializeRow for each row.
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView

        Private mView As DataView
        Private mTable As DataTable
        Private mBinding As Boolean
        Private mAdding As Boolean
        Private mUnchangedRow As DataRow

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)
        Public Event BeforeRowUpdate As EventHandler(Of CancelableRowEventArgs)
        Public Event AfterRowUpdate As EventHandler(Of RowEventArgs)

        Public Sub New()
            Rows = New UltraGridRowsCollection(Me)
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            [ReadOnly] = True
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout = New UltraGridLayout()
        Public Shadows Property DataSource As Object
        Public Property RowUpdateCancelAction As RowUpdateCancelAction
        Public Shadows ReadOnly Property Rows As UltraGridRowsCollection

        ''' <summary>The current row: the first row after a bind, then the one the user moves to;
        ''' Nothing when there are no rows or the add-row is current.</summary>
        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                If CurrentRow Is Nothing Then Return Nothing
                Dim item As DataRowView = TryCast(CurrentRow.DataBoundItem, DataRowView)
                If item Is Nothing OrElse item.IsNew Then Return Nothing
                Return New UltraGridRow(Me, item.Row)
            End Get
        End Property

        Public Sub DataBind()
            If IsCurrentCellInEditMode Then CancelEdit()
            mBinding = True
            Try
                MyBase.DataSource = Nothing
                MyBase.Columns.Clear()
                If mTable IsNot Nothing Then
                    RemoveHandler mTable.RowChanging, AddressOf TableRowChanging
                    RemoveHandler mTable.RowChanged, AddressOf TableRowChanged
                End If
                mView = ToView(DataSource)
                mTable = If(mView Is Nothing, Nothing, mView.Table)
                DisplayLayout.Bands(0).Columns.Load(mTable)
                If mView Is Nothing Then Return
                Try
                    RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
                Finally
                    ShowView()
                End Try
                For Each row As DataRow In BoundRows()
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(New UltraGridRow(Me, row)))
                Next
            Finally
                mBinding = False
            End Try
        End Sub

        Friend Shared Function ToView(source As Object) As DataView
            If TypeOf source Is DataSet Then Return DirectCast(source, DataSet).Tables(0).DefaultView
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            Return DirectCast(source, DataView)
        End Function

        ''' <summary>The bound rows in view order, without a row still being added.</summary>
        Friend Function BoundRows() As List(Of DataRow)
            Dim result As New List(Of DataRow)
            If mView Is Nothing Then Return result
            For Each item As DataRowView In mView
                If Not item.IsNew Then result.Add(item.Row)
            Next
            Return result
        End Function

        Private Sub ShowView()
            Dim over As UltraGridOverride = DisplayLayout.Override
            Dim fill As Boolean = DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            AutoSizeColumnsMode = If(fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            AllowUserToAddRows = over.AllowAddNew = AllowAddNew.TemplateOnBottom
            AllowUserToDeleteRows = over.AllowDelete = DefaultableBoolean.True
            [ReadOnly] = over.AllowUpdate <> DefaultableBoolean.True
            If over.MinRowHeight > 0 Then RowTemplate.Height = over.MinRowHeight
            For Each column As UltraGridColumn In DisplayLayout.Bands(0).Columns.All
                MyBase.Columns.Add(column.CreateGridColumn(fill, Font))
            Next
            MyBase.DataSource = mView
            AddHandler mTable.RowChanging, AddressOf TableRowChanging
            AddHandler mTable.RowChanged, AddressOf TableRowChanged
            ActivateFirstRow()
        End Sub

        ' After a load the first row is current. Mono's grid binds again, and clears its current
        ' cell, when its handle is made and when its binding context changes.
        Private Sub ActivateFirstRow()
            Dim first As DataGridViewColumn = MyBase.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If first Is Nothing OrElse MyBase.Rows.Count = 0 OrElse MyBase.Rows(0).IsNewRow Then Return
            CurrentCell = MyBase.Rows(0).Cells(first.Index)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ActivateFirstRow()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            ActivateFirstRow()
        End Sub

        ' Moving off a changed row raises BeforeRowUpdate first; cancelling keeps the user in the
        ' row with the typed data. Otherwise an existing row's edit is ended here, and a new row
        ' is committed by the move itself; a new row left untouched is dropped. Moving to the
        ' add-row makes a new row there, with the add-row under it.
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer,
                setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If mBinding OrElse mAdding Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Dim toAddRow As Boolean = rowIndex >= 0 AndAlso rowIndex = NewRowIndex AndAlso MyBase.Rows(rowIndex).DataBoundItem Is Nothing
            If CurrentCell IsNot Nothing AndAlso rowIndex <> CurrentCell.RowIndex Then
                If IsCurrentCellInEditMode AndAlso Not EndEdit() Then Return False
                Dim item As DataRowView = TryCast(CurrentRow.DataBoundItem, DataRowView)
                If item IsNot Nothing AndAlso IsChanged(item) Then
                    Dim args As New CancelableRowEventArgs(New UltraGridRow(Me, item.Row))
                    RaiseEvent BeforeRowUpdate(Me, args)
                    If args.Cancel Then Return False
                    If Not item.IsNew Then item.EndEdit()
                ElseIf item IsNot Nothing AndAlso item.IsNew Then
                    If toAddRow Then Return False
                    AddRow(AddressOf item.CancelEdit)
                End If
            End If
            If toAddRow Then
                AddRow(Sub() mView.AddNew())
                rowIndex = NewRowIndex - 1
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ' Adds or drops the view's new row with the add-row out of the way, so that Mono's grid
        ' neither moves onto it nor starts its own new row there.
        Private Sub AddRow(change As Action)
            mAdding = True
            Try
                AllowUserToAddRows = False
                change()
                AllowUserToAddRows = True
            Finally
                mAdding = False
            End Try
        End Sub

        ' Holds a cell's new value in the row's edit until the user leaves the row, so that
        ' BeforeRowUpdate can still cancel it.
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If e.Cancel OrElse e.RowIndex < 0 OrElse e.RowIndex >= MyBase.Rows.Count Then Return
            Dim item As DataRowView = TryCast(MyBase.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If item IsNot Nothing Then item.BeginEdit()
        End Sub

        Private Shared Function IsChanged(item As DataRowView) As Boolean
            If item.IsNew Then Return HasData(item.Row)
            Return HasChanges(item.Row)
        End Function

        ' True when an edit being ended sets a column to another value.
        Private Shared Function HasChanges(row As DataRow) As Boolean
            If Not row.HasVersion(DataRowVersion.Proposed) OrElse Not row.HasVersion(DataRowVersion.Current) Then Return False
            For Each column As DataColumn In row.Table.Columns
                If Not Object.Equals(row(column, DataRowVersion.Proposed), row(column, DataRowVersion.Current)) Then Return True
            Next
            Return False
        End Function

        ' False for a row that holds only its columns' default values, or the empty text that
        ' Mono's grid stores for a cell opened and left without typing.
        Private Shared Function HasData(row As DataRow) As Boolean
            For Each column As DataColumn In row.Table.Columns
                If Not Object.Equals(row(column), column.DefaultValue) AndAlso Not "".Equals(row(column)) Then Return True
            Next
            Return False
        End Function

        Private Sub TableRowChanging(sender As Object, e As DataRowChangeEventArgs)
            mUnchangedRow = If(e.Action = DataRowAction.Change AndAlso Not HasChanges(e.Row), e.Row, Nothing)
        End Sub

        ' The row is in the table now. The handler may rebind this grid, so it runs once the
        ' grid has finished with the edit. An edit that changed nothing is not reported.
        Private Sub TableRowChanged(sender As Object, e As DataRowChangeEventArgs)
            If mBinding Then Return
            If e.Action <> DataRowAction.Add AndAlso e.Action <> DataRowAction.Change Then Return
            If e.Action = DataRowAction.Change AndAlso e.Row Is mUnchangedRow Then Return
            Dim args As New RowEventArgs(New UltraGridRow(Me, e.Row))
            If IsHandleCreated Then
                BeginInvoke(New Action(Of RowEventArgs)(AddressOf RaiseAfterRowUpdate), args)
            Else
                RaiseAfterRowUpdate(args)
            End If
        End Sub

        Private Sub RaiseAfterRowUpdate(args As RowEventArgs)
            RaiseEvent AfterRowUpdate(Me, args)
        End Sub

        ' The handler may rebind this grid, so it runs once the grid has finished with the click.
        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= MyBase.Rows.Count Then Return
            Dim item As DataRowView = TryCast(MyBase.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If item Is Nothing OrElse item.IsNew Then Return
            Dim args As New DoubleClickRowEventArgs(New UltraGridRow(Me, item.Row))
            BeginInvoke(New Action(Of DoubleClickRowEventArgs)(AddressOf RaiseDoubleClickRow), args)
        End Sub

        Private Sub RaiseDoubleClickRow(args As DoubleClickRowEventArgs)
            RaiseEvent DoubleClickRow(Me, args)
        End Sub

        ''' <summary>Makes the cell current once the grid is done with what it is doing.</summary>
        Friend Sub ActivateCell(row As DataRow, key As String)
            If IsHandleCreated Then BeginInvoke(New Action(Of DataRow, String)(AddressOf SetCurrentCell), row, key)
        End Sub

        Private Sub SetCurrentCell(row As DataRow, key As String)
            If Not MyBase.Columns.Contains(key) OrElse Not MyBase.Columns(key).Visible Then Return
            For Each gridRow As DataGridViewRow In MyBase.Rows
                Dim item As DataRowView = TryCast(gridRow.DataBoundItem, DataRowView)
                If item IsNot Nothing AndAlso item.Row Is row Then
                    CurrentCell = gridRow.Cells(key)
                    Return
                End If
            Next
        End Sub

        ' Keeps a bad entry in its cell instead of showing the default error dialog.
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub

    End Class

    ''' <summary>A drop-down cell of a ValueList column: shows the combo's text for the stored value
    ''' and stores the value of the text picked.</summary>
    Friend Class ValueListCell
        Inherits DataGridViewComboBoxCell

        Private Function ValueList() As UltraCombo
            Dim grid As UltraGrid = TryCast(DataGridView, UltraGrid)
            If grid Is Nothing OrElse OwningColumn Is Nothing Then Return Nothing
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns.Find(OwningColumn.Name)
            Return If(column Is Nothing, Nothing, column.ValueList)
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                valueTypeConverter As System.ComponentModel.TypeConverter, formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                context As DataGridViewDataErrorContexts) As Object
            Dim combo As UltraCombo = ValueList()
            Dim text As String = If(combo Is Nothing, Nothing, combo.TextOf(value))
            If text IsNot Nothing Then Return text
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                formattedValueTypeConverter As System.ComponentModel.TypeConverter, valueTypeConverter As System.ComponentModel.TypeConverter) As Object
            Dim combo As UltraCombo = ValueList()
            Dim value As Object = Nothing
            If combo IsNot Nothing AndAlso combo.ValueOf(Convert.ToString(formattedValue, CultureInfo.CurrentCulture), value) Then Return value
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function

    End Class

    Public Class UltraGridRowsCollection

        Private ReadOnly mGrid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            mGrid = grid
        End Sub

        ''' <summary>The number of bound rows; 0 when unbound. The add-row is not counted.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return mGrid.BoundRows().Count
            End Get
        End Property

    End Class

    ''' <summary>A bound row; its cells read and write the DataRow.</summary>
    Public Class UltraGridRow

        Friend Sub New(grid As UltraGrid, row As DataRow)
            Cells = New UltraGridCellsCollection(grid, row)
        End Sub

        Public ReadOnly Property Cells As UltraGridCellsCollection

    End Class

    Public Class UltraGridCellsCollection

        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mRow As DataRow

        Friend Sub New(grid As UltraGrid, row As DataRow)
            mGrid = grid
            mRow = row
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(mGrid, mRow, mRow.Table.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Dim column As DataColumn = mRow.Table.Columns(key)
                If column Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return New UltraGridCell(mGrid, mRow, column)
            End Get
        End Property

    End Class

    Public Class UltraGridCell

        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mRow As DataRow
        Private ReadOnly mColumn As DataColumn

        Friend Sub New(grid As UltraGrid, row As DataRow, column As DataColumn)
            mGrid = grid
            mRow = row
            mColumn = column
        End Sub

        ''' <summary>The bound value; DBNull for an empty cell. Setting Nothing stores DBNull.</summary>
        Public Property Value As Object
            Get
                Return mRow(mColumn)
            End Get
            Set(value As Object)
                mRow(mColumn) = If(value, DBNull.Value)
            End Set
        End Property

        Public Sub Activate()
            mGrid.ActivateCell(mRow, mColumn.ColumnName)
        End Sub

    End Class

    Public Class InitializeLayoutEventArgs
        Inherits System.EventArgs

        Friend Sub New()
        End Sub

    End Class

    Public Class InitializeRowEventArgs
        Inherits System.EventArgs

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow

    End Class

    Public Class DoubleClickRowEventArgs
        Inherits System.EventArgs

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow

    End Class

    Public Class RowEventArgs
        Inherits System.EventArgs

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow

    End Class

    Public Class CancelableRowEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow

    End Class

End Namespace
