' Stand-in for SQL Server's wire protocol: TDS 7.4 framing, request parsing and reply tokens,
' as much as Mono's System.Data.SqlClient uses (see the project's notes on the TDS probe).

''' <summary>A SQL Server column/parameter type as sent on the wire.</summary>
Public Class ColType
    Public Kind As Char = "s"c ' i int, b bit, f float, d decimal, t datetime, s nvarchar, x varbinary, g uniqueidentifier
    Public Size As Integer = 4
    Public Prec As Integer = 18, Scale As Integer
    Public IsMax As Boolean

    Public Shared Function FromSql(decl As String) As ColType
        Dim s = decl.Trim().ToLowerInvariant(), args As String() = {}
        Dim p = s.IndexOf("("c)
        If p >= 0 Then args = s.Substring(p + 1).TrimEnd(")"c).Split(","c) : s = s.Substring(0, p).Trim()
        If s.EndsWith(" real") Then s = s.Substring(0, s.Length - 5) ' "decimal real": see Translator.CreateTable
        Dim c As New ColType
        Select Case s
            Case "int", "integer" : c.Kind = "i"c : c.Size = 4
            Case "bigint" : c.Kind = "i"c : c.Size = 8
            Case "smallint" : c.Kind = "i"c : c.Size = 2
            Case "tinyint" : c.Kind = "i"c : c.Size = 1
            Case "bit" : c.Kind = "b"c
            Case "float", "real", "double" : c.Kind = "f"c : c.Size = If(s = "real", 4, 8)
            Case "decimal", "numeric"
                c.Kind = "d"c
                If args.Length > 0 Then c.Prec = CInt(args(0))
                If args.Length > 1 Then c.Scale = CInt(args(1))
            Case "money" : c.Kind = "d"c : c.Prec = 19 : c.Scale = 4
            Case "smallmoney" : c.Kind = "d"c : c.Prec = 10 : c.Scale = 4
            ' Date, datetime2 and smalldatetime all become the datetime kind here, and any
            ' unrecognised type name falls through as nvarchar, whereas SQL Server keeps those
            ' date types distinct and rejects unknown type names.
            Case "datetime", "date", "smalldatetime", "datetime2" : c.Kind = "t"c
            Case "varbinary", "binary", "image", "blob" : c.Kind = "x"c
            Case "uniqueidentifier" : c.Kind = "g"c
        End Select
        Return c
    End Function

    ''' <summary>The value as the .NET type written for this column type.</summary>
    Public Function Coerce(v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Select Case Kind
            Case "i"c
                If TypeOf v Is Boolean Then Return If(v, 1L, 0L)
                If TypeOf v Is String Then Return CLng(Math.Truncate(Decimal.Parse(v, NumberStyles.Float, Inv)))
                If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(Math.Truncate(Convert.ToDecimal(v)))
                Return Convert.ToInt64(v)
            Case "b"c
                If TypeOf v Is Boolean Then Return v
                If TypeOf v Is String Then Return v = "1" OrElse String.Equals(v, "true", StringComparison.OrdinalIgnoreCase)
                Return Convert.ToDouble(v) <> 0
            Case "f"c : Return Convert.ToDouble(v, Inv)
            Case "d"c : Return Math.Round(Convert.ToDecimal(v, Inv), Scale, MidpointRounding.AwayFromZero)
            Case "t"c : Return ParseDate(v)
            Case "x"c
                If TypeOf v Is Guid Then Return CType(v, Guid).ToByteArray()
                If TypeOf v Is String Then Return Encoding.UTF8.GetBytes(CStr(v))
                Return v
            Case "g"c
                If TypeOf v Is Guid Then Return v
                If TypeOf v Is Byte() Then Return New Guid(CType(v, Byte()))
                Return New Guid(CStr(v))
        End Select
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(v)
        Return Str(v)
    End Function
End Class

Public Class TdsParam
    Public Name As String
    Public Status As Byte
    Public Type As ColType
    Public Value As Object = DBNull.Value
    Public ReadOnly Property IsOutput As Boolean
        Get
            Return (Status And 1) <> 0
        End Get
    End Property
End Class

''' <summary>Reads a request payload.</summary>
Public Class TdsBuf
    Public D As Byte(), P As Integer
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Sub New(data As Byte(), pos As Integer)
        D = data : P = pos
    End Sub
    Public ReadOnly Property AtEnd As Boolean
        Get
            Return P >= D.Length
        End Get
    End Property
    Public Function U8() As Integer
        P += 1 : Return D(P - 1)
    End Function
    Public Function U16() As Integer
        P += 2 : Return D(P - 2) Or (CInt(D(P - 1)) << 8)
    End Function
    Public Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(D, P - 4)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(D, P, r, 0, n) : P += n
        Return r
    End Function
    Public Function Ucs(chars As Integer) As String
        P += chars * 2 : Return Encoding.Unicode.GetString(D, P - chars * 2, chars * 2)
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToInt64(D, P) : P += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(D, P, n) : P += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>One RPC parameter: name, status, TYPE_INFO, value.</summary>
    Public Function ReadParam() As TdsParam
        Dim p As New TdsParam With {.Name = Ucs(U8()), .Status = CByte(U8())}
        Dim ty = U8(), c As New ColType, data As Byte() = Nothing
        Select Case ty
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24
                Dim size = U8(), l = U8()
                If l > 0 Then data = Bytes(l)
                c.Size = size
                c.Kind = If(ty = &H26, "i"c, If(ty = &H68, "b"c, If(ty = &H6D, "f"c, If(ty = &H6F, "t"c, If(ty = &H6E, "d"c, "g"c)))))
                If ty = &H6E Then c.Prec = 19 : c.Scale = 4
                If data IsNot Nothing Then p.Value = Fixed(ty, data)
            Case &H6A, &H6C
                U8() : c.Kind = "d"c : c.Prec = U8() : c.Scale = U8()
                Dim l = U8()
                If l > 0 Then
                    Dim sign = U8(), m = Bytes(l - 1)
                    Array.Resize(m, 16)
                    p.Value = New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), sign = 0, CByte(c.Scale))
                End If
            Case &H28, &H2A
                Dim scale = If(ty = &H2A, U8(), 0), l = U8()
                c.Kind = "t"c
                If l > 0 Then
                    Dim b = Bytes(l), tl = l - 3, ticks = 0L
                    For i = tl - 1 To 0 Step -1 : ticks = ticks * 256 + b(i) : Next
                    For i = scale To 6 : ticks *= 10 : Next
                    Dim days = b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)
                    p.Value = New DateTime(1, 1, 1).AddDays(days).AddTicks(ticks)
                End If
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                Dim max = U16()
                c.Kind = If(ty = &HA5 OrElse ty = &HAD, "x"c, "s"c)
                ' The five collation bytes are skipped, and varchar text is then decoded as
                ' Latin-1 whatever collation was sent, whereas SQL Server decodes it with the
                ' collation's code page.
                If c.Kind = "s"c Then Bytes(5)
                If max = &HFFFF Then
                    data = Plp()
                Else
                    Dim l = U16()
                    If l <> &HFFFF Then data = Bytes(l)
                End If
                If data IsNot Nothing Then p.Value = If(c.Kind = "x"c, data, If(ty = &HE7 OrElse ty = &HEF, Encoding.Unicode, Latin1).GetString(data))
            Case &H63, &H23, &H22
                I32()
                c.Kind = If(ty = &H22, "x"c, "s"c)
                If ty <> &H22 Then Bytes(5)
                Dim l = I32()
                If l >= 0 AndAlso l <> &HFFFFFFFF Then data = Bytes(l)
                If data IsNot Nothing Then p.Value = If(c.Kind = "x"c, data, If(ty = &H63, Encoding.Unicode, Latin1).GetString(data))
            ' Other parameter types, such as time (0x29) or datetimeoffset (0x2B), raise an error
            ' in this stub, while SQL Server accepts them.
            Case Else
                Throw New SqlError(8016, "The SQL Server stand-in does not read parameter type 0x" & ty.ToString("X2") & " (" & p.Name & ").")
        End Select
        p.Type = c
        Return p
    End Function

    Private Shared Function Fixed(ty As Integer, b As Byte()) As Object
        Select Case ty
            Case &H26
                Select Case b.Length
                    Case 1 : Return CLng(b(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                End Select
                Return BitConverter.ToInt64(b, 0)
            Case &H68 : Return b(0) <> 0
            Case &H6D : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H6F
                If b.Length = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
            Case &H6E
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
        End Select
        Return New Guid(b)
    End Function
End Class

''' <summary>Builds a reply: a sequence of tokens.</summary>
Public Class TokenWriter
    Public Ms As New MemoryStream
    Private lastDone As Long = -1
    Private Shared ReadOnly Coll As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub B(ParamArray bs() As Byte)
        Ms.Write(bs, 0, bs.Length)
    End Sub
    Public Sub U16(v As Integer)
        B(CByte(v And &HFF), CByte((v >> 8) And &HFF))
    End Sub
    Public Sub I32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVar(s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        B(CByte(s.Length)) : B(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>DONE (FD), DONEPROC (FE) or DONEINPROC (FF); written with MORE, which Finish clears on the last one.</summary>
    Public Sub Done(tok As Byte, status As Integer, curcmd As Integer, count As Long)
        lastDone = Ms.Position
        B(tok) : U16(status Or 1) : U16(curcmd) : I64(count)
    End Sub

    Public Function Finish() As Byte()
        If lastDone < 0 OrElse lastDone + 13 <> Ms.Length Then Done(&HFD, 0, 0, 0)
        Ms.GetBuffer()(CInt(lastDone) + 1) = Ms.GetBuffer()(CInt(lastDone) + 1) And CByte(&HFE)
        Return Ms.ToArray()
    End Function

    Public Sub EnvChange(type As Byte, newV As Byte(), oldV As Byte())
        B(&HE3) : U16(3 + newV.Length + oldV.Length) : B(type, CByte(newV.Length)) : B(newV) : B(CByte(oldV.Length)) : B(oldV)
    End Sub

    Public Sub LoginAck()
        ' Only the collation ENVCHANGE is sent at login, whereas SQL Server also reports changes
        ' such as database, language and packet size.
        B(&HE3, &H8, 0, 7, 5) : B(Coll) : B(0) ' ENVCHANGE 7: collation (mandatory for string parameters)
        Dim name = "Microsoft SQL Server"
        ' LOGINACK always reports a fixed TDS version and a fixed program name and version,
        ' whatever the client sent, whereas SQL Server negotiates the version.
        B(&HAD) : U16(1 + 4 + 1 + name.Length * 2 + 4) : B(1, &H74, 0, 0, 4) : BVar(name) : B(&HF, 0, 7, &HD0)
        Done(&HFD, 0, 0, 0)
    End Sub

    Public Sub ErrorToken(number As Integer, message As String)
        Dim body As New TokenWriter
        body.I32(number) : body.B(1, 16)
        body.U16(message.Length) : body.B(Encoding.Unicode.GetBytes(message))
        body.BVar("SqlServerStandIn") : body.BVar("") : body.I32(1)
        B(&HAA) : U16(CInt(body.Ms.Length)) : B(body.Ms.ToArray())
    End Sub

    Public Sub TypeInfo(c As ColType)
        Select Case c.Kind
            Case "i"c : B(&H26, CByte(c.Size))
            Case "b"c : B(&H68, 1)
            Case "f"c : B(&H6D, CByte(c.Size))
            Case "d"c : B(&H6A, 17, CByte(c.Prec), CByte(c.Scale))
            Case "t"c : B(&H6F, 8)
            Case "g"c : B(&H24, 16)
            Case "x"c : B(&HA5) : U16(If(c.IsMax, &HFFFF, 8000))
            Case Else : B(&HE7) : U16(If(c.IsMax, &HFFFF, 8000)) : B(Coll)
        End Select
    End Sub

    Public Sub Value(c As ColType, v As Object)
        v = c.Coerce(v)
        If IsDBNull(v) Then
            If c.Kind = "s"c OrElse c.Kind = "x"c Then
                If c.IsMax Then I64(-1) Else U16(&HFFFF)
            Else
                B(0)
            End If
            Return
        End If
        Select Case c.Kind
            Case "i"c
                B(CByte(c.Size))
                Select Case c.Size
                    Case 1 : B(CByte(v))
                    Case 2 : B(BitConverter.GetBytes(CShort(v)))
                    Case 4 : I32(CInt(v))
                    Case Else : I64(CLng(v))
                End Select
            Case "b"c : B(1, If(CBool(v), CByte(1), CByte(0)))
            Case "f"c
                B(CByte(c.Size))
                If c.Size = 4 Then B(BitConverter.GetBytes(CSng(v))) Else B(BitConverter.GetBytes(CDbl(v)))
            Case "d"c
                Dim m As Decimal = v, p = 1D
                For i = 1 To c.Scale : p *= 10D : Next
                Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(m) * p))
                ' Decimals are always written in the 17-byte form, while SQL Server picks 5, 9, 13
                ' or 17 bytes from the precision.
                B(17, If(m >= 0, CByte(1), CByte(0))) : I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
            Case "t"c
                Dim d As DateTime = v, days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays), ticks = CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                B(8) : I32(days) : I32(ticks)
            Case "g"c : B(16) : B(CType(v, Guid).ToByteArray())
            Case Else
                Dim data As Byte() = If(c.Kind = "x"c, v, Encoding.Unicode.GetBytes(CStr(v)))
                If c.IsMax Then
                    I64(data.Length)
                    If data.Length > 0 Then I32(data.Length) : B(data)
                    I32(0)
                Else
                    U16(data.Length) : B(data)
                End If
        End Select
    End Sub

    Public Sub ColMetadata(names As IList(Of String), cols As IList(Of ColType))
        B(&H81) : U16(cols.Count)
        For i = 0 To cols.Count - 1
            I32(0) : U16(9) : TypeInfo(cols(i)) : BVar(names(i))
        Next
    End Sub

    Public Sub Row(cols As IList(Of ColType), values As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1 : Value(cols(i), values(i)) : Next
    End Sub

    Public Sub ReturnStatus(v As Integer)
        B(&H79) : I32(v)
    End Sub

    Public Sub ReturnValue(ordinal As Integer, p As TdsParam, v As Object)
        Dim c = p.Type
        v = c.Coerce(v)
        ' The max flag follows the length of the returned value rather than the parameter's
        ' declared type, which SQL Server would echo.
        c.IsMax = (TypeOf v Is String AndAlso CStr(v).Length > 4000) OrElse (TypeOf v Is Byte() AndAlso CType(v, Byte()).Length > 8000)
        B(&HAC) : U16(ordinal) : BVar(p.Name) : B(1) : I32(0) : U16(9) : TypeInfo(c) : Value(c, v)
    End Sub
End Class

Public Module Packets
    Private Function Fill(s As Stream, buf As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim r = s.Read(buf, got, n - got)
            If r <= 0 Then Return False
            got += r
        End While
        Return True
    End Function

    ''' <summary>Reads one message (packets until EOM); Nothing when the client has gone.</summary>
    Public Function Read(s As Stream, ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not Fill(s, h, 8) Then Return Nothing
            Dim body(((CInt(h(2)) << 8) Or h(3)) - 9) As Byte
            If Not Fill(s, body, body.Length) Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Public Sub Write(s As Stream, data As Byte())
        Const Size = 4096
        Dim pos = 0, id = 1, last = False
        Do
            Dim n = Math.Min(Size - 8, data.Length - pos)
            last = pos + n >= data.Length
            ' Packets are always at most 4096 bytes and carry SPID 0, while SQL Server uses the
            ' negotiated packet size and the session's SPID.
            s.Write({4, If(last, CByte(1), CByte(0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}, 0, 8)
            s.Write(data, pos, n)
            pos += n : id += 1
        Loop Until last
        s.Flush()
    End Sub
End Module
