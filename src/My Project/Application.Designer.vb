Namespace My
    ' The program starts with the activation window: it loads the licence, runs the trial
    ' bookkeeping, shows SplashScreen itself and then disposes itself, so the application ends
    ' only when its last form closes.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.QualeTix.FrmActivate
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf Global.QualeTix.ModModalRestore.HookModalForms
        End Sub
    End Class
End Namespace
