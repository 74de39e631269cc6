#Region " Imports "

Imports System.Data.SqlClient
Imports System.Reflection

#End Region

' The project's data layer: typed datasets and adapters for the x* and pt* tables and the vw*
' and sLogon views of the PatientTracking database. This file holds what every entity shares;
' Views.vb, Tables.vb and PatientTables.vb declare the entities, one short block each.

Namespace DeKlaritPatientTracking

#Region " Configuration "

    ''' <summary>
    ''' Where the adapters connect: appSettings "DBConnection" in the program's config file.
    ''' </summary>
    Public Class Configuration

        Public Shared ReadOnly Property ConnectionString() As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings("DBConnection")
            End Get
        End Property

    End Class

#End Region

#Region " Transaction "

    ''' <summary>
    ''' Opens a connection and a transaction and makes them current on this thread until Dispose.
    ''' Every adapter call made meanwhile on the thread runs inside it. Dispose without Commit
    ''' rolls back, so nothing written since New is kept.
    ''' </summary>
    Public Class DeklaritTransaction
        Implements IDisposable

        <ThreadStatic()> Private Shared s_Current As DeklaritTransaction

        Private ReadOnly m_Previous As DeklaritTransaction
        Private m_Committed As Boolean
        Friend ReadOnly Connection As SqlConnection
        Friend ReadOnly Transaction As SqlTransaction

        Public Sub New()
            Connection = New SqlConnection(Configuration.ConnectionString)
            Connection.Open()
            Transaction = Connection.BeginTransaction()
            m_Previous = s_Current
            s_Current = Me
        End Sub

        Public Sub Commit()
            Transaction.Commit()
            m_Committed = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            s_Current = m_Previous
            If Not m_Committed Then Transaction.Rollback()
            Transaction.Dispose()
            Connection.Dispose()
        End Sub

        ''' <summary>
        ''' Runs the work in the thread's open transaction, or, when none is open, in one of its
        ''' own that is committed when the work succeeds.
        ''' </summary>
        Friend Shared Function Run(Of T)(ByVal work As Func(Of DeklaritTransaction, T)) As T
            If s_Current IsNot Nothing Then Return work(s_Current)

            Using own As New DeklaritTransaction
                Dim result As T = work(own)
                own.Commit()
                Return result
            End Using
        End Function

        ''' <summary>
        ''' A command on this transaction, its values bound to @p0, @p1, ... in order.
        ''' </summary>
        Friend Function Command(ByVal sql As String, ByVal values As IEnumerable(Of Object)) As SqlCommand
            Dim cmd As New SqlCommand(sql, Connection, Transaction)
            Dim i As Integer = 0

            For Each value As Object In values
                cmd.Parameters.AddWithValue("@p" & i, value)
                i += 1
            Next

            Return cmd
        End Function

    End Class

#End Region

#Region " DataSet, DataTable, Row "

    ''' <summary>
    ''' A dataset of one table, Tables(0), named like the dataset without "DataSet". A view's
    ''' table gets its columns from the first Fill.
    ''' </summary>
    Public Class DeklaritDataSet(Of TTable As {DataTable, New})
        Inherits DataSet

        Public Sub New()
            Dim table As New TTable
            table.TableName = Me.GetType().Name.Replace("DataSet", "")
            Tables.Add(table)
        End Sub

        Protected ReadOnly Property Table() As TTable
            Get
                Return CType(Tables(0), TTable)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A table's typed rows. The columns are given as "Name Type, ..." (System type names), the
    ''' key first; the Add...Row of each table passes the other columns in the same order.
    ''' </summary>
    Public Class DeklaritDataTable(Of TRow As DataRow)
        Inherits DataTable

        Protected Sub New(ByVal columns As String)
            For Each column As String In columns.Split(","c)
                Dim part() As String = column.Trim().Split(" "c)
                Me.Columns.Add(part(0), Type.GetType("System." & part(1)))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
            Get
                Return CType(Rows(index), TRow)
            End Get
        End Property

        Protected Sub AddRow(ByVal ParamArray values() As Object)
            Dim row As DataRow = NewRow()

            For i As Integer = 0 To values.Length - 1
                row(i + 1) = values(i)
            Next

            Rows.Add(row)
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), TRow)
        End Function

    End Class

    Public Class DeklaritRow
        Inherits DataRow

        Protected Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Protected Function GetColumn(Of T)(ByVal name As String) As T
            Return CType(Me(name), T)
        End Function

        Protected Sub SetColumn(ByVal name As String, ByVal value As Object)
            Me(name) = value
        End Sub

    End Class

#End Region

#Region " Adapters "

    ''' <summary>
    ''' Reads a view or table, named like the adapter without "DataAdapter", into Tables(0).
    ''' </summary>
    Public MustInherit Class DeklaritDataAdapter

        ''' <summary>
        ''' ORDER BY clause for the rows Fill loads, or Nothing.
        ''' </summary>
        Protected OrderBy As String

        Protected ReadOnly Property Source() As String
            Get
                Return Me.GetType().Name.Replace("DataAdapter", "")
            End Get
        End Property

        ''' <summary>
        ''' Loads the rows that pass every filter, one per value, all combined with AND. A filter
        ''' is a column name; "Name%" keeps rows whose Name contains the value (so "" keeps all),
        ''' "Name&lt;" rows whose Name is below it, and a bare "Name" rows whose Name equals it.
        ''' </summary>
        Protected Function FillBy(ByVal dataSet As DataSet, ByVal filters As String, ByVal ParamArray values() As Object) As Integer
            Dim conditions As New List(Of String)

            For Each filter As String In filters.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim p As String = "@p" & conditions.Count
                If filter.EndsWith("%") Then
                    conditions.Add(filter.TrimEnd("%"c) & " LIKE '%' + " & p & " + '%'")
                ElseIf filter.EndsWith("<") Then
                    conditions.Add(filter.TrimEnd("<"c) & " < " & p)
                Else
                    conditions.Add(filter & " = " & p)
                End If
            Next

            Dim sql As String = "SELECT * FROM " & Source
            If conditions.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", conditions)
            If OrderBy IsNot Nothing Then sql &= " ORDER BY " & OrderBy

            Return DeklaritTransaction.Run(Function(tran) New SqlDataAdapter(tran.Command(sql, values)).Fill(dataSet.Tables(0)))
        End Function

    End Class

    ''' <summary>
    ''' Reads a table by key, and writes back the rows of Tables(0) that were added, changed or
    ''' deleted since. The key is the first column and is set by the database on insert.
    ''' </summary>
    Public MustInherit Class DeklaritTableAdapter
        Inherits DeklaritDataAdapter

        Public Function Update(ByVal dataSet As DataSet) As Integer
            Dim table As DataTable = dataSet.Tables(0)
            Dim key As String = table.Columns(0).ColumnName
            Dim names() As String = (From c As DataColumn In table.Columns Skip 1 Select c.ColumnName).ToArray()
            Dim insertSql As String = "INSERT INTO " & Source & " (" & String.Join(", ", names) & ") VALUES (" &
                String.Join(", ", names.Select(Function(n, i) "@p" & i)) & ")"
            Dim updateSql As String = "UPDATE " & Source & " SET " & String.Join(", ", names.Select(Function(n, i) n & " = @p" & i)) &
                " WHERE " & key & " = @p" & names.Length
            Dim deleteSql As String = "DELETE FROM " & Source & " WHERE " & key & " = @p0"
            Dim count As Integer

            count = DeklaritTransaction.Run(
                Function(tran)
                    Dim written As Integer = 0

                    For Each row As DataRow In table.Rows
                        Select Case row.RowState
                            Case DataRowState.Added
                                written += tran.Command(insertSql, names.Select(Function(n) row(n))).ExecuteNonQuery()
                            Case DataRowState.Modified
                                written += tran.Command(updateSql, names.Select(Function(n) row(n)).Concat({row(key)})).ExecuteNonQuery()
                            Case DataRowState.Deleted
                                written += tran.Command(deleteSql, {row(key, DataRowVersion.Original)}).ExecuteNonQuery()
                        End Select
                    Next

                    Return written
                End Function)

            table.AcceptChanges()
            Return count
        End Function

    End Class

#End Region

End Namespace
