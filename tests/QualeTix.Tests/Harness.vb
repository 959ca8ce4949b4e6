Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code as the running program does: on one UI thread with a message loop,
''' against a fresh copy of the shipped database and a private registry.
''' </summary>
Public Module Harness
    Private host As Control
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "qualetix-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>Runs Action on the UI thread; an exception or failed assertion is rethrown here.</summary>
    Public Sub Run(ByVal Action As Action)
        If host Is Nothing Then StartUiThread()
        Dim err As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              Action()
                                          Catch ex As Exception
                                              err = ex
                                          End Try
                                      End Sub))
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub StartUiThread()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Temp, "registry"))
        ' The install step registers the report runtime stand-in where IsCRRuntimeInstalled looks.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Business Objects").Close()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Control()
                                host.CreateControl()
                                Dim h = host.Handle
                                ready.Set()
                                AddHandler Application.Idle, AddressOf ModModalRestore.HookModalForms
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Loads the settings as the start does, then connects the program to a new copy of Data\db.mdb (Access mode) and points the company lists
    ''' into the same temporary folder. Call on the UI thread.
    ''' </summary>
    Public Function FreshDatabase() As String
        Dim folder As String = Path.Combine(Temp, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim dataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        File.Copy(Path.Combine(dataDir, "db.mdb"), Path.Combine(folder, "db.mdb"))
        File.Copy(Path.Combine(dataDir, "db_null"), Path.Combine(folder, "db_null"))
        loadSettings()
        dbType = DatabaseProvider.MS_ACCESS
        dbPath = Path.Combine(folder, "db.mdb")
        COMPANIES_LIST = Path.Combine(folder, "companies.lst")
        COMPANIES_LIST_ACCESS = Path.Combine(folder, "companies_access.lst")
        Assert.True(ConnectToDB(True, True), ErrorMessage)
        Return folder
    End Function

    ''' <summary>
    ''' Answers the next modal form of type T that the program shows: Reply runs on it once it is
    ''' visible (set its fields, click a button or set DialogResult).
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal Reply As Action(Of T))
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If TypeOf f Is T AndAlso f.Visible Then
                                          poll.Stop()
                                          poll.Dispose()
                                          ' A user acts after the dialog's first idle round, when the program has hooked it.
                                          ModModalRestore.HookModalForms(Nothing, EventArgs.Empty)
                                          Reply(DirectCast(f, T))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>Answers the next ShowMsg box with its OK or Cancel button; its text goes to LastMsg.</summary>
    Public LastMsg As String
    Public Sub AnswerMsg(Optional ByVal Result As DialogResult = DialogResult.OK)
        WhenShown(Of DialogMsg)(Sub(m)
                                    LastMsg = m.LblMsg.Text
                                    If Result = DialogResult.OK Then m.OK_Button.PerformClick() Else m.Cancel_Button.PerformClick()
                                End Sub)
    End Sub
End Module
