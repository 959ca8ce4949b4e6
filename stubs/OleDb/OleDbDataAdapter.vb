' Stands in for System.Data.OleDb.OleDbDataAdapter of the OLE DB providers (Jet 4.0 / SQLOLEDB):
' Fill runs the SelectCommand as it is at that moment (text and parameters) on SQLite and adds the
' rows to the named DataTable of the DataSet, creating it when absent and appending to it when
' present, as DbDataAdapter.Fill does.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If SelectCommand Is Nothing Then Throw New InvalidOperationException("The SelectCommand property has not been initialized before calling 'Fill'.")
            Using cmd As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(cmd)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

End Namespace
