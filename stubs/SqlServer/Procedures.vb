' Stand-in for SQL Server's statement engine: runs T-SQL batches, sp_executesql and stored procedures
' (stored as text in __procs) statement by statement on one SQLite connection.

Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Sub New(n As Integer, msg As String)
        MyBase.New(msg)
        Number = n
    End Sub

    ''' <summary>SQL Server error number and message for any failure.</summary>
    Public Shared Function From(ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return ex
        Dim msg = ex.Message.Trim().Split(ChrW(10)).Last().Trim()
        If TypeOf ex Is SqliteException Then
            Dim code = CType(ex, SqliteException).ErrorCode
            ' A busy or locked SQLite file gives 1222 here once the 10-second busy timeout set in
            ' New runs out, whereas SQL Server waits for a lock without limit unless SET
            ' LOCK_TIMEOUT is used.
            If code = SQLiteErrorCode.Busy OrElse code = SQLiteErrorCode.Locked Then Return New SqlError(1222, "Lock request time out period exceeded. (" & msg & ")")
            If msg.Contains("no such table") Then Return New SqlError(208, "Invalid object name '" & msg.Substring(msg.IndexOf(":"c) + 1).Trim() & "'.")
            If msg.Contains("no such column") Then Return New SqlError(207, "Invalid column name '" & msg.Substring(msg.IndexOf(":"c) + 1).Trim() & "'.")
            ' Every UNIQUE failure is reported as a primary-key violation, 2627, without a
            ' constraint name, whereas SQL Server names the constraint and reports a duplicate in
            ' a unique index as 2601.
            If msg.Contains("UNIQUE constraint failed") Then Return New SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & msg & ").")
            If msg.Contains("NOT NULL constraint failed") Then Return New SqlError(515, "Cannot insert the value NULL into column (" & msg & ").")
            If msg.Contains("syntax error") Then Return New SqlError(102, "Incorrect syntax (" & msg & ").")
            Return New SqlError(50000, msg)
        End If
        If TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException Then Return New SqlError(8114, "Error converting data type: " & msg)
        Return New SqlError(50000, msg)
    End Function
End Class

Public Class Var
    Public Type As ColType
    Public Value As Object = DBNull.Value
End Class

Public Class Session
    Public Cn As SqliteConnection
    Public InTran As Boolean
    Private RowCount As Long
    Private Cols As New Dictionary(Of String, String)
    Private ViewCols As New Dictionary(Of String, String) ' view expression columns: name → type from the view's CAST/SUM/…
    Private SchemaVersion As Long = -1

    Public Sub New(path As String)
        Cn = New SqliteConnection("Data Source=" & path & ";Default Timeout=10")
        Cn.Open()
        Exec("PRAGMA busy_timeout = 10000")
    End Sub

    Public Sub Close()
        Try
            If InTran Then Exec("ROLLBACK")
        Catch
        End Try
        Cn.Close()
    End Sub

    Public Sub Exec(sql As String)
        Using c = Cn.CreateCommand()
            c.CommandText = sql
            c.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Begin()
        If InTran Then Throw New SqlError(3902, "A transaction is already open on this connection.")
        ' BEGIN IMMEDIATE takes SQLite's write lock on the whole file at once, so another
        ' connection's transaction waits here or fails with 1222, whereas SQL Server's BEGIN
        ' TRANSACTION locks nothing until statements touch rows.
        Exec("BEGIN IMMEDIATE") : InTran = True
    End Sub

    Public Sub EndTran(commit As Boolean)
        If InTran Then Exec(If(commit, "COMMIT", "ROLLBACK"))
        InTran = False
    End Sub

    ' ---- column catalog, for "+" between strings and for column type hints ----
    Private Sub CheckSchema()
        Dim v = Scalar0("PRAGMA schema_version")
        If v = SchemaVersion Then Return
        SchemaVersion = v : Cols.Clear()
        Dim tables As New List(Of String)
        Using c = Cn.CreateCommand()
            c.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table'"
            Using r = c.ExecuteReader()
                While r.Read() : tables.Add(r.GetString(0)) : End While
            End Using
            For Each t In tables
                c.CommandText = "PRAGMA table_info([" & t & "])"
                Using r = c.ExecuteReader()
                    While r.Read()
                        Dim name = r.GetString(1).ToLowerInvariant(), typ = r.GetString(2)
                        ' where names clash, a non-string type wins (so "+" stays arithmetic)
                        If Not Cols.ContainsKey(name) OrElse IsStringType(Cols(name)) Then Cols(name) = typ
                    End While
                End Using
            Next
            ViewCols.Clear()
            c.CommandText = "SELECT col, type FROM __viewcols"
            Using r = c.ExecuteReader()
                While r.Read() : ViewCols(r.GetString(0)) = r.GetString(1) : End While
            End Using
        End Using
    End Sub

    Private Function Scalar0(sql As String) As Long
        Using c = Cn.CreateCommand()
            c.CommandText = sql
            Return Convert.ToInt64(c.ExecuteScalar())
        End Using
    End Function

    Private Function NewTranslator(vars As Dictionary(Of String, Var)) As Translator
        Return New Translator With {
            .ColumnType = Function(n) If(n IsNot Nothing AndAlso Cols.ContainsKey(n), Cols(n), Nothing),
            .VarType = Function(n) If(vars.ContainsKey(n), vars(n).Type, Nothing),
            .RowCount = RowCount, .InTran = InTran}
    End Function

    Private Function Command(tr As Translator, sql As String, vars As Dictionary(Of String, Var)) As SqliteCommand
        Dim c = Cn.CreateCommand()
        c.CommandText = sql
        c.CommandTimeout = 10
        For Each n In tr.UsedVars
            If Not vars.ContainsKey(n) Then Throw New SqlError(137, "Must declare the scalar variable """ & n & """.")
            Dim v = vars(n).Value ' a whole value of a decimal or float variable stays real, as the columns do
            If TypeOf v Is Long AndAlso "df".IndexOf(vars(n).Type.Kind) >= 0 Then v = CDbl(v)
            c.Parameters.Add(New SqliteParameter(n, ToSqlite(v)))
        Next
        Return c
    End Function

    Private Shared Function ToSqlite(v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return Canon(v)
        ' Decimal values become Double here, so digits beyond about 15 significant places are
        ' lost, whereas SQL Server's decimal keeps exact values of up to 38 digits.
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
        If TypeOf v Is Boolean Then Return If(v, 1L, 0L)
        If TypeOf v Is Guid Then Return v.ToString()
        Return v
    End Function

    Public Shared Function NewVars() As Dictionary(Of String, Var)
        Return New Dictionary(Of String, Var)(StringComparer.OrdinalIgnoreCase)
    End Function

    ''' <summary>Runs a batch; w Nothing when building from a script. Returns the RETURN value.</summary>
    Public Function Run(text As String, vars As Dictionary(Of String, Var), w As TokenWriter, doneTok As Byte) As Integer
        CheckSchema()
        For Each st In SplitStatements(Lex(text))
            Dim r = RunStatement(text, st, vars, w, doneTok)
            If r.HasValue Then Return r.Value
        Next
        Return 0
    End Function

    Private Function RunStatement(text As String, st As List(Of Tok), vars As Dictionary(Of String, Var), w As TokenWriter, doneTok As Byte) As Integer?
        Dim f = st(0)
        Dim tr = NewTranslator(vars)
        If f.IsW("CREATE", "ALTER") AndAlso st.Count > 2 AndAlso st(1).IsW("PROCEDURE", "PROC") Then
            Using c = Cn.CreateCommand()
                c.CommandText = "INSERT OR REPLACE INTO __procs (name, body) VALUES (@n, @b)"
                c.Parameters.Add(New SqliteParameter("@n", ProcKey(st, 2)))
                c.Parameters.Add(New SqliteParameter("@b", text.Substring(st(0).Pos, st.Last().EndPos - st(0).Pos)))
                c.ExecuteNonQuery()
            End Using
            Return Nothing
        End If
        If f.IsW("DECLARE") Then
            For Each d In SplitArgs(st, 1, st.Count)
                Dim eq = d(0) + 1
                While eq < d(1) AndAlso Not st(eq).IsP("=") : eq += 1 : End While
                Dim v As New Var With {.Type = ColType.FromSql(Raw(st, d(0) + 1, eq).Replace("AS", ""))}
                If eq < d(1) Then v.Value = Eval(st.GetRange(eq + 1, d(1) - eq - 1), vars)
                vars(st(d(0)).Text) = v
            Next
            Return Nothing
        End If
        If f.IsW("SET") Then ' SET @v = expr; other SET options are ignored
            If st.Count > 3 AndAlso st(1).Kind = "v"c AndAlso st(2).IsP("=") Then
                If Not vars.ContainsKey(st(1).Text) Then Throw New SqlError(137, "Must declare the scalar variable """ & st(1).Text & """.")
                vars(st(1).Text).Value = Eval(st.GetRange(3, st.Count - 3), vars)
            End If
            Return Nothing
        End If
        If f.IsW("EXEC", "EXECUTE") AndAlso st.Count > 2 AndAlso st(1).IsW("sp_executesql") Then
            ExecuteDynamic(st, vars, w, doneTok) : Return Nothing
        End If
        If f.IsW("RETURN") Then Return If(st.Count > 1, CInt(Convert.ToInt64(Eval(st.GetRange(1, st.Count - 1), vars))), 0)
        If f.IsW("SELECT") AndAlso st.Count > 2 AndAlso st(1).Kind = "v"c AndAlso st(2).IsP("=") Then
            AssignSelect(st, vars) : Return Nothing
        End If
        Dim sql As String
        If f.IsW("CREATE") AndAlso st.Count > 1 AndAlso st(1).IsW("TABLE") Then
            Dim seed As String = Nothing
            sql = tr.CreateTable(st, seed)
            If seed IsNot Nothing Then sql &= "; " & seed
        Else
            sql = tr.Translate(st)
        End If
        Using c = Command(tr, sql, vars)
            If f.IsW("SELECT", "WITH") Then
                Using r = c.ExecuteReader()
                    RowCount = ResultSet(r, tr.Hints, w)
                End Using
                w?.Done(doneTok, &H10, &HC1, RowCount)
            ElseIf f.IsW("INSERT", "UPDATE", "DELETE") Then
                RowCount = c.ExecuteNonQuery()
                w?.Done(doneTok, &H10, If(f.IsW("INSERT"), &HC3, If(f.IsW("DELETE"), &HC4, &HC5)), RowCount)
            Else
                c.ExecuteNonQuery()
                w?.Done(doneTok, 0, 0, 0)
                If f.IsW("CREATE") AndAlso st(1).IsW("VIEW") Then KeepViewTypes(ProcKey(st, 2), tr.ViewHints(st))
                CheckSchema()
            End If
        End Using
        Return Nothing
    End Function

    ''' <summary>EXEC sp_executesql @stmt [, N'@p type, …', value, …]: the statement runs with the parameters it
    ''' declares (values by position) and none of the caller's variables; a NULL statement runs nothing.</summary>
    Private Sub ExecuteDynamic(st As List(Of Tok), vars As Dictionary(Of String, Var), w As TokenWriter, doneTok As Byte)
        Dim args = SplitArgs(st, 2, st.Count)
        Dim Arg = Function(i As Integer) Eval(st.GetRange(args(i)(0), args(i)(1) - args(i)(0)), vars)
        Dim sql = Arg(0), inner = NewVars()
        If IsDBNull(sql) Then Return
        If args.Count > 1 Then
            Dim decl = Lex(CStr(Arg(1))), k = 2
            For Each d In SplitArgs(decl, 0, decl.Count)
                ' A declared parameter with no value left over gets NULL here, whereas SQL
                ' Server's sp_executesql fails with error 8178 for a parameter that was not
                ' supplied.
                inner(decl(d(0)).Text) = New Var With {.Type = ColType.FromSql(Raw(decl, d(0) + 1, d(1))), .Value = If(k < args.Count, Arg(k), DBNull.Value)}
                k += 1
            Next
        End If
        Run(CStr(sql), inner, w, doneTok)
    End Sub

    Private Sub KeepViewTypes(view As String, hints As List(Of String))
        If hints Is Nothing Then Return
        Using c = Cn.CreateCommand()
            c.CommandText = "SELECT * FROM [" & view & "] LIMIT 0"
            Dim found As New List(Of String())
            Using r = c.ExecuteReader()
                For i = 0 To Math.Min(r.FieldCount, hints.Count) - 1
                    If String.IsNullOrEmpty(r.GetDataTypeName(i)) AndAlso hints(i) IsNot Nothing Then found.Add({r.GetName(i).ToLowerInvariant(), hints(i)})
                Next
            End Using
            c.CommandText = "INSERT OR REPLACE INTO __viewcols (col, type) VALUES (@c, @t)"
            For Each f In found
                c.Parameters.Clear()
                c.Parameters.Add(New SqliteParameter("@c", f(0))) : c.Parameters.Add(New SqliteParameter("@t", f(1)))
                c.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Function Eval(expr As List(Of Tok), vars As Dictionary(Of String, Var)) As Object
        Dim st As New List(Of Tok) From {New Tok("w"c, "SELECT")}
        st.AddRange(expr)
        Dim tr = NewTranslator(vars)
        Using c = Command(tr, tr.Translate(st), vars)
            Dim v = c.ExecuteScalar()
            Return If(v Is Nothing, DBNull.Value, v)
        End Using
    End Function

    ''' <summary>SELECT @a = x, @b = y FROM ...: the last row's values go to the variables.</summary>
    Private Sub AssignSelect(st As List(Of Tok), vars As Dictionary(Of String, Var))
        Dim e = 1, d = 0
        While e < st.Count AndAlso Not (d = 0 AndAlso st(e).IsW("FROM", "WHERE", "ORDER", "GROUP"))
            If st(e).IsP("(") Then d += 1
            If st(e).IsP(")") Then d -= 1
            e += 1
        End While
        Dim q As New List(Of Tok) From {st(0)}, names As New List(Of String)
        For Each it In SplitArgs(st, 1, e)
            If names.Count > 0 Then q.Add(New Tok("p"c, ","))
            names.Add(st(it(0)).Text)
            q.AddRange(st.GetRange(it(0) + 2, it(1) - it(0) - 2))
        Next
        q.AddRange(st.GetRange(e, st.Count - e))
        Dim tr = NewTranslator(vars)
        Using c = Command(tr, tr.Translate(q), vars)
            Using r = c.ExecuteReader()
                RowCount = 0
                While r.Read()
                    RowCount += 1
                    For i = 0 To names.Count - 1
                        If Not vars.ContainsKey(names(i)) Then Throw New SqlError(137, "Must declare the scalar variable """ & names(i) & """.")
                        vars(names(i)).Value = r.GetValue(i)
                    Next
                End While
            End Using
        End Using
    End Sub

    ''' <summary>Reads the rows, settles each column's type (declared type, CAST hint, or the values) and writes COLMETADATA and ROWs.</summary>
    Private Function ResultSet(r As SqliteDataReader, hints As List(Of String), w As TokenWriter) As Long
        Dim n = r.FieldCount
        Dim decl = Enumerable.Range(0, n).Select(Function(i) r.GetDataTypeName(i)).ToList()
        Dim names = Enumerable.Range(0, n).Select(Function(i) r.GetName(i)).ToList()
        Dim rows As New List(Of Object())
        While r.Read()
            Dim row(n - 1) As Object
            For i = 0 To n - 1
                Try
                    row(i) = r.GetValue(i)
                Catch ex As FormatException
                    row(i) = DBNull.Value
                End Try
            Next
            rows.Add(row)
        End While
        If w Is Nothing Then Return rows.Count
        Dim cols As New List(Of ColType)
        For i = 0 To n - 1
            Dim ct As ColType
            If Not String.IsNullOrEmpty(decl(i)) Then
                ct = ColType.FromSql(decl(i))
            ElseIf hints IsNot Nothing AndAlso i < hints.Count AndAlso hints(i) IsNot Nothing Then
                ct = ColType.FromSql(hints(i))
            ElseIf ViewCols.ContainsKey(names(i).ToLowerInvariant()) Then
                ct = ColType.FromSql(ViewCols(names(i).ToLowerInvariant()))
            Else
                ct = Infer(rows, i)
            End If
            Dim k = i
            ' The MAX flag comes from the values seen, not from the declared type, so an
            ' nvarchar(max) column whose strings all have 4000 characters or fewer is sent as a
            ' sized type, unlike SQL Server.
            ct.IsMax = rows.Any(Function(x) (TypeOf x(k) Is String AndAlso CStr(x(k)).Length > 4000) OrElse (TypeOf x(k) Is Byte() AndAlso CType(x(k), Byte()).Length > 8000))
            cols.Add(ct)
        Next
        Dim part As New TokenWriter ' written apart, so a value that fails to convert leaves no half token
        part.ColMetadata(names, cols)
        For Each row In rows : part.Row(cols, row) : Next
        w.B(part.Ms.ToArray())
        Return rows.Count
    End Function

    Private Shared Function Infer(rows As List(Of Object()), i As Integer) As ColType
        Dim vals = rows.Select(Function(x) x(i)).Where(Function(y) Not IsDBNull(y)).ToList()
        If vals.Count = 0 Then Return ColType.FromSql("int")
        Dim v = vals(0)
        If TypeOf v Is Long Then Return ColType.FromSql(If(vals.All(Function(x) TypeOf x Is Long AndAlso CLng(x) >= Integer.MinValue AndAlso CLng(x) <= Integer.MaxValue), "int", If(vals.All(Function(x) TypeOf x Is Long), "bigint", "float")))
        If TypeOf v Is Double Then Return ColType.FromSql("float")
        If TypeOf v Is Byte() Then Return ColType.FromSql("varbinary")
        If TypeOf v Is Boolean Then Return ColType.FromSql("bit")
        If TypeOf v Is DateTime Then Return ColType.FromSql("datetime")
        If TypeOf v Is Decimal Then Return ColType.FromSql("decimal(38,10)")
        Return ColType.FromSql("nvarchar")
    End Function

    ' ---- sp_executesql and stored procedures ----
    Public Sub ExecuteSql(ps As List(Of TdsParam), w As TokenWriter)
        Dim vars = NewVars()
        For i = 2 To ps.Count - 1
            vars(ps(i).Name) = New Var With {.Type = ps(i).Type, .Value = ps(i).Value}
        Next
        Run(CStr(ps(0).Value), vars, w, &HFF)
        w.ReturnStatus(0)
        For i = 2 To ps.Count - 1
            If ps(i).IsOutput Then w.ReturnValue(i, ps(i), vars(ps(i).Name).Value)
        Next
        w.Done(&HFE, 0, &HE0, 0)
    End Sub

    Private Shared Function ProcKey(t As List(Of Tok), i As Integer) As String
        While i + 2 < t.Count AndAlso t(i + 1).IsP(".") : i += 2 : End While
        Return t(i).Text.ToLowerInvariant()
    End Function

    Public Sub CallProc(name As String, ps As List(Of TdsParam), w As TokenWriter)
        Dim key = ProcKey(Lex(name), 0), body As String
        Using c = Cn.CreateCommand()
            c.CommandText = "SELECT body FROM __procs WHERE name = @n"
            c.Parameters.Add(New SqliteParameter("@n", key))
            body = TryCast(c.ExecuteScalar(), String)
        End Using
        If body Is Nothing Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        ' CREATE PROC[EDURE] name [(] @p type [= default] [OUTPUT], ... [)] AS [BEGIN] body [END]
        Dim t = Lex(body), i = 3, vars = NewVars()
        While i + 1 < t.Count AndAlso t(i).IsP(".") : i += 2 : End While
        Dim asI = i, d = 0
        While asI < t.Count AndAlso Not (d = 0 AndAlso t(asI).IsW("AS"))
            If t(asI).IsP("(") Then d += 1
            If t(asI).IsP(")") Then d -= 1
            asI += 1
        End While
        Dim pa = i, pb = asI
        If pa < pb AndAlso t(pa).IsP("(") AndAlso t(pb - 1).IsP(")") Then pa += 1 : pb -= 1
        For Each a In SplitArgs(t, pa, pb)
            If a(1) <= a(0) Then Continue For
            Dim pname = t(a(0)).Text, e = a(0) + 1
            While e < a(1) AndAlso Not t(e).IsP("=") AndAlso Not t(e).IsW("OUTPUT", "OUT", "READONLY") : e += 1 : End While
            Dim v As New Var With {.Type = ColType.FromSql(Raw(t, a(0) + 1, e).Replace("AS", ""))}
            ' Parameters are matched only by name, so an RPC parameter sent without a name, which
            ' SQL Server binds by position, matches nothing here and the default or error 201
            ' applies.
            Dim given = ps.FirstOrDefault(Function(p) String.Equals(p.Name, pname, StringComparison.OrdinalIgnoreCase))
            If given IsNot Nothing Then
                ' The value is kept as sent, whereas SQL Server converts it to the declared
                ' parameter type.
                v.Value = given.Value
            ElseIf e < a(1) AndAlso t(e).IsP("=") Then
                Dim de = e + 1
                While de < a(1) AndAlso Not t(de).IsW("OUTPUT", "OUT", "READONLY") : de += 1 : End While
                v.Value = Eval(t.GetRange(e + 1, de - e - 1), vars)
            Else
                Throw New SqlError(201, "Procedure or function '" & name & "' expects parameter '" & pname & "', which was not supplied.")
            End If
            vars(pname) = v
        Next
        Dim bs = asI + 1, be = t.Count - 1
        While be > bs AndAlso t(be).IsP(";") : be -= 1 : End While
        If bs < t.Count AndAlso t(bs).IsW("BEGIN") AndAlso t(be).IsW("END") Then bs += 1 : be -= 1
        Dim ret = 0
        If bs <= be Then ret = Run(body.Substring(t(bs).Pos, t(be).EndPos - t(bs).Pos), vars, w, &HFF)
        w.ReturnStatus(ret)
        For k = 0 To ps.Count - 1
            If ps(k).IsOutput AndAlso vars.ContainsKey(ps(k).Name) Then w.ReturnValue(k, ps(k), vars(ps(k).Name).Value)
        Next
        w.Done(&HFE, 0, &HE0, 0)
    End Sub
End Class
