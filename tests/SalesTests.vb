' Sales: bills, finding, management, returns, daily sales, stock transfer, client accounts, goods
' near expiry. Stock of 10 units of one item priced 10 in warehouse 1; bill B1 (arranged when needed)
' sells 3 of them to client 1.

Public Class SalesTests
    Sub New()
        PrepareHere()
        currency.setDefaults()
        For Each t In {"stock", "sbillDetails", "salesBills", "salesBillsBack", "sbillInsData", "items", "cats", "repositories", "transPermission", "TPermissionDetails"}
            Table("delete from " & t)
        Next
        Table("delete from clients where clientNo<>0")
        Table("insert into clients values (1,N'سعيد',0,0)")
        Table("insert into repositories values (1,N'مخزن أ'),(2,N'مخزن ب')")
        Table("insert into cats values (1,N'أدوية')")
        Table("insert into items values (1,1,N'بنادول',1,'111')")
        Table("insert into stock values (1,1,1,'2027-01-01',5,10,1,10,10,'111',100)")
    End Sub

    Sub BillB1(Optional ByVal amount As Integer = 3)
        Table("insert into salesBills values ('B1','Agil',@p1,@p1,0,@p0,N'لا تعليق',N'الجنيه السوداني',N'سعيد',0,1,N'صباحي')", Today, amount * 10)
        Table("insert into sbillDetails values ('B1',1,1,@p0,1,'2027-01-01',10,@p1,1)", amount, amount * 10)
    End Sub

    Function Q(ByVal sql As String, ByVal ParamArray args() As Object) As Object
        Return Scalar(sql, args)
    End Function

    Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Sub Item2()
        Table("insert into items values (1,2,N'فيفادول',1,'222')")
        Table("insert into stock values (1,1,2,'2027-03-01',3,5,1,4,10,'222',100)")
    End Sub

    ''' <summary>The grid's rows as "item amount", blank rows included.</summary>
    Function Lines(ByVal g As DataGridView, ByVal amountCol As Integer) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Concat(r.Cells(0).Value, " ", r.Cells(amountCol).Value)).ToArray()
    End Function

    <Fact>
    Sub BillSavesItsLinesTakesStockAndRemovingAUnitPutsItBack()
        Item2()
        Dim f = VeldaVik.My.MyProject.Forms.tBills
        Dim shown = Run(Sub()
                            f.Show()
                            f.DTP1.Value = Today.AddDays(-3)
                            f.refitems.PerformClick()
                            For Each r In {0, 0, 1, 0}
                                f.CDGV.CurrentCell = f.CDGV.Rows(r).Cells(0)
                                f.insItems.PerformClick()
                            Next
                        End Sub)
        Dim no = f.transNum.Text
        Assert.Equal({"بنادول 3", "فيفادول 1"}, Lines(f.purDG, 1))
        Assert.Equal({7, 3}, Table("select quantity from stock order by itemNo").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        shown.AddRange(Run(Sub()
                               f.purDG.CurrentCell = f.purDG.Rows(0).Cells(0)
                               f.remItems.PerformClick()
                               f.commen.Text = "نقدا"
                           End Sub))
        Assert.Equal({"بنادول 2", "فيفادول 1"}, Lines(f.purDG, 1))
        Assert.Equal({2.0, 20.0}, Table("select amount,totalPrice from sbillDetails where sbillNo=@p0 and itemNo=1", no).Rows(0).ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal(8, Q("select quantity from stock where itemNo=1"))
        Assert.Equal({25.0, 0.0}, Table("select totalPrice,clientNo from salesBills where sbillNo=@p0", no).Rows(0).ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal(Today.AddDays(-3), Q("select sbillDate from salesBills where sbillNo=@p0", no))
        Assert.Empty(shown)
        ' Bill numbers are made from the time to the second; the next number must differ.
        Threading.Thread.Sleep(1100)
        Run(Sub() f.confirmIt.PerformClick())
        Run(Sub() f.Close())
        Assert.Equal(2, Q("select amount from sbillDetails where sbillNo=@p0 and itemNo=1", no))
    End Sub

    <Fact>
    Sub AnAmountAboveTheStockRowIsRefusedAndLeavesTheRow()
        Dim f = VeldaVik.My.MyProject.Forms.tBills
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The amount box is a plain Form holding one TextBox.
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType Is GetType(Form) AndAlso x.Visible)
                               If d IsNot Nothing Then
                                   t.Stop()
                                   d.Controls.OfType(Of TextBox).Single().Text = "11"
                                   d.DialogResult = DialogResult.OK
                               End If
                           End Sub
        Dim shown = Run(Sub()
                            f.Show()
                            f.refitems.PerformClick()
                            f.CDGV.CurrentCell = f.CDGV.Rows(0).Cells(0)
                            t.Start()
                            Invoke(f, "CDGV_CellDoubleClick", Nothing, Nothing)
                        End Sub)
        Assert.Equal({"هذا الصنف غير متوفر بالمخزن"}, shown)
        Assert.Equal(10, Q("select quantity from stock"))
        Run(Sub() f.Close(), DialogResult.Yes)
    End Sub

    <Fact>
    Sub ClosingAnUnconfirmedBillRemovesItAndRestoresStock()
        Dim f = VeldaVik.My.MyProject.Forms.tBills
        Run(Sub()
                f.Show()
                f.refitems.PerformClick()
                f.CDGV.CurrentCell = f.CDGV.Rows(0).Cells(0)
                f.insItems.PerformClick()
            End Sub)
        Assert.Equal(9, Q("select quantity from stock"))
        Dim m = Run(Sub() f.Close(), DialogResult.Yes)
        Assert.Contains("الفاتورة الحالية لم يتم تأكيد حفظها، هل تريد حذفها؟", m)
        Assert.Equal(0, Q("select count(*) from salesBills"))
        Assert.Equal(0, Q("select count(*) from sbillDetails"))
        Assert.Equal(10, Q("select quantity from stock"))
    End Sub

    ''' <summary>A sale with insurance stores the insurer's row; with the insurer gone the failure is shown.</summary>
    <Fact>
    Sub AnInsuredSaleStoresItsInsuranceRowOrSaysWhyNot()
        Table("delete from insurance; insert into insurance values (1,N'التأمين',20)")
        Dim f = VeldaVik.My.MyProject.Forms.tBills
        Dim add = Sub() Run(Sub()
                                f.refitems.PerformClick()
                                f.CDGV.CurrentCell = f.CDGV.Rows(0).Cells(0)
                                f.insItems.PerformClick()
                            End Sub)
        Run(Sub()
                f.Show()
                f.wIns.Checked = True
            End Sub)
        add()
        Assert.Empty(Messages)
        Assert.Equal("1 10", String.Join(" ", Table("select insuranceNo,payedMoney from sbillInsData").Rows(0).ItemArray))
        Table("delete from insurance")
        add()
        Assert.Contains("Conversion from string """" to type 'Integer' is not valid.", Messages)
        Assert.Equal("1 10", String.Join(" ", Table("select insuranceNo,payedMoney from sbillInsData").Rows(0).ItemArray))
        Run(Sub() f.Close(), DialogResult.Yes)
    End Sub

    <Fact>
    Sub SearchButtonShowsTheBillFoundByCustomerNameAndItsPrintNamesTheCustomer()
        BillB1()
        Dim f = VeldaVik.My.MyProject.Forms.tBills
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of Findibill).FirstOrDefault()
                               If d IsNot Nothing AndAlso d.Visible Then
                                   t.Stop()
                                   d.theName.Text = "سع"
                                   d.dg.CurrentCell = d.dg.Rows(0).Cells(0)
                                   d.InsertUnNo.PerformClick()
                               End If
                           End Sub
        Run(Sub()
                f.Show()
                t.Start()
                f.GenNumbers.PerformClick()
            End Sub)
        Assert.Equal("B1", f.transNum.Text)
        Assert.Equal("30", f.toto.Text)
        Assert.Equal(1, Q("select clientNo from salesBills"))
        Run(Sub() Invoke(f, "fillData"))
        Assert.Equal("سعيد", CType(Field(f, "PrintDT"), DataTable).Rows(0)(0))
        Run(Sub() f.Close(), DialogResult.No)
        Assert.Equal(1, Q("select count(*) from salesBills"))
    End Sub

    <Fact>
    Sub ManagementListsShowsAndDeletesOnlyEmptyBills()
        BillB1()
        Table("insert into salesBills values ('B2','Agil',0,0,0,@p0,'',N'الجنيه السوداني','',0,1,N'صباحي')", Today)
        Dim f = VeldaVik.My.MyProject.Forms.tbillManagement
        For Each no In {"B1", "B2"}
            Dim m = Run(Sub()
                            f.Show()
                            f.dgrid2.CurrentCell = f.dgrid2.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = no).Cells(0)
                            Invoke(f, "dgrid2_CellClick", Nothing, Nothing)
                            Assert.Equal(no, f.transNum.Text)
                            f.delete.PerformClick()
                        End Sub, DialogResult.Yes)
            Assert.Equal(no = "B1", m.Contains("لا يمكن ازالة الفاتورة التي تحتوي على ادوية"))
        Next
        Assert.Equal({"B1"}, Table("select sbillNo from salesBills").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        f.Close()
    End Sub

    <Fact>
    Sub ReturnMovesUnitsBackAndCommitRestocksThem()
        BillB1(2)
        Item2()
        Table("insert into sbillDetails values ('B1',1,2,1,1,'2027-03-01',5,5,1)")
        Dim f = VeldaVik.My.MyProject.Forms.tbillBack
        Dim shown = Run(Sub()
                            f.Show()
                            f.transNum.Text = "B1"
                            f.GenNumbers.PerformClick()
                            For i = 1 To 2
                                f.sbillDGV.CurrentCell = f.sbillDGV.Rows(0).Cells(0)
                                f.toBack.PerformClick()
                            Next
                            f.sbillDGV.CurrentCell = f.sbillDGV.Rows(0).Cells(0)
                            f.defectBTN.PerformClick()
                            f.backGV.CurrentCell = f.backGV.Rows(0).Cells(0)
                            f.toBill.PerformClick()
                        End Sub)
        Assert.Equal("سعيد", f.clientName.Text)
        Assert.Equal({"بنادول 1"}, Lines(f.sbillDGV, 2))
        Assert.Equal({"بنادول 1", "فيفادول 1"}, Lines(f.backGV, 2))
        Assert.Equal({"10", "15"}, {f.toto1.Text, f.toto2.Text})
        Assert.Equal({1, 1}, Table("select amount,newDefCounter from salesBillsBack where itemNo=1").Rows(0).ItemArray.Select(Function(v) CInt(v)))
        shown.AddRange(Run(Sub()
                               f.repos.SelectedIndex = 0
                               f.commToRep.PerformClick()
                               f.GenNumbers.PerformClick()
                           End Sub))
        Assert.Empty(shown)
        Assert.Equal({11, 4}, Table("select quantity from stock order by itemNo").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal({"بنادول 1", "فيفادول 1"}, Lines(f.backGV, 2))
        f.Close()
    End Sub

    ''' <summary>
    ''' Panadol sold at two expiry dates (3 at 10 from 1/2027, 3 at 11 from 6/2027): a unit of each
    ''' line to the return, a defective one from the 6/2027 line, the 1/2027 unit back, then the
    ''' return to the warehouse; each line, return row and stock row keeps its own amount and expiry.
    ''' عرض shows the totals of the bill it shows.
    ''' </summary>
    <Fact>
    Sub ABillWithTheItemAtTwoExpiriesKeepsEachLineReturnRowAndStockRowApart()
        BillB1()
        Table("insert into stock values (1,1,1,'2027-06-01',5,11,1,2,10,'111',100)")
        Table("insert into sbillDetails values ('B1',1,1,3,1,'2027-06-01',11,33,1)")
        Table("insert into salesBills values ('B2','Agil',50,50,0,@p0,N'لا تعليق',N'الجنيه السوداني',N'سعيد',0,1,N'صباحي')", Today)
        Table("insert into sbillDetails values ('B2',1,1,5,1,'2027-01-01',10,50,1)")
        Dim rows = Function(sql As String) Table(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
        Dim f = VeldaVik.My.MyProject.Forms.tbillBack
        Dim totals As New List(Of String())
        Dim shown = Run(Sub()
                            f.Show()
                            f.transNum.Text = "B1"
                            f.GenNumbers.PerformClick()
                            totals.Add({f.toto1.Text, f.toto2.Text})
                            For Each m In {(0, f.toBack), (1, f.toBack), (1, f.defectBTN)}
                                f.sbillDGV.CurrentCell = f.sbillDGV.Rows(m.Item1).Cells(0)
                                m.Item2.PerformClick()
                            Next
                            f.backGV.CurrentCell = f.backGV.Rows(0).Cells(0)
                            f.toBill.PerformClick()
                            totals.Add({f.toto1.Text, f.toto2.Text})
                            f.repos.SelectedIndex = 0
                            f.commToRep.PerformClick()
                            f.transNum.Text = "B2"
                            f.GenNumbers.PerformClick()
                            totals.Add({f.toto1.Text, f.toto2.Text})
                        End Sub)
        Assert.Empty(shown)
        Assert.Equal({"1 3 30", "6 1 11"}, rows("select month(ExpireDate),amount,totalPrice from sbillDetails where sbillNo='B1' order by ExpireDate"))
        Assert.Equal({"6 0 1 0", "6 1 1 1"}, rows("select month(ExpireDate),defectFlag,amount,newDefCounter from salesBillsBack order by ExpireDate,defectFlag"))
        Assert.Equal({"1 10", "6 3"}, rows("select month(ExpireDate),quantity from stock order by ExpireDate"))
        Assert.Equal({({"63", "0"}), ({"41", "22"}), ({"50", "0"})}, totals)
        f.Close()
    End Sub

    <Fact>
    Sub ALineMovedBackFromTheReturnKeepsItsExpiryAndWarehouse()
        BillB1(2)
        Dim f = VeldaVik.My.MyProject.Forms.tbillBack
        Dim shown = Run(Sub()
                            f.Show()
                            f.transNum.Text = "B1"
                            f.GenNumbers.PerformClick()
                            ' A click on each grid's new row first: every later showing still holds all lines.
                            f.backGV.CurrentCell = f.backGV.Rows(0).Cells(0)
                            f.sbillDGV.CurrentCell = f.sbillDGV.Rows(1).Cells(0)
                            f.sbillDGV.CurrentCell = f.sbillDGV.Rows(0).Cells(0)
                            ' The bill emptied unit by unit, then the units back one by one.
                            f.toBack.PerformClick()
                            f.toBack.PerformClick()
                            f.backGV.CurrentCell = f.backGV.Rows(0).Cells(0)
                            f.toBill.PerformClick()
                            f.toBill.PerformClick()
                        End Sub)
        Assert.Empty(shown)
        Assert.Equal({2, #1/1/2027#, 1}, Table("select amount,ExpireDate,repositoryNo from sbillDetails").Rows(0).ItemArray)
        Assert.Equal(0, Q("select count(*) from salesBillsBack"))
        Assert.Equal({2, 1}, {f.sbillDGV.Rows.Count, f.backGV.Rows.Count})
        f.Close()
    End Sub

    <Fact>
    Sub DailySalesSumTodaysBillsPerItem()
        BillB1()
        Table("insert into items values (1,2,N'فيفادول',1,'222')")
        Table("insert into sbillDetails values ('B1',1,2,2,1,'2027-01-01',10,20,1)")
        Dim f = VeldaVik.My.MyProject.Forms.dailySales
        Dim printer As New Timer With {.Interval = 50}
        AddHandler printer.Tick, Sub() Application.OpenForms.OfType(Of showPrinters).FirstOrDefault()?.OK_Button.PerformClick()
        Run(Sub()
                f.Show()
                f.todaySys.Checked = True
                f.purDG.CurrentCell = f.purDG.Rows(2).Cells(0)
                f.refrech.PerformClick()
                printer.Start()
                f.PrCard.PerformClick()
                printer.Stop()
            End Sub)
        Assert.Equal("50", f.toto.Text)
        Dim rows = CType(Field(f, "dailySalesDT"), DataTable).Rows
        Assert.Equal({"أدوية بنادول 3 30", "أدوية فيفادول 2 20"}, rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Skip(1))))
        f.Close()
    End Sub

    <Fact>
    Sub TransferMovesTheUnitsToTheTargetWarehouse()
        Item2()
        Dim f = VeldaVik.My.MyProject.Forms.stors
        Run(Sub()
                f.Show()
                f.sourceRepo.SelectedIndex = 0
                f.targetRepo.SelectedIndex = 1
                Invoke(f, "catCName_SelectedIndexChanged", Nothing, Nothing)
                f.GenNumbers.PerformClick()
                ' The fifth unit is the second item's first, checked against its own stock of 4.
                For Each r In {0, 0, 0, 0, 1}
                    f.CDGV.CurrentCell = f.CDGV.Rows(r).Cells(0)
                    f.insItems.PerformClick()
                Next
                f.savetransp.PerformClick()
            End Sub)
        Assert.Equal({4, 1}, Table("select amount from TPermissionDetails order by itemNo").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Run(Sub() f.transNow.PerformClick(), DialogResult.Yes)
        Assert.Equal({6, 3, 4, 1}, Table("select quantity from stock order by repositoryNo, itemNo").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal(#1/1/2027#, Q("select ExpireDate from stock where repositoryNo=2 and barcode='111'"))
        f.Close()
    End Sub

    <Fact>
    Sub ClientAccountsSumTheBillsLessTheirReturns()
        BillB1()
        Table("update salesBills set payedMoney=20 where sbillNo='B1'")
        Table("insert into salesBills values ('B2','Agil',10,10,0,@p0,'',N'الجنيه السوداني',N'سعيد',0,1,N'صباحي')", Today)
        Table("insert into sbillDetails values ('B2',1,1,1,1,'2027-01-01',10,10,1)")
        Table("insert into salesBillsBack values ('B1',1,1,0,1,1,10,10,0,0,1,null)")
        Dim all = VeldaVik.My.MyProject.Forms.AllClients
        Run(Sub() all.Show())
        Dim row = CType(all.dgrid.DataSource, DataTable).Select("clientName='سعيد'").Single()
        Assert.Equal({40.0, 10.0, 30.0, 0.0}, row.ItemArray.Skip(1).Select(Function(v) CDbl(v)))
        all.Close()
        Dim f = VeldaVik.My.MyProject.Forms.ClientAccounts
        Assert.Equal({"يجب اختيار العميل"}, Run(Sub()
                                                     f.Show()
                                                     f.clientName.Text = ""
                                                     f.showAcc.PerformClick()
                                                 End Sub))
        ' The statement reads the client from ClientAccounts; shown on its own, as main is not open here.
        f.clientName.Text = "سعيد"
        Dim st As New sAccStatementsvb
        Run(Sub() st.Show())
        Dim lines = CType(Field(st, "AccDataTable"), DataTable).Rows.Cast(Of DataRow)
        Assert.Equal({"B1:3:20:0", "B2:1:10:0"}, lines.Select(Function(r) r("sbillNo") & ":" & r("amount") & ":" & r("total") & ":" & r("remaind")).OrderBy(Function(x) x))
        st.Close()
        f.Close()
    End Sub

    <Fact>
    Sub GoodsNearExpiryComeNearestFirst()
        Table("insert into stock values (2,1,1,'2026-12-31',5,10,1,4,10,'111',100)")
        ' A new form: security.secur may have opened the default one after another test's login.
        Dim f As New itemsValidation
        Run(Sub() f.Show())
        Dim rows = CType(f.itemsGV.DataSource, DataTable).Rows
        Assert.Equal({"مخزن ب", "أدوية", "بنادول", "12/31/2026", "4"}, rows(0).ItemArray.Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("MM/dd/yyyy"), CStr(v))))
        Assert.Equal(2, rows.Count)
        f.Close()
    End Sub
End Class
