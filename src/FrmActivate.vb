Imports System.IO

''' <summary>
''' Runs the activation wizard: a welcome step offering the trial or activation, a five-part code
''' step validated online through SendRequest, then account creation or login, both ending in
''' ActivateProduct, and a success step. WizardStep holds the current step, and ChangeWizardStep is
''' the one place that swaps panels and sets Back and Next, which btnNext_Click and btnBack_Click
''' rely on. On load a stored licence is checked first, through Rch, or through Reauthorize when
''' only the credentials remain. Trial dates are then read from a file and a registry value that
''' WriteTFile keeps identical, and DoCnt counts launches. tExp locks the trial option once it is
''' over, and the shared file streams must be opened by ReadFiles before the trial reads and
''' released by CloseFiles afterwards.
''' </summary>
Public Class FrmActivate

#Region "Trials "
    ''' <summary>
    ''' Trial length in days: days left is this minus the days since the start date, and it is also
    ''' the progress bar maximum.
    ''' </summary>
    Const tper = 30
    ''' <summary>
    ''' Exclusive upper bound on the launch count kept by DoCnt; a count of 300 or more ends the
    ''' trial.
    ''' </summary>
    Const mCnt = 300
    ''' <summary>
    ''' Holds the trial text in the value "DirectDraw_release"; CreateSubKey opens or creates the
    ''' key while the form is being constructed, so any failure here surfaces from the constructor.
    ''' </summary>
    Dim tRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Microsoft\DirectDraw")
    ''' <summary>
    ''' File holding the trial record as "start|last", mirrored in the registry value above.
    ''' </summary>
    Dim TFLocation As String = System.Environment.SystemDirectory & "\win32kernaldll.dll"
    ''' <summary>
    ''' File holding only the launch count as plain text, rewritten on every DoCnt call.
    ''' </summary>
    Dim CFLocation As String = System.Environment.SystemDirectory & "\sysdrivermod.sys"

    ''' <summary>
    ''' Shared by the trial code: ReadFiles opens all three over TFLocation and CloseFiles releases
    ''' them.
    ''' </summary>
    Dim fs As FileStream
    Dim sReader As StreamReader
    Dim sWriter As StreamWriter
    Dim IsEx As Boolean
#End Region

    ''' <summary>
    ''' Each time the window is activated, focus returns to the first code box on step 1 and any
    ''' wait cursor left by a blocking request is cleared.
    ''' </summary>
    Private Sub FrmActivate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If WizardStep = 1 Then txtCode1.Focus()
        WaitCursor(False)
    End Sub

    Private Sub FrmRegister_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A user close while the trial is still usable, and not during reauthorization, counts as
        ' continuing the trial: the splash is shown with action 0 instead of exiting.
        If e.CloseReason = CloseReason.UserClosing Then
            If optEvaluate.Checked And IsEx = False And ReauthorizationMode = False Then
                SplashAction = 0
                SplashScreen.Show()
                Me.Dispose()
                Exit Sub
            End If
        End If
        ' Before the main application has loaded, closing the wizard exits the application rather
        ' than leaving it with no window.
        If IsLoaded = False Then
            Me.Dispose()
            Application.Exit()
        Else
            Me.Dispose()
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If IsLoaded = False Then
            Me.Dispose()
            Application.Exit()
        Else
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Every step is advanced from here; reauthorization mode bypasses the wizard and retries
    ''' online activation with the stored credentials.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If ReauthorizationMode = True Then
            WaitCursor(True)
            LblReauthorizing.Text = "Re-authorizing..."
            LblReauthorizing.ForeColor = Color.Black
            LblReauthorizing.Visible = True
            ' Refresh paints the label before the blocking network call, because the UI thread
            ' cannot repaint until Reauthorize returns.
            Me.Refresh()
            Reauthorize(False)
            WaitCursor(False)
            Exit Sub
        End If
        ' The step 1 check runs before the Select so the code is built once: each box must hold
        ' five characters after trimming, e.g. AAAAA, BBBBB, … become
        ' "AAAAA-BBBBB-CCCCC-DDDDD-EEEEE" in LicActivationCode.
        If WizardStep = 1 Then
            If Len(txtCode1.Text.Trim) < 5 Or Len(txtCode2.Text.Trim) < 5 Or Len(txtCode3.Text.Trim) < 5 Or Len(txtCode4.Text.Trim) < 5 Or Len(txtCode5.Text.Trim) < 5 Then
                ShowMsg("Please enter a valid activation code.", strActivation, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                txtCode1.Focus()
                Exit Sub
            Else
                WaitCursor(True)
                LblValidating.Visible = True
                LicActivationCode = txtCode1.Text.Trim & "-" & txtCode2.Text.Trim & "-" & txtCode3.Text.Trim & "-" & txtCode4.Text.Trim & "-" & txtCode5.Text.Trim
                Me.Refresh()
            End If
        End If
        Select Case WizardStep
            ' Step 0 with the trial selected hands over to the splash; otherwise it moves to code
            ' entry.
            Case 0
                If optEvaluate.Checked = True Then
                    SplashAction = 0
                    SplashScreen.Show()
                    Me.Dispose()
                    Exit Sub
                End If
                ChangeWizardStep(1)
                btnBack.Enabled = True
            Case 1
                ' The reply is a single keyword: "Valid" means an account exists, so login
                ' follows, and "NewAccount" means one must be created. Other known keywords show a
                ' message and stay on step 1, "COMMAND" shows nothing, and anything unlisted,
                ' empty included, is reported as a connection problem.
                Dim mResult As String = SendRequest("validate_activation_code", LicActivationCode, Nothing)
                LblValidating.Visible = False
                WaitCursor(False)
                Select Case mResult
                    Case "Valid"
                        LoginPanel()
                        ' AcceptButton lets Enter submit the newly shown panel.
                        Me.AcceptButton = btnNext
                    Case "NewAccount"
                        CreateAccountPanel()
                        Me.AcceptButton = btnNext
                    Case "!"
                        ShowMsg(strActMsgInvalid, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "Deactivated"
                        ShowMsg(strActMsgDeactivated, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "UniqueCodeRequired"
                        ShowMsg(strActMsgUnicodeRequired, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "ActivationsExceeded"
                        ShowMsg("You have exceeded the maximum allowed activations for your license.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "AllLicensesInUse"
                        ShowMsg(strActMsgAllLicensesInUse, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "NOTPaidLicense"
                        ShowMsg(strActMsgLicenseNotPaid, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "COMMAND"
                    Case Else
                        ShowMsg("Unable to activate Inventory, Please check your internet connection.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                End Select
            ' Fields are checked in order and the first empty one stops the step: it is shaded,
            ' focused and narrowed from 296 to 273, so it ends at x 286 and the flashing marker at
            ' x 292 shows beside it.
            Case 2
                If Len(txtUsername.Text.Trim) < 1 Then
                    txtUsername.BackColor = Color.WhiteSmoke
                    txtUsername.Focus()
                    txtUsername.Width = 273
                    MissingUsername.Flash()
                    Exit Sub
                End If
                If Len(txtPassword.Text.Trim) < 1 Then
                    txtPassword.BackColor = Color.WhiteSmoke
                    txtPassword.Focus()
                    txtPassword.Width = 273
                    MissingPassword.Flash()
                    Exit Sub
                End If
                If Len(txtConfirmPassword.Text.Trim) < 1 Then
                    txtConfirmPassword.BackColor = Color.WhiteSmoke
                    txtConfirmPassword.Focus()
                    txtConfirmPassword.Width = 273
                    MissingConfirmPassword.Flash()
                    Exit Sub
                End If
                ' The comparison uses trimmed text, so passwords that differ only in outer spaces
                ' match, and the trimmed value is the one sent.
                If txtPassword.Text.Trim <> txtConfirmPassword.Text.Trim Then
                    ShowMsg("Password is not confirmed.", strActivation, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                    Exit Sub
                End If

                LblCreatingAccount.Visible = True
                Me.Refresh()

                LicUsername = txtUsername.Text.Trim
                LicPassword = txtPassword.Text.Trim

                ' Username and password are URL-escaped for the request body, and the processor id
                ' is sent along with them.
                Dim mResult As String = SendRequest("create_account", LicActivationCode, "Username=" & Uri.EscapeDataString(LicUsername) & "&Password=" & Uri.EscapeDataString(LicPassword) & "&ProcessorID=" & GetProcessorId())
                Select Case mResult
                    ' A new account is activated at once with the same credentials and non-silent
                    ' mode.
                    Case "AccountCreated"
                        ActivateProduct(LicActivationCode, LicUsername, LicPassword, False)
                    Case "Error"
                        LblCreatingAccount.Visible = False
                        ShowMsg("Unable to create new account, Please try again later or contact customer service.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    Case "AccountExists"
                        ' "AccountExists" shows the login panel directly, without
                        ' ChangeWizardStep, so WizardStep stays 2 and the next Next press still
                        ' runs the step 2 checks.
                        HidePanels()
                        PanelLogin.Visible = True
                    Case "UniqueCodeRequired"
                        LblCreatingAccount.Visible = False
                        ShowMsg(strActMsgUnicodeRequired, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                    ' "COMMAND" returns with the "Creating account..." label still visible.
                    Case "COMMAND"
                        Exit Sub
                    Case Else
                        LblCreatingAccount.Visible = False
                        ShowMsg("Unable to create new account, Please check your internet connection.", strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                End Select
            Case 3
                ' Unlike step 2, a missing login field also shows a message box before the field
                ' is flagged.
                If Len(txtLoginUsername.Text.Trim) < 1 Then
                    ShowMsg("Please enter your username.", strActivation, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                    txtLoginUsername.Focus()
                    txtLoginUsername.Width = 273
                    MissingLoginUsername.Flash()
                    Exit Sub
                End If
                If Len(txtLoginPassword.Text.Trim) < 1 Then
                    ShowMsg("Please enter your password.", strActivation, MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                    txtLoginPassword.Focus()
                    txtLoginPassword.Width = 273
                    MissingLoginPassword.Flash()
                    Exit Sub
                End If

                LblValidatingAccount.Visible = True
                Me.Refresh()

                LicUsername = txtLoginUsername.Text.Trim
                LicPassword = txtLoginPassword.Text.Trim
                ActivateProduct(LicActivationCode, LicUsername, LicPassword, False)
            ' Finish marks the copy registered, disposes the wizard and then hands over to the
            ' splash.
            Case 4
                IsRegistered = True
                Me.Dispose()
                SplashAction = 0
                SplashScreen.Show()
        End Select
    End Sub
    ''' <summary>
    ''' All six step panels share one position in PanelMain, so callers must make exactly one
    ''' visible again afterwards.
    ''' </summary>
    Public Sub HidePanels()
        PanelWelcome.Visible = False
        PanelActivation.Visible = False
        PanelCreateAccount.Visible = False
        PanelLogin.Visible = False
        PanelFailed.Visible = False
        PanelSuccess.Visible = False
    End Sub
    ''' <summary>
    ''' The wait cursor is set on the form and on every panel so it shows wherever the pointer
    ''' rests.
    ''' </summary>
    Private Sub WaitCursor(ByVal boolState As Boolean)
        Me.UseWaitCursor = boolState
        PanelMain.UseWaitCursor = boolState
        PanelWelcome.UseWaitCursor = boolState
        PanelActivation.UseWaitCursor = boolState
        PanelCreateAccount.UseWaitCursor = boolState
        PanelLogin.UseWaitCursor = boolState
        PanelFailed.UseWaitCursor = boolState
        PanelSuccess.UseWaitCursor = boolState
    End Sub
    Private Sub LoginPanel()
        ChangeWizardStep(3)
        btnBack.Enabled = True
    End Sub
    Private Sub CreateAccountPanel()
        ChangeWizardStep(2)
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Current step: 0 welcome, 1 code entry, 2 create account, 3 login, 4 success; read by Next,
    ''' Back and Activated.
    ''' </summary>
    Dim WizardStep As Integer
    ''' <summary>
    ''' WizardStep is assigned last, after the panel and buttons change; any other number shows the
    ''' activation panel but is still stored as given.
    ''' </summary>
    Friend Sub ChangeWizardStep(ByVal NewStep As Integer)
        HidePanels()
        Select Case NewStep
            Case 0
                PanelWelcome.Visible = True
            Case 1
                ' License Activation Code
                PanelActivation.Visible = True
                txtCode1.Focus()
            Case 2
                ' User and Password
                PanelCreateAccount.Visible = True
                txtUsername.Focus()
            Case 3
                ' Login
                PanelLogin.Visible = True
                txtLoginUsername.Focus()
            Case 4
                btnBack.Enabled = False
                PanelSuccess.Visible = True
            Case Else
                PanelActivation.Visible = True
        End Select
        ' Step 0 disables Back, steps 1 to 3 enable it, and step 4 disables it and relabels Next
        ' as Finish.
        If NewStep <> 4 Then
            btnNext.Text = "Next >"
            If NewStep > 0 Then
                btnBack.Enabled = True
            Else
                btnBack.Enabled = False
                PanelWelcome.Focus()
            End If
        Else
            btnNext.Text = "Finish"
            btnBack.Enabled = False
        End If
        WizardStep = NewStep
    End Sub
    Private Sub txtCode1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        ' Once a box reaches its MaxLength of 5, focus jumps to the next box, so the code can be
        ' typed straight through; the last box hands focus to Next.
        If Len(txtCode1.Text) >= txtCode1.MaxLength Then txtCode2.Focus()
    End Sub

    Private Sub txtCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        If Len(txtCode2.Text) >= txtCode2.MaxLength Then txtCode3.Focus()
    End Sub

    Private Sub txtCode3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        If Len(txtCode3.Text) >= txtCode3.MaxLength Then txtCode4.Focus()
    End Sub

    Private Sub txtCode4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged
        If Len(txtCode4.Text) >= txtCode4.MaxLength Then txtCode5.Focus()
    End Sub

    Private Sub txtCode5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode5.TextChanged
        If Len(txtCode5.Text) >= txtCode5.MaxLength Then btnNext.Focus()
    End Sub

    ''' <summary>
    ''' The stored licence is checked first; the trial bookkeeping below still runs unless a branch
    ''' above disposed the form.
    ''' </summary>
    Private Sub FrmActivate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ChangeWizardStep(0)
        ' ChangeWizardStep set "Next >", but the trial option starts checked, so the caption must
        ' read "Continue".
        btnNext.Text = "Continue"
        LoadLicenseData()
        ' A complete licence is checked against GetGH. When only the credentials remain, because
        ' Reauthorize cleared the dates and hash earlier, activation is retried online.
        If Len(LicActivationCode) > 0 And Len(LicUsername) > 0 And Len(LicPassword) > 0 And Len(LicStartDate) > 0 And Len(LicExpireDate) > 0 Then
            Dim mHash As String = GetGH()
            If LicHash = mHash Then
                If Len(LicHash) = Len(mHash) Then
                    SplashAction = 3
                    SplashScreen.Show()
                    Rch(mHash)
                End If
            End If
        Else
            If Len(LicActivationCode) > 0 And Len(LicUsername) > 0 And Len(LicPassword) > 0 Then
                Reauthorize(True)
            End If
        End If

        ' ReadFiles swallows its errors, so sReader may be Nothing; the Try below then leaves tFF
        ' as Nothing.
        Call ReadFiles()
        Dim tt As Integer
        Dim newtrial As Boolean = False
        Dim tFF As String
        Dim tRR As String

        Dim cmodchk As Boolean = False
        Try
            tFF = sReader.ReadToEnd
        Catch ex As Exception
            tFF = Nothing
        End Try

        Try
            tRR = tRegKey.GetValue("DirectDraw_release", Nothing)
        Catch ex As Exception
            tRR = Nothing
        End Try

        Dim iGA As Integer
        Dim iGB As Integer
        Dim tA As Date
        Dim tB As Date
        Dim iGC As Integer
        Dim tC As Date
        Dim tD As Date
        ' Data in either store means an existing trial. A value with no "|", such as "-" written
        ' by tExp(True), means the trial has expired for good.
        If Len(tFF) > 0 Or Len(tRR) > 0 Then
            If Len(tFF) > 0 And InStr(tFF, "|", CompareMethod.Text) < 1 Then tExp(True) : Exit Sub
            If Len(tRR) > 0 And InStr(tRR, "|", CompareMethod.Text) < 1 Then tExp(True) : Exit Sub

            ' Whichever store has data overwrites the other, with the registry winning when both
            ' do, so both hold the same text from here on.
            If Len(tRR) < 1 Then
                WriteTFile(tFF)
                tRR = tFF
            Else
                WriteTFile(tRR)
                tFF = tRR
            End If
            ' The record is "start|last": tA and tC are start dates and tB is the last run date.
            tA = tFF.Split("|")(0)
            tB = tFF.Split("|")(1)
            tC = tRR.Split("|")(0)
            tD = tRR.Split("|")(1)

            If Len(tFF) > 0 Then
                ' Days left is 30 minus the whole days since the start, e.g. a start ten days ago
                ' gives 20; the smaller of the two results is kept.
                iGA = CInt(tper) - DateDiff(DateInterval.Day, CDate(tA), Now.Date)
            End If
            If Len(tRR) > 0 Then
                iGC = CInt(tper) - DateDiff(DateInterval.Day, CDate(tC), Now.Date)
            End If
            tt = CInt(IIf(iGA < iGC, iGA, iGC))

            If tt <= 0 Then
                tExp(True)
                Exit Sub
            End If

            ' A negative gap since the last run means the clock is earlier than a recorded run,
            ' and tt above 30 means a future start date. Both end the trial without writing "-",
            ' so correcting the clock restores it.
            iGB = DateDiff(DateInterval.Day, CDate(tB), Now.Date)
            If iGB < 0 Or tt > tper Then
                tExp(False)
                Exit Sub
            End If
            ' Records today as the last run and keeps the original start date.
            WriteTFile(tA & "|" & Now.Date)
        Else
            ' First run: both stores get "today|today", write failures are ignored, and newtrial
            ' lets DoCnt create the counter.
            Try
                sWriter.Write(Now.Date & "|" & Now.Date)
                tRegKey.SetValue("DirectDraw_release", Now.Date & "|" & Now.Date)
            Catch Ex As Exception
            End Try
            tt = tper
            newtrial = True
        End If

        ' Flushes the trial writes and frees the shared streams before the counter file is used.
        Call CloseFiles()
        If IsEx = False Then
            Me.LblDesc.Text = Me.LblDesc.Text & vbCrLf & "Your trial version will expire in " & tt & " days."
            ' The bar shows days used, e.g. 8 days left gives 22: 20 to 26 uses the Paused colour
            ' and 27 or more the Error colour.
            Me.tprog.Value = tper - tt
            Me.tprog.Maximum = CInt(tper)
            If tprog.Value >= 20 And tprog.Value < 27 Then
                Me.tprog.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Paused
            ElseIf tprog.Value >= 27 Then
                Me.tprog.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Error
            End If
        End If

        ' DoCnt fails when the counter is missing outside a first run, is not numeric, or has
        ' reached 300.
        cmodchk = DoCnt(newtrial)
        If cmodchk = False Then
            tExp(True)
        End If

        ' Before the application has loaded, Cancel exits it, so the caption says so.
        If Not IsLoaded Then
            btnCancel.Text = "Exit"
        Else
            btnCancel.Text = "Cancel"
        End If
    End Sub
    ''' <summary>
    ''' The stored licence is accepted only if the hash matches, the clock is no more than 3 below
    ''' the start value, today is before expiry and the use count is numeric and from 0 to 299. The
    ''' count is then increased and the application loaded; other outcomes reauthorize online or
    ''' exit.
    ''' </summary>
    Private Sub Rch(ByVal strGH As String)
        If LicHash = strGH Then
            If LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH And LicHash = strGH Then
                ' GetDateValue turns today into a number compared directly with the stored
                ' LicStartDate and LicExpireDate.
                Dim iDt As Int32 = GetDateValue(Now.Date)

                ' A clock up to 3 below the stored start value passes; lower values ask to
                ' reauthorize, and Cancel ends the application.
                If CDbl(iDt.ToString) < (CDbl(LicStartDate) - 3) Then
                    Select Case MsgBox("The system clock/time is invalid." & vbCrLf & "Please verify the time and date in your computer and then try again." & vbCrLf & "Click OK button to reauthorize the software online.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Inventory")
                        Case MsgBoxResult.Ok
                            Reauthorize(True)
                            Exit Sub
                        Case Else
                            Me.Dispose()
                            ExitApp()
                            Application.Exit()
                            Exit Sub
                    End Select
                End If
                If iDt < CDbl(LicExpireDate) And Len(iDt) > 0 Then
                    Dim strActivationUses As String
                    If iDt < CDbl(LicExpireDate) And Len(iDt) > 0 Then
                        If iDt < CDbl(LicExpireDate) Then
                            strActivationUses = GetCurrentActivationUses()
                            ' A use count of 300 or more, or a non-numeric one, forces online
                            ' reauthorization.
                            If IsNumeric(strActivationUses) And Val(strActivationUses) >= 0 And Val(strActivationUses) < 300 Then
                                If IsNumeric(strActivationUses) And Val(strActivationUses) >= 0 And Val(strActivationUses) < 300 Then
                                    ' The count is increased before the application loads, so
                                    ' every accepted launch is recorded.
                                    SetCurrentActivationUses(CInt(CDbl(strActivationUses) + 1))
                                    licGH = strGH
                                    IsRegistered = True
                                    licenseStatus = CType(LicType, LicStatusEnum)
                                    SplashScreen.LoadApp()
                                    Me.Dispose()
                                Else
                                    Reauthorize(True)
                                End If
                            Else
                                Reauthorize(True)
                            End If
                        Else
                            SplashScreen.Dispose()
                            Me.Dispose()
                            ExitApp()
                            Application.Exit()
                        End If
                    Else
                        Reauthorize(True)
                    End If
                Else
                    Reauthorize(True)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The dates and hash are cleared and saved before the online call, so if activation never
    ''' completes, the next load finds only credentials and reauthorizes again.
    ''' </summary>
    Public Sub Reauthorize(ByVal ShowReauthorizationText As Boolean)
        If ShowReauthorizationText = True Then
            SplashAction = 3
            SplashScreen.LblStatus.Text = "Reauthorizing..."
            SplashScreen.progressLoading.Visible = False
            SplashScreen.Refresh()
        End If

        LicStartDate = Nothing
        LicHash = Nothing
        LicExpireDate = Nothing

        SetLicense(LicStartDate, LicExpireDate, LicHash, LicActivationCode, LicUsername, LicPassword, LicType)
        ' True selects the silent reauthorization mode of ActivateProduct; the wizard's own calls
        ' pass False.
        Dim bActivated As Boolean = ActivateProduct(LicActivationCode, LicUsername, LicPassword, True)
        ' Success restarts the splash loading timer and closes the wizard.
        If bActivated = True Then
            If bActivated = True Then
                IsRegistered = True
                SplashScreen.progressLoading.Visible = True
                SplashScreen.TimerLoading.Start()
                Me.Dispose()
            End If
        Else
            ' On failure the label turns red and another code can be entered. When IsDisabled is
            ' set, the stored licence is removed, Back and Next are hidden and Enter maps to
            ' Cancel.
            LblReauthorizing.Text = "Failed!"
            LblReauthorizing.ForeColor = Color.Red
            If LblEnterActCode.Visible = False Then LblEnterActCode.Visible = True
            If IsDisabled = True Then
                RemoveLicense()
                btnBack.Visible = False
                btnNext.Visible = False
                Me.AcceptButton = btnCancel
            End If
            SplashScreen.Dispose()
        End If
    End Sub

    Private Sub txtUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        ' Clears the shading applied when the field was flagged empty, as soon as the user types.
        If txtUsername.BackColor <> Color.White Then txtUsername.BackColor = Color.White
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        If txtPassword.BackColor <> Color.White Then txtPassword.BackColor = Color.White
    End Sub

    Private Sub txtConfirmPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConfirmPassword.TextChanged
        If txtConfirmPassword.BackColor <> Color.White Then txtConfirmPassword.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Back from login returns to code entry, skipping step 2; from step 2 it also returns to step
    ''' 1.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If WizardStep = 1 Then
            ChangeWizardStep(0)
            btnBack.Enabled = False
        ElseIf WizardStep = 3 Then
            ChangeWizardStep(1)
        Else
            ChangeWizardStep(WizardStep - 1)
        End If
    End Sub

    Private Sub optActivate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optActivate.CheckedChanged
        ' Activating makes Next reachable by Tab; choosing the trial below removes it again.
        If optActivate.Checked = True Then
            btnNext.Text = "Next >"
            btnNext.TabStop = True
        End If
    End Sub

    Private Sub optEvaluate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEvaluate.CheckedChanged
        If optEvaluate.Checked = True Then
            btnNext.Text = "Continue"
            btnNext.TabStop = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves reauthorization mode so Next runs the normal flow from step 1, and restores the
    ''' buttons a failed Reauthorize may have hidden.
    ''' </summary>
    Private Sub LblEnterActCode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblEnterActCode.LinkClicked
        ReauthorizationMode = False
        ChangeWizardStep(1)
        If Not btnNext.Visible Or Not btnBack.Visible Then
            btnNext.Visible = True
            btnBack.Visible = True
            Me.AcceptButton = btnNext
        End If
        LblEnterActCode.Visible = False
    End Sub

    Private Sub BuyNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow_1.Click, btnBuyNow_2.Click
        BuyNow("")
    End Sub
    Private Sub LinkTechnicalSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTechnicalSupport_1.LinkClicked, LinkTechnicalSupport_2.LinkClicked, LinkTechnicalSupport_3.LinkClicked, LinkTechnicalSupport_4.LinkClicked
        TechnicalSupport()
    End Sub

#Region "Trials see Date"
    Private Sub LblUpgradeDesc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblUpgradeDesc.Click
        ' Checks Upgrade when it is enabled and unchecks it otherwise.
        optActivate.Checked = optActivate.Enabled
        optActivate.Focus()
    End Sub

    ''' <summary>
    ''' Opens the trial file for reading and writing and creates it empty if absent; any failure
    ''' leaves the fields Nothing.
    ''' </summary>
    Private Sub ReadFiles()
        Try
            fs = New FileStream(TFLocation, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            sReader = New StreamReader(fs)
            sWriter = New StreamWriter(fs)
        Catch Ex As Exception
        End Try
    End Sub
    Private Sub CloseFiles()
        ' Resume Next lets this run even when ReadFiles failed or the streams are already closed.
        On Error Resume Next
        fs.Flush()
        sWriter.Close()
        sReader.Close()
        sWriter = Nothing
        sReader = Nothing
        fs = Nothing
    End Sub

    ''' <summary>
    ''' Returns whether the launch count is within range. An existing number is increased, the file
    ''' is deleted and recreated, and the new count is written, e.g. "299" becomes 300 and fails. An
    ''' empty file is accepted only on a trial's first use, giving 1.
    ''' </summary>
    Private Function DoCnt(ByVal boolFirstUse As Boolean) As Boolean
        On Error Resume Next
        Dim iCnt As Integer

        Dim mFS As New FileStream(CFLocation, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        Dim sReader As New StreamReader(mFS)
        Dim sWriter As New StreamWriter(mFS)

        Dim strData As String = sReader.ReadToEnd
        If Len(strData) > 0 Then
            If IsNumeric(strData) Then
                iCnt = Val(strData) + 1

                mFS.Flush()
                sWriter.Close()
                sReader.Close()

                ' The file is deleted so the new count replaces the old one rather than following
                ' it, e.g. "12" then "13" in one file would read back as 1213.
                DeleteFile(CFLocation)

                mFS = New FileStream(CFLocation, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                sReader = New StreamReader(mFS)
                sWriter = New StreamWriter(mFS)

                sWriter.Write(iCnt)
            Else
                Return False
            End If
        Else
            If boolFirstUse Then
                iCnt = 1
                sWriter.Write(1)
            Else
                Return False
            End If
        End If

        mFS.Flush()
        sWriter.Close()
        sReader.Close()

        ' Only counts from 1 to 299 pass.
        If iCnt > 0 And iCnt < mCnt Then
            If boolFirstUse = False And iCnt < 1 Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Ends the trial in the UI: the trial option is disabled, Upgrade is selected and the bar is
    ''' filled. PermEx writes "-" to both stores so later loads stop at the "|" check; without it,
    ''' the stored dates are kept.
    ''' </summary>
    Private Sub tExp(Optional ByVal PermEx As Boolean = True)
        IsEx = True
        optEvaluate.Enabled = False
        optActivate.Checked = True
        LblEvaluate.Enabled = False
        Me.LblDesc.Text = Me.LblDesc.Text & vbCrLf & "Your trial period has expired."
        Me.tprog.Value = Me.tprog.Maximum
        Me.tprog.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Error
        If PermEx = True Then WriteTFile("-")
    End Sub

    ''' <summary>
    ''' Rewrites the trial file from scratch and then the registry value. The shared streams are
    ''' closed first so the file can be deleted, and ReadFiles reopens them; Resume Next skips
    ''' failed steps, so the registry write is still attempted.
    ''' </summary>
    Private Sub WriteTFile(ByVal strContents As String)
        On Error Resume Next
        CloseFiles()
        DeleteFile(TFLocation)
        ReadFiles()
        sWriter.Write(strContents)
        CloseFiles()
        tRegKey.SetValue("DirectDraw_release", strContents)
    End Sub

#End Region
End Class
