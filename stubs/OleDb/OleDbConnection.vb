' Stands in for System.Data.OleDb.OleDbConnection with the OLE DB providers the program names
' (Microsoft.Jet.OLEDB.4.0 for Access, SQLOLEDB for SQL Server): every statement goes to SQLite
' through Mono.Data.Sqlite.
'  - Jet: "Data Source" is the database file itself, opened as a SQLite file; a missing file fails.
'  - SQLOLEDB: each database of Server=X is one SQLite file <name>.db in the folder
'    <local application data>/QualeTix/sqlserver/X; nothing dials the network. Before USE the
'    connection works on an empty in-memory database (the stand-in for master).
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection
        Private _isServer As Boolean
        Private _serverFolder As String
        Private _database As String

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If _sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If _sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            SqlTranslator.RegisterFunctions()
            Dim provider As String = ConnectionValue("Provider")
            If provider.StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase) Then
                Dim file As String = FindFile(ConnectionValue("Data Source").Replace("\"c, Path.DirectorySeparatorChar))
                If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
                _isServer = False
                _sqlite = OpenFile(file)
            ElseIf provider.StartsWith("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Dim server As String = ConnectionValue("Server")
                If server.Length = 0 Then server = ConnectionValue("Data Source")
                server = Global.System.Text.RegularExpressions.Regex.Replace(server, "[^A-Za-z0-9._-]", "_")
                _serverFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "QualeTix", "sqlserver", server)
                Directory.CreateDirectory(_serverFolder)
                _isServer = True
                _database = Nothing
                _sqlite = OpenFile(":memory:")
            Else
                Throw New InvalidOperationException("The '" & provider & "' provider is not registered on the local machine.")
            End If
        End Sub

        Public Sub Close()
            If _sqlite Is Nothing Then Return
            _sqlite.Dispose()
            _sqlite = Nothing
            _database = Nothing
        End Sub

        ' The open SQLite connection; statements run on it.
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                If _sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection. The connection's current state is closed.")
                Return _sqlite
            End Get
        End Property

        Friend ReadOnly Property IsServer As Boolean
            Get
                Return _isServer
            End Get
        End Property

        ' Name of the current SQL Server database (Nothing before USE).
        Friend ReadOnly Property Database As String
            Get
                Return _database
            End Get
        End Property

        ' USE name: switches to an existing database file.
        Friend Sub UseDatabase(ByVal name As String)
            Dim file As String = DatabaseFile(name)
            If file Is Nothing Then Throw New InvalidOperationException("Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
            Dim newConnection As SqliteConnection = OpenFile(file)
            _sqlite.Dispose()
            _sqlite = newConnection
            _database = Path.GetFileNameWithoutExtension(file)
        End Sub

        Friend Sub CreateDatabase(ByVal name As String)
            If DatabaseFile(name) IsNot Nothing Then Throw New InvalidOperationException("Database '" & name & "' already exists. Choose a different database name.")
            SqliteConnection.CreateFile(Path.Combine(_serverFolder, name & ".db"))
        End Sub

        Friend Sub DropDatabase(ByVal name As String)
            Dim file As String = DatabaseFile(name)
            If file Is Nothing Then Throw New InvalidOperationException("Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
            If _database IsNot Nothing AndAlso String.Equals(_database, name, StringComparison.OrdinalIgnoreCase) Then
                Throw New InvalidOperationException("Cannot drop database """ & name & """ because it is currently in use.")
            End If
            IO.File.Delete(file)
        End Sub

        ' The file of a server database, its name matched ignoring case as SQL Server does; Nothing when absent.
        Private Function DatabaseFile(ByVal name As String) As String
            If name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse name.Length = 0 Then Return Nothing
            For Each f As String In Directory.GetFiles(_serverFolder, "*.db")
                If String.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then Return f
            Next
            Return Nothing
        End Function

        ' Windows paths ignore letter case: finds the file whose name matches ignoring case.
        Private Shared Function FindFile(ByVal file As String) As String
            If IO.File.Exists(file) Then Return file
            Dim folder As String = Path.GetDirectoryName(file)
            If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Return file
            For Each f As String In Directory.GetFiles(folder)
                If String.Equals(Path.GetFileName(f), Path.GetFileName(file), StringComparison.OrdinalIgnoreCase) Then Return f
            Next
            Return file
        End Function

        Private Shared Function OpenFile(ByVal file As String) As SqliteConnection
            Dim c As New SqliteConnection("Data Source=" & file & ";Version=3")
            Try
                c.Open()
                ' a file that is no database fails here, as Jet refuses an unrecognized format
                Using check As SqliteCommand = c.CreateCommand()
                    check.CommandText = "SELECT count(*) FROM sqlite_master"
                    check.ExecuteScalar()
                End Using
            Catch
                c.Dispose()
                Throw
            End Try
            Return c
        End Function

        ' Value of one "key=value" part of the connection string, or "".
        Private Function ConnectionValue(ByVal key As String) As String
            For Each part As String In _connectionString.Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i > 0 AndAlso String.Equals(part.Substring(0, i).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return part.Substring(i + 1).Trim()
            Next
            Return ""
        End Function
    End Class

End Namespace
