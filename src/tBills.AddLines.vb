' Builds a sales bill on the form: each add takes one unit of the item selected in CDGV out of
' stock, records it as a detail line of the bill numbered in transNum, and rewrites the bill
' header from the form fields. addNow drives the flow. addNewBill creates the header if the number
' is new, and subsItem deducts stock and sets the shared stockFlag. Only after that do updateItems
' or insertItem write the detail line and updateBill save the header. Totals come from summing
' column 5 of the purDG grid. Editing a grid cell, changing the paid amount and removing a line
' each recompute totals and call updateBill again.
Partial Public Class tBills
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one unit of the item in CDGV's current row to the bill. Category, client, item and
    ''' repository numbers are looked up by name through findnum, and the item lookup is keyed by
    ''' both category number and item name. The price is the stock sale price for that repository,
    ''' item and expiry date, converted from PCurrency into the bill's currency.
    ''' </summary>
    Private Sub addNow()
        Try
            Dim com As New SqlClient.SqlCommand
            com.Connection = Con
            Dim catNumX As Integer = Val(findnum("catNo", "cats", "catName", catCName.Text, "", "", "", "", "", "", "", ""))
            Dim cusNo As Integer = Val(findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
            Dim itemNox As Integer = Val(findnum("itemNo", "items", "catNo", catNumX, "itemName", CDGV.CurrentRow.Cells(1).Value, "", "", "", "", "", ""))
            Dim dateX2 = CType(CDGV.CurrentRow.Cells(3).Value, Date)
            Dim repoNoX As String = findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")
            Dim oldPricee As Double = CuConverter(findPrice(repoNoX, catNumX, itemNox, dateX2), PCurrency, currName.Text)
            Dim unoX As Integer = findUN(catNumX, itemNox)
            If transNum.Text <> "" Then
                ' The header must exist before detail rows are written. addNewBill inserts it only
                ' when the number is not yet in salesBills, so later adds to the same bill leave
                ' it alone.
                addNewBill(transNum.Text, cusNo)
                ' findDuple matches the item name and expiry date against rows already in purDG. A
                ' match means the bill already has a line for this batch, so its amount is raised
                ' instead of a second line being inserted.
                If findDuple(CDGV.CurrentRow.Cells(1).Value, dateX2) Then
                    ' Stock is deducted first. subsItem sets stockFlag only when enough units were
                    ' on hand, so no bill line changes when stock is short.
                    subsItem(repoNoX, catNumX, itemNox, dateX2, 1)
                    If stockFlag Then
                        updateItems(repoNoX, catNumX, itemNox, dateX2, 1)
                        updateBill(cusNo)
                        showItems(srch.Text)
                        showInvoice(transNum.Text)
                        ' Resetting the flag keeps a later add from acting on a stale success.
                        stockFlag = False
                    End If
                Else
                    subsItem(repoNoX, catNumX, itemNox, dateX2, 1)
                    If stockFlag Then
                        ' The new line gets amount 1, unit price oldPricee and a line total of
                        ' that price times 1.
                        insertItem(catNumX, itemNox, oldPricee, repoNoX, dateX2, unoX, 1)
                        updateBill(cusNo)
                        showInvoice(transNum.Text)
                        stockFlag = False
                    End If
                End If
            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
            End If
            toto.Text = getTotal()
            ' The insurance share is a percentage of the total: a total of 200 with insLoad 15
            ' gives 30.
            InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
            confirmIt.BackColor = Color.Gold

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub addNewBill(ByVal tbNo As String, ByVal cntNo As Integer)
        Dim custr As String = ""
        Dim com As New SqlClient.SqlCommand
        Dim comm As New SqlClient.SqlCommand
        ' The date is parsed from the picker's text before the Try, so text that cannot be read as
        ' a date throws to the caller's handler, which in addNow shows the message.
        Dim Datex = CType(DTP1.Text, Date)
        Try
            If transNum.Text = "" Then
                MsgBox("يجب ادخال رقم الفاتورة", MsgBoxStyle.Critical)
            Else
                com.Connection = Con
                comm.Connection = Con
                com.CommandText = "select count(*) from salesBills where sbillNo=@sbillNo"
                com.Parameters.AddWithValue("@sbillNo", tbNo)
                Open_Con()
                ' A count of 0 means no header with this number exists yet.
                If com.ExecuteScalar = 0 Then
                    ' The stored customer name comes from customer when woutIns is checked and
                    ' from patient when wIns is checked. It stays empty if neither is checked.
                    If woutIns.Checked = True Then
                        custr = customer.Text
                    ElseIf wIns.Checked = True Then
                        custr = patient.Text
                    End If
                    Open_Con()
                    ' Values are positional, so their order must match the salesBills columns. The
                    ' discount and client number are written into the text, and Val turns a
                    ' non-numeric discount into 0.
                    comm.CommandText = "insert into salesBills values(@sbillNo,'Agil',@total,@payed,@remain,@mydate,@comments,@currency,@customer," + Val(Disscount.Text).ToString + "," + cntNo.ToString + ",@dawam)"
                    comm.Parameters.AddWithValue("@sbillNo", tbNo)
                    comm.Parameters.AddWithValue("@total", toto.Text)
                    comm.Parameters.AddWithValue("@payed", payed.Text)
                    comm.Parameters.AddWithValue("@remain", remain.Text)
                    comm.Parameters.AddWithValue("@mydate", Datex)
                    comm.Parameters.AddWithValue("@comments", commen.Text)
                    comm.Parameters.AddWithValue("@currency", currName.Text)
                    comm.Parameters.AddWithValue("@customer", custr)
                    comm.Parameters.AddWithValue("@dawam", dawam.Text)
                    comm.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            MsgBox("لم يتم حفظ البيانات" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Raises the amount of an existing bill line by amnt1 and rewrites its unit price and total.
    ''' Example: the line holds 2 and amnt1 is 1, so amount becomes 3; with a converted price of 5
    ''' the line total is 15.
    ''' </summary>
    Private Sub updateItems(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dateX As Date, ByVal amnt1 As Integer)
        Try
            Dim com As New SqlClient.SqlCommand
            Dim amount As Integer = findAmount(cNo, iNo, dateX) + amnt1
            Dim dateX2 = CType(CDGV.CurrentRow.Cells(3).Value, Date)
            ' The price is looked up with the expiry date in CDGV's current row rather than dateX.
            ' It is reread from stock on each call, so the line takes the current sale price.
            Dim oldPricee As Double = CuConverter((findPrice(repoNo, cNo, iNo, dateX2)), PCurrency, currName.Text)
            Dim totalPrice As Double = amount * oldPricee
            com.Connection = Con
            com.CommandText = "update sbillDetails set amount=" + amount.ToString + ", sprice=" + oldPricee.ToString + ",totalPrice=" + totalPrice.ToString + " where sbillNo=@sbillNo and catNo=" + cNo.ToString + " and itemNo=" + iNo.ToString + " and ExpireDate=@mydate"
            com.Parameters.AddWithValue("@sbillNo", transNum.Text)
            com.Parameters.AddWithValue("@mydate", dateX)
            Open_Con()
            com.ExecuteNonQuery()
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the singleSalePrice of one stock batch, identified by repository, category, item and
    ''' expiry date. It returns 0 when the value is DBNull or the query fails.
    ''' </summary>
    Private Function findPrice(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal datex As Date)
        Dim oldPrice As Double = 0
        Dim com As New SqlClient.SqlCommand
        Dim expName As String = ""
        Try
            expName = "singleSalePrice"
            com.Connection = Con
            com.CommandText = "select " + expName + _
                " from stock where repositoryNo=" + repoNo.ToString + _
                " and catNo=" + cNo.ToString + _
                " and itemNo=" + iNo.ToString + " and ExpireDate=@XDate"
            com.Parameters.AddWithValue("@XDate", datex)
            Open_Con()
            ' The scalar query runs twice, once to test for DBNull and once to read the value.
            If Not (IsDBNull(com.ExecuteScalar)) Then
                oldPrice = com.ExecuteScalar
            Else
                oldPrice = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return oldPrice
    End Function
    ''' <summary>
    ''' Reads the current amount of this item batch on the bill in transNum, which updateItems then
    ''' adds to. It returns 0 on DBNull or on error.
    ''' </summary>
    Private Function findAmount(ByVal cNo As Integer, ByVal iNo As Integer, ByVal datex As Date)
        Dim amount As Integer = 0
        Dim com As New SqlClient.SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "select amount from sbillDetails where sbillNo=@sbillNo" + _
                " and catNo=" + cNo.ToString + _
                " and itemNo=" + iNo.ToString + " and ExpireDate=@XDate"
            com.Parameters.AddWithValue("@sbillNo", transNum.Text)
            com.Parameters.AddWithValue("@XDate", datex)
            Open_Con()
            If Not (IsDBNull(com.ExecuteScalar)) Then
                amount = com.ExecuteScalar
            Else
                amount = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return amount
    End Function
    ''' <summary>
    ''' Scans purDG for a row whose column 0 equals IKey and whose column 3 equals DKey, and stores
    ''' the matched row's index in indox. With several matches, the last one is kept.
    ''' </summary>
    Private Function findDuple(ByVal IKey As String, ByVal DKey As Date)
        Dim xcom As New SqlClient.SqlCommand
        xcom.Connection = Con
        xcom.CommandText = ""
        Open_Con()
        Dim DrowTotal As Integer = purDG.Rows.Count
        Dim DKey2 = DKey
        Dim IKey2 = IKey
        Dim rowIndx As Integer
        Dim flag As Boolean = False
        Try
            ' The loop stops one row short of the end, so the grid's last row is never compared.
            For rowIndx = 0 To DrowTotal - 2
                If IKey2 = purDG.Rows(rowIndx).Cells(0).Value _
                    And DKey2 = purDG.Rows(rowIndx).Cells(3).Value Then
                    flag = True
                    indox = purDG.Rows(rowIndx).Index
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return flag
    End Function
    ''' <summary>
    ''' Takes amnt units out of the stock batch and reports success through stockFlag. Example:
    ''' quantity 4 with amnt 1 leaves 3 and sets the flag, while quantity 0 shows the out-of-stock
    ''' message and clears it.
    ''' </summary>
    Private Sub subsItem(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal pxDate As Date, ByVal amnt As Integer)
        Dim com As New SqlClient.SqlCommand
        Dim comy As New SqlClient.SqlCommand
        Dim currentAmounty As Integer
        Try
            com.Connection = Con
            comy.Connection = Con
            com.CommandText = "select quantity from stock where repositoryNo=" + repoNo.ToString + _
                " and catNo=" + cNo.ToString + _
                " and itemNo=" + iNo.ToString + " and ExpireDate=@XPDate"
            com.Parameters.AddWithValue("@XPDate", pxDate)
            Open_Con()
            ' When the quantity is DBNull, neither branch runs and stockFlag keeps its previous
            ' value.
            If Not (IsDBNull(com.ExecuteScalar)) Then
                If (com.ExecuteScalar >= amnt) Then
                    currentAmounty = com.ExecuteScalar - amnt
                    stockFlag = True
                    comy.CommandText = "update stock set quantity=" + currentAmounty.ToString + " where repositoryNo=" + repoNo.ToString + _
                        " and catNo=" + cNo.ToString + _
                        " and itemNo=" + iNo.ToString + " and ExpireDate=@XPDate1"
                    comy.Parameters.AddWithValue("@XPDate1", pxDate)
                    Open_Con()
                    comy.ExecuteNonQuery()
                Else
                    MsgBox("هذا الصنف غير متوفر بالمخزن")
                    stockFlag = False
                    currentAmounty = 0
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes one sbillDetails row. The values are positional: bill number, category, item, amount,
    ''' unit number, expiry date, unit price, line total (spr * amnt) and repository.
    ''' </summary>
    Private Sub insertItem(ByVal catNum As Integer, ByVal itemNum As Integer, ByVal spr As Double, ByVal repNo As Integer, ByVal EXPDate As Date, ByVal uno As Integer, ByVal amnt As Integer)
        Dim com As New SqlClient.SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "insert into sbillDetails values(@sbillNo," + _
                                catNum.ToString + "," + itemNum.ToString + "," + amnt.ToString + "," + _
                                uno.ToString + ",@EXPDate," + spr.ToString + "," + (spr * amnt).ToString + "," + repNo.ToString + ")"
            com.Parameters.AddWithValue("@sbillNo", transNum.Text)
            com.Parameters.AddWithValue("@EXPDate", EXPDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the whole header of the bill in transNum from the form's fields, then calls
    ''' updateInsurance for that bill. It does nothing when the bill number is empty. It runs after
    ''' every line change and on every change of payed.
    ''' </summary>
    Private Sub updateBill(ByVal cntNo As Integer)
        Dim custr As String = ""
        Dim com As New SqlClient.SqlCommand
        com.Connection = Con
        ' The stored bill date is the date picker's value, as addNewBill stores it.
        Dim rDate = DTP1.Value.Date
        Try
            If transNum.Text <> "" Then
                If woutIns.Checked = True Then
                    custr = customer.Text
                ElseIf wIns.Checked = True Then
                    custr = patient.Text
                End If

                com.CommandText = "update salesBills set totalPrice=@total, payedMoney=@payed,remainedMoney=@remain,sbillDate=@sbillDate,comments=@comments,scurrency=@currency,billType='3agil', clientNo=" + cntNo.ToString + ",customerName=@customer, dawam=@dawam  where sbillNo=@sbillNo"
                com.Parameters.AddWithValue("@total", toto.Text)
                com.Parameters.AddWithValue("@payed", payed.Text)
                com.Parameters.AddWithValue("@remain", remain.Text)
                com.Parameters.AddWithValue("@comments", commen.Text)
                com.Parameters.AddWithValue("@currency", currName.Text)
                com.Parameters.AddWithValue("@customer", custr)
                com.Parameters.AddWithValue("@dawam", dawam.Text)
                com.Parameters.AddWithValue("@sbillNo", transNum.Text)
                Open_Con()
                com.Parameters.AddWithValue("@sbillDate", rDate)
                com.ExecuteNonQuery()
                ' updateInsurance runs after the header is saved, so it sees the new totals.
                updateInsurance(transNum.Text)
                Close_Con()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column 5 of purDG over rows whose column 0 is not DBNull. It returns 0 when the grid is
    ''' empty or an error occurs.
    ''' </summary>
    Private Function getTotal()
        Dim total As Double = 0
        Try
            If purDG.Rows.Count > 0 Then
                For Each row As DataGridViewRow In purDG.Rows
                    If IsDBNull(row.Cells(0).Value) Then

                    Else
                        total += row.Cells(5).Value
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return total
    End Function
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After a grid edit, adds one more unit to the edited line's amount and recomputes totals. The
    ''' repository comes from column 7 and the category from column 6, while catNumX holds the item
    ''' number looked up by item name alone. The expiry date is taken from CDGV's current row.
    ''' Errors are dropped without a message.
    ''' </summary>
    Private Sub purDG_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles purDG.CellValueChanged
        Try
            Dim rowIndx As Integer = Me.purDG.CurrentRow.Index
            Dim repoNoX As Integer = purDG.CurrentRow.Cells(7).Value
            Dim catNumX As Double = Val(findnum("itemNo", "items", "itemName", purDG.Rows(rowIndx).Cells(0).Value, "", "", "", "", "", "", "", ""))
            Dim dateX2 = CType(CDGV.CurrentRow.Cells(3).Value, Date)
            Dim cusNo As Integer = Val(findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
            updateItems(repoNoX, purDG.Rows(rowIndx).Cells(6).Value, catNumX, dateX2, 1)
            toto.Text = getTotal()
            ' Setting payed raises payed_TextChanged when the text changes, which recomputes
            ' remain and saves the header before the updateBill below runs.
            payed.Text = toto.Text
            InsTotal.Text = (CDbl(getTotal()) * Val(insLoad.Text)) / 100
            updateBill(cusNo)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps remain equal to total minus paid, for example 150 - 100 = 50, and saves the header.
    ''' Val reads non-numeric text as 0.
    ''' </summary>
    Private Sub payed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payed.TextChanged
        Dim cusNo As Integer = Val(findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
        remain.Text = Val(toto.Text) - Val(payed.Text)
        updateBill(cusNo)
    End Sub



    ''' <summary>
    ''' Removes the selected purDG line from the bill. The batch is identified by the row's expiry
    ''' date, repository and category, with the item number looked up by category and item name.
    ''' </summary>
    Private Sub remItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remItems.Click
        Dim com As New SqlClient.SqlCommand
        com.Connection = Con
        Try
            Dim dateX As Date = purDG.CurrentRow.Cells(3).Value
            Dim repoNo As Integer = purDG.CurrentRow.Cells(7).Value
            Dim catNumX As Integer = purDG.CurrentRow.Cells(6).Value
            Dim itemNox As Integer = Val(findnum("itemNo", "items", _
                                 "catNo", catNumX, "itemName", purDG.CurrentRow.Cells(0).Value, "", "", "", "", "", ""))
            Dim cusNo As Integer = Val(findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
            If transNum.Text <> "" Then
                ' updateStock is called only when checkDuple returns true. Otherwise both branches
                ' run the same removal and refresh steps.
                If checkDuple(repoNo, catNumX, itemNox, dateX) Then
                    subFromInvoice(transNum.Text, catNumX, itemNox, dateX)
                    updateBill(cusNo)
                    showInvoice(transNum.Text)
                    updateStock(repoNo, catNumX, itemNox, dateX)
                    showItems(srch.Text)
                    CHStyles()
                Else
                    subFromInvoice(transNum.Text, catNumX, itemNox, dateX)
                    updateBill(cusNo)
                    showInvoice(transNum.Text)
                    showItems(srch.Text)
                    CHStyles()
                End If
            Else
                MsgBox(" رقم الفاتورة غير موجود")
            End If
            toto.Text = getTotal()
            ' Copying the total into payed fires payed_TextChanged, which sets remain and saves
            ' the header.
            payed.Text = toto.Text
            InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
