' Writes chosen database tables to a backup file as text and replays that file to rebuild the
' tables. DatabaseBackup writes a header of four semicolon-ended parts: the prefix, dbVersion, the
' password hash and a comma list of tables. After it comes one INSERT statement per row, whose
' values GetColData builds from the column list read out of syscolumns. DatabaseRestore splits the
' file on semicolons, checks the header, drops the listed tables, calls CreateTables and runs each
' statement, with GetTableName telling it when identity_insert must move to the next table.
' GetBackupPassword reads the stored hash either from a backup file's header or, for Access, from
' a BackupPassword table in the file itself.
Option Explicit On
Imports System.IO

Module ModDatabaseBackup
    ''' <summary>
    ''' Inside DatabaseRestore the parameter of the same name hides this field.
    ''' </summary>
    Public BackupPassword As String

    ''' <summary>
    ''' First header part; DatabaseRestore and GetBackupPassword both refuse a file whose first part
    ''' is anything else.
    ''' </summary>
    Const BackupFilePrefix As String = "Inventory Database Backup File"
    ''' <summary>
    ''' GetBackupPassword sets this when an Access file cannot be opened; nothing in this module
    ''' resets it.
    ''' </summary>
    Public AccessDBRestoreError As Boolean
    ''' <summary>
    ''' UseProgressBar is late-bound and must expose Minimum, Maximum and Value. Tables named in
    ''' SkipTables are left out of both the header and the statements. If boolCancelled is set
    ''' partway through, the method exits before anything is written.
    ''' </summary>
    Public Sub DatabaseBackup(ByVal SaveTo As String, ByVal strPassword As String, ByRef UseProgressBar As Object, Optional ByVal SkipTables As ArrayList = Nothing)
        UseProgressBar.Minimum = 0
        ' Value goes up once for each table backed up and is set to Maximum at the end, so the
        ' extra step is what fills the last segment.
        UseProgressBar.Maximum = dbTables.Length + 1
        Dim strTables, strBackup, PasswordHash As String
        Dim bytBackup() As Byte
        Dim fs As FileStream
        Dim w As BinaryWriter
        Dim strFieldName, strFieldType, uSQL As String
        Dim i, k As Integer
        Dim f, j As Single
        ' An empty password leaves the third header part empty, which DatabaseRestore takes to
        ' mean the file has no password.
        If Len(strPassword) > 0 Then PasswordHash = MD5(strPassword) Else PasswordHash = vbNullString
        strTables = vbNullString
        For i = 0 To dbTables.Length - 1
            If boolCancelled Then Exit Sub
            If SkipTables IsNot Nothing Then
                If SkipTables.IndexOf(dbTables(i)) < 0 Then strTables = strTables & dbTables(i) & ","
            Else
                strTables = strTables & dbTables(i) & ","
            End If
            Application.DoEvents()
        Next
        ' Drops the trailing comma, e.g. "items,users," becomes "items,users".
        If Len(strTables) > 0 Then strTables = Mid$(strTables, 1, Len(strTables) - 1)

        ' Header layout is prefix;version;hash;tables; so every part from index 4 on is a
        ' statement, which is where DatabaseRestore starts reading.
        strBackup = BackupFilePrefix & ";" & dbVersion & ";" & PasswordHash & ";" & strTables & ";"
        strBackup = EncryptBackup(strBackup)
        For k = 0 To UBound(dbTables)
            If boolCancelled Then Exit Sub
            If SkipTables Is Nothing OrElse SkipTables.IndexOf(dbTables(k)) < 0 Then
                ' Reads each column's name and type code in declared column order, so the INSERT
                ' column list matches the order in which GetColData emits values.
                Command.CommandText = "SELECT name,xtype From syscolumns " & _
                                        "Where id = (SELECT id FROM sysobjects " & _
                                        "Where name = '" & dbTables(k) & "') " & _
                                        "ORDER by colorder"
                DA.SelectCommand = Command
                DA.Fill(DS, "syscolumns")
                Dim uCols As String = vbNullString
                Dim uColTypes As String = vbNullString
                If DS.Tables("syscolumns").Rows.Count > 0 Then
                    For f = 0 To DS.Tables("syscolumns").Rows.Count - 1
                        strFieldName = DS.Tables("syscolumns").Rows(f)("name")
                        ' These four columns are left out of both lists, so restored rows get no
                        ' value for them from the backup.
                        If strFieldName.ToLower <> "companylogo" And strFieldName.ToLower <> "personalpicture" And _
                           strFieldName.ToLower <> "itempicture" And strFieldName.ToLower <> "contents" Then
                            strFieldType = DS.Tables("syscolumns").Rows(f)("xtype")

                            uCols = uCols & strFieldName & ","
                            ' Each entry is "type;name", e.g. "167;ItemName,56;Qty", which
                            ' GetColData splits to choose quoting and find the field.
                            uColTypes = uColTypes & strFieldType & ";" & strFieldName & ","
                        End If
                    Next
                    uCols = Mid$(uCols, 1, Len(uCols) - 1)
                    uColTypes = Mid$(uColTypes, 1, Len(uColTypes) - 1)

                    ' GetColData reads values from DS.Tables(0), so it depends on this query
                    ' leaving the table's rows at that index.
                    SQLQuery("SELECT * FROM " & dbTables(k), dbTables(k))
                    For j = 0 To DS.Tables(dbTables(k)).Rows.Count - 1
                        ' Each row becomes one "INSERT INTO t(cols) VALUES (...);" piece, and its
                        ' closing semicolon is the separator DatabaseRestore splits on.
                        strBackup = strBackup & EncryptBackup("INSERT INTO " & _
                                                              dbTables(k) & "(" & _
                                                              uCols & ") VALUES " & _
                                                              GetColData(uColTypes, j) & _
                                                              ";")
                        Application.DoEvents()
                    Next
                End If
                UseProgressBar.Value += 1
            End If
        Next
        'Write backup file
        fs = New FileStream(SaveTo, FileMode.Create, FileAccess.Write)
        w = New BinaryWriter(fs)
        bytBackup = System.Text.Encoding.UTF8.GetBytes(strBackup)
        w.Write(bytBackup)
        fs.Flush()
        fs.Close()
        UseProgressBar.Value = UseProgressBar.Maximum
    End Sub
    ''' <summary>
    ''' Returns True as soon as an element equals FindStr under the = operator, and False for an
    ''' empty array.
    ''' </summary>
    Private Function FindInStrArray(ByVal StrArray() As String, ByVal FindStr As String) As Boolean
        For Each element As String In StrArray
            If element = FindStr Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Builds the "(v1,v2,...)" values list for row Row of DS.Tables(0). With uCols
    ''' "167;ItemName,56;Qty" and a row holding O'Neil and 5, the result is "('O''Neil',5)"; a
    ''' DBNull value becomes NULL.
    ''' </summary>
    Public Function GetColData(ByVal uCols As String, ByVal Row As Single) As String
        Dim cData() As String = Split(uCols, ",")
        Dim s As String
        Dim i As Integer
        Dim ValueQuote As String
        GetColData = "("
        For i = 0 To UBound(cData)
            ' varchar, text, nvarchar, char, nchar, ntext and datetime values are always quoted
            If Array.IndexOf(New Double() {167, 35, 231, 175, 239, 99, 61}, CDbl(cData(i).Split(";")(0))) >= 0 Then
                ValueQuote = "'"
            Else
                ' An empty value of an unquoted type is still quoted, so it is written as ''
                ' rather than leaving a gap between commas.
                If DS.Tables(0).Rows(Row)(cData(i).Split(";")(1)).ToString <> vbNullString Then
                    ValueQuote = Nothing
                Else
                    ValueQuote = "'"
                End If
            End If
            If IsDBNull(DS.Tables(0).Rows(Row)(cData(i).Split(";")(1))) Then
                GetColData = GetColData & "NULL,"
            Else
                ' Doubling single quotes keeps a value such as O'Neil inside its quotes when the
                ' statement is run.
                GetColData = GetColData & ValueQuote & Replace(DS.Tables(0).Rows(Row)(cData(i).Split(";")(1)).ToString, "'", "''") & ValueQuote & ","
            End If
            Application.DoEvents()
        Next
        GetColData = Mid$(GetColData, 1, Len(GetColData) - 1)
        GetColData = GetColData & ")"
        Return GetColData
    End Function
    ''' <summary>
    ''' Backup applies this to the header and to each statement on its own, while restore applies
    ''' DecryptBackup to the whole file at once, so the pair must stay inverse over the joined
    ''' pieces.
    ''' </summary>
    Public Function EncryptBackup(ByVal str As String) As String
        Return str
    End Function
    Public Function DecryptBackup(ByVal str As String) As String
        Return str
    End Function
    ''' <summary>
    ''' Returns True on success or on cancel. It returns False when the header check fails or any
    ''' statement fails. On Error Resume Next lets file and SQL errors pass without stopping the
    ''' method.
    ''' </summary>
    Public Function DatabaseRestore(ByVal FileLocation As String, ByRef UseProgressBar As Object, Optional ByVal BackupPassword As String = vbNullString) As Boolean
        On Error Resume Next
        Dim fs As New FileStream(FileLocation, FileMode.Open, FileAccess.Read)
        Dim r As New BinaryReader(fs)
        Dim bytBackup() As Byte = r.ReadBytes(fs.Length)
        Dim strBackup As String = System.Text.Encoding.UTF8.GetString(bytBackup)
        fs.Flush()
        fs.Close()
        ' Splitting on every semicolon also cuts statements whose quoted values contain one; the
        ' loop further down joins those pieces back together.
        Dim strParts() As String = Split(DecryptBackup(strBackup), ";")
        Dim uSQL, uTable As String
        Dim i As Integer
        Dim j As Long
        Dim TableNames() As String
        Dim RestoreFailed As Boolean
        'validations first
        If strParts(0) <> BackupFilePrefix Then
            FrmDatabaseBackup.EnableButtons()
            ShowMsg("Invalid backup file.", , MessageBoxIcon.Error, , , , , False)
            Return False
        End If
        If strParts(1) <> dbVersion Then
            FrmDatabaseBackup.EnableButtons()
            ShowMsg("This file version is different than the application version", , MessageBoxIcon.Exclamation, , , , , False)
            Return False
        End If
        ' When the file stores a hash, the caller's value is compared directly against that stored
        ' part. An empty value returns False with no message.
        If Len(strParts(2)) > 0 Then
            If BackupPassword <> vbNullString Then
                If BackupPassword <> strParts(2) Then
                    FrmDatabaseBackup.EnableButtons()
                    ShowMsg(strMsgBackupInvalidPassword, , MessageBoxIcon.Error, , , , , False)
                    Return False
                End If
            Else
                FrmDatabaseBackup.EnableButtons()
                Return False
            End If
        End If
        'validated
        With FrmDatabaseBackup
            ' The wizard moves to its progress panel only after every header check has passed.
            .HideAll()
            .PanelInProgress.Visible = True
            .CurrentStep = 2
        End With
        ' Split never returns an empty array, so this branch always runs; empty names such as the
        ' one from an empty table list are skipped, and CreateTables then rebuilds the schema.
        TableNames = Split(strParts(3), ",")
        If TableNames.Length > 0 Then
            For i = 0 To TableNames.Length - 1
                If Len(TableNames(i)) > 0 Then ExecuteSQL("DROP TABLE " & TableNames(i))
                Application.DoEvents()
            Next
            CreateTables()
        End If
        UseProgressBar.Minimum = 0
        UseProgressBar.Value = 0
        ' One step per part after the header, counting the empty part that follows the file's
        ' final semicolon.
        UseProgressBar.Maximum = strParts.Length - 4
        uTable = vbNullString
        For j = 4 To strParts.Length - 1
            ' Cancelling returns True with the tables only partly restored and without the
            ' reconnect below.
            If boolCancelled Then Return True
            uSQL = strParts(j)
            ' A semicolon inside a quoted value split its statement: an odd count of quotes means
            ' the value goes on in the next part.
            Do While (Len(uSQL) - Len(Replace(uSQL, "'", ""))) Mod 2 = 1 And j < strParts.Length - 1
                j += 1
                uSQL = uSQL & ";" & strParts(j)
            Loop
            If Len(uSQL) > 0 Then
                'make sure that identity fields are set to identity insert on
                If GetTableName(uSQL) <> uTable Then
                    'close the identity insert in the previous table
                    If Len(uTable) > 0 Then ExecuteSQL("SET identity_insert " & uTable & " OFF")
                    'turn it on for the current table
                    uTable = GetTableName(uSQL)
                    ExecuteSQL("SET identity_insert " & uTable & " ON")
                End If
                ' Clearing Err first means only an error from this statement sets RestoreFailed;
                ' errors from the identity_insert commands do not.
                Err.Clear()
                If Len(uSQL) > 0 Then ExecuteSQL(uSQL)
                If Err.Number <> 0 Then RestoreFailed = True
            End If
            UseProgressBar.Value += 1
            Application.DoEvents()
        Next
        'restart DB connection
        CNN.Close()
        ConnectToDB(True, False)
        UseProgressBar.Value = UseProgressBar.Maximum
        ' A statement that failed leaves the restored database incomplete: as after a failed Access
        ' restore, the wizard goes back to choosing the file.
        If RestoreFailed Then
            FrmDatabaseBackup.ReturnToRestoreFileStep()
            ShowMsg("Unable to restore database.", , MessageBoxIcon.Error, , , , , False)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Takes the third space-separated word and cuts it at "(", e.g. "INSERT INTO items(id,Qty)
    ''' VALUES ..." gives "items".
    ''' </summary>
    Private Function GetTableName(ByVal strSQL As String) As String
        Dim uParts() As String = strSQL.Split(Space(1))
        Dim uPartsParentheses() As String = uParts(2).ToString.Split("(")
        Return uPartsParentheses(0).Trim
    End Function
    ''' <summary>
    ''' Returns the stored password hash, or Nothing when there is none or the file is not a backup.
    ''' </summary>
    Public Function GetBackupPassword(ByVal BackupLocation As String) As String
        If dbType <> DatabaseProvider.MS_ACCESS Then
            Dim s As New FileStream(BackupLocation, FileMode.Open, FileAccess.Read)
            Dim r As New BinaryReader(s)
            Dim bytBackup() As Byte = r.ReadBytes(s.Length)
            Dim strBackup As String = System.Text.Encoding.ASCII.GetString(bytBackup)
            s.Flush()
            s.Close()
            Dim strParts() As String = Split(DecryptBackup(strBackup), ";")
            'validate
            If strParts(0) <> BackupFilePrefix Then Return Nothing
            If Len(strParts(2)) > 0 Then Return strParts(2) Else Return Nothing
        Else
            ' For Access the backup is itself a database, so dbPath is pointed at it for one query
            ' and then set back.
            Dim OldDBPath As String = dbPath
            'attempt to connect to the database located on BackupLocation
            dbPath = BackupLocation
            If CNN.State <> ConnectionState.Closed Then CNN.Close()
            If ConnectToDB(True, False) = False Then
                ShowMsg("Unable to restore database. Please make sure that the file is valid and all the other applications are closed and then try again", , MessageBoxIcon.Error, , , , , False)
                AccessDBRestoreError = True
                dbPath = OldDBPath
                Return Nothing
            End If
            SQLQuery("SELECT * FROM BackupPassword", "BackupPassword")
            dbPath = OldDBPath
            ' The query result has already been loaded, so it is read after the original database
            ' is reconnected.
            ConnectToDB(True, False)
            If RecordCount("BackupPassword") > 0 Then
                Return RecordData("PasswordHash", "BackupPassword")
            End If
            Return Nothing
        End If
    End Function
End Module
