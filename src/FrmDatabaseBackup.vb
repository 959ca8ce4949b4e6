' Runs a modal wizard that backs up or restores the application database, choosing which panel to
' show from CurrentMode and CurrentStep as Next and Back are pressed. Backup goes through welcome,
' table selection and location, an optional password, then the copy. Restore goes through welcome,
' file selection, an optional password check, then the copy and an application restart. For
' providers other than MS Access the work is handed to DatabaseBackup/DatabaseRestore, plus a
' resources folder of blob files beside the backup; for MS Access the database file itself is
' copied byte by byte with progress. Long loops call Application.DoEvents, so Cancel or closing
' the form can set the shared boolCancelled flag, which the copy loop and its callers read to stop
' and undo.
Imports System.IO
Public Class FrmDatabaseBackup
    Private Enum AvailableModes
        Backup
        Restore
    End Enum

    ''' <summary>
    ''' Position in the current mode's panel sequence, raised at the end of a successful Next and
    ''' lowered by Back. Backup: 0 welcome, 1 tables, 2 password, 3 started. Restore: 0 welcome, 1
    ''' file selection, 2 password.
    ''' </summary>
    Public CurrentStep As Integer
    ''' <summary>
    ''' Decides which step methods Next and Back route to; it is set only by BackupWizard and
    ''' RestoreWizard.
    ''' </summary>
    Private CurrentMode As AvailableModes
    ''' <summary>
    ''' Read from the chosen backup in restore step 1. Empty means no password is needed; otherwise
    ''' it is compared with MD5 of the typed password and passed to DatabaseRestore.
    ''' </summary>
    Private RestoreDBPasswordHash As String

    Private Sub FrmDatabaseBackup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' boolCancelled is not declared on this form, so it outlives it; clearing it here keeps a
        ' later backup or restore from starting already cancelled.
        boolCancelled = False
    End Sub

    ''' <summary>
    ''' While a copy is running, closing only raises the flag; the running loop sees it through
    ''' DoEvents, and its caller then undoes partial work. Otherwise the form is disposed directly.
    ''' </summary>
    Private Sub FrmDatabaseBackup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PanelInProgress.Visible Then
            boolCancelled = True
        Else
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Removes the partly written backup at txtBackupLocation, but only once the cancel flag is set
    ''' and the file exists; otherwise it does nothing.
    ''' </summary>
    Private Sub cancelOperation()
        If boolCancelled Then
            If txtBackupLocation.TextLength > 0 AndAlso System.IO.File.Exists(txtBackupLocation.Text) Then
                DeleteFile(txtBackupLocation.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' CurrentStep is not touched here, so on a new instance it is 0, which BackupNextStep treats
    ''' as the welcome panel; ShowDialog blocks until the form closes.
    ''' </summary>
    Public Sub BackupWizard()
        Me.HideAll()
        Me.PanelBackup_Welcome.Visible = True
        Me.CurrentMode = AvailableModes.Backup
        Me.LblTitle.Text = "Database Backup"
        Me.Text = Me.LblTitle.Text
        Me.ShowDialog()
    End Sub

   
    ''' <summary>
    ''' Restore counterpart of BackupWizard; with CurrentStep 0 the first Next shows file selection.
    ''' </summary>
    Public Sub RestoreWizard()
        Me.HideAll()
        Me.PanelRestore_Welcome.Visible = True
        Me.CurrentMode = AvailableModes.Restore
        Me.LblTitle.Text = "Restore Database"
        Me.Text = Me.LblTitle.Text
        Me.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' This click is handled inside the copy loop's DoEvents call, so the flag stops that loop,
        ' and cancelOperation removes the partial file at once.
        If Me.PanelInProgress.Visible Then
            boolCancelled = True
            cancelOperation()
        Else
            Me.Dispose()
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Any Next leaves the first panel, so Back becomes usable; the step methods disable it
        ' again where going back is not allowed.
        If Not Me.btnBack.Enabled Then
            Me.btnBack.Enabled = True
        End If
        If Me.CurrentMode = AvailableModes.Backup Then
            BackupNextStep()
        Else
            RestoreNextStep()
        End If
    End Sub

    ''' <summary>
    ''' Each case validates the current panel and shows the next one. An Exit Sub on failed
    ''' validation skips the trailing increment, so the user stays put. For example, at step 1 with
    ''' no boxes checked, the message shows and CurrentStep stays 1.
    ''' </summary>
    Private Sub BackupNextStep()
        Select Case CurrentStep
            Case 0
                'Backup: Show Tables
                HideAll()
                Me.PanelBackup_Tables.Visible = True

            Case 1
                'Backup Show Password
                If IsAllUnchecked() Then
                    ShowMsg("Please select the details you want to backup.", , MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf Len(Me.txtBackupLocation.Text) < 1 Then
                    ShowMsg("Please select backup location.", , MsgBoxStyle.Exclamation)
                    BackupFileBrowse()
                    Exit Sub
                Else
                    HideAll()
                    Me.PanelBackup_Password.Visible = True
                End If

            Case 2 'Start Backup
                ' Matching text is required even when chkPassword is unchecked; two blank boxes
                ' pass.
                If Me.txtNewPassword.Text <> Me.txtConfirmPassword.Text Then
                    ShowMsg("Password is not confirmed.", , MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                HideAll()
                Me.PanelInProgress.Visible = True
                Me.btnNext.Enabled = False
                Me.btnBack.Enabled = False
                ' Refresh paints the progress panel before the long synchronous work begins.
                Me.Refresh()

                ' For MS Access the password row lives inside the database file itself, so it is
                ' deleted or written before that file is copied.
                If dbType <> DatabaseProvider.MS_ACCESS Then
                    StartBackup()
                Else
                    'Delete existing password(s)
                    ExecuteSQL("DELETE FROM BackupPassword")

                    'Save password (if user enabled)
                    If Me.chkPassword.Checked Then ExecuteSQL("INSERT INTO BackupPassword VALUES ('" & MD5(Me.txtNewPassword.Text) & "')")

                    'Backup
                    Dim success As Boolean
                    ' The destination is deleted first because the copy opens it with
                    ' OpenOrCreate, which keeps old bytes past the new length. Closing CNN
                    ' releases the lock on dbPath so it can be read.
                    DeleteFile(Me.txtBackupLocation.Text)
                    CNN.Close()

                    'Show backup progress
                    Me.LblBackupStatus.Text = "Creating Backup..."
                    Application.DoEvents()

                    ' The copy also returns True when cancelled midway, which is why boolCancelled
                    ' is checked separately.
                    success = FileCopyWithProgress(dbPath, txtBackupLocation.Text, Me.ProgressProcessing)
                    If success Then
                        If Not boolCancelled Then
                            Me.Dispose()
                            ShowMsg(strMsgBackupSuccessful, , MsgBoxStyle.Information)
                        Else
                            cancelOperation()
                            Me.Dispose()
                        End If
                    Else
                        ' On failure CurrentStep becomes 1 and the trailing increment makes it 2,
                        ' the password step, so the next Next retries the copy from this same
                        ' panel.
                        HideAll()
                        Me.PanelBackup_Password.Visible = True
                        Me.CurrentStep = 1
                        EnableButtons()
                        ShowMsg("Please make sure that all the other applications are closed and then try again", "Error", vbOKOnly + vbCritical)
                    End If

                    ' Runs after every outcome because CNN was closed before the copy.
                    ConnectToDB(True)

                End If
        End Select

        Me.CurrentStep += 1
    End Sub

    ''' <summary>
    ''' Reads the whole source into one buffer, then writes it one byte at a time. It advances
    ''' Progress by one every 100 bytes and pumps messages so the UI repaints and Cancel can be
    ''' clicked. Progress is late-bound, so any object with Value and Maximum works. An exception
    ''' closes whichever streams were opened and returns False.
    ''' </summary>
    Private Function FileCopyWithProgress(ByVal Source As String, ByVal Destination As String, ByVal Progress As Object) As Boolean
        Dim FSr As FileStream = Nothing
        Dim FSw As FileStream = Nothing
        Try
            Progress.Value = 0
            FSr = New FileStream(Source, FileMode.Open)
            ' OpenOrCreate leaves existing content beyond what is written, so both callers delete
            ' the destination first.
            FSw = New FileStream(Destination, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            Dim L As Long = FSr.Length
            ' An upper bound of Length-1 gives exactly Length bytes. For an empty source the bound
            ' is -1, the array is empty, and the loop writes nothing.
            Dim buffer(L - 1) As Byte
            ' Maximum has headroom: a 250,000-byte file gives 2,500 + 1,000 = 3,500, while the
            ' loop adds only 2,500 ticks, so Value stays below Maximum.
            Progress.Maximum = FSr.Length / 100 + 1000
            Dim c As Integer
            Dim LoopCo As Integer
            FSr.Read(buffer, 0, buffer.Length)

            For LoopCo = 0 To buffer.Length - 1
                ' Cancellation closes both streams and leaves the loop. Execution then still
                ' reaches the Close calls and the True return below, so callers tell the two cases
                ' apart by reading boolCancelled.
                If boolCancelled Then
                    FSr.Close()
                    FSw.Close()
                    Exit For
                End If
                c += 1
                If c = 100 Then
                    Progress.Value += 1
                    Application.DoEvents()
                    c = 0
                End If

                FSw.WriteByte(buffer(LoopCo))
            Next
            FSr.Close()
            FSw.Close()
            Return True
        Catch ex As Exception
            If FSr IsNot Nothing Then FSr.Close()
            If FSw IsNot Nothing Then FSw.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the panel one step before CurrentStep, then decrements. For example, on the password
    ''' panel CurrentStep is 2, so the tables panel is shown and it becomes 1. Back is disabled once
    ''' the step reaches 0, the welcome panel.
    ''' </summary>
    Private Sub BackupPreviousStep()
        If CurrentStep < 1 Then
            'Cannot go back
            Me.btnBack.Enabled = False
            Exit Sub
        Else
            Select Case CurrentStep
                Case 1
                    HideAll()
                    Me.PanelBackup_Welcome.Visible = True
                Case 2
                    HideAll()
                    Me.PanelBackup_Tables.Visible = True
                ' Step 3 is the state after a backup has started; Back from there returns to the
                ' password panel.
                Case 3
                    HideAll()
                    Me.PanelBackup_Password.Visible = True
            End Select

            Me.CurrentStep -= 1

            If Me.CurrentStep < 1 Then
                Me.btnBack.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Step 1 reads the backup's stored password value. With none, the restore starts at once and
    ''' CurrentStep stays 1, so the file step is still current after a failure. With one, the
    ''' password panel appears and the step moves to 2.
    ''' </summary>
    Private Sub RestoreNextStep()
        Select Case CurrentStep
            Case 0 'Start Select File
                HideAll()
                Me.PanelRestore_SelectFile.Visible = True
            Case 1 'Check Password requirement
                If Len(Me.txtRestoreFile.Text) < 1 Then
                    ShowMsg("Please select a backup file.", , MsgBoxStyle.Exclamation)
                    RestoreFileBrowse()
                    Exit Sub
                End If

                ' Cleared before and checked after GetBackupPassword, so only a problem flagged
                ' during this call stops the step, leaving the user on the file panel.
                AccessDBRestoreError = False
                Me.RestoreDBPasswordHash = GetBackupPassword(txtRestoreFile.Text)
                If AccessDBRestoreError Then
                    'MS Access database has been corrupted
                    Exit Sub
                ElseIf Len(Me.RestoreDBPasswordHash) > 0 Then
                    'Requires password
                    HideAll()
                    Me.PanelRestore_PasswordRequired.Visible = True
                    Me.txtPassword.Focus()
                Else
                    'No password
                    Me.txtPassword.Text = Nothing
                    StartRestoreDatabase()
                    Exit Sub
                End If
            Case 2
                'Validate the password
                If Len(Me.RestoreDBPasswordHash) > 0 And Len(Me.txtPassword.Text) < 1 Then
                    ShowMsg("Please enter your password.", , MsgBoxStyle.Exclamation)
                    Me.txtPassword.Focus()
                    Exit Sub
                ElseIf MD5(Me.txtPassword.Text) <> Me.RestoreDBPasswordHash Then
                    ShowMsg(strMsgBackupInvalidPassword, , MsgBoxStyle.Critical)
                    Me.txtPassword.Focus()
                    Exit Sub
                Else
                    StartRestoreDatabase()
                    Exit Sub
                End If
        End Select
        Me.CurrentStep += 1
    End Sub

    ''' <summary>
    ''' Same scheme as backup: show the panel for CurrentStep - 1, decrement, and disable Back at 0.
    ''' </summary>
    Private Sub RestorePreviousStep()
        If Me.CurrentStep <= 0 Then
            Me.btnBack.Enabled = False
            Exit Sub
        Else
            Select Case CurrentStep
                Case 1
                    HideAll()
                    Me.PanelRestore_Welcome.Visible = True

                Case 2
                    HideAll()
                    Me.PanelRestore_SelectFile.Visible = True
            End Select

            Me.CurrentStep -= 1

            If Me.CurrentStep <= 0 Then
                Me.btnBack.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' For non-Access providers, DatabaseRestore does the restore and RestoreResources refills blob
    ''' columns from the resources folder; the app restarts only if both return True. For MS Access
    ''' the database file is replaced by the backup, with a temporary copy of the current file kept
    ''' until the outcome is known.
    ''' </summary>
    Private Sub StartRestoreDatabase()
        'Show Progress
        Me.btnNext.Enabled = False
        Me.btnBack.Enabled = False

        Me.LblBackupStatus.Text = "Restoring Database..."

        If dbType <> DatabaseProvider.MS_ACCESS Then
            'Try to restore
            If DatabaseRestore(txtRestoreFile.Text, Me.ProgressProcessing, RestoreDBPasswordHash) Then
                If RestoreResources() Then
                    'Finished Successfully
                    Me.Dispose()
                    ShowMsg("Database restored successfully. The application will now restart.", , MsgBoxStyle.Information)
                    System.Windows.Forms.Application.Restart()
                End If
            End If
            ' Exit Sub keeps the non-Access path out of the file-copy code below.
            Exit Sub
        End If

        ' Stays Nothing until the safety copy exists, so the Catch copies back only when there is
        ' something to copy.
        Dim previousDb As String = Nothing
        Try
            HideAll()
            Me.PanelInProgress.Visible = True

            Dim success As Boolean

            'Release the lock from current database
            CNN.Close()

            'Keep a copy of the current database until the restore has finished
            Dim savedDb As String = System.IO.Path.GetTempFileName()
            ' Copied after CNN.Close so the file is not locked. Overwrite is True because
            ' GetTempFileName has already created an empty file at that path.
            System.IO.File.Copy(dbPath, savedDb, True)
            previousDb = savedDb

            'Copy Database
            DeleteFile(dbPath)
            ' dbPath is deleted first because the copy opens its destination with OpenOrCreate.
            success = FileCopyWithProgress(txtRestoreFile.Text, dbPath, Me.ProgressProcessing)

            If success Then
                If Not boolCancelled Then
                    DeleteFile(previousDb)
                    ' Cleared after deletion, so an exception from a later line does not make the
                    ' Catch copy from a removed file.
                    previousDb = Nothing
                    'we should dispose before restart the application
                    Me.Dispose()
                    ShowMsg("Database restored successfully. The application will now restart.", , MsgBoxStyle.Information)
                    System.Windows.Forms.Application.Restart()
                Else
                    cancelOperation()
                    ' Cancellation puts the saved database back over the partly copied one before
                    ' reconnecting.
                    System.IO.File.Copy(previousDb, dbPath, True)
                    DeleteFile(previousDb)
                    ConnectToDB(True)
                    Me.Dispose()
                End If
            Else
                ' Throwing sends a failed copy into the same recovery as any other exception.
                Throw New IOException("Unable to copy the backup file.")
            End If
        Catch ex As Exception
            ' Recovery restores the saved file if one was made, reconnects because CNN was closed,
            ' and returns the wizard to file selection.
            If previousDb IsNot Nothing Then System.IO.File.Copy(previousDb, dbPath, True)
            ConnectToDB(True)
            ReturnToRestoreFileStep()
            ShowMsg("Unable to restore database. Please make sure that all the other applications are closed and then try again.", , MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Writes each non-null picture or attachment blob to a resources folder beside the backup
    ''' file, named item_&lt;id&gt;, employee_&lt;id&gt; or attachment_&lt;id&gt;, the format
    ''' RestoreResources parses. Every path that completes returns True.
    ''' </summary>
    Private Function BackupResources() As Boolean
        Dim LoopCo As Integer
        Dim ImageData() As Byte
        Dim dirPath As String
        Dim imgid As Long, employeeid As Long, attachmentid As Long
        Dim itemcount As Single, employeecount As Single, attachmentcount As Single
        Dim countall As Single
        Me.LblBackupStatus.Text = "Backing up resources..."
        Me.ProgressProcessing.Value = 0
        Application.DoEvents()

        ' This first pass only counts rows that hold a blob, so Maximum equals the number of files
        ' to write. For example, 3 item pictures, 2 employee pictures and 0 attachments give
        ' Maximum 5.
        SQLQuery("SELECT * FROM items WHERE ItemPicture IS NOT NULL", "items")
        itemcount = RecordCount("items")
        SQLQuery("SELECT * FROM employees WHERE PersonalPicture IS NOT NULL", "employees")
        employeecount = RecordCount("employees")
        SQLQuery("SELECT * FROM attachments WHERE contents IS NOT NULL", "attachments")
        attachmentcount = RecordCount("attachments")
        countall = itemcount + employeecount + attachmentcount

        Me.ProgressProcessing.Minimum = 0
        Me.ProgressProcessing.Maximum = countall

        ' The second pass reloads each whole table and re-checks each row for DBNull or Nothing,
        ' so only the counted rows advance the bar.
        SQLQuery("SELECT * FROM items", "items")
        If RecordCount("items") > 0 Then
            '---ITEMS---
            'Create directory if not exist
            dirPath = getFileDirectory(Me.txtBackupLocation.Text) & "resources\"
            If Not System.IO.Directory.Exists(dirPath) Then MkDir(dirPath)

            'Write file to directory
            For LoopCo = 0 To DS.Tables("items").Rows.Count - 1
                If Not DS.Tables("items").Rows(LoopCo).Item("ItemPicture") Is DBNull.Value And Not DS.Tables("items").Rows(LoopCo).Item("ItemPicture") Is Nothing Then
                    imgid = DS.Tables("items").Rows(LoopCo).Item("id")
                    ImageData = DS.Tables("items").Rows(LoopCo).Item("ItemPicture")
                    Dim Filepath As String = dirPath & "item_" & imgid
                    ' A file with the same name is removed first, so leftovers from an earlier
                    ' backup to the same folder are replaced.
                    If System.IO.File.Exists(Filepath) Then DeleteFile(Filepath)
                    System.IO.File.WriteAllBytes(Filepath, ImageData)

                    'Report
                    Me.ProgressProcessing.Value += 1
                End If
                Application.DoEvents()
            Next
        End If

        SQLQuery("SELECT * FROM employees", "employees")
        If RecordCount("employees") > 0 Then
            '---EMPLOYEE---
            dirPath = getFileDirectory(Me.txtBackupLocation.Text) & "resources\"
            'Create directory if not exist
            If Not System.IO.Directory.Exists(dirPath) Then MkDir(dirPath)

            'Write file to directory
            For LoopCo = 0 To DS.Tables("employees").Rows.Count - 1
                If Not DS.Tables("employees").Rows(LoopCo).Item("PersonalPicture") Is DBNull.Value And Not DS.Tables("employees").Rows(LoopCo).Item("PersonalPicture") Is Nothing Then
                    employeeid = DS.Tables("employees").Rows(LoopCo).Item("id")
                    ImageData = DS.Tables("employees").Rows(LoopCo).Item("PersonalPicture")
                    Dim Filepath As String = dirPath & "employee_" & employeeid
                    If System.IO.File.Exists(Filepath) Then DeleteFile(Filepath)
                    System.IO.File.WriteAllBytes(Filepath, ImageData)

                    'Report
                    Me.ProgressProcessing.Value += 1
                End If
                Application.DoEvents()
            Next
        End If

        SQLQuery("SELECT * FROM attachments", "attachments")
        If RecordCount("attachments") > 0 Then
            '---EMPLOYEE ATTACHMENT---
            dirPath = getFileDirectory(Me.txtBackupLocation.Text) & "resources\"
            'Create directory if not exist
            If Not System.IO.Directory.Exists(dirPath) Then MkDir(dirPath)

            'Write file to directory
            For LoopCo = 0 To DS.Tables("attachments").Rows.Count - 1
                If Not DS.Tables("attachments").Rows(LoopCo).Item("contents") Is DBNull.Value And Not DS.Tables("attachments").Rows(LoopCo).Item("contents") Is Nothing Then
                    attachmentid = DS.Tables("attachments").Rows(LoopCo).Item("id")
                    ImageData = DS.Tables("attachments").Rows(LoopCo).Item("contents")
                    Dim Filepath As String = dirPath & "attachment_" & attachmentid
                    If System.IO.File.Exists(Filepath) Then DeleteFile(Filepath)
                    System.IO.File.WriteAllBytes(Filepath, ImageData)

                    'Report
                    Me.ProgressProcessing.Value += 1
                End If
                Application.DoEvents()
            Next
        End If
        ' Sets the bar to full regardless of how many rows were actually written.
        Me.ProgressProcessing.Value = Me.ProgressProcessing.Maximum
        Return True
    End Function

    ''' <summary>
    ''' Applies each file in the resources folder beside the backup back to its row. For example,
    ''' "employee_42" splits into type "employee" and id 42, giving UPDATE employees SET
    ''' PersonalPicture = ? WHERE id = 42 with the file bytes as the value. No resources folder
    ''' means nothing to do, which counts as success.
    ''' </summary>
    Private Function RestoreResources() As Boolean
        Dim File() As String
        Dim ImageData() As Byte
        Dim FileName As String
        Dim FilePublicId As Long, FileType As String

        Dim dirPath As String
        dirPath = getFileDirectory(txtRestoreFile.Text) & "resources\"
        If Not System.IO.Directory.Exists(dirPath) Then Return True
        Me.LblBackupStatus.Text = "Restoring resources..."
        Me.ProgressProcessing.Value = 0
        Application.DoEvents()

        File = System.IO.Directory.GetFiles(dirPath, "*")
        Me.ProgressProcessing.Minimum = 0
        Me.ProgressProcessing.Maximum = File.Length
        For Each entry As String In File
            FileName = getFileName(entry)
            ' Names without an underscore are skipped but still counted, so Value reaches Maximum
            ' = File.Length; a type other than the three listed updates nothing.
            If InStr(FileName, "_", CompareMethod.Text) > 0 Then
                FileType = FileName.Split("_")(0)
                FilePublicId = FileName.Split("_")(1)

                ImageData = LoadFileBytes(entry)
                ' Cleared on each pass so the command carries only this file's value for the
                ' single ? placeholder.
                Command.Parameters.Clear()

                Select Case FileType.ToLower
                    Case "item"
                        Command.Parameters.AddWithValue("ItemPicture", ImageData)
                        ExecuteSQL("UPDATE items SET ItemPicture = ? WHERE id = " & FilePublicId)
                    Case "employee"
                        Command.Parameters.AddWithValue("PersonalPicture", ImageData)
                        ExecuteSQL("UPDATE employees SET PersonalPicture = ? WHERE id = " & FilePublicId)
                    Case "attachment"
                        Command.Parameters.AddWithValue("contents", ImageData)
                        ExecuteSQL("UPDATE attachments SET contents = ? WHERE id = " & FilePublicId)
                End Select
            End If
            Me.ProgressProcessing.Value += 1
            Application.DoEvents()
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns the last segment after either kind of slash; "C:\b\x.backup" gives "x.backup", and a
    ''' string with no slash comes back whole.
    ''' </summary>
    Private Function getFileName(ByVal strPath As String) As String
        Dim ArrPath() As String
        ArrPath = strPath.Split("\"c, "/"c)
        Return ArrPath(ArrPath.Length - 1)
    End Function

    ''' <summary>
    ''' Joins every segment but the last, each followed by a backslash, so the result ends in "\"
    ''' and resources\ can be appended. "C:\b\x.backup" gives "C:\b\"; a bare name gives "", because
    ''' the loop runs from 0 to -1.
    ''' </summary>
    Private Function getFileDirectory(ByVal strPath As String) As String
        Dim ArrPath() As String
        Dim i As Int16, DirPath As String
        ArrPath = strPath.Split("\"c, "/"c)
        DirPath = ""
        For i = 0 To CShort(ArrPath.Length - 2)
            DirPath &= ArrPath(i) & "\"
            Application.DoEvents()
        Next
        Return DirPath
    End Function

    ''' <summary>
    ''' Each step calls this before making exactly one panel visible, so panels never overlap.
    ''' </summary>
    Public Sub HideAll()
        Me.PanelBackup_Welcome.Visible = False
        Me.PanelBackup_Tables.Visible = False
        Me.PanelBackup_Password.Visible = False
        Me.PanelInProgress.Visible = False

        Me.PanelRestore_Welcome.Visible = False
        Me.PanelRestore_SelectFile.Visible = False
        Me.PanelRestore_PasswordRequired.Visible = False
    End Sub


    Private Sub chkPassword_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPassword.CheckedChanged
        ' The password inputs are usable only while protection is switched on.
        Me.PanelPassword.Enabled = Me.chkPassword.Checked
        If Me.chkPassword.Checked Then
            Me.txtNewPassword.Focus()
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If Me.CurrentMode = AvailableModes.Backup Then
            BackupPreviousStep()
        Else
            RestorePreviousStep()
        End If
    End Sub

    ''' <summary>
    ''' Sets all thirteen table boxes at once; shared by Select All and Deselect.
    ''' </summary>
    Private Sub SelectTablesCheckBoxes(ByVal IsChecked As Boolean)
        Me.chkCustomers.Checked = IsChecked
        Me.chkVendors.Checked = IsChecked
        Me.chkEmployees.Checked = IsChecked
        Me.chkItems.Checked = IsChecked
        Me.chkGroupItems.Checked = IsChecked
        Me.chkSalesInvoices.Checked = IsChecked
        Me.chkUserAccounts.Checked = IsChecked
        Me.chkItemCategories.Checked = IsChecked
        Me.chkWarehouses.Checked = IsChecked
        Me.chkTaxes.Checked = IsChecked
        Me.chkPaymentMethods.Checked = IsChecked
        Me.chkSettings.Checked = IsChecked
        Me.chkLog.Checked = IsChecked
    End Sub

    ''' <summary>
    ''' Concatenates each box's Boolean as text, for example "FalseTrueFalse…", and returns True
    ''' only when "true" appears nowhere, meaning every box is unchecked.
    ''' </summary>
    Private Function IsAllUnchecked() As Boolean
        Dim strCheck As String
        strCheck = Me.chkCustomers.Checked & _
            Me.chkVendors.Checked & _
            Me.chkEmployees.Checked & _
            Me.chkItems.Checked & _
            Me.chkGroupItems.Checked & _
            Me.chkSalesInvoices.Checked & _
            Me.chkUserAccounts.Checked & _
            Me.chkItemCategories.Checked & _
            Me.chkWarehouses.Checked & _
            Me.chkTaxes.Checked & _
            Me.chkPaymentMethods.Checked & _
            Me.chkSettings.Checked & _
            Me.chkLog.Checked

        If InStr(1, strCheck.ToLower, "true", CompareMethod.Text) > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectTablesCheckBoxes(True)

    End Sub

    Private Sub btnDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        SelectTablesCheckBoxes(False)
    End Sub

    ''' <summary>
    ''' The extension filter follows the provider: .backup for others and .accbackup for MS Access.
    ''' The text box changes only when FileName is non-empty after the dialog closes.
    ''' </summary>
    Private Sub BackupFileBrowse()
        Dim dlgFilter As String
        With New SaveFileDialog
            .Title = "Database Backup"
            .FileName = Me.txtBackupLocation.Text
            If dbType <> DatabaseProvider.MS_ACCESS Then
                dlgFilter = "Database Backup File|*.backup"
            Else
                dlgFilter = "Database Backup File|*.accbackup"
            End If
            .Filter = dlgFilter
            .ShowDialog()
            If Len(.FileName) > 0 Then
                Me.txtBackupLocation.Text = .FileName
                Me.btnNext.Focus()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Uses the same filter rule as BackupFileBrowse, but the chosen path goes to txtRestoreFile.
    ''' </summary>
    Private Sub RestoreFileBrowse()
        Dim dlgFilter As String
        With New OpenFileDialog
            .Title = "Restore Database"
            .FileName = txtBackupLocation.Text
            If dbType <> DatabaseProvider.MS_ACCESS Then
                dlgFilter = "Database Backup File|*.backup"
            Else
                dlgFilter = "Database Backup File|*.accbackup"
            End If
            .Filter = dlgFilter
            .ShowDialog()
            If Len(.FileName) > 0 Then
                Me.txtRestoreFile.Text = .FileName
                Me.btnNext.Focus()
            End If
        End With
    End Sub

    Private Sub txtBackupLocation_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackupLocation.ButtonCustomClick
        BackupFileBrowse()
    End Sub

    ''' <summary>
    ''' Password is Nothing when protection is off. DatabaseBackup receives the tables to leave out,
    ''' and resources are written only if the flag was not raised during it.
    ''' </summary>
    Private Sub StartBackup()
        Dim Password As String
        Dim SkipTables As New ArrayList

        If chkPassword.Checked Then
            'Password protected
            Password = Me.txtNewPassword.Text
        Else
            Password = Nothing
        End If

        FillSkipTablesArray(SkipTables)

        Me.UseWaitCursor = True
        Me.Refresh()
        Me.LblBackupStatus.Text = "Creating Backup..."
        'backup database
        DatabaseBackup(txtBackupLocation.Text, Password, Me.ProgressProcessing, SkipTables)
        If Not boolCancelled Then
            'backup resources
            If BackupResources() Then
                Me.Dispose()
                ShowMsg(strMsgBackupSuccessful, , MsgBoxStyle.Information)
            End If
        Else
            cancelOperation()
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Each unchecked box adds its table names, some adding two; for example, unchecking Items and
    ''' Taxes adds items, items_qty and taxes. The caller's list is filled in place.
    ''' </summary>
    Private Sub FillSkipTablesArray(ByRef SkipTablesArray As ArrayList)

        If Not Me.chkCustomers.Checked Then
            SkipTablesArray.Add("customers")
        End If

        If Not Me.chkVendors.Checked Then
            SkipTablesArray.Add("vendors")
        End If

        If Not Me.chkEmployees.Checked Then
            SkipTablesArray.Add("employees")
        End If

        If Not Me.chkItems.Checked Then
            SkipTablesArray.Add("items")
            SkipTablesArray.Add("items_qty")
        End If

        If Not Me.chkGroupItems.Checked Then
            SkipTablesArray.Add("itemgroups")
            SkipTablesArray.Add("itemgroups_items")
        End If

        If Not Me.chkSalesInvoices.Checked Then
            SkipTablesArray.Add("sales")
            SkipTablesArray.Add("sales_items")
        End If

        If Not Me.chkUserAccounts.Checked Then
            SkipTablesArray.Add("users")
        End If

        If Not Me.chkItemCategories.Checked Then
            SkipTablesArray.Add("categories")
            SkipTablesArray.Add("subcategories")
        End If

        If Not Me.chkWarehouses.Checked Then
            SkipTablesArray.Add("warehouses")
            SkipTablesArray.Add("warehouse_locations")
        End If

        If Not Me.chkTaxes.Checked Then
            SkipTablesArray.Add("taxes")
        End If

        If Not Me.chkPaymentMethods.Checked Then
            SkipTablesArray.Add("paymentmethods")
        End If

        If Not Me.chkSettings.Checked Then
            SkipTablesArray.Add("settings")
        End If

        If Not Me.chkLog.Checked Then
            SkipTablesArray.Add("log")
        End If
    End Sub

    ''' <summary>
    ''' For MS Access, table selection is disabled, the guide text turns red and the location label
    ''' is shown; other providers enable table selection and use a watermark instead.
    ''' </summary>
    Private Sub FrmDatabaseBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dbType <> DatabaseProvider.MS_ACCESS Then
            'Access backup can be done easily in windows itself, hence blocking the entire panel
            Me.PanelTables.Enabled = True
            Me.LblGuide.Text = "Select the details you want to backup :"
            Me.LblGuide.ForeColor = System.Drawing.Color.Black
            Me.LblBackupLocation.Visible = False
            Me.txtBackupLocation.WatermarkText = "Backup Location"
        Else
            Me.PanelTables.Enabled = False
            Me.LblGuide.Text = "Use SQL Server database to enable this feature"
            Me.LblGuide.ForeColor = System.Drawing.Color.Red
            Me.LblBackupLocation.Visible = True
            Me.txtBackupLocation.WatermarkText = Nothing
        End If
    End Sub

    Private Sub txtRestoreFile_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRestoreFile.ButtonCustomClick
        RestoreFileBrowse()
    End Sub

    ''' <summary>
    ''' Re-enables both buttons after a run disabled them and puts focus on Next.
    ''' </summary>
    Public Sub EnableButtons()
        Me.btnNext.Enabled = True
        Me.btnBack.Enabled = True
        Me.btnNext.Focus()
    End Sub

    ''' <summary>
    ''' After a failed restore: back to choosing the backup file, with Next and Back enabled.
    ''' </summary>
    Public Sub ReturnToRestoreFileStep()
        EnableButtons()
        HideAll()
        Me.PanelRestore_SelectFile.Visible = True
        ' Step 1 is the file selection step, so the next Next validates the file and re-reads its
        ' password.
        Me.CurrentStep = 1
    End Sub


End Class
