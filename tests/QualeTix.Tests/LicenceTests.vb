''' <summary>
''' The start through the activation wizard's trial, and an activation attempt, which
''' the vendor's activation service (its stand-in here) refuses.
''' </summary>
Public Class LicenceTests

    ''' <summary>
    ''' On a fresh database the trial option is already selected, so Next alone takes the trial path
    ''' and no code has to be entered.
    ''' </summary>
    <Fact>
    Public Sub ContinuingTheTrialOpensTheMainWindowAsAdministrator()
        Run(Sub()
                FreshDatabase()
                SaveDBSettings()
                ' Clearing the default MainForm instance and LoginUsername means the main window
                ' checked below, and the name the wait watches, can only come from this trial run
                ' and not from an earlier test.
                QualeTix.My.MyProject.Forms.MainForm = Nothing
                LoginUsername = ""
                Dim wizard As New FrmActivate
                wizard.Show()
                Assert.True(wizard.optEvaluate.Checked)
                wizard.btnNext.PerformClick()
                ' The wait polls until the trial path has logged someone in, so the main window is
                ' only read once LoginUsername has been filled.
                WaitFor(Function() LoginUsername <> "")
                Dim main As MainForm = QualeTix.My.MyProject.Forms.MainForm

                Assert.True(main.Visible)
                Assert.Contains(strTV, main.Text)
                Assert.Equal("Administrator", LoginUsername)
                Assert.False(IsRegistered)
                main.Hide()
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivationCodeIsRefusedAndTheCopyStaysUnregistered()
        Run(Sub()
                FreshDatabase()
                Dim wizard As New FrmActivate
                wizard.Show()
                ' Choosing activation and pressing Next moves the wizard to the five code boxes
                ' that the loop fills.
                wizard.optActivate.Checked = True
                wizard.btnNext.PerformClick()
                For Each box As TextBox In {wizard.txtCode1, wizard.txtCode2, wizard.txtCode3, wizard.txtCode4, wizard.txtCode5}
                    box.Text = "ABCDE"
                Next
                ' AnswerMsg is armed before the click that raises the refusal message, and LastMsg
                ' then holds that message's text.
                AnswerMsg()
                wizard.btnNext.PerformClick()
                Application.DoEvents()

                Assert.Equal(strActMsgInvalid, LastMsg)
                ' Calling ActivateProduct directly with the stored code shows the refusal does not
                ' depend on the wizard alone.
                Assert.False(ActivateProduct(LicActivationCode, "someone", "secret", True))
                Assert.False(IsRegistered)
                wizard.Dispose()
            End Sub)
    End Sub
End Class
