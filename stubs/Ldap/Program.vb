' Stand-in for the Windows domain's directory (Active Directory over LDAPv3) that SecurityService.AuthenticationByDomain
' signs users in against through System.DirectoryServices. It answers only what Mono's DirectoryEntry and
' DirectorySearcher send: a simple BindRequest (bare sAMAccountName, DOMAIN\name, name@domain or DN; empty name and
' password = anonymous), a SearchRequest (scope base/one/subtree; filters and/or/not/equality/present, attribute names
' and values compared without case), UnbindRequest and AbandonRequest. Other requests get unwillingToPerform (53).
' Users come from users.txt beside the program (or the file named as the second argument).
' Usage: mono Ldap.exe PORT [USERS.txt]   (listens on 127.0.0.1:PORT)
Module Program

    Private Class User
        Public Dn As String
        Public Password As String
        Public Attributes As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
    End Class

    Private Structure Tlv
        Public Tag As Byte
        Public Start As Integer
        Public Length As Integer
    End Structure

    Private Users As New List(Of User)

    Sub Main(args As String())
        Dim file = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "users.txt"))
        For Each line In System.IO.File.ReadAllLines(file)
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            Dim f = line.Split("|"c)
            Dim u As New User With {.Dn = f(0).Trim(), .Password = f(2)}
            ' Each entry carries only the attributes built here, with a fixed objectClass. Active
            ' Directory entries also have objectGUID, objectSid, userPrincipalName and more, and
            ' the groups named in memberOf do not exist here as entries of their own.
            u.Attributes("objectClass") = New List(Of String) From {"top", "person", "organizationalPerson", "user"}
            u.Attributes("cn") = New List(Of String) From {u.Dn.Split(","c)(0).Split("="c)(1)}
            u.Attributes("distinguishedName") = New List(Of String) From {u.Dn}
            Dim names = {"", "sAMAccountName", "", "givenName", "sn", "mail"}
            For i = 1 To 5
                If names(i) <> "" AndAlso f(i) <> "" Then u.Attributes(names(i)) = New List(Of String) From {f(i)}
            Next
            If f.Length > 6 AndAlso f(6).Trim() <> "" Then u.Attributes("memberOf") = f(6).Split(";"c).Select(Function(g) g.Trim()).ToList()
            Users.Add(u)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("LDAP stand-in: {0} users, listening on 127.0.0.1:{1}", Users.Count, args(0))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Try
                Do
                    Dim msg = ReadMessage(stream)
                    If msg Is Nothing Then Exit Do
                    Dim parts = Children(msg, ReadTlv(msg, 0))
                    Dim id = ReadInt(msg, parts(0))
                    Dim op = parts(1)
                    Select Case op.Tag
                        Case &H60 ' BindRequest
                            Dim req = Children(msg, op)
                            Dim name = Str(msg, req(1))
                            Dim code = 0, text = ""
                            ' A SASL bind, such as Kerberos or NTLM, gets authMethodNotSupported
                            ' here, whereas Active Directory accepts it. Only a simple password
                            ' bind is checked.
                            If req(2).Tag <> &H80 Then
                                code = 7 : text = "only simple bind is supported"
                            ElseIf name <> "" OrElse req(2).Length > 0 Then
                                Dim u = FindBindUser(name)
                                If u Is Nothing OrElse u.Password <> Str(msg, req(2)) Then code = 49 : text = "invalid credentials"
                            End If
                            Console.WriteLine("bind {0} -> {1}", If(name = "", "(anonymous)", name), code)
                            Send(stream, id, Result(&H61, code, text))
                        Case &H63 ' SearchRequest
                            Dim req = Children(msg, op)
                            Dim baseDn = Str(msg, req(0)), scope = ReadInt(msg, req(1)), typesOnly = msg(req(5).Start) <> 0
                            Dim wanted = Children(msg, req(7)).Select(Function(a) Str(msg, a)).ToList()
                            Dim code = 0, text = "", found = 0
                            Try
                                ' Results do not depend on the connection's bind, so an unbound or
                                ' anonymous connection reads every user, whereas Active Directory
                                ' by default refuses searches without an authenticated bind.
                                ' sizeLimit, timeLimit and derefAliases (req(2) to req(4)) are
                                ' ignored, and so are message controls such as paged results.
                                For Each u In Users.Where(Function(x) InScope(x.Dn, baseDn, scope) AndAlso Matches(msg, req(6), x)).ToList()
                                    Send(stream, id, Entry(u, wanted, typesOnly))
                                    found += 1
                                Next
                            Catch ex As NotSupportedException
                                code = 53 : text = ex.Message
                            End Try
                            Console.WriteLine("search {0} scope {1} -> {2} entries, {3}", baseDn, scope, found, code)
                            Send(stream, id, Result(&H65, code, text))
                        Case &H42 ' UnbindRequest
                            Exit Do
                        Case &H50 ' AbandonRequest: no response
                        Case Else
                            Dim responses As New Dictionary(Of Byte, Byte) From {{&H66, &H67}, {&H68, &H69}, {&H4A, &H6B}, {&H6C, &H6D}, {&H6E, &H6F}, {&H77, &H78}}
                            Console.WriteLine("request 0x{0:X2} refused", op.Tag)
                            If Not responses.ContainsKey(op.Tag) Then
                                ' Notice of disconnection (unsolicited ExtendedResponse, message ID 0), then close
                                Send(stream, 0, Enc(&H78, EncInt(&HA, 2), EncStr(&H4, ""), EncStr(&H4, "unknown request"), EncStr(&H8A, "1.3.6.1.4.1.1466.20036")))
                                Exit Do
                            End If
                            Send(stream, id, Result(responses(op.Tag), 53, "not supported by the LDAP stand-in"))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    Private Function FindBindUser(name As String) As User
        Dim account = name
        If account.Contains("\") Then account = account.Substring(account.LastIndexOf("\"c) + 1)
        If account.Contains("@") AndAlso Not account.Contains("=") Then account = account.Substring(0, account.IndexOf("@"c))
        Return Users.FirstOrDefault(Function(u) String.Equals(u.Attributes("sAMAccountName")(0), account, StringComparison.OrdinalIgnoreCase) OrElse NormDn(u.Dn) = NormDn(name))
    End Function

    Private Function NormDn(dn As String) As String
        Return String.Join(",", dn.Split(","c).Select(Function(p) p.Trim())).ToLowerInvariant()
    End Function

    Private Function InScope(dn As String, baseDn As String, scope As Integer) As Boolean
        Dim d = NormDn(dn), b = NormDn(baseDn)
        ' A base search of the empty DN finds no entry here, whereas a real directory answers it
        ' with its root DSE.
        If scope = 0 Then Return d = b
        If b = "" Then Return scope = 2 OrElse Not d.Contains(",")
        If Not d.EndsWith("," & b) Then Return False
        Return scope = 2 OrElse Not d.Substring(0, d.Length - b.Length - 1).Contains(",")
    End Function

    Private Function Matches(msg As Byte(), filter As Tlv, u As User) As Boolean
        Select Case filter.Tag
            Case &HA0 : Return Children(msg, filter).All(Function(f) Matches(msg, f, u))
            Case &HA1 : Return Children(msg, filter).Any(Function(f) Matches(msg, f, u))
            Case &HA2 : Return Not Matches(msg, Children(msg, filter)(0), u)
            Case &HA3
                Dim av = Children(msg, filter)
                Dim name = Str(msg, av(0)), value = Str(msg, av(1))
                Return u.Attributes.ContainsKey(name) AndAlso u.Attributes(name).Any(Function(v) String.Equals(v, value, StringComparison.OrdinalIgnoreCase))
            Case &H87 : Return u.Attributes.ContainsKey(Str(msg, filter))
            ' A substring, ordering, approximate or extensible filter that matching reaches ends
            ' the whole search with unwillingToPerform, whereas Active Directory evaluates these
            ' filters.
            Case Else : Throw New NotSupportedException(String.Format("filter choice 0x{0:X2} is not supported by the LDAP stand-in", filter.Tag))
        End Select
    End Function

    Private Function Entry(u As User, wanted As List(Of String), typesOnly As Boolean) As Byte()
        Dim all = wanted.Count = 0 OrElse wanted.Contains("*")
        Dim attrs As New List(Of Byte())
        For Each a In u.Attributes
            If Not all AndAlso Not wanted.Any(Function(w) String.Equals(w, a.Key, StringComparison.OrdinalIgnoreCase)) Then Continue For
            Dim values = If(typesOnly, New Byte()() {}, a.Value.Select(Function(v) EncStr(&H4, v)).ToArray())
            attrs.Add(Enc(&H30, EncStr(&H4, a.Key), Enc(&H31, values)))
        Next
        Return Enc(&H64, EncStr(&H4, u.Dn), Enc(&H30, attrs.ToArray()))
    End Function

    ' LDAPResult: resultCode, matchedDN, diagnosticMessage
    Private Function Result(tag As Byte, code As Integer, text As String) As Byte()
        Return Enc(tag, EncInt(&HA, code), EncStr(&H4, ""), EncStr(&H4, text))
    End Function

    Private Sub Send(stream As Stream, id As Integer, op As Byte())
        Dim msg = Enc(&H30, EncInt(&H2, id), op)
        stream.Write(msg, 0, msg.Length)
    End Sub

    ' ---- BER ----
    Private Function ReadMessage(stream As Stream) As Byte()
        Dim tag = stream.ReadByte()
        If tag < 0 Then Return Nothing
        Dim head As New List(Of Byte) From {CByte(tag), ReadExactly(stream, 1)(0)}
        Dim length = CInt(head(1))
        If (length And &H80) <> 0 Then
            Dim lb = ReadExactly(stream, length And &H7F)
            head.AddRange(lb)
            length = lb.Aggregate(0, Function(acc, x) acc * 256 + x)
        End If
        Return head.Concat(ReadExactly(stream, length)).ToArray()
    End Function

    Private Function ReadExactly(stream As Stream, count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got = 0
        While got < count
            Dim n = stream.Read(buf, got, count - got)
            If n <= 0 Then Throw New IOException("connection closed")
            got += n
        End While
        Return buf
    End Function

    Private Function ReadTlv(b As Byte(), ByRef pos As Integer) As Tlv
        Dim t As New Tlv With {.Tag = b(pos)}
        Dim length = CInt(b(pos + 1))
        pos += 2
        If (length And &H80) <> 0 Then
            Dim n = length And &H7F
            length = 0
            For i = 1 To n
                length = length * 256 + b(pos)
                pos += 1
            Next
        End If
        t.Start = pos
        t.Length = length
        pos += length
        Return t
    End Function

    Private Function Children(b As Byte(), t As Tlv) As List(Of Tlv)
        Dim list As New List(Of Tlv)
        Dim pos = t.Start
        While pos < t.Start + t.Length
            list.Add(ReadTlv(b, pos))
        End While
        Return list
    End Function

    Private Function Str(b As Byte(), t As Tlv) As String
        Return Encoding.UTF8.GetString(b, t.Start, t.Length)
    End Function

    Private Function ReadInt(b As Byte(), t As Tlv) As Integer
        Dim v = If(t.Length > 0 AndAlso b(t.Start) >= &H80, -1, 0)
        For i = 0 To t.Length - 1
            v = (v << 8) Or b(t.Start + i)
        Next
        Return v
    End Function

    Private Function Enc(tag As Byte, ParamArray parts As Byte()()) As Byte()
        Dim content = parts.SelectMany(Function(p) p).ToArray()
        Dim head As New List(Of Byte) From {tag}
        If content.Length < &H80 Then
            head.Add(CByte(content.Length))
        Else
            Dim lb = BitConverter.GetBytes(content.Length).Reverse().SkipWhile(Function(x) x = 0).ToArray()
            head.Add(CByte(&H80 Or lb.Length))
            head.AddRange(lb)
        End If
        Return head.Concat(content).ToArray()
    End Function

    Private Function EncStr(tag As Byte, s As String) As Byte()
        Return Enc(tag, Encoding.UTF8.GetBytes(s))
    End Function

    Private Function EncInt(tag As Byte, v As Integer) As Byte()
        Dim bytes = BitConverter.GetBytes(v).Reverse().ToList()
        While bytes.Count > 1 AndAlso ((bytes(0) = 0 AndAlso bytes(1) < &H80) OrElse (bytes(0) = &HFF AndAlso bytes(1) >= &H80))
            bytes.RemoveAt(0)
        End While
        Return Enc(tag, bytes.ToArray())
    End Function

End Module
