' Stands in for the vendor's web services that QualeTix calls over HTTP. The program reaches it
' through the proxy setting (http_proxy=http://127.0.0.1:<port>), so the request line carries the
' vendor URL and each service is picked by its path:
'  - /inventory/activation.php (ModLicense.SendRequest, form fields Action and ActivationCode):
'    no activation code is known here, so every request is refused: validate_activation_code and
'    activate answer "!" (invalid code), create_account and anything else answer "Error".
'  - /inventory/contact.php (DialogContactUs, "Action=send&Name=..&Email=..&Message=.."): the
'    message is appended to contact-messages.txt in the data folder and "success" is answered;
'    a missing field answers "error:<text>".
'  - /inventory/offer.php?action=check (MainForm.checkOffer): "available" when offer.html exists
'    in the data folder, otherwise "none"; /inventory/offer.php (DialogOffer) serves that page.
' Usage: mono WebServices.exe [port] [data folder]; defaults 8089 and the folder of the program.
Imports System.IO
Imports System.Net
Imports System.Text

Module WebServices

    Private DataFolder As String

    Sub Main(ByVal args() As String)
        Dim iPort As Integer = 8089
        If args.Length > 0 Then iPort = CInt(args(0))
        DataFolder = AppDomain.CurrentDomain.BaseDirectory
        If args.Length > 1 Then DataFolder = args(1)
        Directory.CreateDirectory(DataFolder)

        ' "+" takes every Host, since a proxied request names the vendor's host, not this one.
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://+:" & iPort & "/")
        listener.Start()
        Console.WriteLine("Web services stand-in listening on port " & iPort & ", data in " & DataFolder)

        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.WriteLine("Error: " & ex.Message)
                Try
                    ctx.Response.StatusCode = 500
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Handle(ByVal ctx As HttpListenerContext)
        Dim req As HttpListenerRequest = ctx.Request
        ' Only the loopback may use it.
        If Not IPAddress.IsLoopback(req.RemoteEndPoint.Address) Then
            Reply(ctx, 403, "text/plain", "")
            Exit Sub
        End If
        Dim strBody As String = ""
        If req.HasEntityBody Then
            Using sr As New StreamReader(req.InputStream, Encoding.ASCII)
                strBody = sr.ReadToEnd()
            End Using
        End If
        Dim strPath As String = req.Url.AbsolutePath.ToLowerInvariant()
        Console.WriteLine(req.HttpMethod & " " & req.Url.ToString())

        Select Case strPath
            Case "/inventory/activation.php"
                Reply(ctx, 200, "text/plain", Activation(ParseForm(strBody)))
            Case "/inventory/contact.php"
                Reply(ctx, 200, "text/plain", Contact(strBody))
            Case "/inventory/offer.php"
                Dim strOffer As String = Path.Combine(DataFolder, "offer.html")
                If LCase(req.QueryString("action")) = "check" Then
                    Reply(ctx, 200, "text/plain", If(File.Exists(strOffer), "available", "none"))
                ElseIf File.Exists(strOffer) Then
                    Reply(ctx, 200, "text/html", File.ReadAllText(strOffer))
                Else
                    Reply(ctx, 404, "text/plain", "No offer")
                End If
            Case Else
                Reply(ctx, 404, "text/plain", "Not found")
        End Select
    End Sub

    ''' <summary>
    ''' No activation code is issued by this stand-in, so each one is unknown.
    ''' </summary>
    Private Function Activation(ByVal form As Dictionary(Of String, String)) As String
        Dim strAction As String = ""
        form.TryGetValue("Action", strAction)
        Select Case strAction
            Case "validate_activation_code", "activate"
                Return "!"
            Case Else
                Return "Error"
        End Select
    End Function

    Private Function Contact(ByVal strBody As String) As String
        Dim form As Dictionary(Of String, String) = ParseForm(strBody)
        Dim strAction As String = "", strName As String = "", strEmail As String = "", strMessage As String = ""
        form.TryGetValue("Action", strAction)
        If strAction <> "send" Or Not form.TryGetValue("Message", strMessage) Then Return "error:Unknown request."
        form.TryGetValue("Name", strName)
        form.TryGetValue("Email", strEmail)
        If Len(Trim(strName)) < 1 Then Return "error:Please enter your name."
        If Len(Trim(strEmail)) < 1 Then Return "error:Please enter your email address."
        If Len(Trim(strMessage)) < 1 Then Return "error:Please enter your message."
        File.AppendAllText(Path.Combine(DataFolder, "contact-messages.txt"), _
            "Date: " & Now.ToString("yyyy-MM-dd HH:mm:ss") & vbLf & "Name: " & strName & vbLf & "Email: " & strEmail & vbLf & strMessage & vbLf & "----" & vbLf)
        Return "success"
    End Function

    Private Function ParseForm(ByVal strBody As String) As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each strPair As String In strBody.Split("&"c)
            Dim i As Integer = strPair.IndexOf("="c)
            If i > 0 Then
                Dim strValue As String = strPair.Substring(i + 1)
                strValue = Uri.UnescapeDataString(strValue.Replace("+", " "))
                form(strPair.Substring(0, i)) = strValue
            End If
        Next
        Return form
    End Function

    Private Sub Reply(ByVal ctx As HttpListenerContext, ByVal iStatus As Integer, ByVal strType As String, ByVal strText As String)
        Dim data() As Byte = Encoding.UTF8.GetBytes(strText)
        ctx.Response.StatusCode = iStatus
        ' Each reply ends its connection, so the program never reuses one this side has closed.
        ctx.Response.KeepAlive = False
        ctx.Response.ContentType = strType & "; charset=utf-8"
        ctx.Response.ContentLength64 = data.Length
        ctx.Response.OutputStream.Write(data, 0, data.Length)
        ctx.Response.Close()
    End Sub

End Module
