' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinGrid

    Public Enum Activation
        NoEdit = 1
        Disabled = 2
    End Enum

    Public Enum AllowAddNew
        No
        Yes
        TemplateOnBottom
    End Enum

    Public Enum AutoFitStyle
        ResizeAllColumns = 1
    End Enum

    Public Enum CellClickAction
        EditAndSelectText
        RowSelect
        CellSelect
    End Enum

    Public Enum HeaderClickAction
        SortMulti
    End Enum

    Public Enum RowSelectorHeaderStyle
        SeparateElement
        ColumnChooserButton
        ExtendFirstColumn
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
        ScrollToLastItem
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy
    End Enum

    Public Enum UltraComboStyle
        DropDownList = 1
    End Enum

    Public Enum RowUpdateCancelAction
        RetainDataAndActivation
    End Enum

    Public Enum RowSizing
        Free
    End Enum

    Public Enum ColumnStyle
        [Integer] = 1
        DropDownList = 2
        [Double] = 3
    End Enum

    ''' <summary>The layout shared by UltraGrid and UltraCombo. Apart from Bands, Override.AllowAddNew,
    ''' AllowUpdate, AllowDelete, MinRowHeight and AutoFitStyle, which the grid applies when it binds,
    ''' everything here only looks.</summary>
    Public Class UltraGridLayout

        Friend Sub New()
        End Sub

        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property GroupByBox As UltraGridGroupByBox = New UltraGridGroupByBox()
        Public ReadOnly Property Override As UltraGridOverride = New UltraGridOverride()
        Public ReadOnly Property Bands As UltraGridBandsCollection = New UltraGridBandsCollection()

    End Class

    Public Class UltraGridGroupByBox

        Friend Sub New()
        End Sub

        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property PromptAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle

    End Class

    Public Class UltraGridOverride

        Friend Sub New()
        End Sub

        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property MinRowHeight As Integer

    End Class

    ''' <summary>Holds the single band that a bound table gives.</summary>
    Public Class UltraGridBandsCollection

        Private ReadOnly mBands As New List(Of UltraGridBand) From {New UltraGridBand()}

        Friend Sub New()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return mBands(index)
            End Get
        End Property

    End Class

    Public Class UltraGridBand

        Friend Sub New()
        End Sub

        Public ReadOnly Property Columns As UltraGridColumnsCollection = New UltraGridColumnsCollection()
        ''' <summary>
        ''' Stored only: the header height here follows the grid's automatic sizing instead of this
        ''' line count.
        ''' </summary>
        Public Property ColHeaderLines As Integer

    End Class

    ''' <summary>One column per column of the bound table, in table order, including hidden ones.
    ''' A key or index that does not exist throws.</summary>
    Public Class UltraGridColumnsCollection

        Private ReadOnly mColumns As New List(Of UltraGridColumn)

        Friend Sub New()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return mColumns(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim column As UltraGridColumn = Find(key)
                If column Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return column
            End Get
        End Property

        Friend Function Find(key As String) As UltraGridColumn
            For Each column As UltraGridColumn In mColumns
                If String.Equals(column.Key, key, StringComparison.OrdinalIgnoreCase) Then Return column
            Next
            Return Nothing
        End Function

        Friend ReadOnly Property All As List(Of UltraGridColumn)
            Get
                Return mColumns
            End Get
        End Property

        ''' <summary>Starts afresh with the columns of the table (none for Nothing).</summary>
        Friend Sub Load(table As DataTable)
            mColumns.Clear()
            If table Is Nothing Then Return
            For Each column As DataColumn In table.Columns
                mColumns.Add(New UltraGridColumn(column))
            Next
        End Sub

    End Class

    Public Class UltraGridColumn

        Private ReadOnly mKey As String
        Private ReadOnly mDataType As Type

        Friend Sub New(column As DataColumn)
            mKey = column.ColumnName
            mDataType = column.DataType
            Header = New UltraGridColumnHeader(mKey)
        End Sub

        ''' <summary>
        ''' Hidden, Width, Header.Caption, CellActivation and the other settings are read only when
        ''' CreateGridColumn builds the shown column during DataBind. A change made after that does
        ''' not show until the next DataBind, whereas in the library it shows at once.
        ''' </summary>
        Public Property Hidden As Boolean
        Public Property Width As Integer = 100
        Public ReadOnly Property Header As UltraGridColumnHeader
        Public Property CellActivation As Activation
        Public Property Format As String
        ''' <summary>
        ''' Not read when the shown column is built, so Integer, Double and DropDownList all give a
        ''' plain text box. Only a ValueList with a bound list makes a drop-down here, whereas in
        ''' the library the style picks the cell's editor.
        ''' </summary>
        Public Property Style As ColumnStyle
        Public Property ValueList As UltraCombo
        Public Property CellMultiLine As DefaultableBoolean
        ''' <summary>
        ''' Ignored here: multi-line cells wrap but get no scroll bar of their own.
        ''' </summary>
        Public Property VertScrollBar As Boolean
        ''' <summary>
        ''' Only FontData.Bold is applied, as a bold font on the column's cells. Its other settings
        ''' are not drawn by this stub, unlike the library.
        ''' </summary>
        Public ReadOnly Property CellAppearance As Appearance = New Appearance()

        Friend ReadOnly Property Key As String
            Get
                Return mKey
            End Get
        End Property

        ''' <summary>Makes the DataGridView column that shows this column as set now: a drop-down of
        ''' the ValueList combo's rows, a check box for Boolean data, a text box otherwise.</summary>
        Friend Function CreateGridColumn(fill As Boolean, font As Font) As DataGridViewColumn
            Dim result As DataGridViewColumn
            If ValueList IsNot Nothing AndAlso ValueList.List IsNot Nothing Then
                Dim combo As New DataGridViewComboBoxColumn()
                combo.CellTemplate = New ValueListCell()
                combo.DataSource = ValueList.List
                combo.ValueMember = ValueList.ValueMember
                combo.DisplayMember = ValueList.DisplayMember
                result = combo
            ElseIf mDataType Is GetType(Boolean) Then
                result = New DataGridViewCheckBoxColumn()
            Else
                result = New DataGridViewTextBoxColumn()
            End If
            result.Name = mKey
            result.DataPropertyName = mKey
            result.HeaderText = Header.Caption
            result.Visible = Not Hidden
            result.ReadOnly = CellActivation = Activation.NoEdit OrElse CellActivation = Activation.Disabled
            If CellActivation = Activation.Disabled Then result.DefaultCellStyle.ForeColor = SystemColors.GrayText
            If fill Then
                result.FillWeight = Math.Max(1, Width)
            Else
                result.Width = Width
            End If
            result.DefaultCellStyle.Format = Format
            If CellMultiLine = DefaultableBoolean.True Then result.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            If CellAppearance.FontData.Bold = DefaultableBoolean.True Then result.DefaultCellStyle.Font = New Font(font, FontStyle.Bold)
            Return result
        End Function

    End Class

    Public Class UltraGridColumnHeader

        Friend Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property Caption As String

    End Class

End Namespace
