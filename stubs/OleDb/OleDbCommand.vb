' Stands in for System.Data.OleDb.OleDbCommand and OleDbParameterCollection of the OLE DB providers
' (Jet 4.0 / SQLOLEDB): the statement text is translated to SQLite (SqlTranslator) and run on the
' connection's SQLite database; parameters bind to the ? placeholders by position.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery: Connection property has not been initialized.")
            If SqlTranslator.RunDatabaseStatement(CommandText, Connection) Then Return -1
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' A SQLite command with the translated text and the parameters in order.
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("Fill: SelectCommand.Connection property has not been initialized.")
            Dim cmd As SqliteCommand = Connection.Sqlite.CreateCommand()
            cmd.CommandText = SqlTranslator.Translate(CommandText, Connection)
            For Each value As Object In _parameters.Values
                Dim p As SqliteParameter = cmd.CreateParameter()
                p.Value = If(value, DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        ' OLE DB ignores the name: values bind to the ? placeholders in the order they were added.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

End Namespace
