' Stand-in for SQL Server's T-SQL dialect: lexes T-SQL, splits batches into statements and
' rewrites the subset the project uses into SQLite SQL (plus the t_* functions registered below).

Public Class Tok
    Public Kind As Char ' w word, q [quoted], s 'string', n number, x 0xhex, v @variable, p punctuation
    Public Text As String
    Public Pos, EndPos As Integer
    Public Sub New(k As Char, t As String, Optional p As Integer = 0, Optional e As Integer = 0)
        Kind = k : Text = t : Pos = p : EndPos = e
    End Sub
    Public Function IsW(ParamArray words() As String) As Boolean
        If Kind <> "w"c Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Public Function IsP(s As String) As Boolean
        Return Kind = "p"c AndAlso Text = s
    End Function
    Public ReadOnly Property Name As String
        Get
            Return If(Kind = "w"c OrElse Kind = "q"c, Text.ToLowerInvariant(), Nothing)
        End Get
    End Property
End Class

Public Module SqlText
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Starters As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "RETURN", "CREATE", "DROP", "WITH", "EXEC", "EXECUTE"}

    Public Function Lex(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i), st = i
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> ChrW(10) : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder : i += 1
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                i = Math.Min(i + 1, n)
                r.Add(New Tok("s"c, sb.ToString(), st, i))
            ElseIf c = "["c OrElse c = """"c Then
                ' A ]] inside a bracketed name ends the name at the first ] here, whereas SQL
                ' Server reads ]] as one literal ] and keeps going; a doubled quote inside a
                ' double-quoted name is cut off the same way.
                Dim e = s.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                If e < 0 Then e = n
                r.Add(New Tok("q"c, s.Substring(i + 1, e - i - 1), st, Math.Min(e + 1, n)))
                i = Math.Min(e + 1, n)
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                i += 2
                While i < n AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                r.Add(New Tok("x"c, s.Substring(st + 2, i - st - 2), st, i))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                ' Exponent forms such as 1E5 are not lexed as one number here, because the E
                ' starts a separate word token. SQL Server reads them as float literals.
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                r.Add(New Tok("n"c, s.Substring(st, i - st), st, i))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse "_@#$".IndexOf(s(i)) >= 0) : i += 1 : End While
                r.Add(New Tok(If(c = "@"c, "v"c, "w"c), s.Substring(st, i - st), st, i))
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" OrElse two = "+=" OrElse two = "-=" Then
                    r.Add(New Tok("p"c, two, st, i + 2)) : i += 2
                Else
                    r.Add(New Tok("p"c, c.ToString(), st, i + 1)) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ''' <summary>Index of the ")" matching the "(" at open (or the end).</summary>
    Public Function Match(t As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To t.Count - 1
            If t(i).IsP("(") Then d += 1
            If t(i).IsP(")") Then d -= 1 : If d = 0 Then Return i
        Next
        Return t.Count
    End Function

    Public Function MatchBack(t As List(Of Tok), close As Integer) As Integer
        Dim d = 0
        For i = close To 0 Step -1
            If t(i).IsP(")") Then d += 1
            If t(i).IsP("(") Then d -= 1 : If d = 0 Then Return i
        Next
        Return 0
    End Function

    ''' <summary>Ranges [a, b) between a and b separated by depth-0 commas.</summary>
    Public Function SplitArgs(t As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), d = 0, st = a
        For i = a To b - 1
            If t(i).IsP("(") Then d += 1
            If t(i).IsP(")") Then d -= 1
            If d = 0 AndAlso t(i).IsP(",") Then r.Add({st, i}) : st = i + 1
        Next
        If b > st OrElse r.Count > 0 Then r.Add({st, b})
        Return r
    End Function

    Public Function Raw(t As List(Of Tok), a As Integer, b As Integer) As String
        Return String.Concat(t.Skip(a).Take(b - a).Select(Function(k) k.Text))
    End Function

    ''' <summary>Splits a batch into statements: on ";" and where a new statement keyword starts at depth 0.</summary>
    Public Function SplitStatements(t As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        If t.Count >= 2 AndAlso t(0).IsW("CREATE", "ALTER") AndAlso t(1).IsW("PROCEDURE", "PROC", "VIEW") Then res.Add(t) : Return res
        Dim hasSelect = False, hasSet = False, hasValues = False
        For i = 0 To t.Count - 1
            Dim k = t(i)
            If k.IsP(";") AndAlso depth = 0 Then
                If cur.Count > 0 Then res.Add(cur)
                cur = New List(Of Tok) : hasSelect = False : hasSet = False : hasValues = False
                Continue For
            End If
            If k.IsP("(") Then depth += 1
            If k.IsP(")") Then depth -= 1
            If depth = 0 AndAlso cur.Count > 0 AndAlso k.IsW(Starters) Then
                Dim first = cur(0), cont = False
                If k.IsW("SELECT") Then
                    cont = (first.IsW("INSERT") AndAlso Not hasSelect AndAlso Not hasValues) OrElse (first.IsW("WITH") AndAlso Not hasSelect) OrElse cur.Last().IsW("UNION", "ALL", "EXCEPT", "INTERSECT")
                ElseIf k.IsW("SET") Then
                    cont = first.IsW("UPDATE") AndAlso Not hasSet
                ElseIf k.IsW("WITH") Then
                    cont = i + 1 < t.Count AndAlso t(i + 1).IsP("(")
                End If
                If Not cont Then res.Add(cur) : cur = New List(Of Tok) : hasSelect = False : hasSet = False : hasValues = False
            End If
            If depth = 0 Then
                If k.IsW("SELECT") Then hasSelect = True
                If k.IsW("SET") Then hasSet = True
                If k.IsW("VALUES") Then hasValues = True
            End If
            cur.Add(k)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Public Function IsStringType(decl As String) As Boolean
        Return decl IsNot Nothing AndAlso (decl.IndexOf("char", StringComparison.OrdinalIgnoreCase) >= 0 OrElse decl.IndexOf("text", StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

    ' ---- dates: one sortable text form, "yyyy-MM-dd HH:mm:ss.fff" ----
    Public Function Canon(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Private ReadOnly DateLit As New Regex("^\d{4}-\d{2}-\d{2}([ T]\d{2}:\d{2}(:\d{2}(\.\d{1,7})?)?)?$")

    Public Function LooksDate(s As String) As Boolean
        Return DateLit.IsMatch(s)
    End Function

    Public Function ParseDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return v
        Dim s = CStr(v).Trim()
        Dim d As DateTime
        If DateTime.TryParseExact(s, {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm"}, Inv, DateTimeStyles.None, d) Then Return d
        Return DateTime.Parse(s, Inv)
    End Function

    ''' <summary>A value as T-SQL would show it as text.</summary>
    Public Function Str(v As Object) As String
        If TypeOf v Is DateTime Then Return Canon(v)
        If TypeOf v Is Boolean Then Return If(v, "1", "0")
        Return Convert.ToString(v, Inv)
    End Function
End Module

''' <summary>Rewrites one T-SQL statement into SQLite SQL.</summary>
Public Class Translator
    Public ColumnType As Func(Of String, String) = Function(n) Nothing
    Public VarType As Func(Of String, ColType) = Function(n) Nothing
    Public RowCount As Long
    Public InTran As Boolean
    Public Hints As List(Of String)
    Public UsedVars As New HashSet(Of String)

    Private Const NowSql = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
    Private Shared ReadOnly NotOperand As String() = {"SELECT", "WHERE", "AND", "OR", "NOT", "WHEN", "THEN", "ELSE", "ON", "SET", "RETURN", "BY", "AS", "IN", "LIKE", "IS", "CASE", "BETWEEN", "VALUES", "HAVING"}
    Private Shared ReadOnly StringFuncs As String() = {"LTRIM", "RTRIM", "UPPER", "LOWER", "SUBSTRING", "LEFT", "RIGHT", "REPLACE", "CONCAT", "QUOTENAME"}

    Public Function Translate(src As List(Of Tok)) As String
        Dim t = Prepare(src)
        Hints = SelectHints(t)
        UsedVars.Clear()
        Return Emit(t, 0, t.Count)
    End Function

    ''' <summary>Column type hints of a CREATE VIEW's SELECT.</summary>
    Public Function ViewHints(src As List(Of Tok)) As List(Of String)
        Dim sel = src.FindIndex(Function(k) k.IsW("SELECT"))
        Return If(sel < 0, Nothing, SelectHints(Prepare(src.GetRange(sel, src.Count - sel))))
    End Function

    Public Function Prepare(src As List(Of Tok)) As List(Of Tok)
        Dim t As New List(Of Tok)
        Dim i = 0
        While i < src.Count
            Dim k = src(i)
            If (k.IsW("dbo") OrElse (k.Kind = "q"c AndAlso k.Name = "dbo")) AndAlso i + 1 < src.Count AndAlso src(i + 1).IsP(".") Then
                If t.Count >= 2 AndAlso t(t.Count - 1).IsP(".") Then t.RemoveRange(t.Count - 2, 2) ' Catalog.dbo.
                i += 2 : Continue While
            End If
            If k.IsW("WITH") AndAlso i + 2 < src.Count AndAlso src(i + 1).IsP("(") AndAlso src(i + 2).IsW("NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "NOWAIT", "READUNCOMMITTED") Then
                i = Match(src, i + 1) + 1 : Continue While
            End If
            If k.IsW("INFORMATION_SCHEMA") AndAlso i + 2 < src.Count AndAlso src(i + 1).IsP(".") Then
                t.Add(New Tok("w"c, "INFORMATION_SCHEMA_" & src(i + 2).Text.ToUpperInvariant())) : i += 3 : Continue While
            End If
            t.Add(k) : i += 1
        End While
        If t.Count > 0 AndAlso t(0).IsW("UPDATE") Then t = UpdateFrom(t)
        TopToLimit(t)
        MarkConcat(t)
        Return t
    End Function

    ''' <summary>UPDATE X SET c = e FROM list WHERE w  →  UPDATE R AS __t SET c = (SELECT e FROM list WHERE w AND X.rowid = __t.rowid) WHERE __t.rowid IN (SELECT X.rowid FROM list WHERE w)</summary>
    Private Function UpdateFrom(t As List(Of Tok)) As List(Of Tok)
        Dim setI = -1, fromI = -1, whereI = t.Count, d = 0
        For i = 1 To t.Count - 1
            If t(i).IsP("(") Then d += 1
            If t(i).IsP(")") Then d -= 1
            If d <> 0 Then Continue For
            If setI < 0 AndAlso t(i).IsW("SET") Then setI = i
            If setI > 0 AndAlso fromI < 0 AndAlso t(i).IsW("FROM") Then fromI = i
            If fromI > 0 AndAlso t(i).IsW("WHERE") Then whereI = i : Exit For
        Next
        If setI <> 2 OrElse fromI < 0 Then
            ' plain UPDATE: drop "alias." before the SET targets
            If setI = 2 Then
                For Each a In SplitArgs(t, 3, If(fromI < 0, FirstWord(t, 3, "WHERE"), fromI)).ToArray().Reverse()
                    If a(1) - a(0) > 2 AndAlso t(a(0) + 1).IsP(".") Then t.RemoveRange(a(0), 2)
                Next
            End If
            Return t
        End If
        Dim x = t(1), real As Tok = x
        For i = fromI + 1 To whereI - 1
            If (t(i).Kind = "w"c OrElse t(i).Kind = "q"c) AndAlso t(i).Name = x.Name AndAlso i > fromI + 1 AndAlso Not t(i - 1).IsP(".") Then
                Dim p = If(t(i - 1).IsW("AS"), i - 2, i - 1)
                If p > fromI AndAlso (t(p).Kind = "w"c OrElse t(p).Kind = "q"c) AndAlso Not t(p).IsW("JOIN", "FROM", "ON", "AND") Then real = t(p)
                Exit For
            End If
        Next
        Dim fromList = t.GetRange(fromI + 1, whereI - fromI - 1)
        Dim cond = If(whereI < t.Count, t.GetRange(whereI + 1, t.Count - whereI - 1), New List(Of Tok))
        Dim r As New List(Of Tok) From {New Tok("w"c, "UPDATE"), real, New Tok("w"c, "AS"), New Tok("w"c, "__t"), New Tok("w"c, "SET")}
        Dim W = Function(s As String) New Tok(If(s = "(" OrElse s = ")" OrElse s = "." OrElse s = "=" OrElse s = ",", "p"c, "w"c), s)
        Dim tail = Function(al As Tok) As List(Of Tok)
                       Dim l As New List(Of Tok) From {W("FROM")}
                       l.AddRange(fromList) : l.Add(W("WHERE"))
                       If cond.Count > 0 Then l.Add(W("(")) : l.AddRange(cond) : l.Add(W(")")) : l.Add(W("AND"))
                       l.AddRange({x, W("."), W("rowid"), W("="), W("__t"), W("."), W("rowid")})
                       Return l
                   End Function
        Dim first = True
        For Each a In SplitArgs(t, setI + 1, fromI)
            Dim eq = a(0)
            While eq < a(1) AndAlso Not t(eq).IsP("=") : eq += 1 : End While
            If Not first Then r.Add(W(","))
            first = False
            r.Add(t(eq - 1)) : r.Add(W("=")) : r.Add(W("(")) : r.Add(W("SELECT"))
            r.AddRange(t.GetRange(eq + 1, a(1) - eq - 1)) : r.AddRange(tail(x)) : r.Add(W(")"))
        Next
        r.AddRange({W("WHERE"), W("__t"), W("."), W("rowid"), W("IN"), W("("), W("SELECT"), x, W("."), W("rowid"), W("FROM")})
        r.AddRange(fromList)
        If cond.Count > 0 Then r.Add(W("WHERE")) : r.AddRange(cond)
        r.Add(W(")"))
        Return r
    End Function

    Private Function FirstWord(t As List(Of Tok), a As Integer, word As String) As Integer
        Dim d = 0
        For i = a To t.Count - 1
            If t(i).IsP("(") Then d += 1
            If t(i).IsP(")") Then d -= 1
            If d = 0 AndAlso t(i).IsW(word) Then Return i
        Next
        Return t.Count
    End Function

    ''' <summary>SELECT [DISTINCT] TOP n ... → SELECT ... LIMIT (n), at the end of that SELECT.</summary>
    Private Sub TopToLimit(t As List(Of Tok))
        For i = t.Count - 1 To 0 Step -1
            If Not t(i).IsW("SELECT") Then Continue For
            Dim j = i + 1
            If j < t.Count AndAlso t(j).IsW("DISTINCT", "ALL") Then j += 1
            If j + 1 >= t.Count OrElse Not t(j).IsW("TOP") Then Continue For
            Dim n As List(Of Tok), after As Integer
            If t(j + 1).IsP("(") Then
                Dim c = Match(t, j + 1)
                n = t.GetRange(j + 2, c - j - 2) : after = c + 1
            Else
                n = New List(Of Tok) From {t(j + 1)} : after = j + 2
            End If
            Dim d = 0, e = after
            While e < t.Count
                If t(e).IsP("(") Then d += 1
                If t(e).IsP(")") Then
                    If d = 0 Then Exit While
                    d -= 1
                End If
                If d = 0 AndAlso (t(e).IsW("UNION", "EXCEPT", "INTERSECT") OrElse t(e).IsP(";")) Then Exit While
                e += 1
            End While
            Dim lim As New List(Of Tok) From {New Tok("w"c, "LIMIT"), New Tok("p"c, "(")}
            lim.AddRange(n) : lim.Add(New Tok("p"c, ")"))
            t.InsertRange(e, lim)
            t.RemoveRange(j, after - j)
        Next
    End Sub

    ' ---- "+" between strings → "||" ----
    Private Sub MarkConcat(t As List(Of Tok))
        For i = 1 To t.Count - 2
            If Not t(i).IsP("+") OrElse Not IsOperandEnd(t(i - 1)) Then Continue For
            Dim ls = OperandStart(t, i - 1)
            If (ls > 0 AndAlso t(ls - 1).IsP("||")) OrElse LeftStringy(t, i - 1, ls) OrElse RightStringy(t, i + 1) Then t(i) = New Tok("p"c, "||")
        Next
    End Sub

    Private Function IsOperandEnd(k As Tok) As Boolean
        If "snvqx".IndexOf(k.Kind) >= 0 OrElse k.IsP(")") Then Return True
        Return k.Kind = "w"c AndAlso Not k.IsW(NotOperand)
    End Function

    Private Function OperandStart(t As List(Of Tok), e As Integer) As Integer
        If t(e).IsP(")") Then
            Dim m = MatchBack(t, e)
            Return If(m > 0 AndAlso t(m - 1).Kind = "w"c AndAlso Not t(m - 1).IsW(NotOperand), m - 1, m)
        End If
        If t(e).IsW("END") Then
            Dim d = 0
            For i = e To 0 Step -1
                If t(i).IsW("END") Then d += 1
                If t(i).IsW("CASE") Then d -= 1 : If d = 0 Then Return i
            Next
        End If
        If e >= 2 AndAlso t(e - 1).IsP(".") Then Return e - 2
        Return e
    End Function

    Private Function LeftStringy(t As List(Of Tok), e As Integer, s As Integer) As Boolean
        Dim k = t(e)
        If k.Kind = "s"c Then Return True
        If k.Kind = "v"c Then Return IsStrVar(k)
        If k.IsP(")") Then Return ExprStringy(t, s, e)
        If k.IsW("END") Then Return RightStringy(t, s)
        Return IsStringType(ColumnType(k.Name))
    End Function

    Private Function RightStringy(t As List(Of Tok), s As Integer) As Boolean
        If s >= t.Count Then Return False
        Dim k = t(s)
        If k.Kind = "s"c Then Return True
        If k.Kind = "v"c Then Return IsStrVar(k)
        If k.IsP("(") Then Return ExprStringy(t, s, Match(t, s))
        If k.IsW("CASE") Then
            For i = s + 1 To t.Count - 2
                If t(i).IsW("THEN", "ELSE") Then Return RightStringy(t, i + 1)
            Next
            Return False
        End If
        If s + 1 < t.Count AndAlso t(s + 1).IsP("(") AndAlso k.Kind = "w"c Then Return ExprStringy(t, s, Match(t, s + 1))
        If s + 2 < t.Count AndAlso t(s + 1).IsP(".") Then Return IsStringType(ColumnType(t(s + 2).Name))
        Return IsStringType(ColumnType(k.Name))
    End Function

    Private Function ExprStringy(t As List(Of Tok), s As Integer, e As Integer) As Boolean
        If t(s).IsP("(") Then Return e - 1 > s AndAlso LeftStringy(t, e - 1, OperandStart(t, e - 1))
        If t(s).IsW(StringFuncs) Then Return True
        If t(s).IsW("CAST") Then
            For i = e - 1 To s Step -1
                If t(i).IsW("AS") Then Return IsStringType(Raw(t, i + 1, e))
            Next
        End If
        If t(s).IsW("CONVERT") AndAlso s + 2 < t.Count Then Return IsStringType(t(s + 2).Text)
        If t(s).IsW("ISNULL", "COALESCE", "NULLIF") Then Return RightStringy(t, s + 2)
        Return False
    End Function

    Private Function IsStrVar(k As Tok) As Boolean
        Dim ct = VarType(k.Text)
        Return ct IsNot Nothing AndAlso ct.Kind = "s"c
    End Function

    ' ---- result column types for expression columns ----
    Private Function SelectHints(t As List(Of Tok)) As List(Of String)
        Dim sel = If(t.Count > 0 AndAlso t(0).IsW("WITH"), FirstWord(t, 1, "SELECT"), 0)
        If sel >= t.Count OrElse Not t(sel).IsW("SELECT") Then Return Nothing
        Dim a = If(sel + 1 < t.Count AndAlso t(sel + 1).IsW("DISTINCT"), sel + 2, sel + 1)
        Dim e = a, d = 0
        While e < t.Count
            If t(e).IsP("(") Then d += 1
            If t(e).IsP(")") Then d -= 1
            If d = 0 AndAlso t(e).IsW("FROM", "WHERE", "ORDER", "GROUP", "UNION", "LIMIT", "INTO") Then Exit While
            e += 1
        End While
        Dim r As New List(Of String)
        For Each it In SplitArgs(t, a, e)
            Dim b = it(1)
            If Enumerable.Range(it(0), b - it(0)).Any(Function(i) t(i).IsP("*") AndAlso (i = it(0) OrElse t(i - 1).IsP("."))) Then Return Nothing
            If b - it(0) >= 3 AndAlso t(b - 2).IsW("AS") Then
                b -= 2
            ElseIf b - it(0) >= 2 AndAlso "wqs".IndexOf(t(b - 1).Kind) >= 0 AndAlso Not t(b - 2).IsP(".") AndAlso (t(b - 2).IsP(")") OrElse "wqsnv".IndexOf(t(b - 2).Kind) >= 0) Then
                b -= 1
            End If
            r.Add(ItemHint(t, it(0), b))
        Next
        Return r
    End Function

    Private Function ItemHint(t As List(Of Tok), a As Integer, b As Integer) As String
        If b <= a Then Return Nothing
        Dim k = t(a)
        If k.IsP("(") AndAlso Match(t, a) = b - 1 Then Return ItemHint(t, a + 1, b - 1)
        If k.IsW("CASE") Then
            Dim th = FirstWord(t, a + 1, "THEN")
            If th >= b Then Return Nothing
            Dim e = th + 1, d = 0
            While e < b AndAlso Not (d = 0 AndAlso t(e).IsW("WHEN", "ELSE", "END"))
                If t(e).IsW("CASE") Then d += 1
                If t(e).IsW("END") Then d -= 1
                e += 1
            End While
            Return ItemHint(t, th + 1, e)
        End If
        If k.Kind = "w"c AndAlso a + 1 < b AndAlso t(a + 1).IsP("(") Then
            Dim c = Match(t, a + 1)
            If c <> b - 1 Then Return Nothing
            Select Case k.Text.ToUpperInvariant()
                Case "CAST"
                    For i = c - 1 To a Step -1
                        If t(i).IsW("AS") Then Return Raw(t, i + 1, c)
                    Next
                Case "CONVERT" : Return Raw(t, a + 2, SplitArgs(t, a + 2, c)(0)(1))
                Case "COUNT", "LEN", "CHARINDEX", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY" : Return "int"
                Case "GETDATE", "DATEADD", "EOMONTH" : Return "datetime"
                Case "SUM", "MIN", "MAX", "AVG", "ISNULL", "COALESCE", "ABS", "ROUND", "CEILING", "FLOOR"
                    Dim args = SplitArgs(t, a + 2, c)
                    If args.Count > 0 Then Return ItemHint(t, args(0)(0), args(0)(1))
            End Select
            Return Nothing
        End If
        If b - a = 1 AndAlso (k.Kind = "w"c OrElse k.Kind = "q"c) Then Return ColumnType(k.Name)
        If b - a = 3 AndAlso t(a + 1).IsP(".") Then Return ColumnType(t(a + 2).Name)
        Return Nothing
    End Function

    ' ---- output ----
    Public Function Emit(t As List(Of Tok), a As Integer, b As Integer) As String
        Dim sb As New StringBuilder, i = a
        While i < b
            Dim k = t(i)
            If k.Kind = "w"c AndAlso i + 1 < b AndAlso t(i + 1).IsP("(") Then
                Dim c = Math.Min(Match(t, i + 1), b)
                Dim f = Func(k.Text.ToUpperInvariant(), t, i + 2, c)
                If f IsNot Nothing Then sb.Append(f).Append(" "c) : i = c + 1 : Continue While
            End If
            sb.Append(TokText(k)).Append(" "c)
            i += 1
        End While
        Return sb.ToString()
    End Function

    Private Function TokText(k As Tok) As String
        Select Case k.Kind
            Case "s"c
                Dim s = If(LooksDate(k.Text), Canon(ParseDate(k.Text)), k.Text)
                Return "'" & s.Replace("'", "''") & "'"
            Case "q"c : Return "[" & k.Text & "]"
            Case "x"c : Return "X'" & k.Text & "'"
            Case "v"c
                Select Case k.Text.ToUpperInvariant()
                    Case "@@ROWCOUNT" : Return RowCount.ToString(Inv)
                    Case "@@IDENTITY" : Return "last_insert_rowid()"
                    ' @@ERROR is always 0 in this stub, while SQL Server gives the error number of
                    ' the previous statement.
                    Case "@@ERROR" : Return "0"
                    ' @@TRANCOUNT is capped at 1 here, while SQL Server counts each nested BEGIN
                    ' TRANSACTION.
                    Case "@@TRANCOUNT" : Return If(InTran, "1", "0")
                End Select
                UsedVars.Add(k.Text.ToLowerInvariant())
                Return k.Text.ToLowerInvariant()
            Case Else
                If k.IsW("CURRENT_TIMESTAMP") Then Return NowSql
                Return k.Text
        End Select
    End Function

    Private Function Func(name As String, t As List(Of Tok), a As Integer, c As Integer) As String
        Dim args = SplitArgs(t, a, c)
        Dim Arg = Function(n As Integer) Emit(t, args(n)(0), args(n)(1))
        Dim All = Function(from As Integer) String.Join(", ", args.Skip(from).Select(Function(r) Emit(t, r(0), r(1))))
        Dim Part = Function() "'" & Raw(t, args(0)(0), args(0)(1)).ToLowerInvariant().Trim("'"c) & "'"
        Select Case name
            Case "GETDATE", "SYSDATETIME" : Return NowSql
            Case "SCOPE_IDENTITY" : Return "last_insert_rowid()"
            ' SQLite's ifnull keeps the replacement value whole. SQL Server's ISNULL converts it
            ' to the type of the first argument, so ISNULL of a null varchar(3) with 'abcdef'
            ' gives 'abc' there.
            Case "ISNULL" : Return "ifnull(" & All(0) & ")"
            ' SQLite's substr counts a negative start from the right end. So SUBSTRING('abc', -1,
            ' 3) gives 'c' here, but 'a' on SQL Server, which counts positions before the first
            ' character.
            Case "SUBSTRING" : Return "substr(" & All(0) & ")"
            ' The optional second argument, the quote character, is dropped, and no 128-character
            ' limit applies. SQL Server honours the quote character and returns NULL for longer
            ' input.
            Case "QUOTENAME" : Return "('[' || replace(" & Arg(0) & ", ']', ']]') || ']')"
            Case "LEN", "CHARINDEX", "LEFT", "RIGHT", "CONCAT", "ROUND", "EOMONTH" : Return "t_" & name.ToLowerInvariant() & "(" & All(0) & ")"
            Case "YEAR", "MONTH", "DAY" : Return "t_datepart('" & name.ToLowerInvariant() & "', " & All(0) & ")"
            Case "DATEPART", "DATEADD", "DATEDIFF" : Return "t_" & name.ToLowerInvariant() & "(" & Part() & ", " & All(1) & ")"
            Case "CAST"
                For i = c - 1 To a Step -1
                    If t(i).IsW("AS") Then Return "t_convert(" & Emit(t, a, i) & ", '" & Raw(t, i + 1, c) & "')"
                Next
            Case "CONVERT"
                Return "t_convert(" & Arg(1) & ", '" & Raw(t, args(0)(0), args(0)(1)) & "'" & If(args.Count > 2, ", " & Arg(2), "") & ")"
            Case "FN_GETLISTARRAY"
                Return "(WITH RECURSIVE __s(Item, rest, n) AS (SELECT NULL, replace(" & Arg(0) & ", '|', ',') || ',', 0 UNION ALL " &
                       "SELECT trim(substr(rest, 1, instr(rest, ',') - 1)), substr(rest, instr(rest, ',') + 1), n + 1 FROM __s WHERE rest <> '') " &
                       "SELECT Item FROM __s WHERE n > 0 AND Item <> '')"
        End Select
        Return Nothing
    End Function

    ' ---- CREATE TABLE ----
    ''' <summary>Keeps the declared types (so result columns come back typed), IDENTITY → INTEGER PRIMARY KEY AUTOINCREMENT,
    ''' strings COLLATE NOCASE (SQL Server's default collation is case-insensitive).</summary>
    Public Function CreateTable(src As List(Of Tok), ByRef seedSql As String) As String
        Dim t = Prepare(src)
        Dim open = t.FindIndex(Function(x) x.IsP("(")), close = Match(t, open)
        Dim name = Emit(t, 2, open), tableName = t(open - 1).Text
        Dim cols As New List(Of String), cons As New List(Of String), ident As String = Nothing, pkCons = -1, pkCols As String = ""
        For Each d In SplitArgs(t, open + 1, close)
            Dim a = d(0), b = d(1)
            If a >= b Then Continue For
            If t(a).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                Dim parts = Enumerable.Range(a, b - a).Where(Function(i) Not t(i).IsW("CLUSTERED", "NONCLUSTERED")).Select(Function(i) TokText(t(i)))
                Dim s = String.Join(" ", parts)
                If s.IndexOf("PRIMARY KEY", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    pkCons = cons.Count
                    Dim k = FirstWord(t, a, "KEY")
                    pkCols = Raw(t, k + 1, b).Trim("("c, ")"c).ToLowerInvariant()
                End If
                cons.Add(s) : Continue For
            End If
            Dim p = a + 2, typ = If(a + 1 < b, t(a + 1).Text, "")
            ' "decimal real(18,4)": REAL affinity, so whole values stay real and "/" divides as on SQL Server
            If a + 1 < b AndAlso t(a + 1).IsW("decimal", "numeric", "money", "smallmoney") Then typ &= " real"
            If p < b AndAlso t(p).IsP("(") Then
                Dim c = Match(t, p)
                typ &= "(" & Regex.Replace(Raw(t, p + 1, c), "max", "-1", RegexOptions.IgnoreCase) & ")"
                p = c + 1
            End If
            Dim rest As New StringBuilder, isIdent = False
            While p < b
                If t(p).IsW("IDENTITY") Then
                    isIdent = True
                    If p + 2 < b AndAlso t(p + 1).IsP("(") Then
                        Dim seed = CLng(t(p + 2).Text)
                        If seed <> 1 Then seedSql = "INSERT INTO sqlite_sequence (name, seq) VALUES ('" & tableName & "', " & (seed - 1) & ")"
                        p = Match(t, p + 1)
                    End If
                ElseIf t(p).IsW("DEFAULT") AndAlso p + 1 < b Then
                    Dim e = If(t(p + 1).IsP("("), Match(t, p + 1) + 1, p + 2)
                    If p + 2 < b AndAlso t(p + 1).Kind = "w"c AndAlso t(p + 2).IsP("(") Then e = Match(t, p + 2) + 1
                    rest.Append(" DEFAULT (").Append(Emit(t, p + 1, e)).Append(")")
                    p = e - 1
                ElseIf Not t(p).IsW("CLUSTERED", "NONCLUSTERED") AndAlso Not (isIdent AndAlso t(p).IsW("PRIMARY", "KEY")) Then
                    rest.Append(" ").Append(TokText(t(p)))
                End If
                p += 1
            End While
            If isIdent Then
                ident = t(a).Name
                cols.Add(TokText(t(a)) & " INTEGER PRIMARY KEY AUTOINCREMENT" & rest.ToString())
            Else
                ' SQLite's NOCASE folds only ASCII letters, so 'É' and 'é' still compare unequal
                ' here. A case-insensitive SQL Server collation treats them as equal.
                cols.Add(TokText(t(a)) & " " & typ & rest.ToString() & If(IsStringType(typ), " COLLATE NOCASE", ""))
            End If
        Next
        If ident IsNot Nothing AndAlso pkCons >= 0 Then
            If pkCols.Replace("[", "").Replace("]", "") = ident Then
                cons.RemoveAt(pkCons)
            Else
                cons(pkCons) = Regex.Replace(cons(pkCons), "PRIMARY\s+KEY", "UNIQUE", RegexOptions.IgnoreCase)
            End If
        End If
        Return "CREATE TABLE " & name & "(" & String.Join(", ", cols.Concat(cons)) & ")"
    End Function
End Class

' ---- T-SQL built-ins that SQLite lacks, as SQLite functions ----
Public MustInherit Class TFunc
    Inherits SqliteFunction
    Protected Shared Function Nul(v As Object) As Boolean
        Return v Is Nothing OrElse IsDBNull(v)
    End Function
    Public Shared Sub RegisterAll()
        For Each ty In GetType(TFunc).Assembly.GetTypes().Where(Function(x) x.IsSubclassOf(GetType(TFunc)))
            SqliteFunction.RegisterFunction(ty)
        Next
    End Sub
    Protected Shared Function Pow10(n As Integer) As Decimal
        Dim p = 1D
        For i = 1 To Math.Abs(n) : p *= 10D : Next
        Return If(n < 0, 1D / p, p)
    End Function
End Class

<SqliteFunction(Name:="t_len", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FLen
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        Return If(Nul(a(0)), DBNull.Value, CObj(CLng(Str(a(0)).TrimEnd(" "c).Length)))
    End Function
End Class

<SqliteFunction(Name:="t_charindex", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FCharIndex
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) OrElse Nul(a(1)) Then Return DBNull.Value
        Dim s = Str(a(1)), start = If(a.Length > 2 AndAlso Not Nul(a(2)), Math.Max(CInt(a(2)) - 1, 0), 0)
        If start > s.Length Then Return 0L
        Return CLng(s.IndexOf(Str(a(0)), start, StringComparison.OrdinalIgnoreCase) + 1)
    End Function
End Class

<SqliteFunction(Name:="t_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FLeft
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) OrElse Nul(a(1)) Then Return DBNull.Value
        Dim s = Str(a(0))
        ' A negative length clamps to 0 and gives an empty string, while SQL Server raises an
        ' invalid length error for LEFT.
        Return s.Substring(0, Math.Max(0, Math.Min(CInt(a(1)), s.Length)))
    End Function
End Class

<SqliteFunction(Name:="t_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FRight
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) OrElse Nul(a(1)) Then Return DBNull.Value
        ' A negative length clamps to 0 and gives an empty string, while SQL Server raises an
        ' invalid length error for RIGHT.
        Dim s = Str(a(0)), n = Math.Max(0, Math.Min(CInt(a(1)), s.Length))
        Return s.Substring(s.Length - n)
    End Function
End Class

<SqliteFunction(Name:="t_concat", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FConcat
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        Return String.Concat(a.Where(Function(v) Not Nul(v)).Select(Function(v) Str(v)))
    End Function
End Class

<SqliteFunction(Name:="t_round", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FRound
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) Then Return DBNull.Value
        Dim n = If(a.Length > 1, CInt(a(1)), 0), p = Pow10(n), v = Convert.ToDecimal(a(0), Inv) * p
        v = If(a.Length > 2 AndAlso Not Nul(a(2)) AndAlso CInt(a(2)) <> 0, Math.Truncate(v), Math.Round(v, MidpointRounding.AwayFromZero)) / p
        Return If(TypeOf a(0) Is Long, CObj(CLng(v)), CObj(CDbl(v)))
    End Function
End Class

<SqliteFunction(Name:="t_eomonth", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FEoMonth
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) Then Return DBNull.Value
        Dim d = ParseDate(a(0)).AddMonths(If(a.Length > 1 AndAlso Not Nul(a(1)), CInt(a(1)), 0))
        Return Canon(New DateTime(d.Year, d.Month, DateTime.DaysInMonth(d.Year, d.Month)))
    End Function
End Class

<SqliteFunction(Name:="t_datepart", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FDatePart
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(1)) Then Return DBNull.Value
        Dim d = ParseDate(a(1))
        Select Case CStr(a(0))
            Case "year", "yy", "yyyy" : Return CLng(d.Year)
            Case "month", "mm", "m" : Return CLng(d.Month)
            Case "day", "dd", "d" : Return CLng(d.Day)
            ' Weekday is fixed with Sunday as 1, as under SQL Server's default DATEFIRST of 7. SET
            ' DATEFIRST, which shifts this on SQL Server, has no effect here.
            Case "weekday", "dw" : Return CLng(d.DayOfWeek) + 1
            Case "dayofyear", "dy", "y" : Return CLng(d.DayOfYear)
            Case "quarter", "qq", "q" : Return CLng((d.Month + 2) \ 3)
            Case "hour", "hh" : Return CLng(d.Hour)
            Case "minute", "mi", "n" : Return CLng(d.Minute)
            Case "second", "ss", "s" : Return CLng(d.Second)
        End Select
        ' Week, millisecond and other parts that SQL Server accepts for DATEPART end up here and
        ' throw.
        Throw New ArgumentException("DATEPART " & CStr(a(0)) & " is not supported")
    End Function
End Class

<SqliteFunction(Name:="t_dateadd", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FDateAdd
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(1)) OrElse Nul(a(2)) Then Return DBNull.Value
        Dim d = ParseDate(a(2)), n = CInt(Math.Truncate(Convert.ToDouble(a(1), Inv)))
        Select Case CStr(a(0))
            Case "year", "yy", "yyyy" : d = d.AddYears(n)
            Case "month", "mm", "m" : d = d.AddMonths(n)
            Case "quarter", "qq", "q" : d = d.AddMonths(3 * n)
            Case "week", "wk", "ww" : d = d.AddDays(7 * n)
            Case "day", "dd", "d", "dayofyear", "dy", "y", "weekday", "dw" : d = d.AddDays(n)
            Case "hour", "hh" : d = d.AddHours(n)
            Case "minute", "mi", "n" : d = d.AddMinutes(n)
            Case "second", "ss", "s" : d = d.AddSeconds(n)
            ' Millisecond, microsecond and nanosecond throw here, though SQL Server's DATEADD
            ' accepts them.
            Case Else : Throw New ArgumentException("DATEADD " & CStr(a(0)) & " is not supported")
        End Select
        Return Canon(d)
    End Function
End Class

<SqliteFunction(Name:="t_datediff", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FDateDiff
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(1)) OrElse Nul(a(2)) Then Return DBNull.Value
        Dim x = ParseDate(a(1)), y = ParseDate(a(2))
        Select Case CStr(a(0))
            Case "year", "yy", "yyyy" : Return CLng(y.Year - x.Year)
            Case "month", "mm", "m" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "day", "dd", "d" : Return CLng((y.Date - x.Date).TotalDays)
            ' Hours, minutes and seconds are whole elapsed units rounded down, but SQL Server
            ' counts boundaries crossed. DATEDIFF(hour, '10:59', '11:01') is 1 there and 0 here.
            ' The year, month and day cases already count boundaries, as SQL Server does.
            Case "hour", "hh" : Return CLng(Math.Floor((y - x).TotalHours))
            Case "minute", "mi", "n" : Return CLng(Math.Floor((y - x).TotalMinutes))
            Case "second", "ss", "s" : Return CLng(Math.Floor((y - x).TotalSeconds))
        End Select
        ' Quarter, week and millisecond throw here, though SQL Server's DATEDIFF supports them.
        Throw New ArgumentException("DATEDIFF " & CStr(a(0)) & " is not supported")
    End Function
End Class

''' <summary>t_convert(value, 'type'[, style]): CAST and CONVERT.</summary>
<SqliteFunction(Name:="t_convert", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FConvert
    Inherits TFunc
    Public Overrides Function Invoke(a() As Object) As Object
        If Nul(a(0)) Then Return DBNull.Value
        Dim v = a(0), typ = CStr(a(1)).ToLowerInvariant(), ct = ColType.FromSql(typ)
        Dim style = If(a.Length > 2 AndAlso Not Nul(a(2)), CInt(a(2)), 0)
        Select Case ct.Kind
            Case "i"c, "b"c
                ' A string with a fraction is parsed as decimal and truncated, so CAST('1.5' AS
                ' int) gives 1 here, while SQL Server fails the conversion. The strings 'true' and
                ' 'false' throw on the bit path, though SQL Server turns them into 1 and 0.
                Dim x = If(TypeOf v Is String, Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, Inv), Convert.ToDecimal(v, Inv))
                If ct.Kind = "b"c Then Return If(x <> 0, 1L, 0L)
                Return CLng(Math.Truncate(x))
            Case "f"c : Return If(TypeOf v Is String, Double.Parse(CStr(v).Trim(), Inv), Convert.ToDouble(v, Inv))
            Case "d"c
                Dim x = If(TypeOf v Is String, Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, Inv), Convert.ToDecimal(v, Inv))
                Return CDbl(Math.Round(x, ct.Scale, MidpointRounding.AwayFromZero))
            Case "t"c
                Dim d As DateTime
                If TypeOf v Is String Then
                    ' Only styles 101, 103 and 112 steer string-to-date parsing. Other styles,
                    ' such as 104, are ignored and the text goes to ParseDate, whereas SQL Server
                    ' would parse it by that style.
                    Dim f = If(style = 103, "dd/MM/yyyy", If(style = 101, "MM/dd/yyyy", If(style = 112, "yyyyMMdd", Nothing)))
                    d = If(f Is Nothing, ParseDate(v), DateTime.ParseExact(CStr(v).Trim(), f, Inv))
                Else
                    d = New DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v, Inv))
                End If
                Return Canon(If(typ.StartsWith("date") AndAlso Not typ.StartsWith("datetime"), d.Date, d))
            Case "s"c
                Dim s As String
                If TypeOf v Is String AndAlso LooksDate(CStr(v)) Then
                    s = FormatDate(ParseDate(v), style)
                Else
                    s = Str(v)
                End If
                Dim m = Regex.Match(typ, "\((-?\d+)\)")
                Dim n = If(m.Success, CInt(m.Groups(1).Value), If(typ.Contains("text"), -1, 30))
                Return If(n > 0 AndAlso s.Length > n, s.Substring(0, n), s)
        End Select
        Return v
    End Function

    Private Shared Function FormatDate(d As DateTime, style As Integer) As String
        Dim f As String
        Select Case style
            Case 101 : f = "MM/dd/yyyy"
            Case 103 : f = "dd/MM/yyyy"
            Case 104 : f = "dd.MM.yyyy"
            Case 105 : f = "dd-MM-yyyy"
            Case 106 : f = "dd MMM yyyy"
            Case 107 : f = "MMM dd, yyyy"
            Case 108 : f = "HH:mm:ss"
            Case 110 : f = "MM-dd-yyyy"
            Case 111 : f = "yyyy/MM/dd"
            Case 112 : f = "yyyyMMdd"
            Case 120 : f = "yyyy-MM-dd HH:mm:ss"
            Case 121 : f = "yyyy-MM-dd HH:mm:ss.fff"
            Case 23 : f = "yyyy-MM-dd"
            Case 126 : f = "yyyy-MM-ddTHH:mm:ss.fff"
            ' Any style not listed falls back to the style 0 form "mon dd yyyy h:miAM", including
            ' styles SQL Server rejects as invalid.
            Case Else : Return d.ToString("MMM ", Inv) & d.Day.ToString(Inv).PadLeft(2) & d.ToString(" yyyy h:mmtt", Inv)
        End Select
        Return d.ToString(f, Inv)
    End Function
End Class
