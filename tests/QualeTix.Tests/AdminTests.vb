Imports System.IO

''' <summary>
''' Users and permissions, preferences and layout, categories, companies, backup and restore, the
''' log and log out through the program's own forms and modules.
''' </summary>
Public Class AdminTests

    ''' <summary>
    ''' Runs the query through SQLQuery5 into table "t" of DS5, then joins each row's values with
    ''' "|" and the rows with a line feed. For example, two users give "boss|01|1" and "clerk|02|0"
    ''' on two lines, and no rows give "". A NULL value shows as an empty field, because DBNull
    ''' turns into an empty string.
    ''' </summary>
    Private Function Rows(ByVal Sql As String) As String
        SQLQuery5(Sql, "t")
        Dim lines As New List(Of String)
        For Each r As DataRow In DS5.Tables("t").Rows
            ' String.Join calls ToString on each value, so a byte array would show as its type
            ' name rather than its bytes. For that reason the backup test reads blob columns with
            ' its own Blob function.
            lines.Add(String.Join("|", r.ItemArray))
        Next
        Return String.Join(vbLf, lines)
    End Function

    ''' <summary>Fills DialogNewUser as FrmUsers opens it and presses Save.</summary>
    Private Sub SaveUserDialog(ByVal Name As String, ByVal Password As String, ByVal FullAccess As Boolean)
        ' The handler is registered before the caller clicks New, which opens DialogNewUser. It
        ' fills both password boxes with the same text, so the confirmation always matches.
        WhenShown(Of DialogNewUser)(Sub(d)
                                        d.txtUsername.Text = Name
                                        d.txtPassword.Text = Password
                                        d.txtConfirmPassword.Text = Password
                                        If FullAccess Then d.optFullAccess.Checked = True
                                        ' An answer is queued only for a named account; with an
                                        ' empty name the test expects no row to be saved and
                                        ' nothing else to be answered.
                                        If Name <> "" Then AnswerMsg()
                                        d.btnSave.PerformClick()
                                        ' When Save has not closed the dialog, as with the empty
                                        ' name, Cancel closes it so the click that opened it can
                                        ' return.
                                        If Not d.IsDisposed Then d.btnCancel.PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub SecurityCreatesEditsAndDeletesAccounts()
        Run(Sub()
                FreshDatabase()
                F.FrmUsers.Show()
                ' An empty username must save nothing: the users table stays empty, as the assert
                ' below checks.
                SaveUserDialog("", "pw", False)
                F.FrmUsers.bntNew.PerformClick()
                Assert.Equal("", Rows("SELECT Username FROM users"))

                SaveUserDialog("boss", "pw", False)
                F.FrmUsers.bntNew.PerformClick()
                SaveUserDialog("clerk", "abc", True)
                F.FrmUsers.bntNew.PerformClick()
                ' The expected rows fix what the program stores. The first account, saved without
                ' full access, gets Permission 01 and IsAdmin 1. The second, saved with full
                ' access, gets 02 and IsAdmin 0.
                Assert.Equal("boss|01|1" & vbLf & "clerk|02|0", Rows("SELECT Username, Permission, IsAdmin FROM users"))
                ' Only the MD5 hash of the password is stored, compared here with the test's own
                ' MD5 of "abc".
                Assert.Equal(MD5("abc"), Rows("SELECT PWD_Hash FROM users WHERE Username = 'clerk'"))

                ' Row 1 is the second account (clerk), which Edit then opens. The handler below
                ' changes only the name.
                F.FrmUsers.GridUsers.CurrentCell = F.FrmUsers.GridUsers.Rows(1).Cells(0)
                WhenShown(Of DialogNewUser)(Sub(d)
                                                d.txtUsername.Text = "cashier"
                                                AnswerMsg()
                                                d.btnSave.PerformClick()
                                            End Sub)
                F.FrmUsers.btnEdit.PerformClick()
                ' The rename keeps the row's place: only the username changes, and no new account
                ' is added.
                Assert.Equal("boss" & vbLf & "cashier", Rows("SELECT Username FROM users"))

                F.FrmUsers.GridUsers.CurrentCell = F.FrmUsers.GridUsers.Rows(1).Cells(0)
                ' The delete confirmation is answered before the click that asks it.
                AnswerMsg()
                F.FrmUsers.btnDelete.PerformClick()
                Assert.Equal("boss", Rows("SELECT Username FROM users"))
                F.FrmUsers.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub PermissionStringLoadsIntoTreeAndTheTrialCopySavesNothing()
        Run(Sub()
                FreshDatabase()
                ' A fresh database runs as a trial copy; the permission Save below depends on
                ' this.
                Assert.Equal(LicStatusEnum.TrialVersion, licenseStatus)
                ' 84 characters: three ones, a zero at index 3, then 80 ones (3 + 1 + 80 = 84).
                ' Index 3 is the flag the tree shows as chkItemsDelete, as the asserts below
                ' confirm.
                Dim perm As String = "111" & "0" & New String("1"c, 80)
                ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('clerk','x','" & perm & "','1','','N/A',0,1)")
                ' deleteShown starts True, so the assert can only pass if the tree really loaded
                ' the 0 from the string.
                Dim deleteShown As Boolean = True, naShown As Boolean = False, built As String = Nothing
                WhenShown(Of DialogUserPermission)(Sub(p)
                                                       deleteShown = p.TreeviewPermissions.Nodes("chkItems").Nodes("chkItemsDelete").Checked
                                                       p.TreeviewPermissions.Nodes("chkItems").Nodes("chkItemsDelete").Checked = True
                                                       ' Save stores this string only past its licence gate; the string is built by a method of its own.
                                                       built = p.GetType().GetMethod("GetPermission", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, Nothing)
                                                       ' In the trial copy Save shows DialogNA instead of
                                                       ' storing the string. Its handler is registered
                                                       ' before the Save click and closes it.
                                                       WhenShown(Of DialogNA)(Sub(n)
                                                                                  naShown = True
                                                                                  n.btnClose.PerformClick()
                                                                              End Sub)
                                                       p.btnSave.PerformClick()
                                                       ' The refused Save leaves the permission dialog
                                                       ' open, so Cancel closes it.
                                                       p.btnCancel.PerformClick()
                                                   End Sub)
                ' Opens the permission dialog for the account, and the handler above runs on it.
                UpdateUserPermission("clerk")
                Assert.False(deleteShown)
                Assert.True(naShown)
                ' The stored string is the one inserted, because the trial copy saved nothing.
                Assert.Equal(perm, Rows("SELECT Permission FROM users"))
                Assert.Equal(84, built.Length)
                Assert.Equal("1", built.Substring(3, 1))
                ' Only index 3 differs between the built string and the stored one: it is now 1
                ' because the node was ticked. All the other positions match.
                Assert.Equal(perm.Substring(4), built.Substring(4))
            End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesSaveCompanyInfoCustomFieldAndSecondaryTax()
        Run(Sub()
                FreshDatabase()
                ' Show is not modal, so the fields are set directly, with no WhenShown handler.
                F.DialogOptions.Show()
                F.DialogOptions.txtBusinessName.Text = "Acme Ltd"
                F.DialogOptions.txtCity.Text = "Springfield"
                F.DialogOptions.txtCustomField1.Text = "Colour"
                F.DialogOptions.chkShowCustomField1.Checked = True
                F.DialogOptions.chkEnableSecTax.Checked = True
                F.DialogOptions.txtSecTaxName.Text = "City Tax"
                F.DialogOptions.txtSecTaxPercentage.Text = "2%"
                F.DialogOptions.OK_Button.PerformClick()
                ' The percentage is kept as the typed text with its "%", and the checkbox is
                ' stored as 1.
                Assert.Equal("Acme Ltd|Springfield|1|City Tax|2%", Rows("SELECT BusinessName, City, EnableSecTax, SecTaxName, SecTaxPercentage FROM settings"))
                ' The custom field's caption and visibility go to the database variables, not to
                ' the settings row.
                Assert.Equal("Colour", GetDBVar("customField1Text"))
                Assert.Equal("1", GetDBVar("customField1Visible"))
            End Sub)
    End Sub

    ''' <summary>Opens Preferences on Pane as a setup guide tile does and runs Act on it, then closes it.</summary>
    Private Sub OnPreferencesPane(ByVal Pane As DialogOptions.AvailableOptions, ByVal Act As Action(Of DialogOptions))
        ' The handler runs the test's actions, then closes Preferences, so the test carries on
        ' after JumpToOption returns.
        WhenShown(Of DialogOptions)(Sub(o)
                                        Act(o)
                                        o.Close()
                                    End Sub)
        F.DialogOptions.JumpToOption(Pane)
    End Sub

    <Fact>
    Public Sub NewTaxRefusesEmptyNameAndTakesADecimalPercent()
        Run(Sub()
                FreshDatabase()
                Dim stayedOpen As Boolean
                WhenShown(Of DialogNewTax)(Sub(d)
                                               ' The first OK comes with an empty name. stayedOpen
                                               ' records whether the dialog refused to close.
                                               d.OK_Button.PerformClick()
                                               stayedOpen = Not d.IsDisposed
                                               d.txtName.Text = "VAT"
                                               d.txtPercentage.Text = "12.5%"
                                               d.OK_Button.PerformClick()
                                               ' Cancel runs only if the second OK left the dialog
                                               ' open, so ShowDialog always returns.
                                               If Not d.IsDisposed Then d.Cancel_Button.PerformClick()
                                           End Sub)
                F.DialogNewTax.ShowDialog() ' as Preferences' btnNewTax does
                Assert.True(stayedOpen)
                ' A decimal percentage is stored as typed, "12.5%".
                Assert.Equal("VAT|12.5%", Rows("SELECT TaxName, Percentage FROM taxes"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PaymentMethodIsAddedThroughTheInputBox()
        Run(Sub()
                FreshDatabase()
                Dim listed As Integer
                OnPreferencesPane(DialogOptions.AvailableOptions.PaymentMethods,
                                  Sub(o)
                                      ' The input box handler is registered before the button that
                                      ' opens it, inside the Preferences handler.
                                      WhenShown(Of DialogInput)(Sub(i)
                                                                    i.Input_Text.Text = "Cash"
                                                                    i.OK_Button.PerformClick()
                                                                End Sub)
                                      o.btnNewPaymentMethod.PerformClick()
                                      ' The list is counted inside the handler, while Preferences
                                      ' is still open.
                                      listed = o.ListPaymentMethods.Items.Count
                                  End Sub)
                Assert.Equal(1, listed)
                Assert.Equal("Cash", Rows("SELECT PaymentMethod FROM paymentmethods"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WarehouseIsSavedWithItsLocations()
        Run(Sub()
                FreshDatabase()
                ' The warehouse name is set first. Then each location comes from the input box,
                ' which btnNew opens.
                WhenShown(Of DialogNewWarehouseOrCategory)(Sub(w)
                                                               w.txtName.Text = "Main Store"
                                                               WhenShown(Of DialogInput)(Sub(i)
                                                                                             i.Input_Text.Text = "Shelf A"
                                                                                             i.OK_Button.PerformClick()
                                                                                         End Sub)
                                                               w.btnNew.PerformClick()
                                                               w.btnSave.PerformClick()
                                                           End Sub)
                ' as Preferences' btnNewWarehouse does
                F.DialogNewWarehouseOrCategory.IsWarehouseCreator = True
                ' IsWarehouseCreator is set before ShowDialog, so the dialog works on warehouses
                ' rather than categories.
                F.DialogNewWarehouseOrCategory.ShowDialog()
                ' Joins each location to its warehouse by WarehouseID, so one row shows that both
                ' the name and the link were saved.
                Assert.Equal("Main Store|Shelf A", Rows("SELECT WarehouseName, Location FROM warehouses, warehouse_locations WHERE warehouses.id = WarehouseID"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CategoryIsAddedWithSubCategoriesAndEditedInPreferences()
        Run(Sub()
                FreshDatabase()
                ' Fills the category dialog the pane opens: a new name, then each sub-category through the input box.
                Dim Fill = Sub(Name As String, SubCategories() As String)
                               ' A Nothing name leaves the name box as the dialog filled it, which
                               ' is the edit case.
                               WhenShown(Of DialogNewWarehouseOrCategory)(Sub(w)
                                                                              If Name IsNot Nothing Then w.txtName.Text = Name
                                                                              ' Each sub-category registers its own input box
                                                                              ' handler before its btnNew click, so each click
                                                                              ' receives the next string in order.
                                                                              For Each s As String In SubCategories
                                                                                  WhenShown(Of DialogInput)(Sub(i)
                                                                                                                i.Input_Text.Text = s
                                                                                                                i.OK_Button.PerformClick()
                                                                                                            End Sub)
                                                                                  w.btnNew.PerformClick()
                                                                              Next
                                                                              w.btnSave.PerformClick()
                                                                          End Sub)
                           End Sub
                Dim listed As String = Nothing
                OnPreferencesPane(DialogOptions.AvailableOptions.ItemCategories,
                                  Sub(o)
                                      Fill("Tools", {"Hand", "Power"})
                                      o.btnNewCategory.PerformClick()
                                      ' Selects the category just added, so Edit opens it with its
                                      ' existing name and appends "Garden".
                                      o.ListCategories.Items(0).Selected = True
                                      Fill(Nothing, {"Garden"})
                                      o.btnEditCategory.PerformClick()
                                      listed = String.Join("|", From r As ListViewItem In o.ListCategories.Items Select r.Text)
                                  End Sub)
                ' Editing must not add a second category to the list.
                Assert.Equal("Tools", listed)
                ' Ordering by the sub-category id puts them in the order they were added, so
                ' "Garden", added by the edit, comes last.
                Assert.Equal("Tools|Hand" & vbLf & "Tools|Power" & vbLf & "Tools|Garden",
                             Rows("SELECT Category, SubCategory FROM categories c, subcategories s WHERE c.id = s.CategoryID ORDER BY s.id"))
            End Sub)
    End Sub

    <Fact>
    Public Sub NewCompanyIsCreatedAndChosenOnTheLoginScreen()
        Run(Sub()
                FreshDatabase()
                dbType = DatabaseProvider.SQL_SERVER
                dbServer = "tests" & Guid.NewGuid().ToString("N")
                dbName = DefaultDatabaseName
                Assert.True(ConnectToDB(True, True), ErrorMessage)

                F.DialogNewCompany.Show()
                ' Create with no name entered must not create a database, as the next line checks.
                F.DialogNewCompany.btnCreate.PerformClick()
                Assert.False(IsDBExisted("Beta"))
                F.DialogNewCompany.txtName.Text = "Beta"
                ' The message that follows the creation is answered with Cancel, queued before the
                ' click.
                AnswerMsg(DialogResult.Cancel)
                F.DialogNewCompany.btnCreate.PerformClick()
                Assert.True(IsDBExisted("Beta"))
                ' The new company's name is added to the companies list file.
                Assert.Contains("Beta", IO.File.ReadAllText(COMPANIES_LIST))
                ' A marker row in the database now in use. The assert at the end proves that
                ' choosing Beta switched away from it.
                ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('Default only')")

                SplashAction = 2
                Dim splash As New SplashScreen
                splash.Show()
                ' Choosing the company in the combo starts the switch, and DoEvents lets the
                ' pending events run before the splash is disposed.
                splash.ComboCompany.SelectedItem = "Beta"
                Application.DoEvents()
                splash.Dispose()
                Assert.Equal("Beta", dbName)
                Assert.DoesNotContain("Default only", Rows("SELECT * FROM paymentmethods"))
            End Sub)
    End Sub

    ''' <summary>Backs up to File with the password "secret" through the wizard, as MenuDBBackup opens it.</summary>
    Private Sub BackUpThroughTheWizard(ByVal File As String)
        ' Each Next moves one step: past the start, past the chosen location, then past the
        ' password, which starts the backup. The message the backup shows is answered before the
        ' last Next.
        WhenShown(Of FrmDatabaseBackup)(Sub(b)
                                            b.btnNext.PerformClick()
                                            b.txtBackupLocation.Text = File
                                            b.btnNext.PerformClick()
                                            b.chkPassword.Checked = True
                                            b.txtNewPassword.Text = "secret"
                                            b.txtConfirmPassword.Text = "secret"
                                            AnswerMsg()
                                            b.btnNext.PerformClick()
                                        End Sub)
        ' Opens the wizard, and the handler above runs on it.
        F.FrmDatabaseBackup.BackupWizard()
    End Sub

    <Fact>
    Public Sub SqlServerBackupThenRestoreGivesBackTheSameRowsPicturesAndAttachments()
        Run(Sub()
                Dim folder As String = FreshDatabase()
                dbType = DatabaseProvider.SQL_SERVER
                dbServer = "tests" & Guid.NewGuid().ToString("N")
                dbName = "Acme"
                Assert.True(ConnectToDB(True, True), ErrorMessage)
                ' The quote and the semicolon are characters that delimit SQL text, so the round
                ' trip must keep them inside their values.
                ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('O''Brien card')")
                ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('Cash; or card')")
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','15%')")
                ' A picture and an attachment: the backup keeps them as files beside it (resources).
                ExecuteSQL("INSERT INTO items(ItemName,SalesPrice,IsActive) VALUES ('Nut','1',1)")
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("ItemPicture", New Byte() {1, 2, 3})
                ExecuteSQL("UPDATE items SET ItemPicture = ?")
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("contents", New Byte() {4, 5})
                ExecuteSQL("INSERT INTO attachments(DocID,DocType,name,contents) VALUES (1,1,'a.txt',?)")
                ' Cleared so the later statements carry no leftover parameter values.
                Command.Parameters.Clear()
                ' Returns the first column of the first row as its bytes joined by commas, e.g.
                ' {1, 2, 3} gives "1,2,3".
                Dim Blob = Function(Sql As String) As String
                               SQLQuery5(Sql, "t")
                               Return String.Join(",", TryCast(DS5.Tables("t").Rows(0)(0), Byte()))
                           End Function
                ' The tables, the user ids and both blobs, joined into one string so a single
                ' comparison covers them all.
                Dim State = Function() Rows("SELECT * FROM paymentmethods") & Rows("SELECT * FROM taxes") & Rows("SELECT id, Username FROM users") &
                                       "|" & Blob("SELECT ItemPicture FROM items") & "|" & Blob("SELECT contents FROM attachments")
                Dim before As String = State()
                ' The blobs are checked to be present before the backup, so the equality after the
                ' restore cannot hold with both sides empty.
                Assert.EndsWith("|1,2,3|4,5", before)
                Dim file As String = Path.Combine(folder, "a.backup")
                BackUpThroughTheWizard(file)
                ' The backup file records the MD5 of its password, not the password itself.
                Assert.Equal(MD5("secret"), GetBackupPassword(file))

                ' The restore must undo both a deletion and an insertion to give back the state
                ' seen before the backup.
                ExecuteSQL("DELETE FROM paymentmethods")
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('GST','5%')")
                WhenShown(Of FrmDatabaseBackup)(Sub(r)
                                                    r.btnNext.PerformClick()
                                                    r.txtRestoreFile.Text = file
                                                    r.btnNext.PerformClick()
                                                    r.txtPassword.Text = "secret"
                                                    AnswerMsg()
                                                    Try
                                                        r.btnNext.PerformClick()
                                                    Catch ex As NotSupportedException ' Application.Restart, which the test host (no entry assembly) refuses
                                                    End Try
                                                End Sub)
                F.FrmDatabaseBackup.RestoreWizard() ' as MenuDBRestore does
                ' The success message is shown before the restart attempt that the catch above
                ' swallows.
                Assert.Equal("Database restored successfully. The application will now restart.", LastMsg)
                Assert.Equal(before, State())

                ' A statement of the file that fails (a column the table lacks) fails the restore; the wizard goes back to choosing the file.
                IO.File.AppendAllText(file, "INSERT INTO taxes(NoSuchColumn) VALUES (1);")
                Dim fileStepAgain As Boolean
                WhenShown(Of FrmDatabaseBackup)(Sub(r)
                                                    r.btnNext.PerformClick()
                                                    r.txtRestoreFile.Text = file
                                                    r.btnNext.PerformClick()
                                                    r.txtPassword.Text = "secret"
                                                    AnswerMsg()
                                                    Try
                                                        r.btnNext.PerformClick()
                                                    Catch ex As NotSupportedException
                                                    End Try
                                                    ' And evaluates both sides: Next must be enabled,
                                                    ' and the file step must be showing again.
                                                    fileStepAgain = r.btnNext.Enabled And r.PanelRestore_SelectFile.Visible
                                                    ' The failed restore leaves the wizard open, so the
                                                    ' handler closes it.
                                                    r.Close()
                                                End Sub)
                F.FrmDatabaseBackup.RestoreWizard()
                Assert.Equal("Unable to restore database.", LastMsg)
                Assert.True(fileStepAgain)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenAccessCompanyIsDeletedButNotTheDefaultOne()
        Run(Sub()
                Dim folder As String = FreshDatabase()
                ' A random suffix keeps this file apart from others in the program's Data folder,
                ' which is shared between runs rather than made fresh.
                Dim name As String = "Gone" & Guid.NewGuid().ToString("N").Substring(0, 8)
                Dim file As String = Path.Combine(Application.StartupPath, "Data", name & ".mdb")
                ' A copy of the empty template database becomes the company's file.
                IO.File.Copy(Path.Combine(folder, "db_null"), file) ' as New Company makes it
                IO.File.WriteAllText(COMPANIES_LIST_ACCESS, "Other" & vbCrLf & name & vbCrLf)
                dbPath = Application.StartupPath & "\Data\" & name & ".mdb" ' as Open Company sets it
                Assert.True(ConnectToDB(True, True), ErrorMessage)
                LoginIsAdmin = True

                F.DialogOpenCompany.Show()
                Assert.Equal(2, F.DialogOpenCompany.ListCompany.SelectedIndex) ' the open company, after Default and Other
                F.DialogOpenCompany.ListCompany.SelectedIndex = 0
                ' The default company cannot be deleted, so the button is disabled while it is
                ' selected.
                Assert.False(F.DialogOpenCompany.btnDelete.Enabled)
                F.DialogOpenCompany.ListCompany.SelectedIndex = 2
                AnswerMsg()
                F.DialogOpenCompany.btnDelete.PerformClick()
                ' Deleting the open company removes its file, removes its line from the list, and
                ' points dbPath back at the default database.
                Assert.False(IO.File.Exists(file))
                Assert.Equal("Other" & vbCrLf, IO.File.ReadAllText(COMPANIES_LIST_ACCESS))
                Assert.Equal(Application.StartupPath & "\Data\db.mdb", dbPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenSqlServerCompanyIsDeletedWithItsDatabase()
        Run(Sub()
                FreshDatabase()
                dbType = DatabaseProvider.SQL_SERVER
                dbServer = "tests" & Guid.NewGuid().ToString("N")
                dbName = "Gone"
                Assert.True(ConnectToDB(True, True), ErrorMessage)
                Dim file As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "QualeTix", "sqlserver", dbServer, "Gone.db")
                Assert.True(IO.File.Exists(file))
                IO.File.WriteAllText(COMPANIES_LIST, "Other" & vbCrLf & "Gone" & vbCrLf)
                LoginIsAdmin = True

                F.DialogOpenCompany.Show()
                Assert.Equal(2, F.DialogOpenCompany.ListCompany.SelectedIndex)
                AnswerMsg()
                F.DialogOpenCompany.btnDelete.PerformClick()
                Assert.False(IO.File.Exists(file))
                Assert.Equal("Other" & vbCrLf, IO.File.ReadAllText(COMPANIES_LIST))
                Assert.Equal(DefaultDatabaseName, dbName)
            End Sub)
    End Sub

    <Fact>
    Public Sub AccessBackupThenRestoreGivesBackTheSameRows()
        Run(Sub()
                ' The Access backup uses its own file, inside the fresh test folder.
                Dim file As String = Path.Combine(FreshDatabase(), "a.accbackup"), restored As String = Nothing
                ExecuteSQL("INSERT INTO paymentmethods(PaymentMethod) VALUES ('O''Brien card')")
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','15%')")
                Dim before As String = Rows("SELECT * FROM paymentmethods") & Rows("SELECT * FROM taxes") & Rows("SELECT id, Username FROM users")
                BackUpThroughTheWizard(file)
                Assert.Equal(MD5("secret"), GetBackupPassword(file))

                ExecuteSQL("DELETE FROM paymentmethods")
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('GST','5%')")
                ' changed captures the taxes after the edits, so the failed restore below can be
                ' shown to have left them untouched.
                Dim changed As String = Rows("SELECT * FROM taxes"), retry As Boolean
                ' A backup file gone before the copy: the database in use stays, and so do Next and Back.
                WhenShown(Of FrmDatabaseBackup)(Sub(r)
                                                    r.btnNext.PerformClick()
                                                    r.txtRestoreFile.Text = file
                                                    r.btnNext.PerformClick()
                                                    r.txtPassword.Text = "secret"
                                                    ' The file name is changed to a missing file after
                                                    ' the password step, so the restore fails when it
                                                    ' tries to copy the file.
                                                    r.txtRestoreFile.Text = file & ".gone"
                                                    AnswerMsg()
                                                    r.btnNext.PerformClick()
                                                    ' Both Next and Back must be usable, so the user can
                                                    ' try again.
                                                    retry = r.btnNext.Enabled And r.btnBack.Enabled
                                                    ' Dispose closes the wizard, which the failure
                                                    ' leaves open.
                                                    r.Dispose()
                                                End Sub)
                F.FrmDatabaseBackup.RestoreWizard()
                ' StartsWith, because text may follow the first sentence.
                Assert.StartsWith("Unable to restore database.", LastMsg)
                Assert.True(retry)
                ' The taxes are unchanged, so the database in use was not replaced.
                Assert.Equal(changed, Rows("SELECT * FROM taxes"))
                WhenShown(Of FrmDatabaseBackup)(Sub(r)
                                                    r.btnNext.PerformClick()
                                                    r.txtRestoreFile.Text = file
                                                    r.btnNext.PerformClick()
                                                    r.txtPassword.Text = "secret"
                                                    ' Then Application.Restart, which the test host refuses (it has no entry
                                                    ' assembly) and the program reports as a failed restore: answered too.
                                                    WhenShown(Of DialogMsg)(Sub(m)
                                                                                ' The success text is recorded. The answer for the
                                                                                ' next message, the failure report after the refused
                                                                                ' restart, is queued before OK closes this one.
                                                                                restored = m.LblMsg.Text
                                                                                AnswerMsg()
                                                                                m.OK_Button.PerformClick()
                                                                            End Sub)
                                                    r.btnNext.PerformClick()
                                                End Sub)
                F.FrmDatabaseBackup.RestoreWizard() ' as MenuDBRestore does
                Assert.Equal("Database restored successfully. The application will now restart.", restored)
                ' The restored file is only read after reconnecting, as a restarted program would.
                Assert.True(ConnectToDB(True, True), ErrorMessage) ' as the restarted program does
                Assert.Equal(before, Rows("SELECT * FROM paymentmethods") & Rows("SELECT * FROM taxes") & Rows("SELECT id, Username FROM users"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LogTabListsEventsAndIsCleared()
        Run(Sub()
                FreshDatabase()
                ' A log event is added before the main window is built, so UpdateLog finds it.
                AddLogEvent("The vendor (Acme) was added.", LogIcon.Information)
                Dim main As New MainForm
                main.UpdateLog() ' as the main window's Load does
                Assert.Equal("The vendor (Acme) was added.", main.ListLogEvents.Items(0).Text)
                ' Clearing goes through a message shown with DialogMsg; the handler queues the
                ' answer and presses OK.
                WhenShown(Of DialogMsg)(Sub(m)
                                            AnswerMsg()
                                            m.OK_Button.PerformClick()
                                        End Sub)
                ' Runs the menu's Click handler on this window directly.
                ClickTool(main, "MenuClearLogEvents_Click")
                Assert.Equal("Log events has been cleared successfully.", LastMsg)
                Assert.Equal(0, main.ListLogEvents.Items.Count)
                ' Clearing empties the log table as well as the list.
                Assert.Equal("", Rows("SELECT * FROM log"))
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub ButtonRemovedFromTheToolbarStaysRemovedUntilTheLayoutIsReset()
        Run(Sub()
                FreshDatabase()
                Dim layout As String = Path.Combine(Application.StartupPath, "Data", "layout.xml")
                ' The customize dialog is matched as a plain Form. Its first CheckedListBox holds
                ' the button names, and its AcceptButton confirms the choice.
                WhenShown(Of Form)(Sub(c)
                                       Dim list As CheckedListBox = c.Controls.OfType(Of CheckedListBox)().First()
                                       list.SetItemChecked(list.Items.IndexOf("Reports"), False)
                                       c.AcceptButton.PerformClick()
                                   End Sub)
                ' "Add or Remove Buttons" at the end of the toolbar, as the user picks it.
                Dim strip As ToolStrip = F.MainForm.ToolBar.Controls.OfType(Of ToolStrip)().First()
                ' Finds the first drop-down item whose Tag is CustomizeItem1 and clicks it, which
                ' opens the dialog handled above.
                strip.Items.OfType(Of ToolStripDropDownButton)().Select(Function(b) b.DropDownItems(0)).First(Function(i) i.Tag Is F.MainForm.CustomizeItem1).PerformClick()
                ' Confirming writes the layout file that the next start reads.
                Assert.True(IO.File.Exists(layout))
                IsLoaded = False ' as at the next start, before the main window is shown
                Using again As New MainForm ' as the next start builds it
                    ' A window built after the change starts with the removed button hidden.
                    Assert.False(again.ToolReports.Visible)
                End Using

                AnswerMsg()
                ' The reset asks first, so the answer is queued above; then it deletes the layout
                ' file.
                ClickTool(F.MainForm, "btnResetLayout_Click")
                Assert.False(IO.File.Exists(layout))
                Using again As New MainForm
                    ' With the layout file gone, a new window shows the button again.
                    Assert.True(again.ToolReports.Visible)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LogoutFromTheMenuShowsTheLoginPanel()
        Run(Sub()
                FreshDatabase()
                ' A logged-in user id, with the main window shown, leaves the Logout menu enabled.
                LoginUserID = 1
                F.MainForm.Show()
                Assert.True(F.MainForm.MenuLogout.Enabled)
                ' The logout confirmation is answered Yes in advance.
                AnswerMessageBox(DialogResult.Yes)
                ClickTool(F.MainForm, "MenuLogout_Click")
                Assert.False(F.MainForm.Visible)
                Assert.True(F.SplashScreen.PanelLogin.Visible)
                ' Logging out clears the user id and shows the login panel of the splash screen.
                Assert.Equal(0, LoginUserID)
            End Sub)
    End Sub

    <Fact>
    Public Sub LogEventOpensOnDoubleClickWithItsUserAndThePermissionLink()
        Run(Sub()
                FreshDatabase()
                ' Permission "02" is the value the program stores for an account that is not full
                ' access.
                ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('clerk','x','02','1','','N/A',0,1)")
                ' The fresh users table is empty, so Rows returns the one id just inserted, which
                ' becomes the event's UserID.
                ExecuteSQL("INSERT INTO log(IconIndex,DT,UserID,Event,DateValue) VALUES (0,'1/2/2024 10:00:00'," & Rows("SELECT id FROM users") & ",'Invoice #7 Created',0)")
                LoginIsAdmin = True
                Dim main As New MainForm
                main.UpdateLog()
                ' Reading Handle creates the list view's window before its first item is selected.
                Dim h As IntPtr = main.ListLogEvents.Handle
                main.ListLogEvents.Items(0).Selected = True
                Dim shown As String = Nothing, link As Boolean
                WhenShown(Of DialogViewLogEvent)(Sub(v)
                                                     shown = v.txtEvent.Text & "|" & v.LblUsername.Text & "|" & v.LblTime.Text
                                                     ' An admin sees the link to change the permission,
                                                     ' both visible and enabled.
                                                     link = v.LinkChangePermission.Visible AndAlso v.LinkChangePermission.Enabled
                                                     v.btnClose.PerformClick()
                                                 End Sub)
                ClickTool(main, "ListLogEvents_DoubleClick")
                ' The window is disposed before the asserts, so a failing assert leaves no open
                ' window behind.
                main.Dispose()
                Assert.Equal("Invoice #7 Created|clerk|1/2/2024 10:00:00", shown)
                Assert.True(link)
            End Sub)
    End Sub

    <Fact>
    Public Sub WarehouseIsRenamedGivenALocationAndDeletedInPreferences()
        Run(Sub()
                FreshDatabase()
                ' The first row of the fresh table gets id 1, which the location refers to.
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('Main')")
                ExecuteSQL("INSERT INTO warehouse_locations(WarehouseID,Location) VALUES (1,'Shelf A')")
                Dim edited As String = Nothing, listed As Integer = -1
                OnPreferencesPane(DialogOptions.AvailableOptions.ItemWarehouses,
                                  Sub(o)
                                      ' Selecting the row first lets Edit open that warehouse. The
                                      ' handler renames it and adds a second location.
                                      o.ListWarehouses.Items(0).Selected = True
                                      WhenShown(Of DialogNewWarehouseOrCategory)(Sub(w)
                                                                                     w.txtName.Text = "Depot"
                                                                                     WhenShown(Of DialogInput)(Sub(i)
                                                                                                                   i.Input_Text.Text = "Shelf B"
                                                                                                                   i.OK_Button.PerformClick()
                                                                                                               End Sub)
                                                                                     w.btnNew.PerformClick()
                                                                                     w.btnSave.PerformClick()
                                                                                 End Sub)
                                      o.btnEditWarehouse.PerformClick()
                                      ' Ordered by location, so the kept "Shelf A" comes before
                                      ' the added "Shelf B", both under the new name.
                                      edited = Rows("SELECT WarehouseName, Location FROM warehouses, warehouse_locations WHERE warehouses.id = WarehouseID ORDER BY Location")
                                      o.ListWarehouses.Items(0).Selected = True
                                      AnswerMsg()
                                      o.btnDeleteWarehouse.PerformClick()
                                      listed = o.ListWarehouses.Items.Count
                                  End Sub)
                Assert.Equal("Depot|Shelf A" & vbLf & "Depot|Shelf B", edited)
                Assert.Equal(0, listed)
                ' Deleting the warehouse removes its locations as well, so both counts are 0.
                Assert.Equal("0|0", Rows("SELECT (SELECT COUNT(*) FROM warehouses), (SELECT COUNT(*) FROM warehouse_locations)"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TaxIsEditedAndDeletedInPreferences()
        Run(Sub()
                FreshDatabase()
                ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('VAT','15%')")
                Dim edited As String = Nothing, listed As Integer = -1
                OnPreferencesPane(DialogOptions.AvailableOptions.Taxes,
                                  Sub(o)
                                      o.ListTaxes.Items(0).Selected = True
                                      WhenShown(Of DialogNewTax)(Sub(t)
                                                                     t.txtName.Text = "GST"
                                                                     ' Entered without a percent sign; the list shows
                                                                     ' "7%", as the assert below expects.
                                                                     t.txtPercentage.Text = "7"
                                                                     t.OK_Button.PerformClick()
                                                                 End Sub)
                                      o.btnEditTax.PerformClick()
                                      edited = o.ListTaxes.Items(0).Text & "|" & o.ListTaxes.Items(0).SubItems(1).Text
                                      o.ListTaxes.Items(0).Selected = True
                                      AnswerMsg()
                                      o.btnDeleteTax.PerformClick()
                                      listed = o.ListTaxes.Items.Count
                                  End Sub)
                Assert.Equal("GST|7%", edited)
                Assert.Equal(0, listed)
                ' The deletion removes the row from the table, not only from the list.
                Assert.Equal("0", Rows("SELECT COUNT(*) FROM taxes"))
            End Sub)
    End Sub
End Class
