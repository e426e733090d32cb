' Stands in for one SQL Server client connection (MS-TDS 7.x): PRELOGIN, LOGIN7 with Windows (NTLM)
' sign-in, the user-instance hand-over, SQL batches and RPC sp_executesql. Every statement is run
' by MariaDB (after TSql.Rewrite) and its results are sent back as TDS tokens.

Class Session
    ReadOnly io As Stream
    ReadOnly buf As New MemoryStream
    ReadOnly w As BinaryWriter
    ReadOnly Uni As Encoding = Encoding.Unicode
    Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34} ' LCID 1033, case-insensitive
    Dim packetSize As Integer = 4096, packetId As Byte, tdsVersion As UInteger
    Dim userInstance As Boolean, database As String = "pharma"
    Dim db As MySqlConnection

    Sub New(s As Stream)
        io = s : w = New BinaryWriter(buf)
    End Sub

    Sub Run()
        Try
            Dim type, status As Byte
            Do
                Dim m = ReadMessage(type, status)
                If m Is Nothing Then Exit Do
                If (status And &H18) <> 0 Then w.Write(New Byte() {&HE3, 3, 0, 18, 0, 0}) ' reset connection acknowledged
                Select Case type
                    Case &H12 : Prelogin()
                    Case &H10 : Login(m)
                    Case &H11 : FinishLogin()
                    Case 1
                        Dim p = SkipHeaders(m)
                        Batch(Uni.GetString(m, p, m.Length - p), Nothing, False)
                        Done(&HFD, 0, 0, 0)
                    Case 3 : Rpc(m)
                    Case 6 : Done(&HFD, &H20, 0, 0) ' attention acknowledged
                    Case Else : SendError(&HFD, 0, "Unsupported TDS request " & type)
                End Select
                Send()
            Loop
        Finally
            db?.Dispose()
        End Try
    End Sub

    ' ---- packets ----
    Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim msg As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not Fill(h) Then Return Nothing
            type = h(0) : If first Then status = h(1) : first = False
            Dim body(((CInt(h(2)) << 8) Or h(3)) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            msg.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Return msg.ToArray()
        Loop
    End Function

    Function Fill(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim r = io.Read(b, n, b.Length - n)
            If r <= 0 Then Return False
            n += r
        End While
        Return True
    End Function

    Sub Send()
        Dim data = buf.ToArray(), pos = 0
        buf.SetLength(0)
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - pos)
            Dim h As Byte() = {4, If(pos + n >= data.Length, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, packetId, 0}
            packetId = CByte((packetId + 1) And 255)
            io.Write(h, 0, 8) : io.Write(data, pos, n) : pos += n
        Loop While pos < data.Length
        io.Flush()
    End Sub

    Shared Function U16(m As Byte(), p As Integer) As Integer
        Return BitConverter.ToUInt16(m, p)
    End Function

    Shared Function SkipHeaders(m As Byte()) As Integer ' ALL_HEADERS (TDS 7.2+)
        Dim n = If(m.Length >= 4, BitConverter.ToInt32(m, 0), 0)
        Return If(n >= 4 AndAlso n <= m.Length, n, 0)
    End Function

    Sub BVarChar(s As String)
        w.Write(CByte(s.Length)) : w.Write(Uni.GetBytes(s))
    End Sub

    ' ---- tokens ----
    Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        w.Write(token) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    Sub SendError(token As Byte?, number As Integer, msg As String)
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + 16 + 1 + 4))
        w.Write(number) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(msg.Length)) : w.Write(Uni.GetBytes(msg)) : BVarChar("VELDAVIK") : w.Write(CByte(0)) : w.Write(1)
        If token.HasValue Then Done(token.Value, 2, 0, 0)
    End Sub

    Sub EnvChange(type As Byte, nv As String, ov As String)
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + 2 * (nv.Length + ov.Length))) : w.Write(type) : BVarChar(nv) : BVarChar(ov)
    End Sub

    ' ---- login ----
    Sub Prelogin() ' VERSION, ENCRYPTION = not supported, INSTOPT, MARS = off
        Dim opts = {New Byte() {11, 0, 12, 56, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim off = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.Write(New Byte() {If(i = 3, 4, i), off >> 8, off And 255, 0, opts(i).Length}) : off += opts(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o In opts : w.Write(o) : Next
    End Sub

    Sub Login(m As Byte())
        tdsVersion = BitConverter.ToUInt32(m, 4)
        packetSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(m, 8)))
        userInstance = (m(27) And 4) <> 0 ' OptionFlags3.fUserInstance
        Dim attach = Uni.GetString(m, U16(m, 82), U16(m, 84) * 2), initial = Uni.GetString(m, U16(m, 68), U16(m, 70) * 2)
        If attach <> "" Then
            database = Path.GetFileNameWithoutExtension(attach.Trim().Replace("\", "/"))
        ElseIf initial <> "" Then
            database = initial
        End If
        If U16(m, 80) > 0 Then ' SSPI: answer the NEGOTIATE, LOGINACK follows the AUTHENTICATE (packet 0x11)
            Dim token = Ntlm.Challenge(m, U16(m, 78), U16(m, 80))
            w.Write(CByte(&HED)) : w.Write(CUShort(token.Length)) : w.Write(token)
        Else
            FinishLogin()
        End If
    End Sub

    Sub FinishLogin()
        If Not userInstance Then
            Try
                db = New MySqlConnection($"Server={MySqlSocket};Protocol=Unix;User ID=root;Database={database};ConvertZeroDateTime=true;AllowUserVariables=true;DefaultCommandTimeout=0")
                db.Open()
            Catch ex As MySqlException
                SendError(&HFD, 4060, $"Cannot open database ""{database}"" requested by the login. The login failed. ({ex.Message})")
                Return
            End Try
        End If
        ' user instance: the client reconnects to this pipe name (Mono: the Unix socket); it must precede LOGINACK
        If userInstance Then EnvChange(19, "\\.\pipe\" & UnixPath.Replace("/", "\"), "")
        EnvChange(1, database, "master")
        w.Write(New Byte() {&HE3, 8, 0, 7, 5}) : w.Write(Collation) : w.Write(CByte(0))
        EnvChange(2, "us_english", "")
        EnvChange(4, packetSize.ToString(), "4096")
        Dim ver = BitConverter.GetBytes(tdsVersion) : Array.Reverse(ver)
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + 40 + 4)) : w.Write(CByte(1)) : w.Write(ver)
        BVarChar("Microsoft SQL Server") : w.Write(New Byte() {11, 0, 12, 56})
        Done(&HFD, 0, 0, 0)
    End Sub

    ' ---- requests ----
    Sub Rpc(m As Byte())
        Dim p = SkipHeaders(m)
        While p < m.Length
            Dim nameLen = U16(m, p), proc As String
            p += 2
            If nameLen = &HFFFF Then proc = "#" & U16(m, p) : p += 2 Else proc = Uni.GetString(m, p, nameLen * 2).ToLowerInvariant() : p += nameLen * 2
            p += 2 ' option flags
            Dim args As New List(Of KeyValuePair(Of String, Object))
            While p < m.Length AndAlso m(p) <> &H80 AndAlso m(p) <> &HFF
                Dim name = Uni.GetString(m, p + 1, m(p) * 2)
                p += 2 + m(p) * 2
                args.Add(New KeyValuePair(Of String, Object)(name, ReadValue(m, p)))
            End While
            p += 1
            Dim ok = True
            If proc = "#10" OrElse proc.EndsWith("sp_executesql") Then
                Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For Each a In args.Skip(2) : named(a.Key) = a.Value : Next
                ok = Batch(CStr(args(0).Value), named, True)
            ElseIf proc <> "sp_reset_connection" Then
                SendError(&HFF, 2812, $"Could not find stored procedure '{proc}'.") : ok = False
            End If
            w.Write(CByte(&H79)) : w.Write(0) ' RETURNSTATUS
            Done(&HFE, If(ok, 0, 2), 0, 0)
        End While
    End Sub

    ' TYPE_INFO and value of one RPC parameter
    Function ReadValue(m As Byte(), ByRef p As Integer) As Object
        Dim t = m(p), n As Integer, v As Object = DBNull.Value
        p += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24, &H28, &H2A ' INTN BITN FLTN DATETIMN MONEYN GUID DATEN DATETIME2N
                Dim scale = If(t = &H28, 0, m(p))
                If t <> &H28 Then p += 1
                n = m(p) : p += 1
                If n > 0 Then v = Fixed(t, m, p, n, scale)
            Case &H30, &H32, &H34, &H38, &H7F, &H3E, &H3B, &H3D ' INT1 BIT INT2 INT4 INT8 FLT8 FLT4 DATETIME
                n = If(t = &H30 Or t = &H32, 1, If(t = &H34, 2, If(t = &H38 Or t = &H3B, 4, 8)))
                v = Fixed(If(t = &H32, &H68, If(t = &H3E Or t = &H3B, &H6D, If(t = &H3D, &H6F, &H26))), m, p, n, 0)
            Case &H6A, &H6C ' DECIMALN NUMERICN
                Dim scale = m(p + 2)
                p += 3 : n = m(p) : p += 1
                If n > 0 Then
                    Dim mag(15) As Byte
                    Array.Copy(m, p + 1, mag, 0, n - 1)
                    v = New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), m(p) = 0, scale)
                End If
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR NCHAR VARCHAR CHAR VARBINARY BINARY
                Dim max = U16(m, p), data As Byte() = Nothing
                p += If(t = &HA5 Or t = &HAD, 2, 7)
                If max = &HFFFF Then ' PLP
                    Dim total = BitConverter.ToInt64(m, p)
                    p += 8
                    If total <> -1 Then
                        Dim ms As New MemoryStream
                        Do
                            Dim c = BitConverter.ToInt32(m, p)
                            p += 4
                            If c = 0 Then Exit Do
                            ms.Write(m, p, c) : p += c
                        Loop
                        data = ms.ToArray()
                    End If
                Else
                    Dim c = U16(m, p)
                    p += 2
                    If c <> &HFFFF Then data = m.Skip(p).Take(c).ToArray() : p += c
                End If
                If data IsNot Nothing Then v = If(t = &HA5 Or t = &HAD, data, If(t = &HE7 Or t = &HEF, Uni.GetString(data), Encoding.Latin1.GetString(data)))
                n = 0
            Case Else
                Throw New NotSupportedException("TDS parameter type " & t)
        End Select
        p += n
        Return v
    End Function

    Shared Function Fixed(t As Byte, m As Byte(), p As Integer, n As Integer, scale As Integer) As Object
        Select Case t
            Case &H68 : Return m(p) <> 0
            Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(m, p)), BitConverter.ToDouble(m, p))
            Case &H6F
                If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(U16(m, p)).AddMinutes(U16(m, p + 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, p + 4) / 0.3))
            Case &H6E : Return If(n = 4, BitConverter.ToInt32(m, p), (CLng(BitConverter.ToInt32(m, p)) << 32) Or BitConverter.ToUInt32(m, p + 4)) / 10000D
            Case &H24 : Return New Guid(m.Skip(p).Take(16).ToArray())
            Case &H28, &H2A
                Dim b(7) As Byte
                Array.Copy(m, p + n - 3, b, 0, 3)
                Dim d = New DateTime(1, 1, 1).AddDays(BitConverter.ToInt32(b, 0))
                If t = &H28 Then Return d
                b = New Byte(7) {} : Array.Copy(m, p, b, 0, n - 3)
                Return d.AddTicks(BitConverter.ToInt64(b, 0) * CLng(10 ^ (7 - scale)))
            Case Else
                Return If(n = 1, CInt(m(p)), If(n = 2, CInt(BitConverter.ToInt16(m, p)), If(n = 4, BitConverter.ToInt32(m, p), CObj(BitConverter.ToInt64(m, p)))))
        End Select
    End Function

    ' Runs each statement of a batch; False after an error (the rest of the batch is skipped).
    Function Batch(sql As String, args As Dictionary(Of String, Object), inProc As Boolean) As Boolean
        Dim token As Byte = If(inProc, &HFF, &HFD)
        For Each stmt In TSql.Split(sql)
            Dim start = buf.Length
            Try
                Dim verb = TSql.FirstWord(stmt)
                If verb = "set" Then Done(token, 1, 0, 0) : Continue For ' session options of the client
                If verb = "backup" Then TSql.Backup(stmt, db) : Done(token, 1, 0, 0) : Continue For
                Using cmd As New MySqlCommand(TSql.Rewrite(stmt, args), db), r = cmd.ExecuteReader()
                    If r.FieldCount > 0 Then
                        Done(token, &H11, &HC1, SendRows(r))
                    Else
                        Dim curCmd = Array.IndexOf({"insert", "delete", "update"}, verb)
                        Done(token, If(curCmd >= 0, &H11, 1), If(curCmd >= 0, &HC3 + curCmd, 0), r.RecordsAffected)
                    End If
                End Using
            Catch ex As Exception
                buf.SetLength(start) : buf.Position = start
                SendError(token, TSql.ErrorNumber(ex), ex.Message)
                Return False
            End Try
        Next
        Return True
    End Function

    ' COLMETADATA and ROW tokens; the TDS type of each column follows the values MariaDB returned.
    Function SendRows(r As MySqlDataReader) As Long
        Dim n = r.FieldCount, rows As New List(Of Object())
        While r.Read()
            Dim v(n - 1) As Object
            r.GetValues(v) : rows.Add(v)
        End While
        Dim kinds(n - 1) As Char, scales(n - 1) As Byte, cols = r.GetColumnSchema()
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i = 0 To n - 1
            Dim c = i, ft = r.GetFieldType(i), vals = rows.Select(Function(x) x(c)).Where(Function(x) x IsNot DBNull.Value).ToList()
            Dim tc = Type.GetTypeCode(ft), isInt = (tc >= TypeCode.SByte AndAlso tc <= TypeCode.UInt64) OrElse tc = TypeCode.Decimal
            Dim fitsInt = isInt AndAlso vals.All(Function(x) Decimal.Truncate(Convert.ToDecimal(x)) = Convert.ToDecimal(x) AndAlso Math.Abs(Convert.ToDecimal(x)) <= Integer.MaxValue)
            If r.GetDataTypeName(i) = "BIT" OrElse tc = TypeCode.Boolean Then
                kinds(i) = "b"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H68, 1})
            ElseIf fitsInt AndAlso (tc <> TypeCode.Decimal OrElse cols(i).NumericScale.GetValueOrDefault() = 0) Then
                kinds(i) = "i"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H26, 4})
            ElseIf tc >= TypeCode.SByte AndAlso tc <= TypeCode.UInt64 Then
                kinds(i) = "l"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H26, 8})
            ElseIf tc = TypeCode.Single OrElse tc = TypeCode.Double Then
                kinds(i) = "f"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H6D, 8})
            ElseIf tc = TypeCode.Decimal Then
                scales(i) = CByte(Math.Min(38, If(vals.Count = 0, 0, vals.Max(Function(x) CType(x, Decimal).Scale))))
                kinds(i) = "m"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H6A, 17, 38, scales(i)})
            ElseIf tc = TypeCode.DateTime Then
                kinds(i) = "d"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &H6F, 8})
            ElseIf ft Is GetType(Byte()) Then
                kinds(i) = "x"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &HA5, &HFF, &HFF})
            Else
                kinds(i) = "s"c : w.Write(New Byte() {0, 0, 0, 0, 1, 0, &HE7, &HFF, &HFF}) : w.Write(Collation)
            End If
            Dim name = r.GetName(i) ' an expression without an alias has no name in SQL Server
            BVarChar(If(String.IsNullOrEmpty(cols(i).BaseColumnName) AndAlso name.IndexOfAny("( *+-/".ToCharArray()) >= 0, "", name))
        Next
        For Each row In rows
            w.Write(CByte(&HD1))
            For i = 0 To n - 1
                Dim v = row(i)
                If v Is DBNull.Value Then
                    If kinds(i) = "s"c OrElse kinds(i) = "x"c Then w.Write(ULong.MaxValue) Else w.Write(CByte(0))
                    Continue For
                End If
                Select Case kinds(i)
                    Case "b"c : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
                    Case "i"c : w.Write(CByte(4)) : w.Write(Convert.ToInt32(v))
                    Case "l"c : w.Write(CByte(8)) : w.Write(Convert.ToInt64(v))
                    Case "f"c : w.Write(CByte(8)) : w.Write(Convert.ToDouble(v))
                    Case "m"c
                        Dim bits = Decimal.GetBits(CType(v, Decimal) + New Decimal(0, 0, 0, False, scales(i)))
                        w.Write(CByte(17)) : w.Write(CByte(If(bits(3) < 0, 0, 1))) : w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
                    Case "d"c
                        Dim d = CDate(v)
                        If d.Year < 1753 Then d = New DateTime(1900, 1, 1) ' MariaDB's zero date: SQL Server's '' date
                        w.Write(CByte(8)) : w.Write((d.Date - New DateTime(1900, 1, 1)).Days)
                        w.Write(CUInt(Math.Min(25919999, Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))))
                    Case Else
                        Dim b = If(kinds(i) = "x"c, CType(v, Byte()), Uni.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                        w.Write(CLng(b.Length))
                        If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                        w.Write(0)
                End Select
            Next
        Next
        Return rows.Count
    End Function
End Class
