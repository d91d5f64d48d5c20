' Stand-in for Microsoft SQL Server (the UNITREG and OnePort databases), for tests and local runs.
' Usage: SqlServer.exe PORT DATA_FOLDER Catalog=script.sql [Catalog=script.sql ...]
' Listens on 127.0.0.1:PORT; each catalog is a SQLite file DATA_FOLDER/Catalog.sqlite, built from its T-SQL script when missing.

Public Module Program
    Public ReadOnly Catalogs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public FirstCatalog As String

    ' INFORMATION_SCHEMA, as far as UtilitiesService reads it (columns and primary keys)
    Private Const InfoSchema = "
CREATE VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION,
  replace(lower(CASE WHEN p.type = 'INTEGER' THEN 'int' WHEN instr(p.type, '(') > 0 THEN substr(p.type, 1, instr(p.type, '(') - 1) ELSE p.type END), ' real', '') AS DATA_TYPE,
  CASE WHEN p.type LIKE '%char%(%' THEN CAST(substr(p.type, instr(p.type, '(') + 1, instr(p.type, ')') - instr(p.type, '(') - 1) AS INTEGER)
       WHEN p.type LIKE '%text%' THEN 2147483647 END AS CHARACTER_MAXIMUM_LENGTH,
  CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE
  FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' AND m.name NOT LIKE 'sqlite%' AND m.name NOT IN ('__procs', '__viewcols');
CREATE VIEW INFORMATION_SCHEMA_TABLES AS SELECT name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE
  FROM sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%' AND name NOT IN ('__procs', '__viewcols');
CREATE VIEW INFORMATION_SCHEMA_TABLE_CONSTRAINTS AS SELECT 'PK_' || m.name AS CONSTRAINT_NAME, m.name AS TABLE_NAME, 'PRIMARY KEY' AS CONSTRAINT_TYPE
  FROM sqlite_master m WHERE m.type = 'table' AND m.name NOT IN ('__procs', '__viewcols') AND EXISTS (SELECT 1 FROM pragma_table_info(m.name) WHERE pk > 0);
CREATE VIEW INFORMATION_SCHEMA_CONSTRAINT_COLUMN_USAGE AS SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME, 'PK_' || m.name AS CONSTRAINT_NAME
  FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' AND m.name NOT IN ('__procs', '__viewcols') AND p.pk > 0;
CREATE VIEW INFORMATION_SCHEMA_KEY_COLUMN_USAGE AS SELECT TABLE_NAME, COLUMN_NAME, CONSTRAINT_NAME FROM INFORMATION_SCHEMA_CONSTRAINT_COLUMN_USAGE;
CREATE TABLE __procs (name TEXT PRIMARY KEY, body TEXT);
CREATE TABLE __viewcols (col TEXT PRIMARY KEY, type TEXT);"

    Public Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer.exe PORT DATA_FOLDER Catalog=script.sql [Catalog=script.sql ...]")
            Return 2
        End If
        TFunc.RegisterAll()
        Directory.CreateDirectory(args(1))
        For Each pair In args.Skip(2)
            Dim eq = pair.IndexOf("="c)
            Dim name = pair.Substring(0, eq), path = IO.Path.Combine(args(1), name & ".sqlite")
            If Not File.Exists(path) AndAlso Not Build(path, pair.Substring(eq + 1)) Then Return 1
            Catalogs(name) = path
            If FirstCatalog Is Nothing Then FirstCatalog = name
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim conn As New TdsConnection(client)
            Dim th As New Thread(Sub() conn.Run()) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ''' <summary>Builds a database from its T-SQL script (batches separated by GO lines), in one transaction.</summary>
    Private Function Build(path As String, script As String) As Boolean
        Dim tmp = path & ".building"
        If File.Exists(tmp) Then File.Delete(tmp)
        Dim s As New Session(tmp), n = 0
        Try
            s.Exec(InfoSchema)
            s.Exec("BEGIN")
            For Each batch In Regex.Split(File.ReadAllText(script), "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                n += 1
                s.Run(batch, Session.NewVars(), Nothing, &HFD)
            Next
            s.Exec("COMMIT")
            s.Exec("PRAGMA journal_mode = WAL")
            s.Close()
        Catch ex As Exception
            Console.Error.WriteLine(script & ", batch " & n & ": " & SqlError.From(ex).Message)
            s.Close()
            File.Delete(tmp)
            Return False
        End Try
        File.Move(tmp, path)
        Return True
    End Function
End Module

''' <summary>One client connection: its own thread and its own SQLite connection.</summary>
Public Class TdsConnection
    Private ReadOnly Client As TcpClient
    Private Sess As Session
    Private TranId As Long

    Private Shared ReadOnly PreloginReply As Byte() = {
        0, 0, &H1A, 0, 6, 1, 0, &H20, 0, 1, 2, 0, &H21, 0, 1, 3, 0, &H22, 0, 0, 4, 0, &H22, 0, 1, &HFF,
        &HF, 0, 7, &HD0, 0, 0, 2, 0, 0} ' VERSION, ENCRYPTION 02 (not supported: the client then stays in clear), INSTOPT, THREADID, MARS

    Public Sub New(c As TcpClient)
        Client = c
    End Sub

    Public Sub Run()
        Try
            Dim s = Client.GetStream()
            Do
                Dim type As Byte, status As Byte
                Dim msg = Packets.Read(s, type, status)
                If msg Is Nothing Then Exit Do
                Dim w As New TokenWriter
                If type = &H12 Then
                    w.B(PreloginReply) : Packets.Write(s, w.Ms.ToArray()) : Continue Do
                ElseIf type = &H10 Then
                    If Not Login(msg, w) Then Packets.Write(s, w.Finish()) : Exit Do
                ElseIf type = &H6 Then
                    w.Done(&HFD, &H20, 0, 0)
                ElseIf Sess IsNot Nothing Then
                    ' RESETCONNECTION (0x08) rolls back; RESETCONNECTIONSKIPTRAN (0x10) keeps the transaction
                    If (status And &H8) <> 0 AndAlso (status And &H10) = 0 AndAlso Sess.InTran Then Sess.EndTran(False)
                    Dim b As New TdsBuf(msg, BitConverter.ToInt32(msg, 0)) ' skip ALL_HEADERS
                    Try
                        Select Case type
                            Case &H1 : Sess.Run(Encoding.Unicode.GetString(msg, b.P, msg.Length - b.P), Session.NewVars(), w, &HFD)
                            Case &H3 : Rpc(b, w)
                            Case &HE : Tm(b, w)
                            ' Other message types, such as bulk load (7), fail here with 50000,
                            ' whereas SQL Server accepts bulk load.
                            Case Else : Throw New SqlError(50000, "The SQL Server stand-in does not take message type " & type)
                        End Select
                    Catch ex As Exception When Not TypeOf ex Is IOException
                        Dim e = SqlError.From(ex)
                        w.ErrorToken(e.Number, e.Message) : w.Done(&HFD, 2, 0, 0)
                    End Try
                Else
                    Exit Do
                End If
                Packets.Write(s, w.Finish())
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.ToString())
        Finally
            If Sess IsNot Nothing Then Sess.Close()
            Client.Close()
        End Try
    End Sub

    Private Function Login(msg As Byte(), w As TokenWriter) As Boolean
        ' Only the database name is read from LOGIN7, and user name and password are never
        ' checked, whereas SQL Server refuses a wrong login with error 18456.
        Dim db = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        ' An empty database name opens the first catalog given on the command line, whereas SQL
        ' Server opens the login's default database.
        If db = "" Then db = FirstCatalog
        If Not Catalogs.ContainsKey(db) Then
            w.ErrorToken(4060, "Cannot open database """ & db & """ requested by the login. The login failed.")
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        Sess = New Session(Catalogs(db))
        w.LoginAck()
        Return True
    End Function

    ''' <summary>RPC requests: sp_executesql (ProcID 10) or a stored procedure by name; several may come separated by FF.</summary>
    Private Sub Rpc(b As TdsBuf, w As TokenWriter)
        Do While Not b.AtEnd
            Dim nameLen = b.U16(), name As String = Nothing, procId = 0
            If nameLen = &HFFFF Then procId = b.U16() Else name = b.Ucs(nameLen)
            b.U16()
            Dim ps As New List(Of TdsParam)
            While Not b.AtEnd AndAlso b.D(b.P) <> &HFF AndAlso b.D(b.P) <> &HFE
                ps.Add(b.ReadParam())
            End While
            If Not b.AtEnd Then b.P += 1
            Try
                If procId = 10 OrElse (name IsNot Nothing AndAlso name.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase)) Then
                    Sess.ExecuteSql(ps, w)
                ElseIf procId <> 0 Then
                    ' Other ProcIDs, such as sp_prepare, sp_execute, sp_prepexec or the cursor
                    ' procedures, fail here, whereas SQL Server runs them.
                    Throw New SqlError(2812, "The SQL Server stand-in does not run system procedure " & procId & ".")
                Else
                    Sess.CallProc(name, ps, w)
                End If
            Catch ex As Exception When Not TypeOf ex Is IOException
                Dim e = SqlError.From(ex)
                w.ErrorToken(e.Number, e.Message) : w.Done(&HFE, 2, 0, 0)
            End Try
        Loop
    End Sub

    ''' <summary>Transaction manager requests: begin (5), commit (7), rollback (8); anything else (GET_DTC_ADDRESS) fails.</summary>
    Private Sub Tm(b As TdsBuf, w As TokenWriter)
        Dim req = b.U16()
        Select Case req
            Case 5
                Sess.Begin() : TranId += 1
                w.EnvChange(8, BitConverter.GetBytes(TranId), {})
            Case 7, 8
                Sess.EndTran(req = 7)
                w.EnvChange(If(req = 7, CByte(9), CByte(10)), {}, BitConverter.GetBytes(TranId))
                Dim nl = b.U8() : b.P += nl
                If Not b.AtEnd AndAlso (b.U8() And 1) <> 0 Then
                    Sess.Begin() : TranId += 1
                    w.EnvChange(8, BitConverter.GetBytes(TranId), {})
                End If
            Case Else
                Throw New SqlError(8501, "The SQL Server stand-in has no distributed transactions (transaction manager request " & req & ").")
        End Select
        w.Done(&HFD, 0, 0, 0)
    End Sub
End Class
