' Stands in for Microsoft SQL Server: takes T-SQL as SQL Server would and runs it on SQLite.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class Tok
    Public K As Char ' W word, Q quoted name, S string, N number, P @variable, O operator
    Public T As String
    Sub New(k As Char, t As String)
        Me.K = k : Me.T = t
    End Sub
    Function U() As String
        Return If(K = "W"c, T.ToUpperInvariant(), "")
    End Function
    Function IsName() As Boolean
        Return K = "W"c OrElse K = "Q"c
    End Function
    Public Overrides Function ToString() As String
        If K = "Q"c Then Return """" & T & """"
        If K = "S"c Then Return "'" & T.Replace("'", "''") & "'"
        If K = "P"c Then Return T.ToUpperInvariant()
        Return T
    End Function
End Class

Public Class Col
    Public Name, T, Tbl, Base As String
    Public Len, Prec, Scale As Integer
    Public Key, Ident As Boolean
End Class

Public Class Result
    Public Cols As List(Of Col)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
End Class

Public Class Proc
    Public Params As New List(Of String()) ' name, type, default
    Public Body As List(Of Tok)
End Class

Public Module Engine
    Public Db As SqliteConnection
    Public ReadOnly Lk As New Object
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly IC As StringComparer = StringComparer.OrdinalIgnoreCase
    Dim DateCols, CharCols As HashSet(Of String)
    ReadOnly Hints As New Dictionary(Of String, String)(IC)
    ReadOnly Used As New HashSet(Of String)(IC)
    ReadOnly Procs As New Dictionary(Of String, Proc)(IC)
    ReadOnly JoinKw As String() = {"INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "JOIN"}
    ReadOnly CmpOps As String() = {"=", "<", ">", "<=", ">=", "<>", "!="}
    Const DtF As String = "yyyy-MM-dd HH:mm:ss.fff"

    Sub Open(file As String, scripts As IEnumerable(Of String))
        For Each f In {GetType(FNEWID), GetType(FGETDATE), GetType(FTDT), GetType(FTDATE), GetType(FTFMT), GetType(FDATEADD), GetType(FDATEDIFF), GetType(FDATEPART), GetType(FYEAR), GetType(FMONTH), GetType(FDAY)}
            SqliteFunction.RegisterFunction(f)
        Next
        Dim isNew = Not IO.File.Exists(file)
        Db = New SqliteConnection("Data Source=" & file) : Db.Open()
        NonQ("PRAGMA synchronous=OFF")
        NonQ("CREATE TABLE IF NOT EXISTS __procs(name TEXT PRIMARY KEY COLLATE NOCASE, src TEXT)")
        Catalog()
        If Not isNew Then Return
        Dim s As New Session(Nothing)
        NonQ("BEGIN")
        For Each f In scripts
            For Each b In Regex.Split(IO.File.ReadAllText(f), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If b.Trim() = "" Then Continue For
                s.Out.SetLength(0)
                Exec(s, b, Nothing, False)
                If s.LastError IsNot Nothing Then Console.Error.WriteLine(f & ": " & s.LastError & vbLf & b)
            Next
        Next
        NonQ("COMMIT")
    End Sub

    Sub NonQ(sql As String)
        Using c As New SqliteCommand(sql, Db)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Sub Catalog()
        DateCols = New HashSet(Of String)(IC) : CharCols = New HashSet(Of String)(IC)
        Dim other As New HashSet(Of String)(IC), tabs As New List(Of String)
        Using c As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table'", Db), r = c.ExecuteReader()
            While r.Read() : tabs.Add(r.GetString(0)) : End While
        End Using
        For Each t In tabs
            Using c As New SqliteCommand("PRAGMA table_info(""" & t & """)", Db), r = c.ExecuteReader()
                While r.Read()
                    Dim ty = r.GetString(2).ToLowerInvariant(), n = r.GetString(1)
                    If ty.StartsWith("date") OrElse ty.StartsWith("smalldate") Then DateCols.Add(n)
                    If ty.Contains("char") OrElse ty.StartsWith("text") OrElse ty.StartsWith("ntext") Then CharCols.Add(n) Else other.Add(n)
                End While
            End Using
        Next
        CharCols.ExceptWith(other)
    End Sub

    ' ---- tokens and statements ----
    Function Tokens(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i), nx = If(i + 1 < n, s(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                i = s.IndexOf(ChrW(10), i) : If i < 0 Then i = n
            ElseIf c = "/"c AndAlso nx = "*"c Then
                i = s.IndexOf("*/", i + 2) + 2 : If i < 2 Then i = n
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                Dim j = If(c = "'"c, i + 1, i + 2), sb As New StringBuilder
                Do
                    Dim k = s.IndexOf("'"c, j) : If k < 0 Then k = n
                    sb.Append(s, j, k - j)
                    If k + 1 < n AndAlso s(k + 1) = "'"c Then sb.Append("'"c) : j = k + 2 Else i = k + 1 : Exit Do
                Loop
                r.Add(New Tok("S"c, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim k = s.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                r.Add(New Tok("Q"c, s.Substring(i + 1, k - i - 1))) : i = k + 1
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                r.Add(New Tok("O"c, "X'" & s.Substring(i + 2, j - i - 2) & "'")) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_@#$".IndexOf(s(j)) >= 0) : j += 1 : End While
                r.Add(New Tok(If(c = "@"c, "P"c, "W"c), s.Substring(i, j - i))) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                r.Add(New Tok("N"c, s.Substring(i, j - i))) : i = j
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "||" Then
                    r.Add(New Tok("O"c, two)) : i += 2
                Else
                    r.Add(New Tok("O"c, c.ToString())) : i += 1
                End If
            End If
        End While
        For k = r.Count - 2 To 0 Step -1 ' drop dbo. qualifiers
            If r(k).IsName() AndAlso r(k).T.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso r(k + 1).T = "." Then r.RemoveRange(k, 2)
        Next
        Return r
    End Function

    Function Close(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).K = "O"c AndAlso t(j).T = "(" Then d += 1
            If t(j).K = "O"c AndAlso t(j).T = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Throw New Exception("Incorrect syntax: missing ')'.")
    End Function

    Function TopIdx(t As List(Of Tok), w As String, from As Integer, Optional hi As Integer = -1) As Integer
        If hi < 0 Then hi = t.Count
        Dim i = from
        While i < hi
            If t(i).T = "(" AndAlso t(i).K = "O"c Then i = Close(t, i)
            If t(i).U = w Then Return i
            i += 1
        End While
        Return -1
    End Function

    Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), d = 0, cd = 0
        For Each t In toks
            If t.K = "O"c AndAlso t.T = ";" AndAlso d = 0 Then
                If cur.Count > 0 Then res.Add(cur) : cur = New List(Of Tok)
                Continue For
            End If
            Dim u = t.U
            If d = 0 AndAlso cur.Count > 0 AndAlso t.K = "W"c Then
                Dim f = cur(0).U, p = cur(cur.Count - 1).U, brk = False
                Select Case u
                    Case "SELECT" : brk = Not (p = "UNION" OrElse p = "ALL" OrElse p = "EXCEPT" OrElse p = "INTERSECT" OrElse
                        (f = "INSERT" AndAlso Not cur.Any(Function(x) x.U = "SELECT" OrElse x.U = "VALUES")))
                    Case "INSERT", "UPDATE", "DELETE", "DECLARE", "IF", "RETURN", "EXEC", "EXECUTE", "CREATE", "DROP", "ALTER", "TRUNCATE", "PRINT", "COMMIT", "ROLLBACK", "USE", "BEGIN"
                        brk = Not (f = "CREATE" AndAlso u = "DELETE")
                    Case "END" : brk = cd = 0
                    Case "SET" : brk = Not (f = "UPDATE" AndAlso Not cur.Any(Function(x) x.U = "SET"))
                End Select
                If brk Then res.Add(cur) : cur = New List(Of Tok)
            End If
            If t.K = "O"c AndAlso t.T = "(" Then d += 1
            If t.K = "O"c AndAlso t.T = ")" Then d -= 1
            If u = "CASE" Then cd += 1
            If u = "END" AndAlso cd > 0 Then cd -= 1
            cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    ' ---- translation to SQLite ----
    Function Tr(t As List(Of Tok), lo As Integer, hi As Integer) As String
        Dim sb As New StringBuilder, top As String = Nothing, i = lo, wrap = 0, wk As String = Nothing, dk As String = Nothing
        While i < hi
            Dim k = t(i), u = k.U, nx = If(i + 1 < hi, t(i + 1), Nothing), s As String, kind As String = Nothing
            If k.K = "O"c AndAlso k.T = "(" Then
                Dim j = Close(t, i)
                s = "(" & Tr(t, i + 1, j) & ")" : i = j + 1
            ElseIf u = "TOP" Then
                If nx.T = "(" Then
                    Dim j = Close(t, i + 1) : top = Tr(t, i + 2, j) : i = j + 1
                Else
                    top = nx.T : i += 2
                End If
                Continue While
            ElseIf u = "WITH" AndAlso nx IsNot Nothing AndAlso nx.T = "(" Then
                i = Close(t, i + 1) + 1 : Continue While
            ElseIf k.K = "W"c AndAlso nx IsNot Nothing AndAlso nx.T = "(" Then
                Dim j = Close(t, i + 1), typ As String = Nothing
                s = Fn(k, t, i + 2, j, kind, typ) : i = j + 1
                If u = "SUM" OrElse u = "AVG" Then typ = "?decimal(38,2)"
                If typ IsNot Nothing AndAlso i < hi Then
                    If t(i).U = "AS" AndAlso i + 1 < hi Then
                        Hints(t(i + 1).T) = typ
                    ElseIf t(i).IsName() AndAlso t(i).U <> "FROM" AndAlso (i + 1 >= hi OrElse t(i + 1).T = "," OrElse t(i + 1).U = "FROM") Then
                        Hints(t(i).T) = typ
                    End If
                End If
            ElseIf k.K = "O"c AndAlso k.T = "+" AndAlso (dk = "STR" OrElse IsStr(If(i > lo, t(i - 1), Nothing)) OrElse IsStr(nx)) Then
                s = "||" : i += 1
            Else
                s = k.ToString() : i += 1
                If k.K = "P"c Then Used.Add(s)
                If k.IsName() AndAlso DateCols.Contains(k.T) AndAlso (nx Is Nothing OrElse nx.T <> ".") Then kind = "TDT"
            End If
            If wrap > 0 AndAlso (k.K = "P"c OrElse k.K = "S"c) Then
                s = wk & "(" & s & ")" : wrap -= 1
            ElseIf dk IsNot Nothing AndAlso dk <> "STR" AndAlso k.K = "O"c AndAlso CmpOps.Contains(k.T) Then
                wrap = 1 : wk = dk
            ElseIf dk IsNot Nothing AndAlso dk <> "STR" AndAlso u = "BETWEEN" Then
                wrap = 2 : wk = dk
            ElseIf Not (wrap > 0 AndAlso (u = "AND" OrElse k.T = "=")) Then
                wrap = 0
            End If
            dk = kind
            sb.Append(s).Append(" "c)
        End While
        If top IsNot Nothing Then sb.Append(" LIMIT ").Append(top)
        Return sb.ToString()
    End Function

    Function IsStr(t As Tok) As Boolean
        Return t IsNot Nothing AndAlso (t.K = "S"c OrElse (t.IsName() AndAlso CharCols.Contains(t.T)))
    End Function

    Function Fn(k As Tok, t As List(Of Tok), lo As Integer, hi As Integer, ByRef kind As String, ByRef typ As String) As String
        Dim name = k.U, args As New List(Of Integer()), p = lo
        For j = lo To hi
            If j = hi OrElse (t(j).K = "O"c AndAlso t(j).T = ",") Then
                args.Add({p, j}) : p = j + 1
            ElseIf t(j).K = "O"c AndAlso t(j).T = "(" Then
                j = Close(t, j)
            End If
        Next
        Dim A = Function(n As Integer) Tr(t, args(n)(0), args(n)(1))
        Dim Raw = Function(x0 As Integer, x1 As Integer) String.Join(" ", t.GetRange(x0, x1 - x0).Select(Function(x) x.T))
        Select Case name
            Case "ISNULL" : Return "IFNULL(" & A(0) & "," & A(1) & ")"
            Case "LEN" : Return "LENGTH(RTRIM(" & A(0) & "))"
            ' Only the first two arguments are passed to INSTR, so a third start position is
            ' dropped. SQL Server begins the search at that position.
            Case "CHARINDEX" : Return "INSTR(" & A(1) & "," & A(0) & ")"
            Case "LEFT" : Return "SUBSTR(" & A(0) & ",1," & A(1) & ")"
            Case "RIGHT" : Return "SUBSTR(" & A(0) & ",-(" & A(1) & "))"
            Case "GETDATE", "SYSDATETIME" : kind = "TDT" : Return "GETDATE()"
            Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                If name = "DATEADD" Then kind = "TDT"
                ' DATENAME becomes DATEPART, so it yields a number (March gives 3). SQL Server
                ' returns the part's name as text, such as March.
                Return If(name = "DATENAME", "DATEPART", name) & "('" & t(args(0)(0)).T & "'," & String.Join(",", Enumerable.Range(1, args.Count - 1).Select(A)) & ")"
            Case "CAST"
                Dim ai = lo
                For j = hi - 1 To lo Step -1
                    If t(j).U = "AS" Then ai = j : Exit For
                Next
                typ = Raw(ai + 1, hi)
                Return Conv(typ, Tr(t, lo, ai), Nothing, kind)
            Case "CONVERT"
                typ = Raw(args(0)(0), args(0)(1))
                Return Conv(typ, A(1), If(args.Count > 2, A(2), Nothing), kind)
        End Select
        Return k.ToString() & "(" & String.Join(",", Enumerable.Range(0, args.Count).Select(A)) & ")"
    End Function

    Function Conv(typ As String, e As String, style As String, ByRef kind As String) As String
        Dim c = TypeCol(typ)
        Select Case c.T
            Case "str"
                kind = "STR"
                Return If(style Is Nothing, "CAST(" & e & " AS TEXT)", "TFMT(" & e & "," & style & ")")
            Case "int", "bit" : Return "CAST(" & e & " AS INTEGER)"
            Case "dec" : Return "ROUND(CAST(" & e & " AS REAL)," & c.Scale & ")"
            Case "flt" : Return "CAST(" & e & " AS REAL)"
            Case "dt"
                kind = If(typ.Trim().ToLowerInvariant() = "date", "TDATE", "TDT")
                Return kind & "(" & e & ")"
            Case "guid" : Return "UPPER(" & e & ")"
        End Select
        Return e
    End Function

    ' ---- types ----
    Function TypeCol(decl As String, Optional c As Col = Nothing) As Col
        If c Is Nothing Then c = New Col
        decl = decl.ToLowerInvariant().Trim()
        Dim b = Regex.Match(decl, "^[a-z0-9_]+").Value, m = Regex.Match(decl, "\(([^)]*)\)"), n As New List(Of Integer)
        If m.Success Then
            For Each x In m.Groups(1).Value.Split(","c)
                n.Add(If(x.Trim() = "max", -1, CInt(Val(x))))
            Next
        End If
        c.Ident = decl.Contains("identity")
        c.Len = If(n.Count > 0, n(0), 0)
        Select Case b
            Case "uniqueidentifier" : c.T = "guid"
            Case "bit" : c.T = "bit"
            Case "tinyint" : c.T = "int" : c.Len = 1
            Case "smallint" : c.T = "int" : c.Len = 2
            Case "int" : c.T = "int" : c.Len = 4
            Case "bigint" : c.T = "int" : c.Len = 8
            Case "decimal", "numeric" : c.T = "dec" : c.Prec = If(n.Count > 0, n(0), 18) : c.Scale = If(n.Count > 1, n(1), 0)
            Case "money" : c.T = "dec" : c.Prec = 19 : c.Scale = 4
            Case "smallmoney" : c.T = "dec" : c.Prec = 10 : c.Scale = 4
            Case "float" : c.T = "flt" : c.Len = 8
            Case "real" : c.T = "flt" : c.Len = 4
            Case "datetime", "date", "smalldatetime", "datetime2" : c.T = "dt"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : c.T = "bin" : If b = "image" OrElse c.Len = 0 OrElse c.Len > 8000 Then c.Len = -1
            Case Else : c.T = "str" : If b.EndsWith("text") OrElse b = "xml" OrElse c.Len > 4000 Then c.Len = -1 Else If c.Len = 0 Then c.Len = 4000
        End Select
        Return c
    End Function

    Function Infer(c As Col, rows As List(Of Object()), i As Integer) As Boolean
        Dim ints, dbls, strs, bins, bits, guids, dts As Boolean, big As Boolean, sc = 0, ml = 1
        guids = True : dts = True
        For Each r In rows
            Dim v = r(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                ints = True : If Math.Abs(CDec(v)) > Integer.MaxValue Then big = True
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                dbls = True : sc = Math.Max(sc, (Decimal.GetBits(CDec(v))(3) >> 16) And &HFF)
            ElseIf TypeOf v Is Boolean Then
                bits = True
            ElseIf TypeOf v Is Byte() Then
                bins = True
            Else
                Dim s = CStr(v) : strs = True : ml = Math.Max(ml, s.Length)
                If Not Regex.IsMatch(s, "^[0-9a-fA-F]{8}-([0-9a-fA-F]{4}-){3}[0-9a-fA-F]{12}$") Then guids = False
                If Not Regex.IsMatch(s, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$") Then dts = False
            End If
        Next
        If bins Then
            c.T = "bin" : c.Len = -1
        ElseIf strs Then
            c.T = If(guids, "guid", If(dts, "dt", "str")) : c.Len = If(ml > 4000, -1, 4000)
        ElseIf dbls Then
            c.T = "dec" : c.Prec = 38 : c.Scale = Math.Min(sc, 20)
        ElseIf ints Then
            c.T = "int" : c.Len = If(big, 8, 4)
        ElseIf bits Then
            c.T = "bit"
        Else
            c.T = "str" : c.Len = 4000
            Return False
        End If
        Return True
    End Function

    ' ---- values ----
    Function DtS(d As DateTime) As String
        Dim t = Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)
        Return d.Date.AddMilliseconds(t / 0.3).ToString(DtF, Inv)
    End Function

    Function ToDate(v As Object) As Object
        If TypeOf v Is DateTime Then Return v
        Dim s = Convert.ToString(v, Inv).Trim(), d As DateTime
        If DateTime.TryParseExact(s, {DtF, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "MM/dd/yyyy", "M/d/yyyy"}, Inv, DateTimeStyles.None, d) Then Return d
        If s.IndexOfAny("/-:".ToCharArray()) >= 0 AndAlso (DateTime.TryParse(s, Inv, DateTimeStyles.None, d) OrElse DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d)) Then Return d
        Return Nothing
    End Function

    Function ToDbl(v As Object) As Object
        If TypeOf v Is Decimal Then Return Double.Parse(CDec(v).ToString(Inv), Inv)
        Return v
    End Function

    ' value as stored for a declared type (Nothing: as it came)
    Function Canon(v As Object, typ As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim t = If(typ Is Nothing, "", TypeCol(typ).T)
        If TypeOf v Is Guid Then Return v.ToString().ToUpperInvariant()
        If TypeOf v Is DateTime Then Return If(t = "str", CDate(v).ToString(Inv), DtS(CDate(v)))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        Select Case t
            Case "guid" : Return CStr(v).Trim().ToUpperInvariant()
            Case "dt" : Dim d = ToDate(v) : Return If(d Is Nothing, v, DtS(d))
            ' A string gives 1 only when it is 1 or true after trimming, so "2" or "yes" gives 0.
            ' SQL Server turns a nonzero number string such as "2" into 1 and fails on other text
            ' such as "yes".
            Case "bit" : Return If(TypeOf v Is String, If(CStr(v).Trim() = "1" OrElse CStr(v).Trim().ToLowerInvariant() = "true", 1L, 0L), If(Convert.ToDouble(v) <> 0, 1L, 0L))
            Case "dec", "flt" : Return If(TypeOf v Is String, Double.Parse(CStr(v), Inv), ToDbl(v))
            Case "int" : Return Convert.ToInt64(v, Inv)
            Case "str" : Return Convert.ToString(v, Inv)
        End Select
        Return ToDbl(v)
    End Function

    ' ---- execution ----
    Sub Exec(s As Session, sql As String, prm As Dictionary(Of String, Object), rpc As Boolean)
        Dim toks = Tokens(sql), fo = s.FmtOnly, br = s.Browse
        s.LastError = Nothing
        Try
            If toks.Count > 1 AndAlso (toks(0).U = "CREATE" OrElse toks(0).U = "ALTER") AndAlso toks(1).U.StartsWith("PROC") Then
                Using c As New SqliteCommand("INSERT OR REPLACE INTO __procs VALUES(@N, @S)", Db)
                    c.Parameters.AddWithValue("@N", toks(2).T) : c.Parameters.AddWithValue("@S", sql)
                    c.ExecuteNonQuery()
                End Using
                Procs.Remove(toks(2).T)
                s.Done(If(rpc, &HFF, &HFD), 1, 0, 0)
            Else
                Run(s, toks, prm, rpc)
            End If
        Catch ex As Exception
            s.Err(ex.Message)
        End Try
        If rpc Then s.RetStatus() : s.FmtOnly = fo : s.Browse = br
        s.Done(If(rpc, &HFE, &HFD), If(s.LastError Is Nothing, 0, 2), 0, 0)
    End Sub

    Sub Run(s As Session, toks As List(Of Tok), prm As Dictionary(Of String, Object), rpc As Boolean)
        For Each st In Split(toks)
            Dim r = Stmt(s, st, prm)
            If r Is Nothing Then Continue For
            Dim mark = s.Out.Length
            Try
                If r.Cols IsNot Nothing Then s.WResult(r)
            Catch
                s.Out.SetLength(mark) : s.Out.Position = mark
                Throw
            End Try
            s.Done(If(rpc, &HFF, &HFD), If(r.Count >= 0, &H11, 1), If(r.Cols IsNot Nothing, &HC1, &HC5), Math.Max(r.Count, 0))
        Next
    End Sub

    Function GetProc(name As String) As Proc
        Dim p As Proc = Nothing
        If Procs.TryGetValue(name, p) Then Return p
        Dim src As String
        Using c As New SqliteCommand("SELECT src FROM __procs WHERE name=@N", Db)
            c.Parameters.AddWithValue("@N", name) : src = TryCast(c.ExecuteScalar(), String)
        End Using
        If src Is Nothing Then Throw New Exception("Could not find stored procedure '" & name & "'.")
        Dim t = Tokens(src), i = 3, asAt = TopIdx(t, "AS", 3)
        p = New Proc With {.Body = t.GetRange(asAt + 1, t.Count - asAt - 1)}
        While i < asAt
            If t(i).K = "P"c Then
                Dim j = i + 2
                If j < asAt AndAlso t(j).T = "(" Then j = Close(t, j) + 1
                Dim ty = String.Join("", t.GetRange(i + 1, j - i - 1).Select(Function(x) x.T)), d As String = Nothing
                If j < asAt AndAlso t(j).T = "=" Then
                    j += 1
                    If t(j).T = "-" Then j += 1 : d = "-" & t(j).T Else d = If(t(j).U = "NULL", Nothing, If(t(j).K = "S"c, "'", "") & t(j).T)
                    j += 1
                End If
                p.Params.Add({t(i).T, ty, d})
                i = j
            Else
                i += 1
            End If
        End While
        Procs(name) = p
        Return p
    End Function

    Sub CallProc(s As Session, name As String, args As Dictionary(Of String, Object))
        s.LastError = Nothing
        Try
            RunProc(s, name, args)
        Catch ex As Exception
            s.Err(ex.Message)
        End Try
        s.RetStatus()
        s.Done(&HFE, If(s.LastError Is Nothing, 0, 2), 0, 0)
    End Sub

    Sub RunProc(s As Session, name As String, args As Dictionary(Of String, Object))
        Dim p = GetProc(name.Replace("[", "").Replace("]", "").Replace("dbo.", "")), prm As New Dictionary(Of String, Object)(IC)
        For i = 0 To p.Params.Count - 1
            Dim d = p.Params(i), v As Object = Nothing
            If Not args.TryGetValue(d(0), v) AndAlso Not args.TryGetValue("#" & i, v) Then
                If d(2) Is Nothing Then v = DBNull.Value Else If d(2).StartsWith("'") Then v = d(2).Substring(1) Else v = Double.Parse(d(2), Inv)
            End If
            prm(d(0)) = Canon(v, d(1))
        Next
        Run(s, p.Body, prm, True)
    End Sub

    ' EXEC name [@p =] value, ... inside a batch
    Sub ExecStmt(s As Session, t As List(Of Tok), prm As Dictionary(Of String, Object))
        Dim i = If(t(0).U.StartsWith("EXEC"), 1, 0), name = t(i).T, args As New Dictionary(Of String, Object)(IC), n = 0
        i += 1
        While i < t.Count
            Dim key = "#" & n
            If i + 1 < t.Count AndAlso t(i).K = "P"c AndAlso t(i + 1).T = "=" Then key = t(i).T : i += 2
            Dim neg = t(i).T = "-"
            If neg Then i += 1
            Dim k = t(i), v As Object = If(k.K = "S"c, k.T, If(k.K = "N"c, Double.Parse(If(neg, "-", "") & k.T, Inv), If(k.K = "P"c AndAlso prm IsNot Nothing AndAlso prm.ContainsKey(k.T), prm(k.T), DBNull.Value)))
            args(key) = v : n += 1 : i += 2
        End While
        RunProc(s, name, args)
        s.Done(&HFE, 1, 0, 0)
    End Sub

    Function Stmt(s As Session, t As List(Of Tok), prm As Dictionary(Of String, Object)) As Result
        Dim u0 = t(0).U, u1 = If(t.Count > 1, t(1).U, "")
        Select Case u0
            Case "SET"
                If u1 = "FMTONLY" Then s.FmtOnly = t(2).U = "ON"
                If u1 = "NO_BROWSETABLE" Then s.Browse = t(2).U = "ON"
                Return Nothing
            Case "BEGIN"
                If u1.StartsWith("TRAN") Then s.Tran(0)
                Return Nothing
            Case "COMMIT" : s.Tran(1) : Return Nothing
            Case "ROLLBACK" : s.Tran(2) : Return Nothing
            ' PRINT sends nothing back and RETURN only ends its own statement, so the statements
            ' after it in the batch or procedure still run. In SQL Server, RETURN leaves the batch
            ' or procedure at once.
            Case "END", "USE", "PRINT", "GO", "RETURN" : Return Nothing
            Case "CREATE" : If u1 = "TABLE" Then CreateTable(t) : Return Nothing
        End Select
        If u0.StartsWith("EXEC") OrElse (t.Count = 1 AndAlso t(0).IsName()) Then ExecStmt(s, t, prm) : Return Nothing
        ' DECLARE, IF and WHILE fail the whole batch here, while SQL Server runs them as
        ' control-of-flow and variable statements.
        If u0 = "DECLARE" OrElse u0 = "IF" OrElse u0 = "WHILE" Then Throw New Exception("Not supported by the stand-in: " & u0)
        Dim q = u0 = "SELECT"
        If s.FmtOnly AndAlso Not q Then Return Nothing
        If u0 = "DELETE" AndAlso u1 <> "FROM" Then t.Insert(1, New Tok("W"c, "FROM"))
        If u0 = "INSERT" AndAlso u1 <> "INTO" Then t.Insert(1, New Tok("W"c, "INTO"))
        If u0 = "UPDATE" Then t = FixUpdate(t)
        If u0 = "CREATE" Then t.RemoveAll(Function(x) x.U = "CLUSTERED" OrElse x.U = "NONCLUSTERED")
        Used.Clear() : Hints.Clear()
        Dim sql = Tr(t, 0, t.Count), r As New Result
        Using c As New SqliteCommand(sql, Db)
            For Each p In Used
                Dim v As Object = DBNull.Value
                If prm IsNot Nothing Then prm.TryGetValue(p, v)
                c.Parameters.AddWithValue(p, If(v, DBNull.Value))
            Next
            If Not q Then
                r.Count = c.ExecuteNonQuery()
                If u0 = "DROP" OrElse u0 = "ALTER" Then Catalog()
                Return r
            End If
            Using rd = c.ExecuteReader()
                Dim sch = rd.GetSchemaTable()
                r.Cols = New List(Of Col)
                For i = 0 To rd.FieldCount - 1
                    Dim sr = sch.Rows(i), c2 As New Col With {.Name = rd.GetName(i), .Tbl = If(TypeOf sr("BaseTableName") Is String, CStr(sr("BaseTableName")), ""), .Base = If(TypeOf sr("BaseColumnName") Is String, CStr(sr("BaseColumnName")), "")}
                    If c2.Tbl <> "" Then c2.Key = CBool(sr("IsKey"))
                    If c2.Tbl = "" AndAlso c2.Name.IndexOfAny("( *+-/".ToCharArray()) >= 0 Then c2.Name = ""
                    r.Cols.Add(c2)
                Next
                While Not s.FmtOnly AndAlso rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    For i = 0 To row.Length - 1
                        Try
                            row(i) = rd.GetValue(i)
                        Catch
                            row(i) = rd.GetString(i)
                        End Try
                    Next
                    r.Rows.Add(row)
                End While
                For i = 0 To r.Cols.Count - 1
                    Dim decl = rd.GetDataTypeName(i), h As String = Nothing
                    If r.Cols(i).Tbl <> "" AndAlso decl <> "" Then
                        TypeCol(decl, r.Cols(i))
                    ElseIf Hints.TryGetValue(r.Cols(i).Name, h) AndAlso Not h.StartsWith("?") Then
                        TypeCol(h, r.Cols(i))
                    ElseIf Not Infer(r.Cols(i), r.Rows, i) AndAlso h IsNot Nothing Then
                        TypeCol(h.Substring(1), r.Cols(i))
                    End If
                Next
                r.Count = r.Rows.Count
            End Using
        End Using
        Return r
    End Function

    Function FixUpdate(t As List(Of Tok)) As List(Of Tok)
        Dim f = TopIdx(t, "FROM", 2)
        Dim sa = TopIdx(t, "SET", 2), e = If(f < 0, t.Count, f)
        For i = e - 4 To sa + 1 Step -1 ' SET a.col = ... : drop the qualifier
            If t(i + 1).T = "." AndAlso t(i + 3).T = "=" AndAlso (t(i - 1).U = "SET" OrElse t(i - 1).T = ",") Then t.RemoveRange(i, 2) : e -= 2 : f -= 2
        Next
        If f < 0 Then Return t
        Dim w = TopIdx(t, "WHERE", f), p = f + 1, items As New List(Of Integer()), conds As New List(Of Integer())
        If w < 0 Then w = t.Count
        While p < w
            While p < w AndAlso (t(p).T = "," OrElse JoinKw.Contains(t(p).U)) : p += 1 : End While
            Dim st = p
            p = If(t(p).T = "(", Close(t, p) + 1, p + 1)
            If p < w AndAlso t(p).U = "AS" Then p += 1
            If p < w AndAlso t(p).IsName() AndAlso t(p).U <> "ON" AndAlso Not JoinKw.Contains(t(p).U) Then p += 1
            items.Add({st, p})
            If p < w AndAlso t(p).U = "ON" Then
                Dim cs = p + 1
                p += 1
                While p < w AndAlso t(p).T <> "," AndAlso Not JoinKw.Contains(t(p).U)
                    p = If(t(p).T = "(", Close(t, p) + 1, p + 1)
                End While
                conds.Add({cs, p})
            End If
        End While
        Dim m = items.FindIndex(Function(x) t(x(0)).T.Equals(t(1).T, StringComparison.OrdinalIgnoreCase) OrElse t(x(1) - 1).T.Equals(t(1).T, StringComparison.OrdinalIgnoreCase))
        If m < 0 Then Return t
        Dim r As New List(Of Tok) From {t(0), t(items(m)(0))}
        If items(m)(1) - items(m)(0) > 1 Then r.Add(New Tok("W"c, "AS")) : r.Add(t(items(m)(1) - 1))
        r.AddRange(t.GetRange(sa, f - sa))
        Dim first = True
        For k = 0 To items.Count - 1
            If k = m Then Continue For
            r.Add(New Tok("O"c, If(first, "FROM", ","))) : first = False
            r.AddRange(t.GetRange(items(k)(0), items(k)(1) - items(k)(0)))
        Next
        first = True
        For Each c In conds
            r.Add(New Tok("W"c, If(first, "WHERE", "AND"))) : first = False
            r.Add(New Tok("O"c, "(")) : r.AddRange(t.GetRange(c(0), c(1) - c(0))) : r.Add(New Tok("O"c, ")"))
        Next
        If w < t.Count Then
            r.Add(New Tok("W"c, If(first, "WHERE", "AND"))) : r.Add(New Tok("O"c, "("))
            r.AddRange(t.GetRange(w + 1, t.Count - w - 1)) : r.Add(New Tok("O"c, ")"))
        End If
        Return r
    End Function

    Sub CreateTable(t As List(Of Tok))
        Dim name = t(2).T, o = t.FindIndex(3, Function(x) x.T = "(")
        Dim cl = Close(t, o), items As New List(Of String), norm As New List(Of String), ins As New List(Of String), p = o + 1
        For j = o + 1 To cl
            If j < cl AndAlso t(j).T = "(" Then j = Close(t, j) : Continue For
            If j < cl AndAlso t(j).T <> "," Then Continue For
            Dim seg = t.GetRange(p, j - p) : p = j + 1
            seg.RemoveAll(Function(x) x.U = "CLUSTERED" OrElse x.U = "NONCLUSTERED" OrElse x.U = "ROWGUIDCOL" OrElse x.U = "ASC" OrElse x.U = "DESC")
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX"}.Contains(seg(0).U) AndAlso Not (seg(0).U = "CONSTRAINT" AndAlso seg.Count > 2 AndAlso seg(2).U = "DEFAULT") Then
                Dim wi = seg.FindIndex(Function(x) x.U = "WITH")
                If wi > 0 Then seg.RemoveRange(wi, Close(seg, wi + 1) - wi + 1)
                items.Add(String.Join(" ", seg.Select(Function(x) x.ToString())))
                Continue For
            End If
            Dim cn = seg(0).T, b = seg(1).T.ToLowerInvariant(), i = 2, args = ""
            If i < seg.Count AndAlso seg(i).T = "(" Then
                Dim k = Close(seg, i)
                args = String.Join(",", seg.GetRange(i + 1, k - i - 1).Where(Function(x) x.T <> ",").Select(Function(x) If(x.U = "MAX", "-1", x.T)))
                i = k + 1
            End If
            Dim c = TypeCol(b & If(args = "", "", "(" & args & ")")), ident = seg.Any(Function(x) x.U = "IDENTITY")
            ' Decimal, numeric and money columns get REAL affinity. Their values are held as
            ' binary doubles rounded to the scale by a trigger, not as exact decimals as in SQL
            ' Server.
            Dim aff = If(c.T = "str" OrElse c.T = "guid" OrElse c.T = "dt", " text", If(c.T = "dec" OrElse c.T = "flt", " real", If(c.T = "bin", " blob", "")))
            Dim sb As New StringBuilder("""" & cn & """ " & b & aff & If(ident, " identity", "") & If(args = "", "", "(" & args & ")"))
            If c.T = "str" OrElse c.T = "guid" Then sb.Append(" COLLATE NOCASE")
            If c.T = "dt" Then norm.Add("""" & cn & """=TDT(""" & cn & """)")
            If c.T = "guid" Then norm.Add("""" & cn & """=UPPER(""" & cn & """)")
            If c.T = "dec" Then norm.Add("""" & cn & """=ROUND(""" & cn & """," & c.Scale & ")")
            ' Identity values are the column's largest value plus one, filled in by a trigger
            ' after the insert. IDENTITY(seed, increment) is not used, a deleted top value is
            ' handed out again, and an explicit value is kept without IDENTITY_INSERT, unlike SQL
            ' Server.
            If ident Then ins.Add("""" & cn & """=COALESCE(""" & cn & """,(SELECT IFNULL(MAX(""" & cn & """),0)+1 FROM """ & name & """))")
            While i < seg.Count
                Dim u = seg(i).U
                If u = "IDENTITY" Then
                    i += 1 : If i < seg.Count AndAlso seg(i).T = "(" Then i = Close(seg, i) + 1
                ElseIf u = "COLLATE" Then
                    i += 2
                ElseIf u = "NOT" AndAlso ident Then
                    i += 2
                ElseIf u = "DEFAULT" Then
                    Dim k = i + 1
                    While k < seg.Count AndAlso Not {"NOT", "NULL", "PRIMARY", "CONSTRAINT", "UNIQUE", "CHECK", "REFERENCES", "COLLATE"}.Contains(seg(k).U)
                        k = If(seg(k).T = "(", Close(seg, k) + 1, k + 1)
                    End While
                    sb.Append(" DEFAULT (" & Tr(seg, i + 1, k) & ")") : i = k
                Else
                    sb.Append(" " & seg(i).ToString()) : i += 1
                End If
            End While
            items.Add(sb.ToString())
        Next
        NonQ("CREATE TABLE """ & name & """ (" & String.Join(", ", items) & ")")
        If norm.Count + ins.Count > 0 Then
            NonQ("CREATE TRIGGER ""ni_" & name & """ AFTER INSERT ON """ & name & """ BEGIN UPDATE """ & name & """ SET " & String.Join(",", norm.Concat(ins)) & " WHERE rowid=NEW.rowid; END")
        End If
        If norm.Count > 0 Then NonQ("CREATE TRIGGER ""nu_" & name & """ AFTER UPDATE ON """ & name & """ BEGIN UPDATE """ & name & """ SET " & String.Join(",", norm) & " WHERE rowid=NEW.rowid; END")
        Catalog()
    End Sub

    ' ---- functions the translated SQL calls ----
    Function CallFn(name As String, a As Object()) As Object
        If name <> "NEWID" AndAlso name <> "GETDATE" AndAlso a.Any(Function(x) x Is Nothing OrElse TypeOf x Is DBNull) Then Return Nothing
        Select Case name
            Case "NEWID" : Return Guid.NewGuid().ToString().ToUpperInvariant()
            Case "GETDATE" : Return DtS(DateTime.Now)
            Case "TDT", "TDATE"
                Dim d = ToDate(a(0))
                If d Is Nothing Then Return a(0)
                Return DtS(If(name = "TDATE", CDate(d).Date, CDate(d)))
            Case "TFMT"
                Dim d = ToDate(a(0)), f = ""
                If d Is Nothing Then Return Convert.ToString(a(0), Inv)
                Select Case CInt(a(1))
                    Case 101 : f = "MM/dd/yyyy"
                    Case 103 : f = "dd/MM/yyyy"
                    Case 112 : f = "yyyyMMdd"
                    Case 108 : f = "HH:mm:ss"
                    Case 111 : f = "yyyy/MM/dd"
                    ' Any other style, 120 and 121 among them, gives yyyy-MM-dd HH:mm:ss.fff. SQL
                    ' Server's style 120 leaves out the milliseconds.
                    Case Else : f = DtF
                End Select
                Return CDate(d).ToString(f, Inv)
            Case "YEAR", "MONTH", "DAY"
                Return CallFn("DATEPART", {name, a(0)})
        End Select
        Dim part = CStr(a(0)).ToLowerInvariant()
        Select Case part
            Case "yy", "yyyy" : part = "year"
            Case "m", "mm" : part = "month"
            ' dy, y and dayofyear map to day, so DATEPART gives the day of the month: the 45th day
            ' of the year, 14 February, gives 14. SQL Server gives the day of the year, 45.
            Case "d", "dd", "dy", "y", "dayofyear", "dw", "weekday" : part = If(name = "DATEPART" AndAlso part.StartsWith("dw") OrElse part = "weekday", "dw", "day")
            Case "wk", "ww" : part = "week"
            Case "hh" : part = "hour"
            Case "mi", "n" : part = "minute"
            Case "ss", "s" : part = "second"
            Case "ms" : part = "millisecond"
        End Select
        If name = "DATEPART" Then
            Dim d = CDate(ToDate(a(1)))
            Select Case part
                Case "year" : Return d.Year
                Case "month" : Return d.Month
                Case "day" : Return d.Day
                Case "dw" : Return CInt(d.DayOfWeek) + 1
                Case "hour" : Return d.Hour
                Case "minute" : Return d.Minute
                Case "second" : Return d.Second
            End Select
            ' Parts not matched above, quarter among them, fall through to the millisecond. SQL
            ' Server returns the part that was asked for, such as the quarter.
            Return d.Millisecond
        ElseIf name = "DATEADD" Then
            Dim n = Convert.ToDouble(a(1), Inv), d = CDate(ToDate(a(2)))
            Select Case part
                Case "year" : d = d.AddYears(CInt(n))
                Case "month" : d = d.AddMonths(CInt(n))
                Case "week" : d = d.AddDays(7 * n)
                Case "hour" : d = d.AddHours(n)
                Case "minute" : d = d.AddMinutes(n)
                Case "second" : d = d.AddSeconds(n)
                Case "millisecond" : d = d.AddMilliseconds(n)
                ' Parts not named above, quarter among them, add days. So DATEADD(quarter, 1, d)
                ' moves d by one day, where SQL Server moves it three months.
                Case Else : d = d.AddDays(n)
            End Select
            Return DtS(d)
        Else
            Dim x = CDate(ToDate(a(1))), y = CDate(ToDate(a(2)))
            Select Case part
                Case "year" : Return y.Year - x.Year
                Case "month" : Return (y.Year - x.Year) * 12 + y.Month - x.Month
                ' Weeks are whole 7-day spans between the dates, floored, so a Saturday to the
                ' next Sunday gives 0. SQL Server counts the Sunday week boundaries crossed and
                ' gives 1.
                Case "week" : Return CLng(Math.Floor((y.Date - x.Date).TotalDays / 7))
                Case "hour" : Return CLng(Math.Floor((y - x.Date).TotalHours) - Math.Floor((x - x.Date).TotalHours))
                Case "minute" : Return CLng(Math.Floor((y - x.Date).TotalMinutes) - Math.Floor((x - x.Date).TotalMinutes))
                Case "second" : Return CLng(Math.Floor((y - x.Date).TotalSeconds) - Math.Floor((x - x.Date).TotalSeconds))
            End Select
            Return CLng((y.Date - x.Date).TotalDays)
        End If
    End Function
End Module

Public MustInherit Class F
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return CallFn(Me.GetType().Name.Substring(1), args)
    End Function
End Class
<SqliteFunction(Name:="NEWID", Arguments:=0, FuncType:=FunctionType.Scalar)> Public Class FNEWID : Inherits F : End Class
<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)> Public Class FGETDATE : Inherits F : End Class
<SqliteFunction(Name:="TDT", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FTDT : Inherits F : End Class
<SqliteFunction(Name:="TDATE", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FTDATE : Inherits F : End Class
<SqliteFunction(Name:="TFMT", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FTFMT : Inherits F : End Class
<SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)> Public Class FDATEADD : Inherits F : End Class
<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)> Public Class FDATEDIFF : Inherits F : End Class
<SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FDATEPART : Inherits F : End Class
<SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FYEAR : Inherits F : End Class
<SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FMONTH : Inherits F : End Class
<SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FDAY : Inherits F : End Class
