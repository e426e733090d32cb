' Shows one of three bill reports for a date range in a report viewer on this form. When the
' viewer loads, the value of PRepType picks sales, purchase or spent bills. The matching call
' method runs a fill method and binds the filled table to a new report. Each fill method first
' adds the table's columns, then queries bills dated between PSDate and PEDate and copies each row
' across with the range added. Closing the form clears PRepType.
Imports System.Data.SqlClient
Imports CrystalDecisions.ReportSource
Public Class BillsViewer
    ''' <summary>
    ''' There is one table per report kind, kept on the form so the fill methods can build it and
    ''' the call methods can bind it to the report. Each table's column order must match the
    ''' index-based copying in its fill method.
    ''' </summary>
    Dim SalesDT As New DataTable, SpentDT As New DataTable, PurchaseDT As New DataTable
    ''' <summary>
    ''' The last two columns do not come from the database; they hold the requested range so every
    ''' row carries it into the report.
    ''' </summary>
    Private Sub prepareSalesData()
        Try
            SalesDT.Columns.Add("customerName", GetType(String))
            SalesDT.Columns.Add("sbillNo", GetType(String))
            SalesDT.Columns.Add("sbillDate", GetType(Date))
            SalesDT.Columns.Add("totalPrice", GetType(Double))
            SalesDT.Columns.Add("payedMoney", GetType(Double))
            SalesDT.Columns.Add("remainedMoney", GetType(Double))
            SalesDT.Columns.Add("comments", GetType(String))
            SalesDT.Columns.Add("SDate", GetType(Date))
            SalesDT.Columns.Add("EDate", GetType(Date))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The SQL BETWEEN test includes both ends, so bills dated exactly PSDate or PEDate are listed.
    ''' The query's seven columns come in the same order as the table's first seven, so indexes 0 to
    ''' 6 copy straight across.
    ''' </summary>
    Private Sub fillSalesData(ByVal PSDate As Date, ByVal PEDate As Date)
        Try
            prepareSalesData()

            Dim bdt As New DataTable
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            Dim str As String = "select customerName, sbillNo,sbillDate, totalPrice, payedMoney,remainedMoney,comments" &
                " from salesBills where sbillDate between @SDate and @EDate"
            cmd.CommandText = str
            cmd.Parameters.AddWithValue("@SDate", PSDate)
            cmd.Parameters.AddWithValue("@EDate", PEDate)
            Dim da As New SqlDataAdapter(cmd)
            ' Fill opens the shared connection itself if it is closed, and closes it again
            ' afterwards.
            da.Fill(bdt)
            Dim dr As DataRow
            For Each s As DataRow In bdt.Rows
                dr = SalesDT.NewRow
                dr(0) = s(0)
                dr(1) = s(1)
                dr(2) = s(2)
                dr(3) = s(3)
                dr(4) = s(4)
                dr(5) = s(5)
                dr(6) = s(6)
                ' The same range values are stamped on every row, so a range with no bills yields
                ' an empty table.
                dr(7) = PSDate
                dr(8) = PEDate
                SalesDT.Rows.Add(dr)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub preparePurchaseData()
        Try
            PurchaseDT.Columns.Add("ibillNo", GetType(String))
            PurchaseDT.Columns.Add("icompanyName", GetType(String))
            PurchaseDT.Columns.Add("importerName", GetType(String))
            PurchaseDT.Columns.Add("totalPrice", GetType(Double))
            PurchaseDT.Columns.Add("payedMoney", GetType(Double))
            PurchaseDT.Columns.Add("remainedMoney", GetType(Double))
            PurchaseDT.Columns.Add("ibillDate", GetType(Date))
            PurchaseDT.Columns.Add("icomments", GetType(String))
            PurchaseDT.Columns.Add("SDate", GetType(Date))
            PurchaseDT.Columns.Add("EDate", GetType(Date))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillPurchaseData(ByVal PSDate As Date, ByVal PEDate As Date)
        Try
            Dim bdt As New DataTable
            preparePurchaseData()
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            ' The query order differs from the table's column order, so the copy below remaps by
            ' index. For example, the date is query index 3 but table index 6, and totalPrice
            ' moves from query index 4 to table index 3.
            Dim str As String = "select ibillNo,icompanyNo,importerNo,ibillDate, totalPrice, payedMoney,remainedMoney,icomments" &
                " from importBills where ibillDate between @SDate and @EDate"
            cmd.CommandText = str
            cmd.Parameters.AddWithValue("@SDate", PSDate)
            cmd.Parameters.AddWithValue("@EDate", PEDate)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(bdt)
            Dim dr As DataRow
            For Each b As DataRow In bdt.Rows
                dr = PurchaseDT.NewRow
                dr(0) = b(0)
                ' The stored company and importer numbers are turned into names for the report. CStr
                ' fails on a null number, which ends the loop and keeps only the rows copied so far.
                dr(1) = findname("icompanyName", "importCompanies", "icompanyNo", CStr(b(1)), "", "", "", "", "", "", "", "")
                dr(2) = findname("importerName", "importers", "importerNo", CStr(b(2)), "", "", "", "", "", "", "", "")
                ' Indexes 4, 5 and 6 (the money columns) move down to table slots 3, 4 and 5. The
                ' date at index 3 moves to slot 6.
                dr(3) = b(4)
                dr(4) = b(5)
                dr(5) = b(6)
                dr(6) = b(3)
                dr(7) = b(7)
                dr(8) = PSDate
                dr(9) = PEDate
                PurchaseDT.Rows.Add(dr)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub prepareSpentData()
        Try
            SpentDT.Columns.Add("invoiceNo", GetType(String))
            SpentDT.Columns.Add("invDate", GetType(Date))
            SpentDT.Columns.Add("totalPrice", GetType(Double))
            SpentDT.Columns.Add("payedMoney", GetType(Double))
            SpentDT.Columns.Add("remainMoney", GetType(Double))
            SpentDT.Columns.Add("comments", GetType(String))
            SpentDT.Columns.Add("SDate", GetType(Date))
            SpentDT.Columns.Add("EDate", GetType(Date))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other two queries, this one reads remainMoney, which matches this table's column
    ''' name. All six query columns copy straight across in order.
    ''' </summary>
    Private Sub fillSpentData(ByVal PSDate As Date, ByVal PEDate As Date)
        Try
            prepareSpentData()
            Dim bdt As New DataTable
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            Dim str As String = "select invoiceNo,invDate, totalPrice, payedMoney,remainMoney,comments" &
                " from invoice  where invDate between @SDate and @EDate"
            cmd.CommandText = str
            cmd.Parameters.AddWithValue("@SDate", PSDate)
            cmd.Parameters.AddWithValue("@EDate", PEDate)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(bdt)
            Dim dr As DataRow
            For Each sp As DataRow In bdt.Rows
                dr = SpentDT.NewRow
                dr(0) = sp(0)
                dr(1) = sp(1)
                dr(2) = sp(2)
                dr(3) = sp(3)
                dr(4) = sp(4)
                dr(5) = sp(5)
                dr(6) = PSDate
                dr(7) = PEDate
                SpentDT.Rows.Add(dr)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PSDate and PEDate here are not parameters of this method; the fill method receives them as
    ''' its range arguments. The report is given the table only after the fill has run.
    ''' </summary>
    Private Sub callPurchase()
        Try
            Dim rep As New purchInvRep
            fillPurchaseData(PSDate, PEDate)
            rep.SetDataSource(PurchaseDT)
            BillsCRV.ReportSource = rep
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub callSpent()
        Try
            Dim rep As New spentBRep
            fillSpentData(PSDate, PEDate)
            rep.SetDataSource(SpentDT)
            BillsCRV.ReportSource = rep
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub callSales()
        Try
            Dim rep As New salesBillsRep
            fillSalesData(PSDate, PEDate)
            rep.SetDataSource(SalesDT)
            BillsCRV.ReportSource = rep
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A PRepType value other than the three names matches no case, so the viewer stays without a
    ''' report.
    ''' </summary>
    Private Sub BillsCRV_Load(sender As Object, e As EventArgs) Handles BillsCRV.Load
        Select Case PRepType
            Case "Purchase"
                callPurchase()
            Case "Spent"
                callSpent()
            Case "Sales"
                callSales()
        End Select

    End Sub
    Private Sub BillsViewer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the type means a later load shows nothing unless a new type is set first.
        PRepType = ""
    End Sub
End Class
