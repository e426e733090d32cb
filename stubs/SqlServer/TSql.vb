' Stands in for SQL Server's T-SQL dialect: rewrites the program's statements for MariaDB
' (TOP, + between strings, LEN, REPLICATE, ISNULL, GETDATE, [names], parameters) and runs BACKUP DATABASE.

Module TSql
    Class SqlError : Inherits Exception
        Public ReadOnly Number As Integer
        Sub New(number As Integer, message As String)
            MyBase.New(message) : Me.Number = number
        End Sub
    End Class

    ReadOnly Lex As New Regex("N?'(?:[^']|'')*'|\[(?:[^\]]|\]\])*\]|""(?:[^""]|"""")*""|--[^\n]*|/\*.*?\*/|@@?\w+|[\w.$#]+|<=|>=|<>|!=|\s+|.", RegexOptions.Singleline)
    ReadOnly Funcs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"LEN", "CHAR_LENGTH(RTRIM"}, {"REPLICATE", "REPEAT"}, {"ISNULL", "IFNULL"}, {"GETDATE", "NOW"}, {"CHARINDEX", "LOCATE"}}
    ReadOnly StringFuncs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"CONCAT", "REPLICATE", "UPPER", "LOWER", "LTRIM", "RTRIM", "SUBSTRING", "LEFT", "RIGHT"}
    ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"IN", "VALUES", "AND", "OR", "NOT", "SELECT", "WHERE", "ON", "EXISTS", "WHEN", "THEN", "ELSE", "AS", "BY"}
    ReadOnly Errors As New Dictionary(Of Integer, Integer) From {{1062, 2627}, {1146, 208}, {1054, 207}, {1064, 102}, {1136, 213}, {1049, 911}}

    Function ErrorNumber(ex As Exception) As Integer
        If TypeOf ex Is SqlError Then Return CType(ex, SqlError).Number
        Dim n = If(TypeOf ex Is MySqlException, CType(ex, MySqlException).Number, 50000)
        Return If(Errors.ContainsKey(n), Errors(n), n)
    End Function

    Function FirstWord(sql As String) As String
        Return Regex.Match(sql, "^\s*(\w*)").Groups(1).Value.ToLowerInvariant()
    End Function

    ' Statements of a batch, split at ';' outside literals.
    Function Split(sql As String) As List(Of String)
        Dim list As New List(Of String), cur As New StringBuilder
        For Each m As Match In Lex.Matches(sql)
            If m.Value = ";" Then list.Add(cur.ToString()) : cur.Clear() Else cur.Append(m.Value)
        Next
        list.Add(cur.ToString())
        Return list.Where(Function(s) s.Trim() <> "").ToList()
    End Function

    Function Literal(v As Object) As String
        If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) & "'"
        If TypeOf v Is Byte() Then Return "X'" & Convert.ToHexString(CType(v, Byte())) & "'"
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf v Is String OrElse TypeOf v Is Guid Then Return "'" & v.ToString().Replace("'", "''") & "'"
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Function Rewrite(sql As String, args As Dictionary(Of String, Object)) As String
        Dim t As New List(Of String)
        For Each m As Match In Lex.Matches(sql)
            Dim s = m.Value
            If s.Trim() = "" OrElse s.StartsWith("--") OrElse s.StartsWith("/*") Then Continue For
            If s.StartsWith("[") OrElse s.StartsWith("""") Then s = "`" & s.Substring(1, s.Length - 2).Replace("]]", "]").Replace("""""", """").Replace("`", "``") & "`"
            If s.StartsWith("@") AndAlso args IsNot Nothing AndAlso args.ContainsKey(s) Then s = Literal(args(s))
            If s.StartsWith("dbo.", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(4)
            t.Add(s)
        Next
        ' a + b where either side is a string: CONCAT(a, b)
        Dim i = 0
        While i < t.Count
            If t(i) = "+" AndAlso i > 0 AndAlso i < t.Count - 1 Then
                Dim a = OperandStart(t, i - 1), b = OperandEnd(t, i + 1)
                If IsString(t, a) OrElse IsString(t, i + 1) Then
                    Dim right = t.GetRange(i + 1, b - i)
                    t.RemoveRange(i, b - i + 1)
                    t.InsertRange(i, {","}.Concat(right).Concat({")"}))
                    t.InsertRange(a, {"CONCAT", "("})
                    i = a
                End If
            End If
            i += 1
        End While
        ' TOP n -> LIMIT n at the end of its query; function names; count (*) -> count(*)
        Dim sb As New StringBuilder, closers As New Stack(Of String), limits As New Dictionary(Of Integer, String), nextCloser = ")"
        i = 0
        While i < t.Count
            Dim s = t(i), nx = If(i + 1 < t.Count, t(i + 1), "")
            If s.Equals("TOP", StringComparison.OrdinalIgnoreCase) AndAlso i > 0 AndAlso Regex.IsMatch(t(i - 1), "^(?i:select|distinct|all)$") Then
                If nx = "(" Then limits(closers.Count) = " LIMIT " & t(i + 2) : i += 4 Else limits(closers.Count) = " LIMIT " & nx : i += 2
                Continue While
            End If
            If s = "(" Then
                closers.Push(nextCloser) : nextCloser = ")"
            ElseIf s = ")" Then
                If limits.ContainsKey(closers.Count) Then sb.Append(limits(closers.Count)) : limits.Remove(closers.Count)
                s = If(closers.Count > 0, closers.Pop(), ")")
            ElseIf nx = "(" AndAlso Funcs.ContainsKey(s) Then
                If s.Equals("LEN", StringComparison.OrdinalIgnoreCase) Then nextCloser = "))" ' LEN ignores trailing spaces
                s = Funcs(s)
            End If
            If sb.Length > 0 AndAlso Not (s = "(" AndAlso Regex.IsMatch(t(i - 1), "^[\w`]")) Then sb.Append(" "c)
            sb.Append(s)
            i += 1
        End While
        If limits.ContainsKey(0) Then sb.Append(limits(0))
        Return sb.ToString()
    End Function

    Function IsString(t As List(Of String), i As Integer) As Boolean
        Return t(i).StartsWith("'") OrElse t(i).StartsWith("N'") OrElse (StringFuncs.Contains(t(i)) AndAlso i + 1 < t.Count AndAlso t(i + 1) = "(")
    End Function

    Function OperandStart(t As List(Of String), j As Integer) As Integer
        If t(j) <> ")" Then Return j
        Dim depth = 0
        For k = j To 0 Step -1
            If t(k) = ")" Then depth += 1
            If t(k) = "(" Then depth -= 1
            If depth = 0 Then Return If(k > 0 AndAlso Regex.IsMatch(t(k - 1), "^\w+$") AndAlso Not Keywords.Contains(t(k - 1)), k - 1, k)
        Next
        Return j
    End Function

    Function OperandEnd(t As List(Of String), j As Integer) As Integer
        Dim k = If(t(j) <> "(" AndAlso j + 1 < t.Count AndAlso t(j + 1) = "(" AndAlso Regex.IsMatch(t(j), "^\w+$"), j + 1, j)
        If t(k) <> "(" Then Return j
        Dim depth = 0
        For k = k To t.Count - 1
            If t(k) = "(" Then depth += 1
            If t(k) = ")" Then depth -= 1
            If depth = 0 Then Return k
        Next
        Return t.Count - 1
    End Function

    ' BACKUP DATABASE [..\name.mdf] TO DISK = 'file': a mariadb-dump of database "name" written to file.
    Sub Backup(sql As String, db As MySqlConnection)
        Dim m = Regex.Match(sql, "^\s*backup\s+database\s+(?:\[((?:[^\]]|\]\])*)\]|(\S+))\s+to\s+disk\s*=\s*N?'((?:[^']|'')*)'\s*$", RegexOptions.IgnoreCase)
        If Not m.Success Then Throw New SqlError(102, "Incorrect syntax near 'backup'.")
        Dim full = m.Groups(1).Value.Replace("]]", "]") & m.Groups(2).Value
        Dim name = IO.Path.GetFileNameWithoutExtension(full.Replace("\", "/"))
        Dim file = m.Groups(3).Value.Replace("''", "'").Replace("\", "/")
        Using c As New MySqlCommand("select count(*) from information_schema.schemata where schema_name = @n", db)
            c.Parameters.AddWithValue("@n", name)
            If Convert.ToInt32(c.ExecuteScalar()) = 0 Then Throw New SqlError(911, $"Database '{full}' does not exist. Make sure that the name is entered correctly. BACKUP DATABASE is terminating abnormally.")
        End Using
        Dim psi As New ProcessStartInfo("mariadb-dump", {"--socket=" & MySqlSocket, "--user=root", "--routines", "--databases", name, "--result-file=" & file}) With {.RedirectStandardError = True}
        Using p = Process.Start(psi)
            Dim errText = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New SqlError(3201, $"Cannot open backup device '{file}'. {errText.Trim()} BACKUP DATABASE is terminating abnormally.")
        End Using
    End Sub
End Module
