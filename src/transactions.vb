''' <summary>
''' Builds and runs SQL statements on the shared connection Con: inserting a DataRow by column
''' position, updating, checking for matches, upserting, deleting, reading a table into a DataSet,
''' and small month-name and time-stamp helpers. Table and column names are joined into the SQL
''' text, while values go through numbered parameters that pass through paramValue. Each statement
''' routine opens Con with Open_Con, executes, and closes it with Close_Con, and it also closes Con
''' in its catch block. Errors are shown in a message box and not rethrown, so callers never receive
''' an exception.
''' </summary>
Module transactions
    ''' <summary>
    ''' Nothing and DBNull become an empty string so that every AddWithValue call gets a value.
    ''' Missing values are therefore written and compared as empty strings, not as NULL.
    ''' </summary>
    Function paramValue(ByVal v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return v
    End Function
    Sub insertion(ByVal dr As DataRow, ByVal table As String)
        Dim lenth, s As Integer
        Dim s1 As String = ""
        Dim cmd As New SqlClient.SqlCommand
        Try
            lenth = dr.ItemArray.Length
            s1 = "insert into " & table & " values("
            ' The loop stops before the last column so that the last parameter can close the
            ' parenthesis without a trailing comma.
            For s = 0 To lenth - 2
                s1 &= "@v" & s & ", "
                cmd.Parameters.AddWithValue("@v" & s, paramValue(dr(s)))
            Next
            s1 &= "@v" & (lenth - 1) & ")"
            cmd.Parameters.AddWithValue("@v" & (lenth - 1), paramValue(dr(lenth - 1)))
            cmd.CommandText = s1
            cmd.Connection = Con
            Open_Con()
            cmd.ExecuteNonQuery()
            Close_Con()

        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub updating(ByVal table As String, Optional ByVal Upset() As String = Nothing, Optional ByVal Upvalues As DataRow = Nothing, Optional ByVal CFields() As String = Nothing, Optional ByVal Cvalues() As Object = Nothing, Optional ByVal numPk As Integer = 0, Optional ByVal alt As Integer = 0)
        Dim lenthset As Integer
        Dim s As Integer
        Dim lenthvalues As Integer
        Dim lenthfd As Integer
        Dim lenthcv As Integer
        Dim cmd As New SqlClient.SqlCommand
        Dim s1 As String = ""
        Try
            lenthset = Upset.Length
            lenthvalues = Upvalues.ItemArray.Length
            lenthfd = CFields.Length
            lenthcv = Cvalues.Length
            s1 = "update " & table & " set "
            ' Parameter names keep the index s, so @u numbering starts at numPk. Upvalues is read
            ' by the same index as Upset.
            For s = 0 + numPk To lenthset - 1
                If s <> lenthset - 1 Then
                    s1 &= Upset(s) & " = @u" & s & ","
                Else
                    s1 &= Upset(s) & " = @u" & s
                End If
                cmd.Parameters.AddWithValue("@u" & s, paramValue(Upvalues(s)))
            Next
            s1 &= " where "

            For s = 0 To lenthfd - 1
                If s <> lenthfd - 1 Then
                    s1 &= CFields(s) & " = @c" & s & " and "
                Else
                    s1 &= CFields(s) & " = @c" & s
                End If
                cmd.Parameters.AddWithValue("@c" & s, paramValue(Cvalues(s)))
            Next

            cmd.CommandText = s1
            cmd.Connection = Con
            Open_Con()
            cmd.ExecuteNonQuery()
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when at least one row matches every field = value pair, 0 otherwise, and -1 when
    ''' the check fails. A query is only built when both arrays have the same nonzero length.
    ''' </summary>
    Function avChecking(ByVal table As String, ByVal Cfields() As String, ByVal Cvalues() As String)
        Dim avFlag As Integer
        Dim s As Integer
        Dim s1 As String = ""
        Dim cmd As New SqlClient.SqlCommand
        Dim FoundNum As Integer
        Dim fdslen, fvslef As Integer
        Try
            fdslen = Cfields.Length
            fvslef = Cvalues.Length
            ' When the lengths differ or are zero, s1 stays empty and executing the command
            ' throws, so the catch returns -1.
            If fdslen = fvslef And fdslen <> 0 Then
                s1 = "select count(*) from " & table & " where "
                For s = 0 To fdslen - 1
                    If s <> fdslen - 1 Then
                        s1 &= Cfields(s) & "=@c" & s & " and "
                    Else
                        s1 &= Cfields(s) & "=@c" & s
                    End If
                    cmd.Parameters.AddWithValue("@c" & s, paramValue(Cvalues(s)))
                Next
            End If
            cmd.CommandText = s1
            cmd.Connection = Con
            Open_Con()
            FoundNum = cmd.ExecuteScalar
            If FoundNum <> 0 Then
                avFlag = 1
            Else : avFlag = 0
            End If
            Close_Con()
        Catch ex As Exception
            Close_Con()
            avFlag = -1
            MsgBox(ex.Message)
        End Try
        Return avFlag

    End Function
    ''' <summary>
    ''' Upserts one row. A result of 1 from avChecking on chkfiled and chkval leads to an update
    ''' through CFields and Cvalues. A result of 0 inserts the whole Upvalues row, and -1 does
    ''' nothing. The existence check and the update's where clause use separate arrays, so both must
    ''' describe the same row.
    ''' </summary>
    Sub saveIt(ByVal table As String, Optional ByVal Upset() As String = Nothing, Optional ByVal Upvalues As DataRow = Nothing, Optional ByVal CFields() As String = Nothing, Optional ByVal Cvalues() As Object = Nothing, Optional ByVal numPk As Integer = 0, Optional ByVal alt As Integer = 0, Optional ByVal chkfiled() As String = Nothing, Optional ByVal chkval() As String = Nothing)

        Dim found As Integer = avChecking(table, chkfiled, chkval)
        If found = 1 Then
            updating(table, Upset, Upvalues, CFields, Cvalues, numPk, alt)
        ElseIf found = 0 Then
            insertion(Upvalues, table)
        End If

    End Sub
    Sub deletion(ByVal table As String, Optional ByVal Fields() As String = Nothing, Optional ByVal values() As String = Nothing)
        Dim s As Integer
        Dim s1 As String = ""
        Dim fieldnum, vlnum As Integer
        Dim cmd As New SqlClient.SqlCommand
        Try
            fieldnum = 0
            If Fields Is Nothing Then
                s1 = "delete from " & table
            Else
                fieldnum = Fields.Length
                vlnum = values.Length
                If fieldnum = vlnum Then
                    s1 = "delete from " & table & " where "
                    For s = 0 To fieldnum - 1
                        s1 &= Fields(s) & "= @d" & s
                        cmd.Parameters.AddWithValue("@d" & s, paramValue(values(s)))
                        If s <> fieldnum - 1 Then s1 &= " and "
                    Next
                End If
            End If
            cmd.CommandText = s1
            cmd.Connection = Con
            Open_Con()
            cmd.ExecuteNonQuery()
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
            ' A fixed Arabic message follows the exception text on every failure, whatever the
            ' cause.
            MsgBox("لايمكن حذف السجل أو السجلات الحالية إلا بعد حذف كل السجلات التابعة لها")
        End Try
    End Sub
    Sub upPk(ByVal fld As String, ByVal table As String, ByVal FldVal As Integer, ByVal CFields() As String, ByVal Cvalues() As String)
        Dim s As Integer
        Dim s1 As String = ""
        Dim FDScnt As Integer
        Dim cmd As New SqlClient.SqlCommand
        Try
            FDScnt = CFields.Length
            s1 = "update " & table & " set " & fld & "=" & FldVal & "  where "
            For s = 0 To FDScnt - 1
                If s <> FDScnt - 1 Then
                    s1 &= CFields(s) & " = @c" & s & " and "
                Else
                    s1 &= CFields(s) & " = @c" & s
                End If
                cmd.Parameters.AddWithValue("@c" & s, paramValue(Cvalues(s)))
            Next

            cmd.CommandText = s1
            cmd.Connection = Con
            Open_Con()
            cmd.ExecuteNonQuery()
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills a new DataSet with a table named after table. s1, s3 and s5 are column names matched
    ''' against s2, s4 and s6. s3 counts only when s1 is set, and s5 only when both are, so s1 a,
    ''' empty s3 and s5 c filter on a alone. Without s1, all columns are read; otherwise only field1
    ''' and field2 are. On error, the DataSet comes back empty.
    ''' </summary>
    Function Display(ByVal table As String, Optional ByVal field1 As String = "", Optional ByVal field2 As String = "", Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "", Optional ByVal s6 As String = "")
        Dim ds As DataSet
        Dim sql As String
        Dim da As SqlClient.SqlDataAdapter
        ds = New DataSet
        Try
            If s1 <> "" And s3 <> "" And s5 <> "" Then

                sql = "SELECT " & field1 & " , " & field2 & " from " & table & " where " & s1 & " = @s2 and " & s3 & "=@s4 and " & s5 & "=@s6"
            ElseIf s1 <> "" And s3 <> "" Then

                sql = "SELECT " & field1 & " , " & field2 & " from " & table & " where " & s1 & " = @s2 and " & s3 & "=@s4"
            ElseIf s1 <> "" Then

                sql = "SELECT " & field1 & " , " & field2 & " from " & table & " where " & s1 & " = @s2"
            Else
                sql = "SELECT * from " & table
            End If

            Open_Con()
            da = New SqlClient.SqlDataAdapter(sql, Con)
            ' All three parameters are added whichever branch ran; SQL Server ignores any the text
            ' does not name.
            da.SelectCommand.Parameters.AddWithValue("@s2", paramValue(s2))
            da.SelectCommand.Parameters.AddWithValue("@s4", paramValue(s4))
            da.SelectCommand.Parameters.AddWithValue("@s6", paramValue(s6))
            ds.Reset()
            da.Fill(ds, table)
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MessageBox.Show(ex.Message)
        End Try
        Return ds
    End Function
    Sub camel()
        Dim i As Integer = 0
    End Sub
    ''' <summary>
    ''' Maps twelve month names, after trimming, to zero-based numbers 0 to 11. Any other text also
    ''' gives 0, so 0 cannot tell the first month apart from an unknown name.
    ''' </summary>
    Function findMonthNo(ByVal MName As String)
        Dim monNo As Integer
        Select Case Trim(MName)
            Case "يناير" : monNo = 0
            Case "فبراير" : monNo = 1
            Case "مارس" : monNo = 2
            Case "أبريل" : monNo = 3
            Case "مايو" : monNo = 4
            Case "يونيو" : monNo = 5
            Case "يوليو" : monNo = 6
            Case "أغسطس" : monNo = 7
            Case "سبتمبر" : monNo = 8
            Case "أكتوبر" : monNo = 9
            Case "نوفمبر" : monNo = 10
            Case "ديسمبر" : monNo = 11
            Case Else : monNo = 0
        End Select
        Return monNo
    End Function
    Function GenTransNo()
        Dim No As String = ""
        Dim td As Date
        td = Now
        Try
            ' Zero-padded Gregorian date and time, 14 digits, whatever the user's culture. Two calls
            ' in the same second return the same number.
            No = td.ToString("yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return No
    End Function
End Module
