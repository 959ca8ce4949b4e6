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
    Private ReadOnly Pending As New List(Of Windows.Forms.Timer)
    Private stuck As String
    Public ServicePort As Integer
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "qualetix-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Runs Action on the UI thread; an exception or failed assertion is rethrown here, and a test
    ''' still waiting after a minute (a dialog nobody answers) fails with the open windows named.
    ''' </summary>
    Public Sub Run(ByVal Action As Action)
        If host Is Nothing Then StartUiThread()
        If stuck IsNot Nothing Then Throw New TimeoutException("the UI thread is still busy with " & stuck)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        host.BeginInvoke(New MethodInvoker(Sub()
                                               Try
                                                   Action()
                                               Catch ex As Exception
                                                   err = ex
                                               End Try
                                               ' Each test starts with no window or unanswered WhenShown of an earlier one.
                                               For Each poll As Windows.Forms.Timer In Pending
                                                   poll.Dispose()
                                               Next
                                               Pending.Clear()
                                               Dim left As New List(Of Form)
                                               For Each f As Form In Application.OpenForms
                                                   left.Add(f)
                                               Next
                                               For Each f As Form In left
                                                   f.Dispose()
                                               Next
                                               done.Set()
                                           End Sub))
        If Not done.WaitOne(60000) Then
            Dim open As String = ""
            For Each f As Form In Application.OpenForms
                open &= f.Name & " "
            Next
            stuck = New StackTrace().GetFrame(1).GetMethod().Name
            Throw New TimeoutException("still waiting; open windows: " & open)
        End If
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub StartUiThread()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Temp, "registry"))
        ' Mono plays each message's sound on a pool thread, which spins when there is no sound card and
        ' starves the pool that web requests wait on: ALSA gets its null device instead.
        Directory.CreateDirectory(Temp)
        File.WriteAllText(Path.Combine(Temp, "asound.conf"), "pcm.!default { type null }" & vbLf)
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Path.Combine(Temp, "asound.conf"))
        ' Mono's file dialog opens in the folder it was last used in (kept in the home folder) and waits
        ' forever when that folder is gone: the tests' file dialogs open in the run's own folder.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")?.GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Temp})
        ' SQL Server mode keeps its databases under the local application data folder: here, the run's own.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Temp, "data"))
        ' As the README's start does, the program's web requests go to the web services stand-in.
        ServicePort = New Random().Next(20000, 40000)
        Dim service As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebServices.exe") & """ " & ServicePort & " """ & Temp & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() service.Kill()
        service.StandardOutput.ReadLine()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & ServicePort)
        ' The main window keeps its layout in Data beside the program, here the test host.
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Data"))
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

    ''' <summary>The program's default form instances, which its code joins through.</summary>
    Friend ReadOnly Property F As QualeTix.My.MyProject.MyForms
        Get
            Return QualeTix.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Pumps the UI thread's messages until Done, or for at most 30 seconds.</summary>
    Public Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(30)
        Do While Not Done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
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
        ' Not the program's first run: the first-run style dialog (tested on its own) does not open.
        IsFirstRun = False
        ' A fresh database has no users: the session is the automatic administrator's (user 0), as the start makes it.
        LoginUserID = 0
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
        Pending.Add(poll)
        AddHandler poll.Tick, Sub()
                                  ' A user acts once the window has loaded, not while its Load pumps messages.
                                  If New StackTrace().GetFrames().Any(Function(s) s.GetMethod().Name = "OnLoad") Then Exit Sub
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

    ''' <summary>An item with Qty in stock at the default warehouse and location (id 0, "N/A"), bought at half its price.</summary>
    Public Sub StockItem(ByVal Name As String, ByVal Barcode As String, ByVal Price As Double, ByVal Qty As Integer, Optional ByVal TaxID As Integer = 0)
        ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,IsActive,ExpireDateValue) VALUES ('" &
                   Name & "','','" & Barcode & "','" & Price & "','" & Price / 2 & "','" & TaxID & "','0','0','0',0,0,0,'','1',0)")
        ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (" & Scalar("SELECT id FROM items WHERE ItemName = '" & Name & "'") & ",0,0," & Qty & "," & Qty & ")")
    End Sub

    ''' <summary>Answers the next ShowMsg box with its OK button, or closes it with Result; its text goes to LastMsg.</summary>
    Public LastMsg As String
    Public Sub AnswerMsg(Optional ByVal Result As DialogResult = DialogResult.OK)
        WhenShown(Of DialogMsg)(Sub(m)
                                    LastMsg = m.LblMsg.Text
                                    If Result = DialogResult.OK Then m.OK_Button.PerformClick() Else m.DialogResult = Result
                                End Sub)
    End Sub

    ''' <summary>A user click on a toolbar or menu item (its Click handler, as the bar raises it).</summary>
    Public Sub ClickTool(ByVal Owner As Object, ByVal Handler As String)
        Owner.GetType().GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Owner, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The first column of the first row of Sql, or Nothing when there is no row.</summary>
    Public Function Scalar(ByVal Sql As String) As String
        SQLQuery5(Sql, "t")
        If RecordCount5("t") < 1 Then Return Nothing
        Return DS5.Tables("t").Rows(0)(0).ToString
    End Function

    ''' <summary>Answers the next plain MessageBox (Mono shows it as a form of its own) with Result.</summary>
    Public Sub AnswerMessageBox(ByVal Result As DialogResult)
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        Pending.Add(poll)
        AddHandler poll.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                                          poll.Stop()
                                          f.DialogResult = Result
                                          Exit For
                                      End If
                                  Next
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>
    ''' Picks File in the next open-file dialog (Mono shows it as a form of its own), as a user types
    ''' its path into the file name box and presses Open.
    ''' </summary>
    Public Sub ChooseFile(ByVal File As String)
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        Pending.Add(poll)
        AddHandler poll.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If f.GetType().DeclaringType Is GetType(CommonDialog) AndAlso f.Visible Then
                                          poll.Stop()
                                          For Each box As ComboBox In f.Controls.OfType(Of ComboBox)()
                                              If box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = File
                                          Next
                                          DirectCast(f.AcceptButton, Button).PerformClick()
                                          Exit For
                                      End If
                                  Next
                              End Sub
        poll.Start()
    End Sub
End Module
