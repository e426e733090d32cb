' Purchases: bills, management, returns, pricing into stock, prices and the suppliers' accounts.

Public Class PurchaseTests
    Implements IDisposable
    Const Clean = "delete from cats; delete from items; delete from importCompanies; delete from importers; delete from repositories; delete from importBills; delete from ibillDetails; delete from importBillsBack; delete from stock; delete from currency where currencyNo>1"

    Sub New()
        PrepareHere()
        Scalar(Clean)
        Scalar("insert into cats values (1, N'مسكنات'); insert into items values (1, 1, N'بنادول', 1, '111'), (1, 2, N'فيفادول', 1, '222'), (1, 3, N'ريفانين', 1, '333')")
        Scalar("insert into importCompanies values (1, N'شركة النيل'); insert into importers values (1, N'أحمد', 1), (2, N'علي', 1); insert into repositories values (1, N'المخزن')")
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Scalar(Clean)
    End Sub

    Private Shared Sub Bill(ByVal no As String, ByVal importer As Integer, ByVal total As Double, ByVal payed As Double, ByVal ParamArray lines()() As Object)
        Scalar("insert into importBills values (@p0, 1, @p1, @p2, @p3, @p4, '2026-12-01', N'الجنيه السوداني', '', 1, 0)", no, importer, total, payed, total - payed)
        For Each l In lines
            Scalar("insert into ibillDetails values (@p0, 1, @p1, @p2, 1, '2027-06-30', @p3, @p4, 0, '')", no, l(0), l(1), l(2), l(1) * l(2))
        Next
    End Sub

    ''' <summary>Runs act on the first shown form of type T once a modal loop shows it.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If d IsNot Nothing Then tm.Stop() : act(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Types text into a grid cell as a user does: edit, type, end the edit.</summary>
    Private Shared Sub Type(ByVal dg As DataGridView, ByVal row As Integer, ByVal col As String, ByVal text As String)
        dg.CurrentCell = dg.Rows(row).Cells(col)
        dg.BeginEdit(True)
        dg.EditingControl.Text = text
        dg.EndEdit()
    End Sub

    Private Shared Function Lines(ByVal dg As DataGridView, ByVal ParamArray cols() As Integer) As String()
        Return dg.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(" ", cols.Select(Function(c) r.Cells(c).Value))).ToArray()
    End Function

    <Fact>
    Sub ASavedBillReadsBackWithItsLinesAndIsDeleted()
        Dim f = VeldaVik.My.MyProject.Forms.importBill
        f.Show()
        f.icomps.Text = "شركة النيل" : f.impos.Text = "أحمد"
        f.srch.Text = "ب" : f.srch.Text = ""
        f.transNum.Text = "P1"
        Dim add = Sub(r As Integer)
                      f.CDGV.CurrentCell = f.CDGV.Rows(r).Cells(0)
                      f.addIt.PerformClick()
                  End Sub
        Dim shown = Run(Sub()
                            add(0) : add(1) : add(1)
                            Type(f.purDG, 0, "price", "2.5")
                            f.saveBill.PerformClick()
                            f.newBill.PerformClick()
                            OnDialog(Of FindBill)(Sub(d)
                                                      d.theName.Text = "x"
                                                      d.theName.Text = "شركة"
                                                      d.dg.CurrentCell = d.dg.Rows(0).Cells(0)
                                                      d.InsertUnNo.PerformClick()
                                                  End Sub)
                            f.GenNumbers.PerformClick()
                            f.disBill.PerformClick()
                        End Sub)
        Assert.Equal({"تم الحفظ"}, shown)
        Assert.Equal("P1", f.transNum.Text)
        Assert.Equal({"بنادول 1 2.5 2.5", "فيفادول 2 0 0"}, Lines(f.purDG, 0, 3, 5, 6))
        Assert.Equal("أحمد", f.impos.Text)
        Assert.Equal("2.5", f.toto.Text)
        shown = Run(Sub()
                        add(2)
                        f.purDG.CurrentCell = f.purDG.Rows(1).Cells(0)
                        f.RemvIt.PerformClick()
                        f.RemvIt.PerformClick()
                        f.saveBill.PerformClick()
                    End Sub)
        Assert.Equal({1, 3}, Table("select itemNo from ibillDetails where ibillNo='P1' order by itemNo").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        shown = Run(Sub() f.delete.PerformClick(), DialogResult.Yes)
        Assert.Equal({"هل تريد حذف هذه الفاتورة "}, shown)
        Assert.Equal(0, Scalar("select count(*) from ibillDetails"))
        Assert.Equal(0, Scalar("select count(*) from importBills"))
        Assert.Empty(Lines(f.purDG, 0))
        f.Close()
    End Sub

    <Fact>
    Sub PricingPutsQuantityAndPricesIntoStockAndLocksTheBill()
        Bill("P2", 1, 10, 10, {1, 2.5, 4})
        Bill("P7", 1, 15, 15, {2, 3, 5})
        Dim f = VeldaVik.My.MyProject.Forms.importBill
        f.Show()
        ' Two bills priced one after the other in one run: each pricing stocks its own bill's lines.
        For Each no In {"P2", "P7"}
            f.transNum.Text = no
            Dim shown = Run(Sub()
                                f.disBill.PerformClick()
                                f.blocking.Checked = True
                                f.repos.Text = "المخزن"
                                OnDialog(Of pricing)(Sub(d)
                                                         Type(d.purDG, 0, "Column1", "5")
                                                         Type(d.purDG, 0, "totalPrice", "4.5")
                                                         d.saveBill.PerformClick()
                                                         d.Close()
                                                     End Sub)
                                f.submit.PerformClick()
                            End Sub, DialogResult.Yes)
            Assert.Equal(1, shown.Count)
        Next
        Dim st = Table("select repositoryNo, catNo, itemNo, ExpireDate, purchasePrice, singleSalePrice, unNo, quantity, barcode, totalPrice from stock order by itemNo").Rows
        Assert.Equal(2, st.Count)
        Assert.Equal(New Object() {1, 1, 1, #6/30/2027#, 2.5, 5.0, 1, 4, "", 4.5}, st(0).ItemArray)
        Assert.Equal(New Object() {1, 1, 2, #6/30/2027#, 3.0, 5.0, 1, 5, "", 4.5}, st(1).ItemArray)
        Assert.Equal({True, True}, Table("select isblocked from importBills").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        f.disBill.PerformClick()
        Assert.False(f.saveBill.Enabled Or f.addIt.Enabled Or f.delete.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub ManagementListsShowsUnlocksAndDeletesBills()
        Bill("P3", 1, 10, 4, {1, 2.5, 4})
        Bill("P4", 2, 6, 6, {2, 3, 2})
        Scalar("update importBills set isblocked=1")
        Dim f = VeldaVik.My.MyProject.Forms.ibillManagement
        f.Show()
        Assert.Equal({"P3 شركة النيل", "P4 شركة النيل"}, Lines(f.dgrid2, 0, 1))
        For Each r In {0, 1}
            f.dgrid2.CurrentCell = f.dgrid2.Rows(r).Cells(0)
            Invoke(f, "dgrid2_CellClick", Nothing, Nothing)
        Next
        Assert.Equal({"فيفادول 2 3 6"}, Lines(f.ibillDG, 0, 1, 3, 4))
        ' One, two and three clicks on the lines grid's new row, then a bill: its lines, no blank one.
        For Each clicks In {1, 2, 3}
            For i = 1 To clicks
                Press(f.ibillDG, 1, 0)
            Next
            Press(f.dgrid2, 1, 0)
            Invoke(f, "dgrid2_CellClick", Nothing, Nothing)
            Assert.Equal(2, f.ibillDG.Rows.Count)
        Next
        Assert.Equal("علي", f.imprtr.Text)
        Run(Sub() f.unlockIt.PerformClick(), DialogResult.Yes)
        Assert.Equal(False, Scalar("select isblocked from importBills where ibillNo='P4'"))
        Assert.Equal(True, Scalar("select isblocked from importBills where ibillNo='P3'"))
        Run(Sub() f.delete.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, Scalar("select count(*) from ibillDetails where ibillNo='P4'"))
        Assert.Equal("P3", Scalar("select ibillNo from importBills"))
        Assert.Empty(Lines(f.ibillDG, 0))
        Assert.Equal({"P3"}, Lines(f.dgrid2, 0))
        f.dgrid2.CurrentCell = f.dgrid2.Rows(1).Cells(0)
        Invoke(f, "dgrid2_CellClick", Nothing, Nothing)
        Assert.Equal("", f.transNum.Text)
        ' P3 deleted on the purchase bill screen while this list still shows it: a message, no crash.
        Scalar("delete from ibillDetails; delete from importBills")
        f.dgrid2.CurrentCell = f.dgrid2.Rows(0).Cells(0)
        Assert.Single(Run(Sub() Invoke(f, "dgrid2_CellClick", Nothing, Nothing)))
        f.Close()
    End Sub

    <Fact>
    Sub AReturnMovesTheUnitsAndBack()
        Bill("P5", 1, 11, 11, {1, 2.5, 2}, {2, 3, 2})
        Scalar("update ibillDetails set barcode='111' where itemNo=1")
        Dim f = VeldaVik.My.MyProject.Forms.iBillBackfrm
        f.Show()
        f.transNum.Text = "P5"
        f.GenNumbers.PerformClick()
        Assert.Equal("11", f.toto1.Text)
        Dim shown = Run(Sub()
                            For Each r In {0, 0, 0}
                                f.ibillDG.CurrentCell = f.ibillDG.Rows(r).Cells(0)
                                f.addButton.PerformClick()
                            Next
                            For Each r In {1, 0}
                                f.backGV.CurrentCell = f.backGV.Rows(r).Cells(0)
                                f.remButton.PerformClick()
                            Next
                        End Sub)
        Assert.Empty(shown)
        Assert.Equal({"b 1 1 2.5", "d 1 1 2.5", "d 2 2 6"}, Table("select 'd', itemNo, amount, totalPrice from ibillDetails union all select 'b', itemNo, amount, totalPrice from importBillsBack order by 1, 2").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal({#6/30/2027#, "111"}, Table("select ExpireDate, barcode from ibillDetails where itemNo=1").Rows(0).ItemArray)
        Assert.Equal({"فيفادول 2", "بنادول 1"}, Lines(f.ibillDG, 0, 2))
        Assert.Equal({"بنادول 1"}, Lines(f.backGV, 0, 2))
        Assert.Equal({"8.5", "2.5", "6"}, {f.toto1.Text, f.BTotal.Text, f.NetVal.Text})
        f.Close()
    End Sub

    <Fact>
    Sub AReturnThatEmptiesTheBillMovesUnitsBackOneByOne()
        Bill("P6", 1, 8.5, 8.5, {1, 2.5, 1}, {2, 3, 2})
        Dim f = VeldaVik.My.MyProject.Forms.iBillBackfrm
        f.Show()
        f.transNum.Text = "P6"
        f.GenNumbers.PerformClick()
        Dim db = Function() Table("select 'd', itemNo, amount from ibillDetails union all select 'b', itemNo, amount from importBillsBack order by 1, 2").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))
        Dim shown = Run(Sub()
                            ' After the first move into the empty return the same line stays current.
                            f.ibillDG.CurrentCell = f.ibillDG.Rows(1).Cells(0)
                            f.addButton.PerformClick()
                            f.addButton.PerformClick()
                        End Sub)
        Assert.Equal({"b 2 2", "d 1 1"}, db())
        shown.AddRange(Run(Sub()
                               f.ibillDG.CurrentCell = f.ibillDG.Rows(0).Cells(0)
                               f.addButton.PerformClick()
                           End Sub))
        Assert.Equal({"b 1 1", "b 2 2"}, db())
        Assert.Empty(Lines(f.ibillDG, 0))
        ' Into the emptied bill one unit at a time.
        shown.AddRange(Run(Sub()
                               f.backGV.CurrentCell = f.backGV.Rows(0).Cells(0)
                               f.remButton.PerformClick()
                           End Sub))
        Assert.Equal({"b 1 1", "b 2 1", "d 2 1"}, db())
        Assert.Equal({"فيفادول 1"}, Lines(f.ibillDG, 0, 2))
        shown.AddRange(Run(Sub() f.remButton.PerformClick()))
        Assert.Empty(shown)
        Assert.Equal({"b 1 1", "d 2 2"}, db())
        Assert.Equal({"فيفادول 2"}, Lines(f.ibillDG, 0, 2))
        Assert.Equal({"بنادول 1"}, Lines(f.backGV, 0, 2))
        f.Close()
    End Sub

    <Fact>
    Sub PricesFiltersRePricesAndPrints()
        Scalar("insert into currency values (2, N'دولار', 500)")
        Scalar("insert into stock values (1, 1, 1, '2027-06-30', 2.5, 5, 1, 4, 10, '111', 4.5), (1, 1, 2, '2027-06-30', 2, 3, 1, 2, 10, '222', 2.8)")
        currency.setDefaults()
        Dim f = VeldaVik.My.MyProject.Forms.Prices
        Dim shown = Run(Sub() f.Show())
        Assert.Equal({"بنادول 5 4.5", "فيفادول 3 2.8"}, Lines(f.purDG, 0, 3, 4))
        shown = Run(Sub()
                        f.cName.Text = "مسكنات"
                        f.iName.Text = "فيفادول"
                        f.currName.Text = "دولار"
                    End Sub)
        Assert.Equal({"فيفادول 0.006 0.006"}, Lines(f.purDG, 0, 3, 4))
        shown = Run(Sub()
                            OnDialog(Of RePricing)(Sub(d)
                                                       Dim r = d.purDG.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value = "بنادول").Index
                                                       Type(d.purDG, r, "Column1", "6")
                                                       d.saveBill.PerformClick()
                                                       d.Close()
                                                   End Sub)
                            f.rePrice.PerformClick()
                        End Sub, DialogResult.Yes)
        Assert.Equal("تم تعديل الاسعار", shown.Last)
        Assert.Equal({6.0, 3.0}, Table("select singleSalePrice from stock order by itemNo").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Dim std = Console.Out, out As New IO.StringWriter
        Console.SetOut(out)
        OnDialog(Of showPrinters)(Sub(d) d.OK_Button.PerformClick())
        f.PrCard.PerformClick()
        Console.SetOut(std)
        Assert.Contains("pricesRep.rpt", out.ToString)
        Assert.Contains("دولار	فيفادول	مسكنات	6/30/2027 12:00:00 AM	0.006	0.006", out.ToString)
        f.Close()
    End Sub

    <Fact>
    Sub TheSupplierAccountsSumTheBills()
        Bill("P6", 1, 10, 4, {1, 2.5, 4})
        Bill("P7", 1, 6, 6, {2, 3, 2})
        Bill("P8", 2, 9, 0, {3, 3, 3})
        Scalar("insert into importBillsBack values ('P6', 1, 1, 2.5, 1, 1, 2.5, 0, null, null)")
        Dim one = VeldaVik.My.MyProject.Forms.SPimporter
        one.Show()
        one.impos.Text = "علي"
        Assert.Equal({"P8 9 0 9 0"}, Lines(one.dgrid, 0, 3, 4, 5, 6))
        one.impos.Text = "أحمد"
        Assert.Equal({"P6 10 4 6 2.5", "P7 6 6 0 0"}, Lines(one.dgrid, 0, 3, 4, 5, 6))
        Assert.Equal({"16", "10", "6", "2.5"}, {one.toto.Text, one.payd.Text, one.remn.Text, one.back.Text})
        one.Close()
        Dim all = VeldaVik.My.MyProject.Forms.AllImporters
        all.Show()
        Assert.Equal({"أحمد 16 10 6 2.5", "علي 9 0 9 0"}, Lines(all.dgrid, 0, 2, 3, 4, 5))
        Assert.Equal({"25", "10", "15", "2.5"}, {all.toto.Text, all.payd.Text, all.remn.Text, all.back.Text})
        all.Close()
    End Sub
End Class
