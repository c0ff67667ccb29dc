' Stands in for Microsoft's OleDb provider with the Jet engine (System.Data.OleDb and
' Microsoft.Jet.OLEDB.4.0), which Mono lacks. Compiled as source into each tool, these classes
' take the place of the framework's and hand the work on to SQLite through Mono.Data.Sqlite.
' Each Open loads the SQL file that sits beside the file named by Data Source (database.sql for
' |DataDirectory|\database.mdb, |DataDirectory| being the program's folder) into a database in
' memory, so changes last only until Close. No tool writes to the database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly connectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.connectionString = connectionString
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            Dim source As String = New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}("Data Source")
            Sqlite = New SqliteConnection("Data Source=:memory:")
            Sqlite.Open()
            Call New SqliteCommand(IO.File.ReadAllText(IO.Path.ChangeExtension(source.Replace("|DataDirectory|", Application.StartupPath), ".sql")), Sqlite).ExecuteNonQuery()
        End Sub

        Public Sub Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

    ' OleDb binds each ? by position, so a parameter's name is not kept.
    Public Class OleDbParameter
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(New OleDbParameter(parameterName, value))
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                command.Parameters.Add(New SqliteParameter With {.Value = parameter.Value})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand
        Public InsertCommand As OleDbCommand
        Public UpdateCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(Function(sqlite) sqlite.Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Fill(Function(sqlite) sqlite.Fill(dataTable))
        End Function

        ' Like the framework's adapters, a closed connection is opened for the fill and closed after.
        Private Function Fill(ByVal job As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim wasClosed As Boolean = SelectCommand.Connection.State = ConnectionState.Closed
            If wasClosed Then SelectCommand.Connection.Open()
            Try
                Return job(New SqliteDataAdapter(SelectCommand.ToSqlite()))
            Finally
                If wasClosed Then SelectCommand.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
