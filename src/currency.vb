''' <summary>
''' Converts amounts between currencies using per-currency rates from the currency table, and holds
''' the default currency read from the settingz table. Both functions open the shared connection,
''' query, then close it, and show a message box on any error.
''' </summary>
Module currency
    Public PCurrency As String
    Public Function CuConverter(ByVal money As Double, ByVal currFrom As String, ByVal currTo As String)
        Dim MoneyAftrConv As Double = 0.0
        Try
            Dim cmd As New SqlClient.SqlCommand
            Dim cmd2 As New SqlClient.SqlCommand
            cmd.Connection = Con
            cmd2.Connection = Con
            cmd.CommandText = "select inPounds from currency where currencyName=@curr"
            cmd.Parameters.AddWithValue("@curr", If(currFrom, ""))
            cmd2.CommandText = "select inPounds from currency where currencyName=@curr"
            cmd2.Parameters.AddWithValue("@curr", If(currTo, ""))
            Open_Con()
            ' Each query runs twice, once for the null check and once for the value. With rates 2
            ' and 0.5, converting 10 gives 10*2/0.5 = 40, rounded to three decimals; 0 is returned
            ' when a rate is null or an error occurs.
            If Not IsDBNull(cmd.ExecuteScalar) And Not IsDBNull(cmd2.ExecuteScalar) Then
                Dim rate1 As Double = cmd.ExecuteScalar
                Dim rate2 As Double = cmd2.ExecuteScalar
                MoneyAftrConv = Math.Round(money * rate1 / rate2, 3)

            Else
                MsgBox("not found")
            End If
            Close_Con()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return MoneyAftrConv

    End Function
    Public Sub setDefaults()
        PCurrency = defaultCurr()
    End Sub
    Public Function defaultCurr()
        Dim res As String = ""
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.Connection = Con
            cmd.CommandText = "select  defaultCurrency from  settingz"
            Open_Con()
            ' The first row's defaultCurrency is used; a null value or a failed query leaves the
            ' empty string.
            If Not IsDBNull(cmd.ExecuteScalar) Then
                res = cmd.ExecuteScalar
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Close_Con()
        End Try
        Return res
    End Function
End Module
