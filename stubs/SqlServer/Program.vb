' Stands in for Microsoft SQL Server: a TDS 7.4 server on 127.0.0.1 that keeps its data in a SQLite file.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim port = 0, file = "", scripts As New List(Of String)
        For i = 0 To args.Length - 1
            If args(i) = "--port" Then
                i += 1 : port = CInt(args(i))
            ElseIf args(i) = "--db" Then
                i += 1 : file = args(i)
            Else
                scripts.Add(args(i))
            End If
        Next
        Engine.Open(file, scripts)
        ' Binds only the loopback address, and port 0 lets the system pick a free port, which is
        ' then printed; a real SQL Server listens on its configured addresses and port, by default
        ' 1433 for a default instance.
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(l.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim s As New Session(l.AcceptTcpClient())
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub
End Module

Public Class Session
    Shared Nxt As Integer
    ReadOnly Cli As TcpClient, Id As Integer = Interlocked.Increment(Nxt)
    Public Out As New MemoryStream, LastError As String, FmtOnly, Browse, InTran As Boolean
    ReadOnly W As New BinaryWriter(Out, Encoding.Unicode)
    Dim P As Byte(), Pos As Integer, PacketSize As Integer = 4096
    ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34}
    Shared ReadOnly Cp As Encoding = Encoding.GetEncoding(1252)

    Sub New(c As TcpClient)
        Me.Cli = c
    End Sub

    Sub Run()
        Dim st = Cli.GetStream()
        Try
            Do
                Dim typ As Integer = 0, status As Integer = 0, ms As New MemoryStream, h(7) As Byte
                Do
                    If Not ReadN(st, h, 8) Then Exit Sub
                    typ = h(0) : status = status Or h(1)
                    Dim len = h(2) * 256 + h(3) - 8, b(len - 1) As Byte
                    If Not ReadN(st, b, len) Then Exit Sub
                    ms.Write(b, 0, len)
                Loop While (h(1) And 1) = 0
                P = ms.ToArray() : Pos = 0
                SyncLock Engine.Lk
                    Out.SetLength(0)
                    ' The reset-connection status bit only rolls back the session's open
                    ' transaction and clears FmtOnly and Browse here, whereas SQL Server resets
                    ' the whole session state, including temporary tables and SET options.
                    If (status And 8) <> 0 Then Tran(3) : FmtOnly = False : Browse = False
                    Try
                        Select Case typ
                            Case &H12 : PreLogin()
                            Case &H10 : Login()
                            Case 1 : Hdrs() : Engine.Exec(Me, Encoding.Unicode.GetString(P, Pos, P.Length - Pos), Nothing, False)
                            Case 3 : Rpc()
                            Case 14 : Tm()
                            Case 6 : Done(&HFD, &H20, 0, 0)
                        End Select
                    Catch ex As Exception
                        Out.SetLength(0) : Err(ex.Message) : Done(&HFD, 2, 0, 0)
                    End Try
                End SyncLock
                Send(st)
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("session " & Id & ": " & ex.Message)
        Finally
            SyncLock Engine.Lk
                Tran(3)
            End SyncLock
            Cli.Close()
        End Try
    End Sub

    Shared Function ReadN(st As Stream, b As Byte(), n As Integer) As Boolean
        Dim o = 0
        While o < n
            Dim k = st.Read(b, o, n - o)
            If k <= 0 Then Return False
            o += k
        End While
        Return True
    End Function

    Sub Send(st As Stream)
        Dim b = Out.ToArray(), o = 0, id = 1, max = PacketSize - 8
        Do
            Dim n = Math.Min(max, b.Length - o), h As Byte() = {4, CByte(If(o + n >= b.Length, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0}
            st.Write(h, 0, 8) : st.Write(b, o, n)
            o += n : id += 1
        Loop While o < b.Length
        st.Flush()
    End Sub

    ' ---- reading requests ----
    Function U8() As Integer
        Pos += 1 : Return P(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(P, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(P, Pos - 4)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(P, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Function Str(n As Integer) As String
        Pos += n * 2 : Return Encoding.Unicode.GetString(P, Pos - n * 2, n * 2)
    End Function
    Sub Hdrs()
        If P.Length >= 4 Then Pos = BitConverter.ToInt32(P, 0)
    End Sub
    Function Plp() As Byte()
        Dim tot = BitConverter.ToUInt64(P, Pos) : Pos += 8
        If tot = ULong.MaxValue Then Return Nothing
        Dim m As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            m.Write(P, Pos, n) : Pos += n
        Loop
        Return m.ToArray()
    End Function

    Function Value() As Object
        Dim t = U8()
        Select Case t
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F
                U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Select Case t
                    Case &H24 : Return New Guid(b)
                    Case &H68 : Return b(0) <> 0
                    Case &H26 : Return If(n = 1, CLng(b(0)), If(n = 2, CLng(BitConverter.ToInt16(b, 0)), If(n = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                    Case Else
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(BitConverter.ToUInt32(b, 4) / 0.3)
                End Select
            Case &H6A, &H6C
                U8() : U8()
                Dim sc = U8(), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n), m(11) As Byte
                Array.Copy(b, 1, m, 0, Math.Min(12, n - 1))
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, CByte(sc))
            Case &H28, &H29, &H2A, &H2B
                Dim sc = If(t = &H28, 0, U8()), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n), tl = If(t = &H28, 0, If(sc <= 2, 3, If(sc <= 4, 4, 5))), tm As Long = 0, dd = 0
                For i = tl - 1 To 0 Step -1 : tm = tm * 256 + b(i) : Next
                If t = &H29 Then Return New DateTime(1900, 1, 1).AddTicks(tm * CLng(10 ^ (7 - sc)))
                dd = b(tl) + b(tl + 1) * 256 + b(tl + 2) * 65536
                Return New DateTime(1, 1, 1).AddDays(dd).AddTicks(tm * CLng(10 ^ (7 - sc)))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim ml = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Pos += 5
                Dim b As Byte()
                If ml = &HFFFF Then
                    b = Plp()
                Else
                    Dim n = U16()
                    b = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If t = &HA5 OrElse t = &HAD Then Return b
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), Cp.GetString(b))
            Case &H23, &H63, &H22
                Pos += 4 : If t <> &H22 Then Pos += 5
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Dim b = Bytes(n)
                Return If(t = &H22, CObj(b), If(t = &H63, Encoding.Unicode.GetString(b), Cp.GetString(b)))
        End Select
        Throw New Exception("Unsupported parameter type 0x" & Hex(t))
    End Function

    ' ---- requests ----
    Sub PreLogin()
        Dim b As Byte() = {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2, 0, 0}
        W.Write(b)
    End Sub

    ''' <summary>
    ''' Any login is accepted without checking the user name or password, unlike SQL Server, which
    ''' authenticates every login and answers a failed one with error 18456 instead of a login
    ''' acknowledgement.
    ''' </summary>
    Sub Login()
        PacketSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(P, 8)))
        Dim o = BitConverter.ToUInt16(P, 68), n = BitConverter.ToUInt16(P, 70)
        Dim db = If(n = 0, "master", Encoding.Unicode.GetString(P, o, n * 2))
        EnvS(1, db, "master")
        EnvS(4, PacketSize.ToString(), PacketSize.ToString())
        W.Write(CByte(&HE3)) : W.Write(CUShort(8)) : W.Write(CByte(7)) : W.Write(CByte(5)) : W.Write(Collation) : W.Write(CByte(0))
        Dim nm = "Microsoft SQL Server"
        W.Write(CByte(&HAD)) : W.Write(CUShort(10 + nm.Length * 2)) : W.Write(CByte(1)) : W.Write(New Byte() {&H74, 0, 0, 4})
        BV(nm) : W.Write(New Byte() {15, 0, 7, &HD0})
        Done(&HFD, 0, 0, 0)
    End Sub

    Sub EnvS(t As Integer, nv As String, ov As String)
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + 2 * (nv.Length + ov.Length))) : W.Write(CByte(t)) : BV(nv) : BV(ov)
    End Sub

    Sub Rpc()
        Hdrs()
        While Pos < P.Length
            Dim nl = U16(), name As String
            If nl = &HFFFF Then
                Dim id = U16()
                name = If(id = 10, "sp_executesql", "#" & id)
            Else
                name = Str(nl)
            End If
            U16()
            Dim args As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), lst As New List(Of Object)
            While Pos < P.Length AndAlso P(Pos) <> &H80 AndAlso P(Pos) <> &HFF AndAlso P(Pos) <> &HFE
                Dim pn = Str(U8())
                U8()
                Dim v = Value()
                lst.Add(v)
                If pn <> "" Then args(If(pn.StartsWith("@"), pn, "@" & pn)) = v
            End While
            If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim prm As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), decl As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                If lst.Count > 1 Then
                    Dim dt = Engine.Tokens(CStr(lst(1)))
                    For i = 0 To dt.Count - 2
                        If dt(i).K = "P"c Then decl(dt(i).T) = dt(i + 1).T & If(i + 2 < dt.Count AndAlso dt(i + 2).T = "(", "(" & dt(i + 3).T & ")", "")
                    Next
                End If
                For Each kv In args
                    If kv.Key.StartsWith("@stmt", StringComparison.OrdinalIgnoreCase) OrElse kv.Key.Equals("@params", StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim ty As String = Nothing
                    decl.TryGetValue(kv.Key, ty)
                    prm(kv.Key) = Engine.Canon(kv.Value, ty)
                Next
                Engine.Exec(Me, CStr(lst(0)), prm, True)
            Else
                Engine.CallProc(Me, name, args)
            End If
            If Pos < P.Length Then Pos += 1
        End While
    End Sub

    Sub Tm()
        Hdrs()
        Dim t = U16()
        If t = 5 Then
            Tran(0)
        ElseIf t = 7 OrElse t = 8 Then
            Tran(If(t = 7, 1, 2))
        End If
        Done(&HFD, 0, 0, 0)
    End Sub

    ' 0 begin, 1 commit, 2 rollback (with ENVCHANGE), 3 silent rollback
    Sub Tran(k As Integer)
        Dim sp = "s" & Id
        Try
            If k = 0 Then
                If Not InTran Then Engine.NonQ("SAVEPOINT " & sp)
                InTran = True
            ElseIf InTran Then
                InTran = False
                If k <> 1 Then Engine.NonQ("ROLLBACK TO " & sp)
                Engine.NonQ("RELEASE " & sp)
            End If
        Catch ex As Exception
            Console.Error.WriteLine("tran: " & ex.Message)
        End Try
        If k = 3 OrElse Cli Is Nothing Then Return
        W.Write(CByte(&HE3)) : W.Write(CUShort(11)) : W.Write(CByte(8 + k))
        If k = 0 Then W.Write(CByte(8)) : W.Write(CLng(Id)) : W.Write(CByte(0)) Else W.Write(CByte(0)) : W.Write(CByte(8)) : W.Write(CLng(Id))
    End Sub

    ' ---- writing responses ----
    Sub BV(s As String)
        W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub Done(tok As Integer, status As Integer, cmd As Integer, count As Long)
        W.Write(CByte(tok)) : W.Write(CUShort(status)) : W.Write(CUShort(cmd)) : W.Write(count)
    End Sub

    Sub RetStatus()
        W.Write(CByte(&H79)) : W.Write(0)
    End Sub

    Sub Err(msg As String)
        Dim num = 50000
        msg = msg.Replace("SQLite error", "").Trim()
        If msg.Contains(vbLf) Then msg = msg.Substring(msg.LastIndexOf(vbLf) + 1).Trim()
        Dim m = RegularExpressions.Regex.Match(msg, "UNIQUE constraint failed: (\w+)")
        If m.Success Then
            ' Every UNIQUE failure becomes error 2627 with a primary-key message naming the table,
            ' while SQL Server raises 2601 when a unique index is broken and names the actual
            ' constraint or index.
            num = 2627 : msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'."
        Else
            m = RegularExpressions.Regex.Match(msg, "no such (table|column): ([\w.]+)")
            If m.Success Then num = If(m.Groups(1).Value = "table", 208, 207) : msg = If(num = 208, "Invalid object name '", "Invalid column name '") & m.Groups(2).Value & "'."
            m = RegularExpressions.Regex.Match(msg, "near ""(.*)"": syntax error")
            If m.Success Then num = 102 : msg = "Incorrect syntax near '" & m.Groups(1).Value & "'."
        End If
        LastError = msg
        W.Write(CByte(&HAA)) : W.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + 2 + 1 + 4))
        W.Write(num) : W.Write(CByte(1)) : W.Write(CByte(16)) : W.Write(CUShort(msg.Length)) : W.Write(Encoding.Unicode.GetBytes(msg))
        BV("PM") : BV("") : W.Write(1)
    End Sub

    Sub WResult(r As Result)
        W.Write(CByte(&H81)) : W.Write(CUShort(r.Cols.Count))
        For Each c In r.Cols
            W.Write(0) : W.Write(CUShort(1 Or If(c.Ident, &H10, If(c.Tbl <> "", 8, 0))))
            Select Case c.T
                Case "guid" : W.Write(New Byte() {&H24, 16})
                Case "bit" : W.Write(New Byte() {&H68, 1})
                Case "int" : W.Write(New Byte() {&H26, CByte(c.Len)})
                Case "dec" : W.Write(New Byte() {&H6A, 17, CByte(c.Prec), CByte(c.Scale)})
                Case "flt" : W.Write(New Byte() {&H6D, CByte(c.Len)})
                Case "dt" : W.Write(New Byte() {&H6F, 8})
                Case "bin" : W.Write(CByte(&HA5)) : W.Write(CUShort(If(c.Len < 0, &HFFFF, c.Len)))
                Case Else : W.Write(CByte(&HE7)) : W.Write(CUShort(If(c.Len < 0, &HFFFF, c.Len * 2))) : W.Write(Collation)
            End Select
            BV(c.Name)
        Next
        If Browse Then
            Dim tabs = r.Cols.Where(Function(x) x.Tbl <> "").Select(Function(x) x.Tbl).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
            W.Write(CByte(&HA4)) : W.Write(CUShort(tabs.Sum(Function(x) 3 + x.Length * 2)))
            For Each t In tabs
                W.Write(CByte(1)) : W.Write(CUShort(t.Length)) : W.Write(Encoding.Unicode.GetBytes(t))
            Next
            Dim ci As New MemoryStream, cw As New BinaryWriter(ci)
            For i = 0 To r.Cols.Count - 1
                Dim c = r.Cols(i), tn = tabs.FindIndex(Function(x) x.Equals(c.Tbl, StringComparison.OrdinalIgnoreCase)) + 1
                Dim diff = tn > 0 AndAlso c.Base <> c.Name
                cw.Write(CByte(i + 1)) : cw.Write(CByte(tn)) : cw.Write(CByte(If(tn = 0, 4, 0) Or If(c.Key, 8, 0) Or If(diff, &H20, 0)))
                If diff Then cw.Write(CByte(c.Base.Length)) : cw.Write(Encoding.Unicode.GetBytes(c.Base))
            Next
            W.Write(CByte(&HA5)) : W.Write(CUShort(ci.Length)) : W.Write(ci.ToArray())
        End If
        For Each row In r.Rows
            W.Write(CByte(&HD1))
            For i = 0 To r.Cols.Count - 1
                WVal(r.Cols(i), row(i))
            Next
        Next
    End Sub

    Sub WVal(c As Col, v As Object)
        Dim nul = v Is Nothing OrElse TypeOf v Is DBNull
        If c.T = "guid" AndAlso Not nul AndAlso Not TypeOf v Is Guid Then
            Dim g As Guid
            If Guid.TryParse(CStr(v), g) Then v = g Else nul = True
        End If
        If c.T = "dt" AndAlso Not nul Then v = Engine.ToDate(v) : nul = v Is Nothing
        If nul Then
            If c.T = "str" OrElse c.T = "bin" Then
                If c.Len < 0 Then W.Write(ULong.MaxValue) Else W.Write(CUShort(&HFFFF))
            Else
                W.Write(CByte(0))
            End If
            Return
        End If
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Select Case c.T
            Case "guid" : W.Write(CByte(16)) : W.Write(CType(v, Guid).ToByteArray())
            Case "bit"
                W.Write(CByte(1))
                W.Write(CByte(If(TypeOf v Is String, If(CStr(v) = "1" OrElse CStr(v).ToLowerInvariant() = "true", 1, 0), If(Convert.ToDouble(v, inv) <> 0, 1, 0))))
            Case "int"
                Dim l = Convert.ToInt64(v, inv)
                W.Write(CByte(c.Len)) : W.Write(BitConverter.GetBytes(l), 0, c.Len)
            Case "flt"
                Dim d = Convert.ToDouble(v, inv)
                W.Write(CByte(c.Len)) : If c.Len = 4 Then W.Write(CSng(d)) Else W.Write(d)
            Case "dec"
                Dim d = Math.Round(If(TypeOf v Is String, Decimal.Parse(CStr(v), inv), Convert.ToDecimal(v, inv)), c.Scale, MidpointRounding.AwayFromZero)
                Dim u = Decimal.Truncate(Math.Abs(d) * CDec(10 ^ c.Scale)), b = Decimal.GetBits(u)
                W.Write(CByte(17)) : W.Write(CByte(If(d < 0, 0, 1))) : W.Write(b(0)) : W.Write(b(1)) : W.Write(b(2)) : W.Write(0)
            Case "dt"
                Dim d = CDate(v), t = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)), days = (d.Date - New DateTime(1900, 1, 1)).Days
                If t >= 25920000 Then t = 0 : days += 1
                W.Write(CByte(8)) : W.Write(days) : W.Write(CUInt(t))
            Case Else
                Dim b = If(TypeOf v Is Byte(), CType(v, Byte()), If(c.T = "bin", Encoding.UTF8.GetBytes(Convert.ToString(v, inv)), Encoding.Unicode.GetBytes(If(TypeOf v Is Boolean, If(CBool(v), "1", "0"), Convert.ToString(v, inv)))))
                If c.Len >= 0 Then
                    W.Write(CUShort(b.Length)) : W.Write(b)
                Else
                    W.Write(CULng(b.Length))
                    If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
                    W.Write(0)
                End If
        End Select
    End Sub
End Class
