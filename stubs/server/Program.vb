' Stand-in for the outside servers ValvaTro talks to, which cannot be had here: the config server
' (appconfig.example), the IPTV provider's panel and streams (streams.example), the app's website and
' downloads (www.streamsite.example, downloads.silkworm.example) and the support mail server
' (media-support.example:587). This file starts the listeners and routes each request.
'
' Usage: mono StandIn.exe [stubs-folder]
' Reads stubs/data, keeps its state in stubs/state, serves media made by setup.sh from stubs/media.
' Listens on loopback only: http 80 and 8080, https 443 and 8443, smtp 587.
Module Program

    Public Root As String
    Public DataDir As String
    Public StateDir As String
    Public MediaDir As String
    Public CertDir As String
    Public StartTime As DateTime = DateTime.Now

    Public ReadOnly HostNames As String() = {"appconfig.example", "streams.example", "www.streamsite.example",
        "downloads.silkworm.example", "media-support.example", "www.media-support.example", "127.0.0.1"}

    Private ReadOnly LogLock As New Object

    Function Main(args As String()) As Integer
        Root = If(args.Length > 0, Path.GetFullPath(args(0)), FindRoot())
        DataDir = Path.Combine(Root, "data")
        StateDir = Path.Combine(Root, "state")
        MediaDir = Path.Combine(Root, "media")
        CertDir = Path.Combine(Root, "certs")
        Directory.CreateDirectory(StateDir)

        Panel.Load()
        Site.Load()

        Dim listener As New HttpListener()
        For Each host In HostNames
            If Not IsLoopback(host) Then
                Log("WARN", $"{host} does not resolve to 127.0.0.1 (run stubs/setup.sh); not served")
                Continue For
            End If
            For Each port In {80, 8080}
                listener.Prefixes.Add($"http://{host}:{port}/")
            Next
            For Each port In {443, 8443}
                listener.Prefixes.Add($"https://{host}:{port}/")
            Next
        Next
        listener.Start()

        Mail.Start()

        Log("INFO", $"stand-in ready: data {DataDir}, state {StateDir}")
        Do
            Dim ctx = listener.GetContext()
            Dim worker As New Thread(Sub() Handle(ctx))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    ' The stubs folder: the exe lives in stubs/server/bin/<config>/.
    Private Function FindRoot() As String
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(dir.FullName, "data"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New DirectoryNotFoundException("stubs folder with data/ not found; pass it as the first argument")
        Return dir.FullName
    End Function

    Private Function IsLoopback(host As String) As Boolean
        Try
            Dim addrs = Dns.GetHostAddresses(host)
            Return addrs.Length > 0 AndAlso addrs.All(Function(a) IPAddress.IsLoopback(a))
        Catch
            Return False
        End Try
    End Function

    Private Sub Handle(ctx As HttpListenerContext)
        Dim status = 0
        Try
            Dim raw = ctx.Request.RawUrl
            Dim q = raw.IndexOf("?"c)
            Dim urlPath = If(q >= 0, raw.Substring(0, q), raw)
            Dim query = ParseQuery(If(q >= 0, raw.Substring(q + 1), ""))

            If urlPath = "/silkworm/php/getconfig.php" Then
                status = Panel.Config(ctx, query)
            ElseIf urlPath = "/player_api.php" Then
                status = Panel.PlayerApi(ctx, query)
            ElseIf urlPath.StartsWith("/live/") OrElse urlPath.StartsWith("/movie/") OrElse
                   urlPath.StartsWith("/series/") OrElse urlPath.StartsWith("/hls/") Then
                status = Panel.ServeStream(ctx, urlPath)
            ElseIf urlPath.StartsWith("/images/") Then
                status = SendFile(ctx, Path.Combine(DataDir, "images"), urlPath.Substring(8), "image/png")
            ElseIf urlPath.StartsWith("/silkworm/php/") Then
                status = Site.Handle(ctx, urlPath.Substring(14), query)
            ElseIf urlPath.StartsWith("/silkworm/download/") Then
                status = SendFile(ctx, Path.Combine(DataDir, "downloads"), urlPath.Substring(19), "application/octet-stream")
            ElseIf urlPath.StartsWith("/silkworm/r") AndAlso urlPath.EndsWith(".txt") Then
                status = SendFile(ctx, DataDir, urlPath.Substring(10), "text/plain; charset=utf-8")
            Else
                status = SendText(ctx, 404, "Not Found", "text/plain")
            End If
        Catch ex As Exception
            Log("ERROR", $"{ctx.Request.RawUrl}: {ex.GetType().Name}: {ex.Message}")
            Try
                status = SendText(ctx, 500, "Internal Server Error", "text/plain")
            Catch
            End Try
        Finally
            Log("HTTP", $"{ctx.Request.HttpMethod} {ctx.Request.Url.Scheme}://{ctx.Request.UserHostName}{ctx.Request.RawUrl} -> {status}")
        End Try
    End Sub

    ' Query values are taken as sent: '%xx' is decoded (UTF-8), '+' stays '+' (the app never sends
    ' '+' for a space; its friendly names use '_').
    Public Function ParseQuery(qs As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each part In qs.Split("&"c)
            If part = "" Then Continue For
            Dim eq = part.IndexOf("="c)
            Dim key = Uri.UnescapeDataString(If(eq >= 0, part.Substring(0, eq), part))
            Dim value = If(eq >= 0, Uri.UnescapeDataString(part.Substring(eq + 1)), "")
            If Not result.ContainsKey(key) Then result(key) = value
        Next
        Return result
    End Function

    Public Function Arg(query As Dictionary(Of String, String), key As String) As String
        Dim v As String = Nothing
        Return If(query.TryGetValue(key, v), v, "")
    End Function

    Public Function SendText(ctx As HttpListenerContext, status As Integer, body As String, contentType As String) As Integer
        Dim bytes = Encoding.UTF8.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = bytes.Length
        If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
        Return status
    End Function

    Public Function SendJson(ctx As HttpListenerContext, token As JToken, Optional status As Integer = 200) As Integer
        Return SendText(ctx, status, token.ToString(Formatting.None), "application/json; charset=utf-8")
    End Function

    ' A file from a folder by a name taken from the URL: no sub-folders, nothing outside the folder.
    Public Function SendFile(ctx As HttpListenerContext, folder As String, name As String, contentType As String) As Integer
        name = Uri.UnescapeDataString(name)
        If name = "" OrElse name.Contains("/") OrElse name.Contains("\") OrElse name.StartsWith(".") Then
            Return SendText(ctx, 404, "Not Found", "text/plain")
        End If
        Dim file = Path.Combine(folder, name)
        If Not IO.File.Exists(file) Then Return SendText(ctx, 404, "Not Found", "text/plain")
        Return Panel.SendRange(ctx, file, contentType)
    End Function

    Public Sub Log(kind As String, text As String)
        SyncLock LogLock
            Console.WriteLine($"[{DateTime.Now:yyyy-MM-dd HH:mm:ss}] [{kind}] {text}")
            Console.Out.Flush()
        End SyncLock
    End Sub

    Public Function ReadJson(name As String) As JToken
        Return JToken.Parse(IO.File.ReadAllText(Path.Combine(DataDir, name)))
    End Function

    ' Unix time as the app reads it: Generic.UnixToTime adds an hour when the result falls in summer
    ' time, so the app's "unix" times are local wall-clock seconds less that hour (its TimeToUnix).
    Public Function AppUnix(local As DateTime) As Long
        Dim secs = CLng((local - New DateTime(1970, 1, 1)).TotalSeconds)
        If local.IsDaylightSavingTime() Then secs -= 3600
        Return secs
    End Function

    Public Function RealUnix(local As DateTime) As Long
        Return New DateTimeOffset(local).ToUnixTimeSeconds()
    End Function

End Module
