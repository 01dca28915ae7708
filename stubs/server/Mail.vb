' Stand-in for the support mail server media-support.example:587 that Diagnostics.sendEmail sends to
' (System.Net.Mail.SmtpClient with EnableSsl, i.e. STARTTLS, and a login). SMTP on 127.0.0.1:587:
' STARTTLS with the setup's certificate (stubs/certs/server.pfx), AUTH LOGIN or PLAIN against
' stubs/data/mail.json, and each accepted message stored whole in stubs/state/mailbox/ as .eml.

Module Mail

    Private Settings As JObject
    Private Cert As X509Certificate2
    Private MailboxDir As String
    Private Counter As Integer

    ' Reads CRLF-ended lines from a stream without reading past them.
    Private Class LineReader
        Private ReadOnly Source As IO.Stream
        Private ReadOnly Buffer(8191) As Byte
        Private Pos, Count As Integer
        Public Sub New(source As IO.Stream)
            Me.Source = source
        End Sub
        ' The line's bytes without its CRLF; Nothing at the end of the stream.
        Public Function ReadLine() As Byte()
            Dim line As New MemoryStream
            Do
                If Pos = Count Then
                    Count = Source.Read(Buffer, 0, Buffer.Length)
                    Pos = 0
                    If Count <= 0 Then Return If(line.Length > 0, line.ToArray(), Nothing)
                End If
                Dim b = Buffer(Pos)
                Pos += 1
                If b = 10 Then
                    Dim bytes = line.ToArray()
                    If bytes.Length > 0 AndAlso bytes(bytes.Length - 1) = 13 Then Array.Resize(bytes, bytes.Length - 1)
                    Return bytes
                End If
                line.WriteByte(b)
            Loop
        End Function
    End Class

    Public Sub Start()
        Settings = CType(ReadJson("mail.json"), JObject)
        MailboxDir = Path.Combine(StateDir, "mailbox")
        Directory.CreateDirectory(MailboxDir)
        Cert = New X509Certificate2(Path.Combine(CertDir, "server.pfx"), "standin")
        Dim listener As New TcpListener(IPAddress.Loopback, 587)
        listener.Start()
        Dim acceptor As New Thread(
            Sub()
                Do
                    Dim client = listener.AcceptTcpClient()
                    Dim worker As New Thread(Sub() Session(client))
                    worker.IsBackground = True
                    worker.Start()
                Loop
            End Sub)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Private Sub Session(client As TcpClient)
        Dim host = CStr(Settings("hostname"))
        Dim stream As IO.Stream = client.GetStream()
        Dim reader As New LineReader(stream)
        Dim tls = False
        Dim authUser As String = Nothing
        Dim mailFrom As String = Nothing
        Dim rcpts As New List(Of String)
        Dim Reply = Sub(text As String)
                        Dim bytes = Encoding.ASCII.GetBytes(text & vbCrLf)
                        stream.Write(bytes, 0, bytes.Length)
                        stream.Flush()
                    End Sub
        Dim ReadText = Function() As String
                           Dim bytes = reader.ReadLine()
                           Return If(bytes Is Nothing, Nothing, Encoding.ASCII.GetString(bytes))
                       End Function
        Try
            client.ReceiveTimeout = 300000
            Reply($"220 {host} ESMTP stand-in ready")
            Do
                Dim line = ReadText()
                If line Is Nothing Then Exit Do
                Dim space = line.IndexOf(" "c)
                Dim verb = If(space < 0, line, line.Substring(0, space)).ToUpperInvariant()
                Dim rest = If(space < 0, "", line.Substring(space + 1).Trim())
                Select Case verb
                    Case "EHLO"
                        ' SIZE is advertised but never enforced: DATA stores a message of any
                        ' length, and a SIZE= parameter on MAIL is dropped by ParseAddress, where
                        ' an SMTP server with this extension refuses mail above the limit.
                        Dim lines As New List(Of String) From {$"{host} greets {rest}", "SIZE 52428800", "8BITMIME"}
                        If tls Then lines.Add("AUTH LOGIN PLAIN") Else lines.Add("STARTTLS")
                        For i = 0 To lines.Count - 1
                            Reply("250" & If(i < lines.Count - 1, "-", " ") & lines(i))
                        Next
                    Case "HELO"
                        Reply($"250 {host}")
                    Case "STARTTLS"
                        If tls Then
                            Reply("503 TLS already active")
                        Else
                            Reply("220 Ready to start TLS")
                            Dim ssl As New SslStream(client.GetStream(), False)
                            ssl.AuthenticateAsServer(Cert, False, SslProtocols.Tls12 Or SslProtocols.Tls11 Or SslProtocols.Tls, False)
                            stream = ssl
                            reader = New LineReader(ssl)
                            tls = True
                            authUser = Nothing
                            mailFrom = Nothing
                            rcpts.Clear()
                        End If
                    Case "AUTH"
                        If Not tls Then
                            Reply("538 Encryption required for requested authentication mechanism")
                            Continue Do
                        End If
                        If authUser IsNot Nothing Then
                            Reply("503 Already authenticated")
                            Continue Do
                        End If
                        Dim words = rest.Split(" "c)
                        Dim mech = words(0).ToUpperInvariant()
                        Dim user As String = Nothing, pass As String = Nothing
                        If mech = "LOGIN" Then
                            If words.Length > 1 Then
                                user = Decode(words(1))
                            Else
                                Reply("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Username:")))
                                user = Decode(ReadText())
                            End If
                            Reply("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Password:")))
                            pass = Decode(ReadText())
                        ElseIf mech = "PLAIN" Then
                            Dim blob As String
                            If words.Length > 1 Then
                                blob = words(1)
                            Else
                                Reply("334 ")
                                blob = ReadText()
                            End If
                            Dim fields = If(Decode(blob), "").Split(ChrW(0))
                            If fields.Length = 3 Then
                                user = fields(1)
                                pass = fields(2)
                            End If
                        Else
                            Reply("504 Unrecognized authentication type")
                            Continue Do
                        End If
                        If user IsNot Nothing AndAlso Settings("logins").Any(Function(l) CStr(l("user")) = user AndAlso CStr(l("password")) = pass) Then
                            authUser = user
                            Reply("235 2.7.0 Authentication successful")
                        Else
                            Log("MAIL", $"AUTH {mech} refused for {user}")
                            Reply("535 5.7.8 Authentication credentials invalid")
                        End If
                    Case "MAIL"
                        If authUser Is Nothing Then
                            Reply("530 5.7.0 Authentication required")
                        Else
                            mailFrom = ParseAddress(rest)
                            rcpts.Clear()
                            Reply("250 OK")
                        End If
                    Case "RCPT"
                        Dim rcpt = ParseAddress(rest)
                        If mailFrom Is Nothing Then
                            Reply("503 Need MAIL command")
                        ElseIf Settings("mailboxes").Any(Function(m) String.Equals(CStr(m), rcpt, StringComparison.OrdinalIgnoreCase)) Then
                            rcpts.Add(rcpt)
                            Reply("250 OK")
                        Else
                            Reply($"550 No such mailbox here: {rcpt}")
                        End If
                    Case "DATA"
                        If rcpts.Count = 0 Then
                            Reply("503 Need RCPT command")
                            Continue Do
                        End If
                        Reply("354 End data with <CR><LF>.<CR><LF>")
                        Dim message As New MemoryStream
                        Dim header = Encoding.ASCII.GetBytes(
                            $"Return-Path: <{mailFrom}>" & vbCrLf &
                            $"Delivered-To: {String.Join(", ", rcpts)}" & vbCrLf &
                            $"Received: from {CType(client.Client.RemoteEndPoint, IPEndPoint).Address} by {host} (stand-in) with ESMTPSA (user {authUser}); {DateTime.Now:R}" & vbCrLf)
                        message.Write(header, 0, header.Length)
                        Do
                            Dim bytes = reader.ReadLine()
                            If bytes Is Nothing Then Exit Do
                            If bytes.Length = 1 AndAlso bytes(0) = 46 Then Exit Do
                            Dim start = If(bytes.Length > 1 AndAlso bytes(0) = 46, 1, 0)
                            message.Write(bytes, start, bytes.Length - start)
                            message.WriteByte(13)
                            message.WriteByte(10)
                        Loop
                        Dim n = Interlocked.Increment(Counter)
                        Dim file = Path.Combine(MailboxDir, $"{DateTime.Now:yyyyMMdd-HHmmss-fff}-{n}.eml")
                        IO.File.WriteAllBytes(file, message.ToArray())
                        Log("MAIL", $"message from {mailFrom} to {String.Join(", ", rcpts)} ({message.Length} bytes) stored in {file}")
                        Reply($"250 OK queued as {Path.GetFileNameWithoutExtension(file)}")
                        mailFrom = Nothing
                        rcpts.Clear()
                    Case "RSET"
                        mailFrom = Nothing
                        rcpts.Clear()
                        Reply("250 OK")
                    Case "NOOP"
                        Reply("250 OK")
                    Case "QUIT"
                        Reply($"221 {host} closing connection")
                        Exit Do
                    Case Else
                        Reply("502 Command not implemented")
                End Select
            Loop
        Catch ex As Exception
            Log("MAIL", $"session ended: {ex.GetType().Name}: {ex.Message}")
        Finally
            Try : stream.Dispose() : Catch : End Try
            client.Close()
        End Try
    End Sub

    Private Function Decode(b64 As String) As String
        Try
            Return Encoding.UTF8.GetString(Convert.FromBase64String(If(b64, "").Trim()))
        Catch
            Return Nothing
        End Try
    End Function

    ' "FROM:<a@b> SIZE=123" or "TO:<a@b>" -> "a@b"
    Private Function ParseAddress(arg As String) As String
        Dim lt = arg.IndexOf("<"c), gt = arg.IndexOf(">"c)
        If lt >= 0 AndAlso gt > lt Then Return arg.Substring(lt + 1, gt - lt - 1).Trim()
        Dim colon = arg.IndexOf(":"c)
        Return If(colon >= 0, arg.Substring(colon + 1), arg).Trim().Split(" "c)(0)
    End Function

End Module
