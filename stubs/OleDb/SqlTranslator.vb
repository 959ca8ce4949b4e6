' Part of the stand-in for the OLE DB providers (Jet 4.0 / SQLOLEDB): turns the SQL Server / Access
' statements the program sends into SQLite ones, runs the SQL Server database statements (USE,
' CREATE/DROP DATABASE, SET identity_insert) itself, and gives SQLite Access's val() and a text
' comparison that ignores case and trailing spaces as both hosts do.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module SqlTranslator
        Private ReadOnly Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Private _registered As Boolean

        Friend Sub RegisterFunctions()
            If _registered Then Return
            SqliteFunction.RegisterFunction(GetType(AccessValFunction))
            SqliteFunction.RegisterFunction(GetType(CaseInsensitiveCollation))
            _registered = True
        End Sub

        ' Runs USE / CREATE DATABASE / DROP DATABASE (SQL Server only) and SET identity_insert
        ' (SQLite takes explicit key values anyway). Returns False for any other statement.
        Friend Function RunDatabaseStatement(ByVal sql As String, ByVal connection As OleDbConnection) As Boolean
            If Regex.IsMatch(sql, "^\s*SET\s+identity_insert\s+\S+\s+(ON|OFF)\s*;?\s*$", Opt) Then Return True
            If Not connection.IsServer Then Return False
            Dim m As Match = Regex.Match(sql, "^\s*(USE|CREATE\s+DATABASE|DROP\s+DATABASE)\s+\[?([^\s\];]+)\]?\s*;?\s*$", Opt)
            If Not m.Success Then Return False
            Dim name As String = m.Groups(2).Value
            Select Case m.Groups(1).Value.Split(" "c)(0).ToUpperInvariant()
                Case "USE" : connection.UseDatabase(name)
                Case "CREATE" : connection.CreateDatabase(name)
                Case Else : connection.DropDatabase(name)
            End Select
            Return True
        End Function

        Friend Function Translate(ByVal sql As String, ByVal connection As OleDbConnection) As String
            If sql Is Nothing Then Return ""
            If Regex.IsMatch(sql, "^\s*CREATE\s+TABLE\b", Opt) Then
                ' BIGINT IDENTITY(1,1) PRIMARY KEY -> auto-numbered key
                sql = Regex.Replace(sql, "\b\w+\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s*PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", Opt)
                sql = Regex.Replace(sql, "\bvarbinary\s*\(\s*MAX\s*\)", "BLOB", Opt)
                ' SQL Server accepts a comma before the closing parenthesis
                sql = Regex.Replace(sql, ",\s*\)\s*;?\s*$", ")", Opt)
                ' text columns compare ignoring case, as SQL Server's default collation and Access do
                sql = Regex.Replace(sql, "\b(n?varchar\s*\(\s*\d+\s*\)|n?char\s*\(\s*\d+\s*\)|n?text)(?=\s*[,)])", "$1 COLLATE NOCASE", Opt)
                Return sql
            End If

            ' modDatabaseBackup: column names and SQL Server type codes of one table
            sql = Regex.Replace(sql, "SELECT\s+name\s*,\s*xtype\s+FROM\s+syscolumns\s+WHERE\s+id\s*=\s*\(\s*SELECT\s+id\s+FROM\s+sysobjects\s+WHERE\s+name\s*=\s*('(?:[^']|'')*')\s*\)\s*ORDER\s+BY\s+colorder",
                "SELECT name, CASE WHEN lower(type) LIKE 'varchar%' THEN 167 WHEN lower(type) LIKE 'char%' THEN 175 " &
                "WHEN lower(type) = 'text' THEN 35 WHEN lower(type) IN ('bigint', 'integer') THEN 127 WHEN lower(type) = 'int' THEN 56 " &
                "WHEN lower(type) IN ('blob', 'varbinary') THEN 165 ELSE 62 END AS xtype FROM pragma_table_info($1) ORDER BY cid", Opt)

            ' CheckTables: the list of tables
            If sql.IndexOf("INFORMATION_SCHEMA.TABLES", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Dim catalog As String = If(connection.Database, "")
                sql = Regex.Replace(sql, "\bINFORMATION_SCHEMA\.TABLES\b",
                    "(SELECT '" & catalog.Replace("'", "''") & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name COLLATE NOCASE AS TABLE_NAME, " &
                    "'BASE TABLE' AS TABLE_TYPE FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite\_%' ESCAPE '\')", Opt)
            End If
            ' SELECT TOP n ... -> SELECT ... LIMIT n
            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+", Opt)
            If top.Success Then sql = "SELECT " & sql.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Return sql
        End Function
    End Module

    ' Access's Val(): the number at the start of the text (0 when there is none).
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessValFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Conversion.Val(Convert.ToString(args(0), CultureInfo.InvariantCulture))
        End Function
    End Class

    ' Replaces SQLite's ASCII-only NOCASE: ignores letter case (all alphabets) and trailing
    ' spaces, like SQL Server's default collation.
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class CaseInsensitiveCollation
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase)
        End Function
    End Class

End Namespace
