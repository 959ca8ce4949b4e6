Imports System.IO

''' <summary>
''' Buy Now, Purchase a license and Technical Support, the company chosen on the login panel,
''' repairing the database connection at start, About, Open Company, Preferences → Database,
''' Contact Us, the offer check and Live Update.
''' </summary>
Public Class StartTests

    ''' <summary>A new empty company as New Company makes it: a copy of db_null in Data beside the program, listed.</summary>
    Private Function NewCompany(ByVal Folder As String) As String
        Dim name As String = "Co" & Guid.NewGuid().ToString("N").Substring(0, 8)
        File.Copy(Path.Combine(Folder, "db_null"), Path.Combine(Application.StartupPath, "Data", name & ".mdb"))
        File.WriteAllText(COMPANIES_LIST_ACCESS, name & vbCrLf)
        Return name
    End Function

    <Fact>
    Public Sub BuyNowPurchaseAndTechnicalSupportOpenTheirAddress()
        Run(Sub()
                Dim opened As String = Path.Combine(FreshDatabase(), "opened.txt")
                ' xdg-open hands the address to the browser that BROWSER names: here a script that writes it down.
                File.WriteAllText(opened & ".sh", "echo ""$1"" >> " & opened & vbLf)
                Environment.SetEnvironmentVariable("BROWSER", "/bin/sh " & opened & ".sh")
                ClickTool(F.MainForm, "MenuToolBuyNow_Click")
                Dim wizard As New FrmActivate
                wizard.Show()
                wizard.btnBuyNow_1.PerformClick()
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(wizard.LinkTechnicalSupport_1, {New LinkLabelLinkClickedEventArgs(Nothing)})
                wizard.Dispose()
                WaitFor(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 3)

                Dim order As String = "http://www.shop.example/inventory/order.php?app_version=2.2&upgrade_standard=False"
                Assert.Equal({"http://www.shop.example/contact.php", order, order}, File.ReadAllLines(opened).OrderBy(Function(l) l))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheTrialEdition()
        Run(Sub()
                FreshDatabase()
                Dim licence As String = Nothing, about As Boolean, edition As Boolean = True
                WhenShown(Of SplashScreen)(Sub(s)
                                               licence = s.LblLicense.Text
                                               about = s.PanelAbout.Visible
                                               edition = s.LblStatus.Visible
                                               s.btnClose.PerformClick()
                                           End Sub)
                ClickTool(F.MainForm, "MenuAbout_Click")
                Assert.True(about)
                Assert.Equal(strTV, licence)
                Assert.False(edition)
            End Sub)
    End Sub

    <Fact>
    Public Sub ContactUsSendsEachMessageToTheServiceAndRefusesAnEmptyEmail()
        Run(Sub()
                ' The web services stand-in keeps the messages in the run's folder.
                Dim messages As String = Path.Combine(Path.GetDirectoryName(FreshDatabase()), "contact-messages.txt")
                Dim id As String = Guid.NewGuid().ToString("N"), stayedOpen As Boolean
                Dim Send = Sub(Email As String, Text As String)
                               WhenShown(Of DialogContactUs)(Sub(d)
                                                                 d.txtName.Text = "Ann"
                                                                 d.txtEmail.Text = Email
                                                                 d.txtMessage.Text = Text & " " & id
                                                                 AnswerMessageBox(DialogResult.OK)
                                                                 d.btnSend.PerformClick()
                                                                 stayedOpen = Not d.IsDisposed
                                                                 If stayedOpen Then d.btnCancel.PerformClick()
                                                             End Sub)
                               ClickTool(F.MainForm, "MenuContactUs_Click")
                           End Sub
                Send("", "Refused")
                Assert.True(stayedOpen)
                ' Several messages in one session: each one reaches the service.
                For Each text As String In {"First", "Second", "Third"}
                    Send("ann@example.com", text)
                    Assert.False(stayedOpen)
                Next
                Assert.Equal({"First " & id, "Second " & id, "Third " & id}, File.ReadAllLines(messages).Where(Function(l) l.EndsWith(id)))
                Assert.Contains("Name: Ann" & vbLf & "Email: ann@example.com" & vbLf & "First " & id, File.ReadAllText(messages))
                ' Signs that form data itself uses arrive as they were typed.
                Send("ann@example.com", "Nuts & bolts = 2+2")
                Assert.Contains(vbLf & "Nuts & bolts = 2+2 " & id & vbLf, File.ReadAllText(messages))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialMainWindowAsksTheServiceForAnOfferAndShowsIt()
        Run(Sub()
                ' With a page in the stand-in's folder, its offer check answers "available".
                Dim offer As String = Path.Combine(Path.GetDirectoryName(FreshDatabase()), "offer.html")
                File.WriteAllText(offer, "<html>Half price</html>")
                Try
                    Dim shown As Boolean
                    WhenShown(Of DialogOffer)(Sub(d)
                                                  shown = True
                                                  d.Close()
                                              End Sub)
                    Dim main As New MainForm
                    main.Show()
                    WaitFor(Function() shown)
                    Assert.True(shown)
                    main.Dispose()
                Finally
                    File.Delete(offer)
                End Try
            End Sub)
    End Sub

    ''' <summary>The child process of this test host whose command line names File, or Nothing.</summary>
    Private Function ChildProcess(ByVal File As String) As Process
        For Each dir As String In Directory.GetDirectories("/proc")
            Try
                Dim stat As String = IO.File.ReadAllText(dir & "/stat")
                If stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1) = CStr(Process.GetCurrentProcess().Id) AndAlso
                   IO.File.ReadAllText(dir & "/cmdline").Contains(File) Then Return Process.GetProcessById(CInt(Path.GetFileName(dir)))
            Catch ex As Exception ' not a process, or one that ended meanwhile
            End Try
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub LiveUpdateStartsUpdateExe()
        Run(Sub()
                FreshDatabase()
                ' Beside the program, as the install puts it.
                Dim exe As String = Path.Combine(Application.StartupPath, "update.exe")
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update.exe"), exe, True)
                LastMsg = Nothing
                AnswerMsg()
                ClickTool(F.MainForm, "btnLiveUpdate_Click")
                Dim updater As Process = Nothing
                WaitFor(Function()
                            updater = ChildProcess("update.exe")
                            Return updater IsNot Nothing
                        End Function)
                Assert.Null(LastMsg)
                Assert.NotNull(updater)
                updater.Kill()
                File.Delete(exe)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenCompanyReloadsTheMainWindowOnTheChosenCompany()
        Run(Sub()
                Dim company As String = NewCompany(FreshDatabase())
                ExecuteSQL("INSERT INTO customers(FirstName,LastName) VALUES ('Ann','Acme')")
                F.MainForm.loadData()
                Assert.Equal(1, F.MainForm.GridCustomers.Rows.Count)
                WhenShown(Of DialogOpenCompany)(Sub(d)
                                                    d.ListCompany.SelectedIndex = 1
                                                    d.btnOpen.PerformClick()
                                                End Sub)
                SplashAction = 0 ' as the start left it
                LoginUsername = ""
                ClickTool(F.MainForm, "MenuOpenCompany_Click")
                ' The new company has no users: its administrator session opens.
                WaitFor(Function() LoginUsername <> "")
                Assert.True(F.MainForm.Visible)
                Assert.Equal(0, F.MainForm.GridCustomers.Rows.Count)
                Assert.Equal(Application.StartupPath & "\Data\" & company & ".mdb", dbPath)
                File.Delete(dbPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompanyChosenOnTheLoginPanelFillsTheMainWindow()
        Run(Sub()
                Dim company As String = NewCompany(FreshDatabase())
                ExecuteSQL("INSERT INTO customers(FirstName,LastName) VALUES ('Ann','Acme')")
                F.MainForm.loadData() ' as the start does before the login panel
                SplashAction = 2
                Dim splash As New SplashScreen
                splash.Show()
                splash.ComboCompany.SelectedItem = company
                Application.DoEvents()
                ' The new company has no users: its administrator session opens on its own data.
                Assert.True(F.MainForm.Visible)
                Assert.Equal(0, F.MainForm.GridCustomers.Rows.Count)
                File.Delete(dbPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompanyChosenAgainOnTheLoginPanelReconnectsAndAMissingOneOnlyHoldsTheLoginBack()
        Run(Sub()
                Dim folder As String = FreshDatabase()
                ' Two companies with a user, so that the login panel stays, and one whose file is missing.
                ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('clerk','x','01','1','','N/A',0,1)")
                CNN.Close()
                Dim names() As String = {NewCompany(folder), NewCompany(folder)}
                For Each name As String In names
                    File.Copy(dbPath, Path.Combine(Application.StartupPath, "Data", name & ".mdb"), True)
                Next
                File.WriteAllText(COMPANIES_LIST_ACCESS, names(0) & vbCrLf & names(1) & vbCrLf & "Gone" & vbCrLf)
                Dim firstPath As String = Application.StartupPath & "\Data\" & names(0) & ".mdb"
                dbPath = firstPath
                Assert.True(ConnectToDB(True, True), ErrorMessage)
                F.MainForm.loadData()
                SplashAction = 2
                Dim splash As New SplashScreen
                splash.Show()
                AnswerMsg()
                splash.ComboCompany.SelectedIndex = 3
                Assert.Equal(strUnableToLoadCompany, LastMsg)
                Assert.False(splash.btnLogin.Enabled)
                splash.ComboCompany.SelectedIndex = 2
                Assert.True(splash.btnLogin.Enabled)
                ' The company open at the start, chosen again, is opened again.
                splash.ComboCompany.SelectedIndex = 1
                Assert.Equal(firstPath, dbPath)
                splash.Dispose()
                CNN.Close()
                For Each name As String In names
                    File.Delete(Path.Combine(Application.StartupPath, "Data", name & ".mdb"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ErrorThatNoWindowHandlesIsShown()
        Run(Sub()
                FreshDatabase()
                SplashAction = 2
                Dim splash As New SplashScreen
                splash.Show() ' its Load runs the start's ApplicationLoad once
                splash.Dispose()
                LastMsg = Nothing
                AnswerMsg()
                Application.OnThreadException(New IOException("The disk is full."))
                Assert.Equal("The disk is full.", LastMsg)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesDatabaseSwitchesToSqlServerAndBack()
        Run(Sub()
                FreshDatabase()
                Dim shownType As Integer
                Dim Choose = Sub(Kind As Integer)
                                 WhenShown(Of DialogOptions)(Sub(o)
                                                                 ClickTool(o, "btnDB_Click")
                                                                 shownType = o.ComboDBType.SelectedIndex
                                                                 o.ComboDBType.SelectedIndex = Kind
                                                                 o.txtServer.Text = "db.example"
                                                                 AnswerMsg()
                                                                 o.OK_Button.PerformClick()
                                                             End Sub)
                                 ClickTool(F.MainForm, "MenuPreferences_Click")
                             End Sub
                Dim Stored = Function(Name As String) Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegistryLocation & DatabaseKey).GetValue(Name)
                Choose(DatabaseProvider.SQL_SERVER)
                Assert.Equal(DatabaseProvider.MS_ACCESS, shownType)
                Assert.Equal("1|db.example", Stored("dbType") & "|" & Stored("dbServer"))
                Assert.Equal("Configuration has been successfully saved. Please restart the application to take effect.", LastMsg)
                Assert.Equal(DatabaseProvider.MS_ACCESS, DBProvider()) ' the open session runs on until the restart

                Choose(DatabaseProvider.MS_ACCESS)
                Assert.Equal(DatabaseProvider.SQL_SERVER, shownType) ' the saved choice
                Assert.Equal("0", Stored("dbType"))
                CDBType = -1 ' a new session has no pending choice
            End Sub)
    End Sub

    Private SplashOnTop As Boolean = True

    ''' <summary>
    ''' Runs the start's loading sequence with the stored database file gone, and answers the choice
    ''' list after "Unable to connect" with Choice. Returns whether the program called
    ''' Application.Exit: a window kept open here refuses it, so that the test host goes on.
    ''' </summary>
    Private Function RepairAtStart(ByVal Choice As Integer) As Boolean
        dbPath = Path.Combine(Path.GetDirectoryName(dbPath), "gone.mdb")
        SaveDBSettings()
        Dim exitCalled As Boolean
        Dim watcher As New Form With {.ShowInTaskbar = False}
        AddHandler watcher.FormClosing, Sub(s, e)
                                             If e.CloseReason = CloseReason.ApplicationExitCall Then exitCalled = True : e.Cancel = True
                                         End Sub
        watcher.Show()
        Dim splash As SplashScreen = F.SplashScreen
        WhenShown(Of DialogMsg)(Sub(m)
                                    SplashOnTop = splash.TopMost
                                    m.ListAction.SelectedIndex = Choice
                                    m.OK_Button.PerformClick()
                                End Sub)
        SplashAction = 0
        LoginUsername = ""
        splash.Show()
        WaitFor(Function() splash.IsDisposed)
        Return exitCalled
    End Function

    <Fact>
    Public Sub RepairAtStartSettingsSaveGoesOnWithTheNewFile()
        Run(Sub()
                Dim good As String = Path.Combine(FreshDatabase(), "db.mdb")
                WhenShown(Of DialogOptions)(Sub(o)
                                                o.txtDatabasePath.Text = good
                                                o.OK_Button.PerformClick()
                                            End Sub)
                Assert.False(RepairAtStart(0))
                Assert.False(SplashOnTop)
                Assert.Equal("Administrator", LoginUsername)
                Assert.Equal(good, dbPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub RepairAtStartSwitchesToSqlServerAndGoesOn()
        Run(Sub()
                FreshDatabase()
                dbServer = "tests" & Guid.NewGuid().ToString("N")
                dbName = DefaultDatabaseName
                Assert.False(RepairAtStart(1))
                Assert.Equal(DatabaseProvider.SQL_SERVER, dbType)
                Assert.Equal("Administrator", LoginUsername)
            End Sub)
    End Sub

    <Fact>
    Public Sub RepairAtStartExitEndsTheProgram()
        Run(Sub()
                FreshDatabase()
                F.MainForm = Nothing
                Assert.True(RepairAtStart(2))
                ' And no main window is built on the way out: in the running program the application's
                ' context still names the disposed splash, so under Mono building one throws, and the
                ' exit after it was never reached.
                Assert.Null(F.m_MainForm)
            End Sub)
    End Sub
End Class
