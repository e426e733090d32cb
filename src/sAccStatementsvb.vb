' Builds a client account statement report. On load, prepareData defines the columns of
' AccDataTable, and fillData fills it from salesBills and sbillDetails for the client named in
' ClientAccounts.clientName. The table then becomes the data source of the sAccStatement.rpt
' Crystal report shown in the viewer. prepareData must run first, because rows are added by
' position in the column order it sets. Any failure while filling or loading is shown in a message
' box.
Imports System.Data.SqlClient
Public Class sAccStatementsvb

    ''' <summary>
    ''' Columns are added once per form instance, so calling prepareData again would throw on
    ''' duplicate column names.
    ''' </summary>
    Dim AccDataTable As New DataTable

    Private Sub sAccStatementsvb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prepareData()
        ' The viewer's own Load runs before this one, so the statement is filled and shown here.
        Try
            fillData()
            Dim rep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is resolved under a reps folder in the current working directory.
            rep.Load(System.IO.Directory.GetCurrentDirectory & "\reps\sAccStatement.rpt")
            rep.SetDataSource(AccDataTable)
            CrystalReportViewer1.ReportSource = rep
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub prepareData()

        AccDataTable.Columns.Add("tcompanyName", GetType(String))
        AccDataTable.Columns.Add("clientName", GetType(String))
        AccDataTable.Columns.Add("customerName", GetType(String))
        AccDataTable.Columns.Add("sbillNo", GetType(String))
        AccDataTable.Columns.Add("sbillDate", GetType(DateTime))
        AccDataTable.Columns.Add("CurrName", GetType(String))
        AccDataTable.Columns.Add("itemName", GetType(String))
        AccDataTable.Columns.Add("amount", GetType(Integer))
        AccDataTable.Columns.Add("parUnits", GetType(String))
        AccDataTable.Columns.Add("sprice", GetType(Double))
        AccDataTable.Columns.Add("totalPrice", GetType(Double))
        AccDataTable.Columns.Add("total", GetType(Double))
        AccDataTable.Columns.Add("payed", GetType(Double))
        AccDataTable.Columns.Add("disscount", GetType(Double))
        AccDataTable.Columns.Add("remaind", GetType(Double))
        AccDataTable.Columns.Add("comments", GetType(String))

    End Sub

    ''' <summary>
    ''' One row per line of each sales bill of the client chosen in ClientAccounts. A bill's total is
    ''' its stored total less the returns on it (salesBillsBack), and what remains is total - paid.
    ''' </summary>
    Private Sub fillData()
        ' Val turns the looked-up text into a number, and text without a leading number gives 0.
        Dim clientNo As Integer = Val(findnum("clientNo", "clients", "clientName", ClientAccounts.clientName.Text))
        ' The company name takes two lookups: the client's tcompanyNo from clients, then that
        ' number's name in clientCompanies.
        Dim company As String = findname("tcompanyName", "clientCompanies", "tcompanyNo", findname("tcompanyNo", "clients", "clientNo", clientNo))
        Dim bills As New DataTable
        ' Column 8 is the sum of returned totals for the bill, and it is NULL when the bill has no
        ' returns.
        Dim da As New SqlDataAdapter("select sbillNo,sbillDate,scurrency,customerName,totalPrice,payedMoney,disscount,comments," &
            "(select sum(totalPrice) from salesBillsBack k where k.sbillNo=b.sbillNo) from salesBills b where clientNo=@clientNo order by sbillDate", Con)
        da.SelectCommand.Parameters.AddWithValue("@clientNo", clientNo)
        da.Fill(bills)
        For Each b As DataRow In bills.Rows
            ' For example, totalPrice 500 with returns of 120 gives 380; with no returns the NULL
            ' counts as 0 and the total stays 500.
            Dim total As Double = b(4) - If(IsDBNull(b(8)), 0, b(8))
            Dim lines As New DataTable
            ' Runs one parameterized query per bill to fetch that bill's lines.
            Dim la As New SqlDataAdapter("select catNo,itemNo,amount,unNo,sprice,totalPrice from sbillDetails where sbillNo=@sbillNo", Con)
            la.SelectCommand.Parameters.AddWithValue("@sbillNo", b(0))
            la.Fill(lines)
            For Each l As DataRow In lines.Rows
                ' Bill-level values repeat on every line row. Remaind is total less paid, so with
                ' 380 and 300 paid it is 80, and the discount is not subtracted.
                AccDataTable.Rows.Add(company, ClientAccounts.clientName.Text, b(3), b(0), b(1), b(2),
                                      findname("itemName", "items", "catNo", l(0), "itemNo", l(1)), l(2),
                                      findname("unName", "purUnits", "unNo", l(3)), l(4), l(5), total, b(5), b(6), total - b(5), b(7))
            Next
        Next
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
