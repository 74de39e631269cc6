' Stand-in for SQL Server's client (System.Data.SqlClient): SQL Server can't be had here, so these
' classes take the members the program calls and hand them on to MariaDB through MySqlConnector.
' Being compiled into App, they take precedence over System.Data's types of the same name. The
' T-SQL forms that MariaDB lacks ('%' + @Site + '%' and GETDATE()) are rewritten before hand-on.

Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace System.Data.SqlClient

    Public Class SqlConnection
        Implements IDisposable

        Friend ReadOnly Inner As MySqlConnection

        Public Sub New(ByVal connectionString As String)
            Inner = New MySqlConnection(connectionString)
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function BeginTransaction() As SqlTransaction
            Return New SqlTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class SqlTransaction
        Implements IDisposable

        Friend ReadOnly Inner As MySqlTransaction

        Friend Sub New(ByVal transaction As MySqlTransaction)
            Inner = transaction
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class SqlCommand
        Implements IDisposable

        Friend ReadOnly Inner As MySqlCommand
        Private ReadOnly m_Parameters As SqlParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As SqlConnection)
            Me.New(commandText, connection, Nothing)
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlConnection, ByVal transaction As SqlTransaction)
            ' A connection of Nothing throws a NullReferenceException here on connection.Inner,
            ' whereas the real SqlCommand accepts Nothing and only fails once it is executed.
            Inner = New MySqlCommand(ToMariaDb(commandText), connection.Inner)
            If transaction IsNot Nothing Then Inner.Transaction = transaction.Inner
            m_Parameters = New SqlParameterCollection(Inner.Parameters)
        End Sub

        Public ReadOnly Property Parameters() As SqlParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

        ''' <summary>
        ''' Rewrites the T-SQL string concatenation around a LIKE parameter, and GETDATE(), into
        ''' MariaDB's forms.
        ''' </summary>
        Friend Shared Function ToMariaDb(ByVal sql As String) As String
            sql = Regex.Replace(sql, "'%'\s*\+\s*(@\w+)\s*\+\s*'%'", "CONCAT('%', $1, '%')")
            Return Regex.Replace(sql, "GETDATE\(\)", "NOW()", RegexOptions.IgnoreCase)
        End Function

    End Class

    Public Class SqlParameterCollection

        Private ReadOnly m_Inner As MySqlParameterCollection

        Friend Sub New(ByVal inner As MySqlParameterCollection)
            m_Inner = inner
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            ' Nothing is bound here as DBNull, so it reaches the database as SQL NULL; the real
            ' AddWithValue keeps Nothing, which SqlClient sends as a parameter not supplied, and
            ' it returns the new SqlParameter where this stub returns nothing.
            m_Inner.AddWithValue(parameterName, If(value, DBNull.Value))
        End Sub

    End Class

    Public Class SqlDataAdapter

        Private ReadOnly m_Command As SqlCommand

        Public Sub New(ByVal selectCommand As SqlCommand)
            m_Command = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New MySqlDataAdapter(m_Command.Inner).Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New MySqlDataAdapter(m_Command.Inner).Fill(dataTable)
        End Function

    End Class

End Namespace
