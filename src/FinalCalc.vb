' Builds a one-row financial summary for the period from today to today and hands it to a report
' shown in finalCRV. On load, prepareData defines the columns and then fillData fills them.
' fillData pulls each figure from separate SUM queries: cash-desk fields, returned purchases,
' defective and non-defective sales returns, and stock value. Some figures go through
' currency.CuConverter. It then derives profit or loss from those figures. Every query helper
' shows a message box on error and returns 0.
Imports System.Data.SqlClient
Public Class FinalCalc
    ''' <summary>
    ''' Holds the single report row; its column order must match the numeric indexes used in
    ''' fillData.
    ''' </summary>
    Dim finalDT As New DataTable
    ''' <summary>
    ''' Must run once per instance before fillData, because adding a column name that already exists
    ''' throws.
    ''' </summary>
    Private Sub prepareData()
        finalDT.Columns.Add("period", GetType(String))
        finalDT.Columns.Add("purchaseAc", GetType(Double))
        finalDT.Columns.Add("salesAc", GetType(Double))
        finalDT.Columns.Add("spentAc", GetType(Double))
        finalDT.Columns.Add("purBackAc", GetType(Double))
        finalDT.Columns.Add("salesBackAc", GetType(Double))
        finalDT.Columns.Add("salesDefect", GetType(Double))
        finalDT.Columns.Add("loanIn", GetType(Double))
        finalDT.Columns.Add("loanOut", GetType(Double))
        finalDT.Columns.Add("ZeroLoan", GetType(Double))
        finalDT.Columns.Add("Beda3a", GetType(Double))
        finalDT.Columns.Add("salaries", GetType(Double))
        finalDT.Columns.Add("profit", GetType(Double))
        finalDT.Columns.Add("loss", GetType(Double))
    End Sub
    Private Sub fillData()
        ' Start and end date are both today, so every query covers just the current date.
        Dim d1 As Date = DateTime.Today.Date
        ' Adds the remaining amount on import bills (after conversion) to the remaining amount on
        ' invoices; this total goes into loanIn.
        Dim totImport As Double = currency.CuConverter(GetCashDeskValues("remainedMoney", "importBills", "ibillDate", d1, DateTime.Today.Date), currency.PCurrency, "الجنيه السوداني") + GetCashDeskValues("remainMoney", "invoice", "invDate", d1, DateTime.Today.Date)
        Dim totSales As Double = GetCashDeskValues("remainedMoney", "salesBills", "sbillDate", d1, DateTime.Today.Date)
        Dim rowItem As DataRow = finalDT.NewRow
        rowItem(0) = "الفترة من " & d1 & " الى" & DateTime.Today.Date
        rowItem(1) = currency.CuConverter(GetCashDeskValues("payedMoney", "importBills", "ibillDate", d1, DateTime.Today.Date), currency.PCurrency, "الجنيه السوداني")
        rowItem(2) = GetCashDeskValues("payedMoney", "salesBills", "sbillDate", d1, DateTime.Today.Date)
        rowItem(3) = GetCashDeskValues("payedMoney", "invoice", "invDate", d1, DateTime.Today.Date)
        rowItem(4) = currency.CuConverter(GetBackPurchase(d1, DateTime.Today.Date), currency.PCurrency, "الجنيه السوداني")
        rowItem(5) = GetDefectSales(d1, DateTime.Today.Date, 0)
        rowItem(6) = GetDefectSales(d1, DateTime.Today.Date, 1)
        rowItem(7) = totImport
        rowItem(8) = totSales
        rowItem(9) = 0
        rowItem(10) = currency.CuConverter(GetBeda3a(d1, DateTime.Today.Date), currency.PCurrency, "الجنيه السوداني")
        ' Income side is salesAc + purBackAc + totSales + Beda3a, and cost side is purchaseAc +
        ' spentAc + salesBackAc + salesDefect + loanIn. For example, income 500+100+200+1000=1800
        ' and costs 700+300+0+0+400=1400 give profit 400.
        Dim profit As Double = (rowItem(2) + rowItem(4) + totSales + rowItem(10)) - (rowItem(1) + rowItem(3) + +rowItem(5) + rowItem(6) + rowItem(7))
        ' This is the same difference negated, so exactly one of profit and loss is positive
        ' unless both are zero; in the example loss is -400 and is stored as 0.
        Dim loss As Double = (rowItem(1) + rowItem(3) + +rowItem(5) + rowItem(6) + rowItem(7)) - (rowItem(2) + rowItem(4) + totSales + rowItem(10))
        rowItem(11) = 0
        If profit < 0 Then
            rowItem(12) = 0
        Else
            rowItem(12) = profit
        End If
        If loss < 0 Then
            rowItem(13) = 0
        Else
            rowItem(13) = loss
        End If
        finalDT.Rows.Add(rowItem)
    End Sub
    ''' <summary>
    ''' Field and table names are concatenated into the SQL, while only the dates are parameters.
    ''' The result is returned as Object holding a Double.
    ''' </summary>
    Public Function GetCashDeskValues(ByVal TField As String, ByVal NTable As String, ByVal ConField As String, ByVal StartValue As Date, ByVal EndValue As Date)
        Dim Result As Double
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            cmd.CommandText = "select sum(" & TField & ") from " & NTable & " where " & ConField & " between @stDate and @ndDate"
            Open_Con()
            cmd.Parameters.AddWithValue("@stDate", StartValue)
            cmd.Parameters.AddWithValue("@ndDate", EndValue)
            ' SUM yields NULL when no row falls in the range, so that case becomes 0.
            ' ExecuteScalar runs once for the test and again for the value.
            If Not IsDBNull(cmd.ExecuteScalar) Then
                Result = cmd.ExecuteScalar
            Else
                Result = 0
            End If
        Catch ex As Exception
            ' After an error Result keeps its default 0, so the caller still gets a number.
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function
    Private Function GetDefectSales(ByVal StartValue As Date, ByVal EndValue As Date, ByVal BType As Integer)
        Dim Result As Double
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            ' BType picks the defectFlag value, 0 for salesBackAc and 1 for salesDefect. Returns
            ' are selected by the date of their original sales bill.
            cmd.CommandText = "select sum(totalPrice) from  salesBillsBack where defectFlag=" & BType & " and sbillNo in (select sbillNo from salesBills where sbillDate between @stDate and @ndDate)"
            Open_Con()
            cmd.Parameters.AddWithValue("@stDate", StartValue)
            cmd.Parameters.AddWithValue("@ndDate", EndValue)
            If Not IsDBNull(cmd.ExecuteScalar) Then
                Result = cmd.ExecuteScalar
            Else
                Result = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function
    Private Function GetBackPurchase(ByVal StartValue As Date, ByVal EndValue As Date)
        Dim Result As Double
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            ' Returned purchases are counted when their original import bill is dated in the
            ' range.
            cmd.CommandText = "select sum(totalPrice) from  importBillsBack where ibillNo in (select ibillNo from importBills where ibillDate between @stDate and @ndDate)"
            Open_Con()
            cmd.Parameters.AddWithValue("@stDate", StartValue)
            cmd.Parameters.AddWithValue("@ndDate", EndValue)
            If Not IsDBNull(cmd.ExecuteScalar) Then
                Result = cmd.ExecuteScalar
            Else
                Result = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function
    Private Sub finalCRV_Load(sender As Object, e As EventArgs) Handles finalCRV.Load
        Dim finRep As New finalReport
        prepareData()
        fillData()
        ' The table must be filled before it becomes the report's data source.
        finRep.SetDataSource(finalDT)
        finalCRV.ReportSource = finRep
    End Sub
    ''' <summary>
    ''' Adds up totalPrice times quantity over every stock row. An empty table gives 0.
    ''' </summary>
    Public Function GetBeda3a(ByVal StartValue As Date, ByVal EndValue As Date)
        Dim Beda3aDT As New DataTable
        Dim res As Double = 0
        Try
            Dim strSelect As String = "select repositoryNo, catNo,itemNo ,totalPrice,quantity,totalPrice * quantity as res from stock"
            Dim da As New SqlDataAdapter(strSelect, Con)
            da.Fill(Beda3aDT)
            ' Compute returns DBNull when the table has no rows, which is checked before the value
            ' is stored in a Double.
            If IsDBNull(Beda3aDT.Compute("SUM(res)", "")) Then
                res = 0
            Else
                res = Beda3aDT.Compute("SUM(res)", "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return res
    End Function
End Class
