Imports System.IO

''' <summary>
''' Creates a new company database and adds it to the company list that DialogOpenCompany and the
''' login panel read. Access: a copy of the empty Data\db_null file as Data\name.mdb. SQL Server: a
''' new database built by ConnectToDB (CREATE DATABASE, CreateTables, InsertDefaultValues). The
''' user can then switch to it the way DialogOpenCompany opens a company.
''' </summary>
Public Class DialogNewCompany

    Private Sub DialogNewCompany_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Dim CompanyName As String = txtName.Text.Trim

        If CompanyName.Length < 1 Then
            txtName.BackColor = Color.WhiteSmoke
            txtName.Width = MissingName.Left - txtName.Left - 3
            MissingName.Flash()
            txtName.Focus()
            Exit Sub
        End If

        ' The name becomes a file name (Access) or is concatenated into CREATE/DROP DATABASE
        ' (SQL Server), so only plain characters are accepted.
        If Not IsValidCompanyName(CompanyName) Then
            ShowMsg("Invalid company name. Use letters, digits and ""_"" only.", "New Company", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            txtName.Focus()
            Exit Sub
        End If

        Dim ListFile As String
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            ListFile = COMPANIES_LIST_ACCESS
        Else
            ListFile = COMPANIES_LIST
        End If

        ' "Default" is the first entry of every company list and is never stored in the file.
        If CompanyName.ToLower = "default" OrElse IsListed(ListFile, CompanyName) Then
            ShowMsg("Company name is already exists.", "New Company", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            txtName.Focus()
            Exit Sub
        End If

        Dim NewDBPath As String = Application.StartupPath & "\Data\" & CompanyName & "." & AccessDBExtension

        Me.UseWaitCursor = True
        Application.DoEvents()

        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            Dim TemplatePath As String = Application.StartupPath & "\Data\db_null"

            If Len(Dir(TemplatePath)) < 1 Then
                Me.UseWaitCursor = False
                ShowMsg(strMissingDBNull, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            End If

            ' Data\db.mdb is the default company, and a file left behind must not be overwritten.
            If Len(Dir(NewDBPath)) > 0 Then
                Me.UseWaitCursor = False
                ShowMsg("Company name is already exists.", "New Company", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            End If

            Try
                FileCopy(TemplatePath, NewDBPath)
            Catch ex As Exception
                Me.UseWaitCursor = False
                ShowMsg(strUnableToCopyDB, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, ex.Message, False, Nothing, False)
                Exit Sub
            End Try
        Else
            ' InventoryDefault is the database behind the Default entry.
            If CompanyName.ToLower = DefaultDatabaseName.ToLower OrElse IsDBExisted(CompanyName) = True Then
                Me.UseWaitCursor = False
                ShowMsg("Company name is already exists.", "New Company", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            End If

            ' With dbName set to a database that does not exist, ConnectToDB creates it, builds the
            ' tables and inserts the default rows. The open company is connected again afterwards.
            Dim CurrentDBName As String = dbName
            dbName = CompanyName
            Dim IsCreated As Boolean = ConnectToDB(True, False)
            dbName = CurrentDBName
            ConnectToDB(True, False)

            If IsCreated = False Then
                Me.UseWaitCursor = False
                ShowMsg(strUnableToCopyDB, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, ErrorMessage, False, Nothing, False)
                Exit Sub
            End If
        End If

        AddToList(ListFile, CompanyName)
        AddLogEvent("New company was created (Company name: " & CompanyName & ")", LogIcon.Information)
        Me.UseWaitCursor = False

        Dim Result As DialogResult = ShowMsg("Company has been created successfully." & vbCrLf & "Would you like to open it now?", "New Company", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If Result = Windows.Forms.DialogResult.OK Then
            ' Same switch as DialogOpenCompany.btnOpen: save the settings, then reload the program
            ' on the new database.
            If DBProvider() = DatabaseProvider.MS_ACCESS Then
                dbPath = NewDBPath
            Else
                dbName = CompanyName
            End If
            SaveDBSettings()
            Me.Dispose()
            SplashScreen.Reload()
            MainForm.Dispose()
        Else
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Letters, digits and "_" only; "$" is accepted too, as DialogOpenCompany accepts it when it
    ''' drops a company database.
    ''' </summary>
    Private Function IsValidCompanyName(ByVal sName As String) As Boolean
        For Each c As Char In sName
            If Not (Char.IsLetterOrDigit(c) Or c = "_"c Or c = "$"c) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads the list file the way DialogOpenCompany does (lines split on Cr, then trimmed) and
    ''' compares the names without regard to case.
    ''' </summary>
    Private Function IsListed(ByVal FileLocation As String, ByVal sName As String) As Boolean
        If Not File.Exists(FileLocation) Then Return False
        Dim sText As String = File.ReadAllText(FileLocation)
        For Each sLine As String In sText.Split(ControlChars.Cr)
            If sLine.Trim.ToLower = sName.ToLower Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Appends the name as one CrLf-terminated line, the format DialogOpenCompany writes.
    ''' </summary>
    Private Sub AddToList(ByVal FileLocation As String, ByVal sName As String)
        Dim sText As String = ""
        If File.Exists(FileLocation) Then sText = File.ReadAllText(FileLocation)
        If sText.Length > 0 AndAlso Not sText.EndsWith(ControlChars.Lf) AndAlso Not sText.EndsWith(ControlChars.Cr) Then
            sText &= ControlChars.CrLf
        End If
        sText &= sName & ControlChars.CrLf

        Dim fs As New FileStream(FileLocation, FileMode.Create, FileAccess.Write)
        Dim sw As New StreamWriter(fs)
        sw.Write(sText)
        sw.Close()
        fs.Close()
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        If txtName.BackColor <> Color.White Then
            txtName.BackColor = Color.White
        End If
    End Sub

End Class
