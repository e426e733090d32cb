' Expense invoices: lines picked from an expense category's items, saved, changed or taken out and saved again.
Public Class ExpenseTests
    Sub New()
        PrepareHere()
    End Sub

    Shared Function Rows(ByVal sql As String, ByVal no As String) As String
        Return String.Join(";", Table(sql, no).Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    <Fact>
    Sub InvoiceIsSavedAndSavedAgainAfterAChange()
        ' The only category, so the screen opens on it; it is taken away again for the other tests.
        Table("delete from category")
        Table("insert into category values(3,@p0)", "كهرباء")
        Table("insert into spentItems values(1,@p0,3),(2,@p1,3)", "فاتورة الكهرباء", "صيانة")
        Dim f = VeldaVik.My.MyProject.Forms.invoices
        Dim no As String = "", first As String = ""
        Dim m = Run(Sub()
                        f.Show()
                        f.GenNumbers.PerformClick()
                        no = f.transNum.Text
                        For i = 0 To 1
                            f.CDGV.CurrentCell = f.CDGV.Rows(i).Cells(0)
                            f.Button1.PerformClick()
                        Next
                        f.purDG.Rows(0).Cells(3).Value = 150
                        f.purDG.Rows(1).Cells(3).Value = 50
                        f.payed.Text = "120"
                        f.saveInvoice.PerformClick()
                        first = Rows("select totalPrice,payedMoney,remainMoney from invoice where invoiceNo=@p0", no)
                        f.purDG.Rows.RemoveAt(1)
                        f.purDG.Rows(0).Cells(1).Value = 2
                        f.purDG.Rows(0).Cells(3).Value = 250
                        f.saveInvoice.PerformClick()
                    End Sub)
        f.Close()
        Table("delete from category")
        Assert.Equal({"تم الحفظ", "تم الحفظ"}, m)
        Assert.Equal("200,120,80", first)
        Assert.Equal("500,120,380", Rows("select totalPrice,payedMoney,remainMoney from invoice where invoiceNo=@p0", no))
        Assert.Equal("3,1,2,1,250", Rows("select catNo,purItemNo,amount,unNo,cost from invoiceDetails where invoiceNo=@p0 order by purItemNo", no))
    End Sub

    <Fact>
    Sub InvoiceWithoutNumberIsNotSaved()
        Dim f = VeldaVik.My.MyProject.Forms.invoices
        Dim m = Run(Sub()
                        f.Show()
                        f.transNum.Text = ""
                        f.saveInvoice.PerformClick()
                    End Sub)
        f.Close()
        Assert.Equal({"يجب ادخال رقم الفاتورة"}, m)
        Assert.Equal(0L, Scalar("select count(*) from invoice where invoiceNo=''"))
    End Sub
End Class
