' The program's own connection, helpers and transactions, through the SQL Server stand-in.

Public Class ConnectionTests
    Sub New()
        PrepareHere()
    End Sub

    <Fact>
    Sub OpenConOpensTheSharedConnection()
        Open_Con()
        Assert.Equal(ConnectionState.Open, Con.State)
        Close_Con()
        Assert.Equal(ConnectionState.Closed, Con.State)
    End Sub

    <Fact>
    Sub TransactionsRoundTripEveryColumnType()
        Dim ds As DataSet = Display("importBills")
        Dim row = ds.Tables("importBills").NewRow
        Dim values As Object() = {"T1", 7, 3, 150.5, 100.0, 50.5, #12/1/2026#, "جنيه", "ملاحظة", 2, True}
        row.ItemArray = values
        insertion(row, "importBills")
        Assert.Equal(1, avChecking("importBills", {"ibillNo"}, {"T1"}))
        Dim back = Display("importBills", "ibillNo", "isblocked", "ibillNo", "T1").Tables(0)
        Assert.Equal(True, back.Rows(0)(1))
        Dim all = Display("importBills").Tables(0).Select("ibillNo='T1'")(0)
        Assert.Equal(values, all.ItemArray)

        row("payedMoney") = 150.0 : row("isblocked") = False
        updating("importBills", {"ibillNo", "icompanyNo", "importerNo", "totalPrice", "payedMoney", "remainedMoney", "ibillDate", "icurrency", "icomments", "repositoryNo", "isblocked"}, row, {"ibillNo"}, {"T1"}, 1)
        Assert.Equal("150", findname("payedMoney", "importBills", "ibillNo", "T1"))
        Assert.Equal("T1", findnum("ibillNo", "importBills", "icompanyNo", "7", "isblocked", "0"))

        deletion("importBills", {"ibillNo"}, {"T1"})
        Assert.Equal(0, avChecking("importBills", {"ibillNo"}, {"T1"}))
    End Sub

    <Fact>
    Sub AStatementTheServerRefusesReachesTheCaller()
        Open_Con()
        Dim ex = Assert.Throws(Of SqlException)(Sub() Call New SqlCommand("select nothere from users", Con).ExecuteScalar())
        Close_Con()
        Assert.Contains("nothere", ex.Message)
        Dim row = Display("cats").Tables(0).NewRow
        Dim shown = Run(Sub() insertion(row, "importBills"))
        Assert.Single(shown)
    End Sub

    <Fact>
    Sub ConcatenationAndTopStatementsReturnTheirRows()
        Scalar("insert into importCompanies values (41, N'شركة النيل'); insert into importCompanies values (42, N'دار الشفاء')")
        Scalar("insert into importBills (ibillNo, icompanyNo, ibillDate) values ('B41', 41, '2026-12-01'), ('B42', 42, '2026-12-02')")
        Scalar("insert into stock (catNo, itemNo, singleSalePrice) values (4, 1, 12.5), (4, 1, 12.5), (4, 2, 9)")
        Dim find = VeldaVik.My.MyProject.Forms.FindBill
        find.Show()
        Invoke(find, "fetch", "شركة")
        Assert.Equal(New Object() {"B41"}, find.dg.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value).ToArray())
        find.Close()
        Dim price = VeldaVik.My.MyProject.Forms.pricing
        Assert.Equal(12.5, Invoke(price, "PrevPrice", 4, 1))
        Assert.Equal(0.0, Invoke(price, "PrevPrice", 4, 3))
    End Sub
End Class
