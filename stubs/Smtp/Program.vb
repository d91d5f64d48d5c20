' Stand-in for the mail server that GeneralService.SendMailWithAttachments sends through with System.Net.Mail.SmtpClient
' (EnableSsl = True, user name and password from _EmailSetting): Mono's client sends EHLO, STARTTLS, EHLO again, AUTH
' LOGIN (or PLAIN) when the server offers AUTH, then MAIL FROM, RCPT TO, DATA, QUIT.
' Why not a server from Debian's packages: none takes that session here without code of its own. aiosmtpd's command
' line has no authenticator (it offers AUTH after STARTTLS and answers every login with 535), and OpenSMTPD 6.8 fails
' every TLS handshake under OpenSSL 3.
' It offers STARTTLS (SslStream with the certificate for "localhost" from a PKCS#12 file without password, made by
' scripts/setup-smtp-cert.sh), and AUTH LOGIN PLAIN only after STARTTLS, checked against the given user and password
' (wrong: 535); mail needs a signed-in session. Each message is kept as FOLDER/<time>-<n>.eml, its envelope in
' X-Envelope-From / X-Envelope-To lines on top. Also HELO, RSET, NOOP, QUIT; one thread per connection.
' Usage: mono Smtp.exe PORT PFX USER PASSWORD FOLDER   (listens on 127.0.0.1:PORT)
Module Program

    Private Certificate As X509Certificate2
    Private User, Password, Folder As String
    Private Count As Integer
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Sub Main(args As String())
        Certificate = New X509Certificate2(args(1), "")
        User = args(2)
        Password = args(3)
        Folder = args(4)
        Directory.CreateDirectory(Folder)
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on 127.0.0.1:{0}, mail kept in {1}", args(0), Folder)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Try
                client.ReceiveTimeout = 300000
                Session(client.GetStream())
            Catch ex As Exception
                Console.WriteLine("Connection dropped: " & ex.Message)
            End Try
        End Using
    End Sub

    ' s: the connection (TLS once STARTTLS is done); input: the same to read from, buffered once under TLS (byte by byte
    ' before, so that nothing after STARTTLS is read ahead).
    Private Sub Session(s As Stream)
        Dim input = s
        Dim tls = False, signedIn = False
        Dim from As String = Nothing
        Dim rcpts As New List(Of String)
        Reply(s, "220 localhost ESMTP stand-in")
        Do
            Dim line = ReadLine(input)
            If line Is Nothing Then Exit Do
            Dim verb = line.Split(" "c)(0).ToUpperInvariant()
            Dim arg = line.Substring(Math.Min(line.Length, verb.Length + 1)).Trim()
            Select Case verb
                Case "HELO"
                    from = Nothing : rcpts.Clear()
                    Reply(s, "250 localhost")
                Case "EHLO"
                    from = Nothing : rcpts.Clear()
                    Reply(s, "250-localhost" & vbCrLf & If(tls, "250-AUTH LOGIN PLAIN", "250-STARTTLS") & vbCrLf & "250 8BITMIME")
                Case "STARTTLS"
                    If tls Then Reply(s, "503 5.5.1 TLS already active") : Continue Do
                    Reply(s, "220 2.0.0 Ready to start TLS")
                    Dim ssl As New SslStream(s, False)
                    ' TLS 1.0 too: Mono's SmtpClient asks for SslProtocols.Default (TLS 1.0); openssl s_client takes TLS 1.2.
                    ssl.AuthenticateAsServer(Certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12, False)
                    s = ssl : input = New BufferedStream(ssl) : tls = True : from = Nothing : rcpts.Clear()
                Case "AUTH"
                    If Not tls Then Reply(s, "530 5.7.0 Must issue a STARTTLS command first") : Continue Do
                    If signedIn Then Reply(s, "503 5.5.1 Already authenticated") : Continue Do
                    Dim parts = arg.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim mech = If(parts.Length > 0, parts(0).ToUpperInvariant(), "")
                    Dim initial = If(parts.Length > 1, parts(1), Nothing)
                    Dim name As String = Nothing, pass As String = Nothing
                    Try
                        If mech = "LOGIN" Then
                            If initial Is Nothing Then initial = Ask(s, input, "334 VXNlcm5hbWU6")
                            name = Decode(initial)
                            pass = Decode(Ask(s, input, "334 UGFzc3dvcmQ6"))
                        ElseIf mech = "PLAIN" Then
                            If initial Is Nothing Then initial = Ask(s, input, "334 ")
                            Dim f = Decode(initial).Split(ChrW(0))
                            name = f(1) : pass = f(2)
                        Else
                            Reply(s, "504 5.5.4 Unrecognized authentication type") : Continue Do
                        End If
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is IndexOutOfRangeException
                        Reply(s, "501 5.5.2 Cannot decode response") : Continue Do
                    End Try
                    signedIn = (name = User AndAlso pass = Password)
                    Reply(s, If(signedIn, "235 2.7.0 Authentication successful", "535 5.7.8 Authentication credentials invalid"))
                Case "MAIL"
                    If Not signedIn Then Reply(s, "530 5.7.0 Authentication required") : Continue Do
                    from = Address(arg) : rcpts.Clear()
                    Reply(s, "250 2.1.0 Ok")
                Case "RCPT"
                    If from Is Nothing Then Reply(s, "503 5.5.1 Need MAIL command") : Continue Do
                    rcpts.Add(Address(arg))
                    Reply(s, "250 2.1.5 Ok")
                Case "DATA"
                    If rcpts.Count = 0 Then Reply(s, "503 5.5.1 Need RCPT command") : Continue Do
                    Reply(s, "354 End data with <CR><LF>.<CR><LF>")
                    Dim mail As New StringBuilder()
                    mail.Append("X-Envelope-From: <" & from & ">" & vbCrLf & "X-Envelope-To: <" & String.Join(">, <", rcpts) & ">" & vbCrLf)
                    Do
                        line = ReadLine(input)
                        If line Is Nothing Then Exit Sub
                        If line = "." Then Exit Do
                        If line.StartsWith(".") Then line = line.Substring(1)
                        mail.Append(line & vbCrLf)
                    Loop
                    Dim file = Path.Combine(Folder, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Threading.Interlocked.Increment(Count) & ".eml")
                    IO.File.WriteAllText(file, mail.ToString(), Latin1)
                    Console.WriteLine("Kept " & file)
                    from = Nothing : rcpts.Clear()
                    Reply(s, "250 2.0.0 Ok: queued as " & Path.GetFileNameWithoutExtension(file))
                Case "RSET"
                    from = Nothing : rcpts.Clear()
                    Reply(s, "250 2.0.0 Ok")
                Case "NOOP"
                    Reply(s, "250 2.0.0 Ok")
                Case "QUIT"
                    Reply(s, "221 2.0.0 Bye")
                    Exit Do
                Case Else
                    Reply(s, "502 5.5.2 Command not recognized")
            End Select
        Loop
        s.Close()
    End Sub

    ' The path of "FROM:<a@b> SIZE=1" / "TO:<a@b>".
    Private Function Address(arg As String) As String
        Dim a = arg.Substring(arg.IndexOf(":"c) + 1).Trim()
        If a.StartsWith("<") AndAlso a.Contains(">") Then Return a.Substring(1, a.IndexOf(">"c) - 1)
        Return a.Split(" "c)(0)
    End Function

    Private Function Ask(s As Stream, input As Stream, prompt As String) As String
        Reply(s, prompt)
        Dim answer = ReadLine(input)
        If answer Is Nothing OrElse answer = "*" Then Throw New FormatException()
        Return answer
    End Function

    Private Function Decode(base64 As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(base64))
    End Function

    Private Sub Reply(s As Stream, text As String)
        Dim bytes = Latin1.GetBytes(text & vbCrLf)
        s.Write(bytes, 0, bytes.Length)
        s.Flush()
    End Sub

    ' One line without its CR LF, each byte one character (Latin-1), so that a kept message has the bytes received;
    ' Nothing when the client has gone.
    Private Function ReadLine(s As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b = s.ReadByte()
            If b < 0 Then Return If(bytes.Count = 0, Nothing, Latin1.GetString(bytes.ToArray()))
            If b = 10 Then Exit Do
            bytes.Add(CByte(b))
        Loop
        If bytes.Count > 0 AndAlso bytes(bytes.Count - 1) = 13 Then bytes.RemoveAt(bytes.Count - 1)
        Return Latin1.GetString(bytes.ToArray())
    End Function

End Module
