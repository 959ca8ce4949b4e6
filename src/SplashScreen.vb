Imports System.IO

''' <summary>
''' Acts in one of three modes, chosen by the shared SplashAction value before the form loads. Mode
''' 0 runs the timed startup sequence, 1 shows the licence panel and 2 shows the login panel
''' straight away. The designer hides the login and about panels, so each mode makes visible only
''' what it needs.
''' </summary>
Public NotInheritable Class SplashScreen
    'Declaration needed to create a drop shadow on the screen
    Const CS_DROPSHADOW = &H20000
    ''' <summary>
    ''' The class style is read when the window handle is created, so the shadow bit is ORed in here
    ''' rather than set later.
    ''' </summary>
    Protected Overloads Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Name of the company whose database is open. LoadCompanies sets it when a listed name matches
    ''' the current database, and the combo handler compares against it so that re-selecting the
    ''' open company does not reconnect.
    ''' </summary>
    Private CurrentCompany As String = "default"

    'make the splash screen 'non topmost' after user activate it
    Private Sub SplashScreen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The designer sets TopMost so the splash stays above other windows while loading.
        ' Clearing it on activation lets message boxes and MainForm come to the front.
        Me.TopMost = False
    End Sub

    Private Sub SplashScreen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles Me.Shown
        ' Focus only takes effect once the form is visible, which is why this is done in Shown
        ' rather than Load.
        If SplashAction = 2 Then
            Me.txtUsername.Focus()
        End If
    End Sub
    'close the splash screen when user click on it.
    Private Sub SplashScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Click
        ' Only the licence view closes on a click, so a stray click during loading or login cannot
        ' dispose the form in the middle of its sequence.
        If SplashAction = 1 Then
            Me.Dispose()
        End If
    End Sub
    Private Sub SplashScreen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resetting the mode to 0 means the next time the splash opens it runs the loading
        ' sequence, unless the caller sets another mode first.
        SplashAction = 0
        Me.Dispose()
    End Sub
    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IsAppLoaded is set before the call, so ApplicationLoad runs once per process even though
        ' the splash can be loaded again.
        If Not IsAppLoaded Then
            IsAppLoaded = True
            ApplicationLoad()
        End If

        Select Case SplashAction
            Case 0
                LoadApp()
            Case 1
                'View license info
                TimerLoading.Enabled = False
                LblWarning.Visible = False
                progressLoading.Visible = False
                PanelLogin.Visible = False
                LblStatus.Visible = False
                PanelAbout.Visible = True
                If IsRegistered Then
                    LblLicense.Text = LicUsername
                    ' The re-authorization row appears only when the date string is non-empty.
                    If Len(ReauthorizationDate) > 0 Then
                        LblReauthOn.Text = ReauthorizationDate
                        LblStrReauthOn.Visible = True
                        LblReauthOn.Visible = True
                    Else
                        LblStrReauthOn.Visible = False
                        LblReauthOn.Visible = False
                    End If
                    ' In this mode the header status label shows the edition; it was hidden above
                    ' and is shown again only for registered copies.
                    If licenseStatus = LicStatusEnum.PremiumEdition Then
                        LblStatus.Text = "Premium Edition"
                    Else
                        LblStatus.Text = "Standard Edition"
                    End If
                    LblStatus.Visible = True
                Else
                    LblLicense.Text = strTV
                    LblStrReauthOn.Visible = False
                    LblReauthOn.Visible = False
                End If
                Me.AcceptButton = btnClose
            Case 2
                LoadCompanies()
                ' Clears the previous session so a re-login starts with no identity and no rights;
                ' LoginUserPerm is left with one empty slot rather than emptied.
                LoginUserID = 0
                LoginUsername = ""
                ReDim LoginUserPerm(0)
                LoginIsAdmin = False

                TimerLoading.Enabled = False
                progressLoading.Visible = False
                LblStatus.Text = "Login"
                LblStatus.ForeColor = Color.Gainsboro

                LblWarning.Visible = False
                PanelLogin.Visible = True

                Me.AcceptButton = btnLogin
        End Select
       
    End Sub

    ''' <summary>
    ''' Unlike LoadApp, this does not reset LoadingCount, so the ticks carry on from the count where
    ''' the timer stopped.
    ''' </summary>
    Sub Reload()
        IsLoaded = False
        TimerLoading.Start()

        Me.Show()
    End Sub
    Friend Sub LoadApp()
        'loading app
        LoadingCount = 0
        PanelAbout.Visible = False
        PanelLogin.Visible = False
        TimerLoading.Start()
    End Sub


    ''' <summary>
    ''' Step counter for the startup sequence, also used as the progress bar value; the bar's
    ''' Maximum of 10 matches the final step.
    ''' </summary>
    Dim LoadingCount As Integer
    ''' <summary>
    ''' Each tick advances one step: step 2 loads settings, 5 stops the timer and connects, 8 loads
    ''' MainForm data and 10 ends. At step 5, ConnectToDatabase restarts the timer only on success.
    ''' On failure the count stays at 5 until one of DBConnectionError's choices connects.
    ''' </summary>
    Private Sub TimerLoading_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLoading.Tick
        LoadingCount = LoadingCount + 1
        progressLoading.Value = LoadingCount
        If LoadingCount = 2 Then
            LblStatus.Text = "Loading settings..."
            LoadSettings()
        End If
        If LoadingCount = 5 Then
            TimerLoading.Stop()
            'connect to db
            ConnectToDatabase()
        End If
        If LoadingCount = 8 Then
            LblStatus.Text = "Loading data..."
            ' The timer is stopped around loadData so that no ticks fire while the call runs.
            TimerLoading.Stop()
            MainForm.loadData()
            TimerLoading.Start()
        End If
        ' The users table decides the next screen: any rows show the login panel, and none signs
        ' in as a built-in administrator.
        If LoadingCount >= 10 Then

            TimerLoading.Stop()
            SQLQuery("SELECT * FROM users", "users")
            If RecordCount("users") > 0 Then
                LblWarning.Visible = False
                progressLoading.Visible = False
                LblStatus.Text = "Login"
                LoadCompanies()
                PanelLogin.Show()
                txtUsername.Focus()
                Me.AcceptButton = btnLogin
            Else
                LblStatus.Visible = False
                DefaultAdminAccount()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a session with no users row behind it: id 0, the admin flag and a single permission
    ''' entry. It then runs DialogEffect on the splash, applies admin rights to MainForm, shows
    ''' MainForm and disposes this form.
    ''' </summary>
    Private Sub DefaultAdminAccount()
        LoginUserID = 0 'default id
        LoginIsAdmin = True
        LoginUsername = "Administrator"
        ReDim LoginUserPerm(0)
        LoginUserPerm(0) = "01" 'full access

        DialogEffect(Me, True, 10, 1)
        MainForm.SetAdminPermission()
        MainForm.Show()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Signs in a users row: the MD5 of the password must equal PWD_Hash and the account must be
    ''' active. "01"/"02" are kept whole, any other permission string is split into one flag per
    ''' entry; LastLogin keeps the previous login for the status bar before the new one is saved.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        If Len(txtUsername.Text.Trim) < 1 Or Len(txtPassword.Text) < 1 Then
            ShowMsg("Please enter your username and password.", "Login", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            txtUsername.Focus()
            Exit Sub
        End If
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", txtUsername.Text.Trim)
        Dim bFound As Boolean = SQLQuery("SELECT * FROM users WHERE Username = ?", "users")
        Command.Parameters.Clear()
        If bFound = False OrElse RecordCount("users") < 1 OrElse RecordData("PWD_Hash", "users") <> MD5(txtPassword.Text) Then
            ShowMsg("Invalid username or password. Please try again.", "Login", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            txtPassword.Focus()
            Exit Sub
        End If
        If Val(RecordData("IsActive", "users")) <> 1 Then
            ShowMsg("This user account has been deactivated.", "Login", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            txtUsername.Focus()
            Exit Sub
        End If

        LoginUserID = RecordData("ID", "users")
        LoginUsername = RecordData("Username", "users")
        LoginIsAdmin = (Val(RecordData("IsAdmin", "users")) = 1)
        LastLogin = RecordData("LastLogin", "users")
        Dim strPerm As String = RecordData("Permission", "users")
        If strPerm = "01" Or strPerm = "02" Then
            ReDim LoginUserPerm(0)
            LoginUserPerm(0) = strPerm
        Else
            LoginUserPerm = SplitLetters(strPerm & "")
        End If

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", CStr(Now))
        Command.Parameters.AddWithValue("?", CLng(LoginUserID))
        ExecuteSQL("UPDATE users SET LastLogin = ? WHERE ID = ?")
        Command.Parameters.Clear()

        DialogEffect(Me, True, 10, 1)
        MainForm.Login()
        MainForm.Show()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the combo with Default at index 0, then adds one entry per non-blank line of the
    ''' company list file for the current provider. The entry naming the open database is selected:
    ''' for Access it is matched by the .mdb path under Data, for SQL Server by the database name.
    ''' The i + 1 skips the Default entry, so a match on the file's first line (i = 0) selects index
    ''' 1.
    ''' </summary>
    Private Sub LoadCompanies()
        ' Any failing statement, including the file read, is skipped, so the combo always keeps at
        ' least the Default entry.
        On Error Resume Next

        Dim CompaniesText As String
        Dim CompaniesListPath As String
        Dim CompanyNames As String()
        Dim i As Integer
        Dim Path As String

        ComboCompany.Items.Clear()
        ComboCompany.Items.Add("Default")
        ComboCompany.SelectedIndex = 0
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            CompaniesListPath = COMPANIES_LIST_ACCESS
        Else
            CompaniesListPath = COMPANIES_LIST
        End If


        ' OpenOrCreate creates an empty list file when none exists; CompaniesText is then empty and only
        ' Default is offered.
        Dim fs As New FileStream(CompaniesListPath, FileMode.OpenOrCreate)
        Dim sr As New StreamReader(fs)
        CompaniesText = sr.ReadToEnd
        sr.Close()
        fs.Close()
        sr = Nothing
        fs = Nothing

        If Len(CompaniesText) Then
            CompanyNames = CompaniesText.Split(vbCrLf)
            If CompanyNames.Length > 0 Then
                For i = 0 To CompanyNames.Length - 1
                    If Len(CompanyNames(i).Trim) > 0 Then
                        ComboCompany.Items.Add(CompanyNames(i))
                        If DBProvider() = DatabaseProvider.MS_ACCESS Then
                            Path = Application.StartupPath & "\Data\" & CompanyNames(i).Trim & ".mdb"
                            If dbPath = Path Then
                                ComboCompany.SelectedIndex = i + 1
                                CurrentCompany = CompanyNames(i).Trim
                            End If
                        Else 'SQLServerConn
                            If dbName = CompanyNames(i).Trim Then
                                ComboCompany.SelectedIndex = i + 1
                                CurrentCompany = dbName
                            End If
                        End If
                    End If
                    Application.DoEvents()
                Next
            End If
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
        Application.Exit()
    End Sub
    Private Function SplitLetters(ByVal Str As String) As String()
        Dim a() As String
        ReDim a(0)
        Dim i As Integer

        For i = 0 To Str.Length - 1
            If i > 0 Then
                ReDim Preserve a(a.Length)
                a(a.Length - 1) = Str.Chars(i)
                Application.DoEvents()
            Else
                a(0) = Str.Chars(i)
            End If
        Next
        Return a
    End Function

    Private Sub PanelHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelHeader.Click
        If SplashAction = 1 Then
            Me.Dispose()
        End If
    End Sub

    Private Sub PanelFooter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelFooter.Click
        If SplashAction = 1 Then
            Me.Dispose()
        End If
    End Sub

    Private Sub PanelAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelAbout.Click
        If SplashAction = 1 Then
            Me.Dispose()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The index of the user's choice comes back in MsgAction. Choice 0 opens the database
    ''' settings, 1 switches to the other database kind, saves the settings and retries, and 2 shuts
    ''' the application down. A retry that fails calls ConnectToDatabase, which brings this prompt
    ''' back.
    ''' </summary>
    Sub DBConnectionError()
        Dim sOptions(2) As String
        sOptions(0) = "Settings"
        If dbType = DatabaseProvider.MS_ACCESS Then
            sOptions(1) = "Connect to SQL Server database"
        Else
            sOptions(1) = "Connect to MS Access database"
        End If
        sOptions(2) = "Exit"
        ' The splash may not have been activated yet: the choice list and what it opens go above it.
        Me.TopMost = False
        ShowMsg("Unable to connect to " & dbTypeText & " database.", _
                "", MessageBoxIcon.Error, MessageBoxButtons.OK, ErrorMessage, True, sOptions, False)

        Select Case MsgAction
            Case 0
                'view database settings
                DialogOptions.UpdateDB()
            Case 1
                'reconnect
                Me.UseWaitCursor = True
                ' Flips dbType between MS Access and SQL Server, so the retry targets the kind that option 1 named.
                If dbType = DatabaseProvider.MS_ACCESS Then
                    dbType = DatabaseProvider.SQL_SERVER
                Else
                    dbType = DatabaseProvider.MS_ACCESS
                End If

                SaveDBSettings()
                ConnectToDatabase()
            Case 2
                Me.Dispose()
                Application.Exit()
        End Select
    End Sub

    Sub ConnectToDatabase()
        LblStatus.Text = "Connecting to database..."
        LblStatus.ForeColor = Color.Gainsboro
        ' DoEvents lets the status label repaint before ConnectToDB blocks.
        Application.DoEvents()

        If ConnectToDB(True, True) Then
            ' Restarting the timer resumes the startup sequence after step 5.
            TimerLoading.Start()
            Me.UseWaitCursor = False
        Else
            LblStatus.Text = "Unable to connect to database"
            LblStatus.ForeColor = Color.Red
            DBConnectionError()
        End If
    End Sub

    Private Sub ComboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCompany.SelectedIndexChanged
        ' Acts only while the login panel is visible and the chosen name differs from
        ' CurrentCompany. This way, selections made by LoadCompanies while it fills the list do
        ' not reconnect.
        If PanelLogin.Visible And ComboCompany.Text <> CurrentCompany Then
            Me.UseWaitCursor = True
            ' Cleared so that Enter cannot trigger a login while the database is being switched.
            Me.AcceptButton = Nothing

            If DBProvider() = DatabaseProvider.MS_ACCESS Then
                Dim path As String
                ' For Access, index 0 maps to db.mdb and every other entry maps to
                ' Data\<name>.mdb. If the file is missing, login is disabled and dbPath is left
                ' unchanged.
                If ComboCompany.SelectedIndex = 0 Then
                    path = Application.StartupPath & "\Data\db.mdb"
                Else
                    path = Application.StartupPath & "\Data\" & ComboCompany.Text.Trim & ".mdb"
                End If

                If Len(Dir(path.Trim, FileAttribute.Normal)) < 1 Then
                    btnLogin.Enabled = False
                    Me.UseWaitCursor = False
                    ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, _
                            MessageBoxButtons.OK, "", False, Nothing, False)
                    ComboCompany.Focus()
                    Exit Sub
                Else
                    dbPath = path
                End If
            Else
                ' For SQL Server, the open connection is closed before dbName changes; index 0
                ' maps to InventoryDefault.
                CNN.Close()
                If ComboCompany.SelectedIndex = 0 Then
                    dbName = "InventoryDefault"
                Else
                    dbName = ComboCompany.Text.Trim
                End If
            End If

            If ConnectToDB(True, True) Then

                ' Settings are saved only after a successful connection. The users check then
                ' mirrors the end of the startup sequence.
                SaveDBSettings()
                ' The chosen company is now the open one, and a login refused for a missing
                ' company file is allowed again.
                CurrentCompany = ComboCompany.Text
                btnLogin.Enabled = True
                ' The main window is built again on the chosen company's data, as Open Company does.
                IsLoaded = False
                MainForm.Dispose()
                MainForm.loadData()
                SQLQuery("SELECT * FROM users", "users")
                If RecordCount("users") < 1 Then
                    Me.UseWaitCursor = False
                    DefaultAdminAccount()
                Else
                    txtUsername.Focus()
                    Me.AcceptButton = btnLogin
                    Me.UseWaitCursor = False
                End If
            Else
                Me.UseWaitCursor = False
                ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, _
                        MessageBoxButtons.OK, "", False, Nothing, False)
                ComboCompany.Focus()
            End If
        End If
    End Sub

    Private Sub LinkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkWebsite.LinkClicked
        OpenAddress("http://www.velrotro.example")
    End Sub
End Class
