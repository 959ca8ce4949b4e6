''' <summary>Log in on the splash screen's login panel with a user made in Security.</summary>
Public Class LoginTests

    Private Sub AddUser(ByVal Name As String, ByVal Password As String, ByVal Active As Integer)
        ' The password is stored as its MD5 hash and LastLogin starts as 'N/A'; Active becomes
        ' IsActive, so 1 makes a working user and 0 a deactivated one. The values are concatenated
        ' straight into the SQL, so a name or password containing a quote would break the
        ' statement.
        ExecuteSQL("INSERT INTO users(Username,PWD_Hash,Permission,PWD_Length,PWD_Date,LastLogin,IsAdmin,IsActive) VALUES ('" &
                   Name & "','" & MD5(Password) & "','01','4','','N/A',0," & Active & ")")
    End Sub

    Private Function TryLogin(ByVal Name As String, ByVal Password As String) As Boolean
        LastMsg = Nothing
        SplashAction = 2
        Dim splash As New SplashScreen
        splash.Show()
        splash.txtUsername.Text = Name
        splash.txtPassword.Text = Password
        ' AnswerMsg is armed before the click so a refusal message is answered, and its text lands
        ' in LastMsg for the asserts.
        AnswerMsg()
        splash.btnLogin.PerformClick()
        Application.DoEvents()
        ' A successful login disposes the splash screen, so IsDisposed is the result; a refused
        ' one leaves it open, and it is disposed here so the next attempt gets a new one.
        Dim loggedIn As Boolean = splash.IsDisposed
        If Not loggedIn Then splash.Dispose()
        Return loggedIn
    End Function

    <Fact>
    Public Sub RightPasswordLogsInAndWrongOrInactiveIsRefused()
        Run(Sub()
                FreshDatabase()
                AddUser("clerk", "pass1", 1)
                AddUser("gone", "pass2", 0)

                Assert.False(TryLogin("clerk", "wrong"))
                Assert.Contains("Invalid", LastMsg)
                Assert.False(TryLogin("gone", "pass2"))
                Assert.Contains("deactivated", LastMsg)
                Assert.False(TryLogin("", ""))

                ' The upper-case name still logs in as the stored "clerk", so the username match
                ' ignores case and LoginUsername keeps the stored spelling.
                Assert.True(TryLogin("CLERK", "pass1"))
                Assert.Equal("clerk", LoginUsername)
                ' LastLogin keeps the value read before this login ('N/A' from AddUser), while the
                ' row itself is given a new value.
                Assert.Equal("N/A", LastLogin)
                SQLQuery("SELECT * FROM users WHERE Username = 'clerk'", "users")
                Assert.NotEqual("N/A", RecordData("LastLogin", "users"))
            End Sub)
    End Sub
End Class
