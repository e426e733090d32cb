' Accounts and reports: movements, currencies, bill reports, stock count, cash desk, cash operations and zakat,
' each opened from main's menu or toolbar after logging in as admin.
Public Class AccountsTests
    Shared ReadOnly D As New Date(2031, 3, 10)
    Sub New()
        PrepareHere()
    End Sub

    ''' <summary>A sales bill, a purchase bill and an expense invoice of a day, each fully paid.</summary>
    Private Shared Sub Bills(ByVal no As String, ByVal day As Date, ByVal sales As Double, ByVal pur As Double, ByVal spent As Double)
        Table("insert into salesBills (sbillNo, totalPrice, payedMoney, remainedMoney, sbillDate) values (@p0, @p1, @p1, 0, @p2)", "s" & no, sales, day)
        Table("insert into importBills (ibillNo, icompanyNo, importerNo, totalPrice, payedMoney, remainedMoney, ibillDate) values (@p0, 91, 91, @p1, @p1, 0, @p2)", "i" & no, pur, day)
        Table("insert into invoice (invoiceNo, invDate, totalPrice, payedMoney, remainMoney) values (@p0, @p2, @p1, @p1, 0)", "v" & no, spent, day)
    End Sub

    ''' <summary>main, shown once and logged in as admin through its own login dialog.</summary>
    Private Shared Function ShowMain() As main
        Dim m = VeldaVik.My.MyProject.Forms.main
        If m.Visible Then Return m
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim l = Application.OpenForms.OfType(Of SysLogin).FirstOrDefault
                               If l Is Nothing OrElse Not l.Visible Then Return
                               t.Stop() : l.UserIdtxt.Text = "admin" : l.Password.Text = "1234" : l.OK.PerformClick()
                           End Sub
        t.Start()
        Run(Sub() m.Show())
        Return m
    End Function

    Private Shared Function Grid(ByVal g As Control) As DataTable
        Return CType(CType(If(TryCast(g, DataGridView), g.Controls(0)), DataGridView).DataSource, DataTable)
    End Function

    Private Shared Function C(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Sub MovementsSumTheBillsOfTheDayHideZeroRowsAndPrint()
        Bills("m1", D, 100, 300, 40) : Bills("m2", D, 50, 0, 0)
        Dim m = ShowMain()
        Dim menus() As ToolStripMenuItem = {m.salesTrans, m.purTrans, m.spentTrans}
        Dim forms() As Form = {VeldaVik.My.MyProject.Forms.salesTransaction, VeldaVik.My.MyProject.Forms.purTransaction, VeldaVik.My.MyProject.Forms.spentTransaction}
        Dim sums() As Double = {150, 300, 40}
        Dim words() As String = {"مبيعات", "مشتريات", "مصروفات"}
        Dim reps() As String = {"SalesTotals1.rpt", "purchaseRep.rpt", "spentRep.rpt"}
        Dim printer As New Timer With {.Interval = 50}
        AddHandler printer.Tick, Sub() Application.OpenForms.OfType(Of showPrinters).FirstOrDefault()?.OK_Button.PerformClick()
        Dim std = Console.Out, out As New IO.StringWriter
        For i = 0 To 2
            menus(i).PerformClick()
            Dim f = forms(i)
            C(Of DateTimePicker)(f, "RStat").Value = D.AddDays(-1) : C(Of DateTimePicker)(f, "REnd").Value = D.AddDays(1)
            C(Of ComboBox)(f, "duration").SelectedIndex = 0
            Assert.Equal(3, Grid(C(Of DataGridView)(f, "dgrid")).Rows.Count)
            C(Of CheckBox)(f, "remZero").Checked = True
            Assert.Equal(sums(i), Grid(C(Of DataGridView)(f, "dgrid")).Rows.Cast(Of DataRow).Single()(1))
            C(Of DateTimePicker)(f, "RStat").Value = D.AddDays(-6) : C(Of DateTimePicker)(f, "REnd").Value = D.AddDays(7)
            C(Of ComboBox)(f, "duration").SelectedIndex = 1
            Dim w = Grid(C(Of DataGridView)(f, "dgrid")).Rows.Cast(Of DataRow).Single()
            Assert.Equal(sums(i), w(1)) : Assert.StartsWith(words(i), w(0))
            Console.SetOut(out) : printer.Start()
            Try
                C(Of ToolStrip)(f, "Comm").Items("savPrCard").PerformClick()
            Finally
                printer.Stop() : Console.SetOut(std)
            End Try
            Assert.Contains(reps(i), out.ToString) : Assert.Contains(vbTab & sums(i) & vbLf, out.ToString)
            f.Close()
        Next
    End Sub

    <Fact>
    Sub ExchangeRatesButtonOpensTheCurrencyList()
        ShowMain().FMlist.PerformClick()
        Assert.True(VeldaVik.My.MyProject.Forms.currencyList.Visible)
        VeldaVik.My.MyProject.Forms.currencyList.Close()
    End Sub

    <Fact>
    Sub BillsParsOpensTheViewerWithTheTypeAndPeriod()
        Table("insert into importCompanies values (91, @p0)", "مورد الاختبار")
        Table("insert into importers values (91, @p0, 91)", "مستورد الاختبار")
        Bills("b1", D.AddDays(20), 70, 80, 90)
        Dim m = ShowMain()
        Dim menus() As ToolStripMenuItem = {m.PurBillRep, m.sbillRep, m.spentItemMenu}
        Dim types() As String = {"Purchase", "Sales", "Spent"}
        For i = 0 To 2
            menus(i).PerformClick()
            Dim p = VeldaVik.My.MyProject.Forms.BillsPars
            p.RStat.Value = D.AddDays(20) : p.REnd.Value = D.AddDays(21)
            Assert.Empty(Run(Sub() p.showRep.PerformClick()))
            Assert.Equal(types(i), PRepType)
            Dim r = Grid(VeldaVik.My.MyProject.Forms.BillsViewer.BillsCRV).Rows.Cast(Of DataRow).Single()
            Assert.Equal(D.AddDays(20), r("SDate")) : Assert.Equal(D.AddDays(21), r("EDate"))
            If i = 0 Then Assert.Equal("مستورد الاختبار", r("importerName"))
        Next
        VeldaVik.My.MyProject.Forms.BillsViewer.Close() : VeldaVik.My.MyProject.Forms.BillsPars.Close()
        Table("delete from importers where importerNo = 91; delete from importCompanies where icompanyNo = 91")
    End Sub

    <Fact>
    Sub StockCountListsEachStockRowWithNamesAndDefects()
        Table("insert into repositories values (91, @p0)", "مخزن الاختبار")
        Table("insert into cats values (91, @p0)", "صنف الاختبار")
        Table("insert into items (catNo, itemNo, itemName) values (91, 1, @p0)", "دواء الاختبار")
        For Each q In {7, 9}
            Table("insert into stock (repositoryNo, catNo, itemNo, quantity, totalPrice) values (91, 91, 1, @p0, 10)", q)
        Next
        Table("insert into salesBillsBack (sbillNo, catNo, itemNo, defectFlag, amount) values ('x', 91, 1, 1, 2), ('y', 91, 1, 1, 3), ('z', 91, 1, 0, 4)")
        ' Stock rows without a warehouse or item, which no screen writes, stop the count with a message.
        Table("delete from stock where repositoryNo is null or catNo is null or itemNo is null")
        Assert.Empty(Run(Sub() ShowMain().stockCount.PerformClick()))
        Dim rows = Grid(VeldaVik.My.MyProject.Forms.JardVeiwer.CRViewer).Rows.Cast(Of DataRow)
        Assert.Equal(CInt(Scalar("select count(*) from stock")), rows.Count)
        Dim mine = rows.Where(Function(r) r(0).ToString = "مخزن الاختبار")
        Assert.Equal({"صنف الاختبار|دواء الاختبار|7|5", "صنف الاختبار|دواء الاختبار|9|5"}, mine.Select(Function(r) String.Join("|", r.ItemArray.Skip(1).Take(4))))
        VeldaVik.My.MyProject.Forms.JardVeiwer.Close()
        Table("delete from stock where repositoryNo = 91; delete from repositories where repositoryNo = 91; delete from items where catNo = 91; delete from cats where catNo = 91")
    End Sub

    <Fact>
    Sub CashDeskAndItsOperationsOfAPeriod()
        Bills("c1", D.AddDays(40), 500, 120, 30) : Bills("c2", D.AddDays(41), 60, 0, 0)
        Dim m = ShowMain()
        m.cashDesk.PerformClick()
        Dim f = VeldaVik.My.MyProject.Forms.cashDisk
        f.RStat.Value = D.AddDays(40) : f.REnd.Value = D.AddDays(41)
        Assert.Equal({560.0, 120, 30, 410}, Grid(f.dgrid).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(1))))
        f.REnd.Value = D.AddDays(40)
        Assert.Equal(350.0, Grid(f.dgrid).Rows(3)(1))
        m.cashTra.PerformClick()
        Dim t = VeldaVik.My.MyProject.Forms.cashTrans
        t.RStat.Value = D.AddDays(40) : t.REnd.Value = D.AddDays(41)
        Assert.Equal({"ic1|0|120", "sc1|500|0", "vc1|0|30", "sc2|60|0"}, Grid(t.dgrid).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Skip(2))))
        f.Close() : t.Close()
    End Sub

    <Fact>
    Sub FinalAccountTakesTodaysBillsAndTheUnpaidSales()
        Table("insert into salesBills (sbillNo, totalPrice, payedMoney, remainedMoney, sbillDate) values ('f1', 15, 10, 5, @p0), ('f2', 100, 100, 0, '2024-01-01')", Today)
        Dim f = VeldaVik.My.MyProject.Forms.FinalCalc
        Assert.Empty(Run(Sub() f.Show()))
        Dim r = Grid(f.finalCRV).Rows(0)
        f.Close()
        Dim sums = Table("select sum(payedMoney), sum(remainedMoney) from salesBills where sbillDate = @p0", Today).Rows(0)
        Table("delete from salesBills where sbillNo in ('f1', 'f2')")
        Assert.Equal({CDbl(sums(0)), CDbl(sums(1))}, {CDbl(r("salesAc")), CDbl(r("loanOut"))})
    End Sub

    <Fact>
    Sub ZakatIsAQuarterOfATenthOfStockAndCashOfTheFinancialYear()
        Table("update settings set GFinancialYear = 2032")
        Bills("z1", New Date(2032, 5, 1), 1000, 400, 100) : Bills("z2", New Date(2033, 1, 1), 5000, 0, 0)
        Dim stock = Val(Scalar("select sum(totalPrice * quantity) from stock").ToString) + 300
        Table("insert into stock (repositoryNo, catNo, itemNo, quantity, totalPrice) values (92, 91, 2, 30, 10)")
        Assert.Empty(Run(Sub() ShowMain().zakatIco.PerformClick()))
        Dim z = VeldaVik.My.MyProject.Forms.Zakat
        Table("update settings set GFinancialYear = 2026")
        Assert.Equal("2032", z.GYear.Text)
        Assert.Equal({stock, 500, stock + 500, (stock + 500) * 0.025}, Grid(z.dgrid).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(1))))
        z.Close()
        Table("delete from stock where repositoryNo = 92")
    End Sub
End Class
