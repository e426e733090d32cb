' Builds a sales bill on this form by adding stock items, either from a scanned barcode or from
' the selected row of the item grid, and keeps the bill's insurance record, the stock table and
' the client list in step with it. Both add paths look up the repository, category, item and
' expiry date, make sure the bill header exists through addNewBill, and then take stock out
' through subsItem. They then either raise an existing bill line or insert a new one, and finally
' recompute the total, paid and insurance amounts. The bill number in transNum is the key shared
' by every write, so it must be filled, typed or generated, before anything is added. stockFlag
' links subsItem to the write that follows it and is cleared after each successful add.
Imports System.Data.SqlClient
Partial Public Class tBills
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A type of "single" finds the stock row by barcode and repository only; any other type also
    ''' pins catNo and itemNo to canN and itNo, which tells apart stock rows that share one barcode.
    ''' The quantity is read with Val, so text that is not a number gives 0 instead of an error.
    ''' </summary>
    Private Sub addBarcodeItem(ByVal barc As String, ByVal type As String, Optional ByVal canN As Integer = 0, Optional ByVal itNo As Integer = 0)
        Try
            Dim catNo1, itemNo1, unNo, amnt As Integer
            Dim datc As Date
            Dim datc1 As Date
            Dim clientNo As Integer
            Dim commnd As SqlCommand
            Dim dadp As SqlDataAdapter
            Dim unNam, sql As String
            Dim barcR As SqlDataReader
            Dim price_ As Double
            Dim searchCmd, repoNo As String

            searchCmd = ""
            ' repoNo is the repository number found from the name shown in repos; it is bound to
            ' the query as a string parameter.
            repoNo = cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")

            If type = "single" Then
                searchCmd = "select catNo,itemNo,ExpireDate,unNo from stock where barcode=@barcode and repositoryNo=@repoNo"
            Else
                searchCmd = "select catNo,itemNo,ExpireDate,unNo from stock where barcode=@barcode and repositoryNo=@repoNo and catNo=" & canN & " and itemNo=" & itNo
            End If

            commnd = New SqlCommand(searchCmd, connect.Con)
            commnd.Parameters.AddWithValue("@barcode", barc)
            commnd.Parameters.AddWithValue("@repoNo", repoNo)

            Open_Con()
            barcR = commnd.ExecuteReader
            ' Each row read overwrites the four values, so when several stock rows match, the last
            ' one wins. When none match, catNo1, itemNo1 and unNo stay 0 and datc1 keeps the
            ' default Date.
            Do While barcR.Read = True
                catNo1 = barcR(0)
                itemNo1 = barcR(1)
                datc1 = barcR(2)
                unNo = barcR(3)
            Loop
            barcR.Close()
            ' Val turns an empty or unknown lookup result into client number 0.
            clientNo = (Val(cotrolsfill.findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", "")))
            ' The stock price is converted from PCurrency into the currency named in currName
            ' before it is stored on a new line.
            price_ = CuConverter(findPrice(repoNo, catNo1, itemNo1, datc1), PCurrency, currName.Text)
            unNam = cotrolsfill.findname("itemname", "items", "catNo", catNo1, "itemNo", itemNo1, "", "", "", "", "", "")
            ' Without a bill number only a message is shown. The totals below are still recomputed
            ' from whatever the bill already holds.
            If Not transNum.Text = "" Then
                addNewBill(transNum.Text, clientNo)
                amnt = Val(InputBox("الرجاء ادخال العدد", "الكمية"))
                ' findDuple decides whether the bill already has a line for this item name and
                ' expiry date. If so, the quantity is added to that line; otherwise a second line
                ' would be inserted.
                If findDuple(unNam, datc1) Then
                    ' Stock is taken out first, and the bill line is written only if stockFlag
                    ' comes back True. Resetting the flag afterwards stops a later add from
                    ' reusing a stale success.
                    subsItem(repoNo, catNo1, itemNo1, datc1, amnt)
                    If stockFlag Then
                        updatebarcItems(repoNo, catNo1, itemNo1, datc1, amnt)
                        updateBill(clientNo)
                        showItems(srch.Text)
                        showInvoice(transNum.Text)
                        stockFlag = False
                        CHStyles()
                    End If

                Else 'insert new line
                    subsItem(repoNo, catNo1, itemNo1, datc1, amnt)
                    If stockFlag Then
                        insertItem(catNo1, itemNo1, price_, repoNo, datc1, unNo, amnt)
                        updateBill(clientNo)
                        showInvoice(transNum.Text)
                        stockFlag = False
                        CHStyles()
                    End If
                End If
            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
            End If
            ' Paid defaults to the full total, and the insurance share is total times insLoad
            ' percent over 100. For example, a total of 200 with a load of 15 gives 30.
            toto.Text = getTotal()
            payed.Text = toto.Text
            InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The new line quantity is the amount already on the line (findAmount) plus amnt1, and the
    ''' unit price is read again and converted. For example, 3 already billed plus 2 scanned gives
    ''' 5, and at a unit price of 4 the total is 20. The line is matched by bill number, category,
    ''' item and expiry date.
    ''' </summary>
    Private Sub updatebarcItems(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dateX As Date, ByVal amnt1 As Integer)
        Try
            Dim unitPrice, tot As Double
            Dim amnt As Integer
            Dim commnd As SqlCommand
            Dim dateC As Date
            commnd = New SqlCommand
            amnt = findAmount(cNo, iNo, dateX) + amnt1
            dateC = dateX
            unitPrice = CuConverter(findPrice(repoNo, cNo, iNo, dateC), PCurrency, currName.Text)
            tot = amnt * unitPrice
            commnd.Connection = Con
            commnd.CommandText = "update sbillDetails set amount=" & amnt & ", sprice=" & unitPrice & ",totalPrice=" & tot & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@mydate"
            commnd.Parameters.AddWithValue("@mydate", dateX)
            commnd.Parameters.AddWithValue("@billNo", transNum.Text)

            Open_Con()
            commnd.ExecuteNonQuery()
            ' The connection is closed after the update; the other methods call Open_Con again
            ' before each command they run.
            Close_Con()

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This is the grid path. The category comes from catCName, the item name from cell 1 of the
    ''' current CDGV row and the expiry date from cell 3, so CDGV must have a current row. Unlike
    ''' the barcode path, an existing line is raised through updateItems, and the unit comes from
    ''' findUN rather than from the stock row.
    ''' </summary>
    Private Sub addNow(ByVal amnt As Integer)
        Dim commnd As New SqlCommand
        commnd.Connection = connect.Con
        Dim dadp As SqlDataAdapter
        Dim clientNo, unNo, amnt1 As Integer
        Dim datc As Date
        Dim datc1 As Date
        Dim unNam As String
        Dim price As Double
        Dim catNo1, itemNo1 As Integer
        Dim selDG As DataGridViewSelectedRowCollection

        catNo1 = Val(cotrolsfill.findnum("catNo", "cats", "catName", catCName.Text, "", "", "", "", "", "", "", ""))


        itemNo1 = Val(cotrolsfill.findnum("itemNo", "items", "catNo", catNo1, "itemName", CDGV.CurrentRow.Cells(1).Value, "", "", "", "", "", ""))
        clientNo = Val(cotrolsfill.findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
        datc1 = CDGV.CurrentRow.Cells(3).Value

        Dim repoNo As String = cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")
        price = CuConverter(findPrice(repoNo, catNo1, itemNo1, datc1), PCurrency, currName.Text)
        unNo = findUN(catNo1, itemNo1)
        If Not transNum.Text = "" Then
            ' confirmFlag 1 marks the bill as being edited; confirmIt_Click sets it to 2 when the
            ' bill is finished.
            confirmFlag = 1
            addNewBill(transNum.Text, clientNo)
            If findDuple(CDGV.CurrentRow.Cells(1).Value, datc1) Then
                subsItem(repoNo, catNo1, itemNo1, datc1, amnt)
                If stockFlag Then
                    updateItems(repoNo, catNo1, itemNo1, datc1, amnt)
                    updateBill(clientNo)
                    showItems(srch.Text)
                    showInvoice(transNum.Text)
                    stockFlag = False
                End If
            Else 'insert new line
                subsItem(repoNo, catNo1, itemNo1, datc1, amnt)
                If stockFlag Then
                    insertItem(catNo1, itemNo1, price, repoNo, datc1, unNo, amnt)
                    updateBill(clientNo)
                    showInvoice(transNum.Text)
                    stockFlag = False
                End If
            End If
        Else
            MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
        End If
        toto.Text = getTotal()
        ' All three figures are derived from getTotal. InsTotal is computed before payed here, and
        ' the order does not change their values.
        InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
        payed.Text = toto.Text
    End Sub

    ''' <summary>
    ''' Barcode mode turns off category, search and list input and puts focus on bcode; RadioButton1
    ''' restores the grid mode.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        catCName.Enabled = False
        srch.Enabled = False
        insItems.Enabled = False
        bcode.Enabled = True
        bcode.Focus()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        catCName.Enabled = True
        srch.Enabled = True
        srch.Focus()
        bcode.Enabled = False
        insItems.Enabled = True
    End Sub

    Private Sub orgaName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles orgaName.SelectedIndexChanged

        ' The insurance number is found by the company name, and the load percent is then found by
        ' that number. The new percent immediately reprices InsTotal and is saved to the current
        ' bill's insurance record.
        Dim insNo As Object = cotrolsfill.findnum("insuranceNo", "insurance", "insuranceName", orgaName.Text, "", "", "", "", "", "", "", "")
        insLoad.Text = cotrolsfill.findnum("insuranceLoad", "insurance", "insuranceNo", insNo, "", "", "", "", "", "", "", "")
        InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
        updateInsurance(transNum.Text)

    End Sub

    Private Sub CDGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CDGV.CellDoubleClick
        Try
            ' The InputBox text is converted to Integer implicitly, so cancelling or typing
            ' non-numbers raises InvalidCastException, which the Catch shows as a message.
            Dim amnt As Integer = InputBox("ادخال الكمية", "الكمية")
            addNow(amnt)

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Without insurance, the insurance inputs are disabled and the insurance total is hidden;
    ''' wIns_CheckedChanged reverses each of these settings.
    ''' </summary>
    Private Sub woutIns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles woutIns.CheckedChanged
        insured.Enabled = False
        orgaName.Enabled = False
        cardNo.Enabled = False
        insLoad.Enabled = False
        patient.Enabled = False
        insCaption.Visible = False
        InsTotal.Visible = False
        commen.Text = "لا تعليق "
    End Sub

    Private Sub wIns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wIns.CheckedChanged
        insured.Enabled = True
        orgaName.Enabled = True
        cardNo.Enabled = True
        insLoad.Enabled = True
        patient.Enabled = True
        insCaption.Visible = True
        InsTotal.Visible = True
        commen.Text = "لا تعليق "
    End Sub

    ''' <summary>
    ''' Double-clicking patient copies its name into insured; insured_MouseDoubleClick copies in the
    ''' other direction.
    ''' </summary>
    Private Sub customer_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles patient.MouseDoubleClick
        insured.Text = patient.Text
    End Sub

    Private Sub refitems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refitems.Click
        showItems(srch.Text)
    End Sub

    ''' <summary>
    ''' The record is written only when wIns is checked and a bill number exists. insLoadPrice is
    ''' total minus the insurance share, so a total of 200 and a share of 30 store 170.
    ''' </summary>
    Private Sub updateInsurance(ByVal sbillNo As String)
        Dim sqlC As New SqlCommand
        Dim sqlC1 As New SqlCommand
        Dim insNo As Integer
        Dim insLoadPrice As Double
        Dim repNo As Integer
        Try

            insLoadPrice = Val(toto.Text) - Val(InsTotal.Text)
            If wIns.Checked Then
                If transNum.Text = "" Then
                    MsgBox("يجب ادخال رقم الفاتورة", MsgBoxStyle.Critical)
                Else
                    repNo = cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")
                    insNo = cotrolsfill.findnum("insuranceNo", "insurance", "insuranceName", orgaName.Text, "", "", "", "", "", "", "", "")
                    sqlC.Connection = connect.Con
                    sqlC1.Connection = connect.Con
                    ' The row count for the bill chooses between the two writes: update when a
                    ' record exists, insert otherwise. This keeps at most one record per bill from
                    ' this code.
                    sqlC.CommandText = "select count(*) from sbillInsData where sbillNo=@sbillNo"
                    sqlC.Parameters.AddWithValue("@sbillNo", sbillNo)
                    ' The parameters are attached before the statement text is chosen, because the
                    ' update and the insert both use the same set.
                    sqlC1.Parameters.AddWithValue("@sbillNo", sbillNo)
                    sqlC1.Parameters.AddWithValue("@cardNo", cardNo.Text)
                    sqlC1.Parameters.AddWithValue("@insured", insured.Text)
                    sqlC1.Parameters.AddWithValue("@patient", patient.Text)
                    sqlC1.Parameters.AddWithValue("@payed", payed.Text)
                    Open_Con()
                    If sqlC.ExecuteScalar <> 0 Then
                        Open_Con()
                        sqlC1.CommandText = "update sbillInsData set insuranceNo=" & Val(insNo) & ", cardNo=@cardNo, insuredPerson=@insured, patientName=@patient, payedMoney=@payed,insLoadMoney=" & insLoadPrice & " where sbillNo=@sbillNo"
                        sqlC1.ExecuteNonQuery()
                    Else
                        Open_Con()
                        ' The insert gives values by position: bill number, insurance number,
                        ' card, insured person, patient, paid money and the insLoadPrice amount.
                        sqlC1.CommandText = "insert into sbillInsData values" & "(@sbillNo," & insNo & ",@cardNo,@insured,@patient,@payed," & insLoadPrice & ")"
                        sqlC1.ExecuteNonQuery()
                    End If
                End If
            End If
            ' Close_Con runs on every path that does not throw, including when wIns is unchecked.
            Close_Con()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub insured_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles insured.MouseDoubleClick
        patient.Text = insured.Text
    End Sub

    Private Sub insured_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles insured.Validating
        ' Leaving the insured box (Validating) or the card box (Validated) saves the insurance
        ' record each time.
        updateInsurance(transNum.Text)
    End Sub

    Private Sub cardNo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cardNo.Validated
        updateInsurance(transNum.Text)
    End Sub

    ''' <summary>
    ''' Counts stock rows carrying the barcode across all repositories. Any error gives 0, and the
    ''' result is returned as an untyped Object holding an Integer.
    ''' </summary>
    Private Function countItems(ByVal bcode As String)
        Dim myNo As Integer = 0
        Dim commnd As New SqlCommand
        Try
            commnd.Connection = connect.Con
            commnd.CommandText = "select count(*) from stock where barcode=@barcode"
            commnd.Parameters.AddWithValue("@barcode", bcode)
            Open_Con()
            myNo = commnd.ExecuteScalar
        Catch ex As System.Exception
            myNo = 0
        End Try
        Return myNo
    End Function

    ''' <summary>
    ''' Both the delZero and delIyemPerm buttons run this handler, and both go through the
    ''' zero-quantity check in delZeroStock.
    ''' </summary>
    Private Sub delZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delZero.Click, delIyemPerm.Click

        Dim catNo1, itemNo1, unNo As Integer
        Dim result As Long
        Dim datc1 As Date
        Dim unNam As String
        Dim price As Double
        Dim repoNo As String
        catNo1 = Val(cotrolsfill.findnum("catNo", "cats", "catName", catCName.Text, "", "", "", "", "", "", "", ""))
        itemNo1 = Val(cotrolsfill.findnum("itemNo", "items", "catNo", catNo1, "itemName", CDGV.CurrentRow.Cells(1).Value, "", "", "", "", "", ""))
        datc1 = CDGV.CurrentRow.Cells(3).Value
        repoNo = cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")
        ' MsgBox returns a MsgBoxResult, and comparing it with DialogResult.Yes works because both
        ' enums give Yes the value 6.
        result = MsgBox("هل تريد حذف هذا البيان", MsgBoxStyle.YesNo, "worning")
        If result = DialogResult.Yes Then
            delZeroStock(repoNo, catNo1, itemNo1, datc1)
            showItems(srch.Text)
        End If
    End Sub

    'This procedure deletes stock items of quantity equal to zero
    Private Sub delZeroStock(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal datc As Date)

        Try
            Dim sqlC As New SqlCommand
            Dim sqlC1 As New SqlCommand

            sqlC.Connection = connect.Con
            sqlC.CommandText = "delete from stock where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@xprDate1"
            sqlC.Parameters.AddWithValue("xprDate1", datc)
            sqlC1.Connection = connect.Con
            sqlC1.CommandText = "select quantity from stock where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@xprDate"
            sqlC1.Parameters.AddWithValue("xprDate", datc)
            Open_Con()
            ' When no stock row matches, ExecuteScalar returns Nothing, and a late-bound Nothing =
            ' 0 is True. The delete then runs and removes nothing.
            If sqlC1.ExecuteScalar = 0 Then
                sqlC.ExecuteNonQuery()
            Else
                MsgBox("لا يمكن حذف بيان غير صفري")
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the chosen warehouse of its used-up lines: after the user agrees, every stock row of
    ''' it whose quantity is 0 is deleted. Rows that still hold goods stay, as in delZeroStock.
    ''' </summary>
    Private Sub emptStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emptStock.Click
        If MsgBox("هل تريد حذف كل البيانات الصفرية في هذا المستودع", MsgBoxStyle.YesNo, "worning") = MsgBoxResult.Yes Then
            Try
                Dim sqlC As New SqlCommand("delete from stock where repositoryNo=@repoNo and quantity=0", connect.Con)
                sqlC.Parameters.AddWithValue("@repoNo", Val(findnum("repositoryNo", "repositories", "repositoryName", repos.Text)))
                Open_Con()
                sqlC.ExecuteNonQuery()
                ' The item grid is reloaded so the deleted rows disappear from view.
                showItems(srch.Text)
            Catch ex As System.Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub GenNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNumbers.Click
        ' Findibill puts the chosen bill's number into transNum.
        Dim finder As New Findibill
        ' Cancelling the dialog leaves the invoice currently shown unchanged.
        If finder.ShowDialog() = DialogResult.OK Then
            showInvoice(transNum.Text)
        End If
    End Sub
    ''' <summary>
    ''' The customer box is bound to MySource before autoFill adds the names. Because it is the same
    ''' collection, names added afterwards still show up as suggestions.
    ''' </summary>
    Private Sub autocomIns()

        With customer
            .AutoCompleteCustomSource = MySource

            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
        autoFill()
    End Sub
    Private Sub autoFill()
        Dim sql1 As String
        Dim dadp As SqlDataAdapter
        Dim dtb As DataTable
        Dim counter As Integer
        Try
            sql1 = "select clientName from clients"
            dadp = New SqlDataAdapter(sql1, connect.Con)
            dtb = New DataTable
            dadp.Fill(dtb)

            For counter = 0 To dtb.Rows.Count - 1
                ' Names are appended without clearing MySource first, so each call adds the whole
                ' client list again.
                MySource.Add(dtb.Rows(counter).Item(0))
            Next


        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the customer box loses focus. For a non-empty name that no client has, it offers
    ''' to register one, numbered one above the highest clientNo, with 0 in the last two columns.
    ''' For example, a highest number of 41 gives 42.
    ''' </summary>
    Private Sub chkAvalability(ByVal CName As String)
        Try
            Dim qtmp1, qtmp2 As SqlCommand
            If CName <> "" Then
                qtmp1 = New SqlCommand
                qtmp2 = New SqlCommand
                qtmp1.Connection = connect.Con
                qtmp2.Connection = connect.Con
                qtmp1.CommandText = "select count(*) from clients where clientName=@clientName"
                qtmp1.Parameters.AddWithValue("@clientName", CName)
                connect.Open_Con()
                If qtmp1.ExecuteScalar = 0 Then
                    Dim res As Long = MsgBox("هذا الزبون غير مقيد ضمن سجلاتنا هل تريد تقييده؟", MsgBoxStyle.YesNo, "worning")
                    If res = DialogResult.Yes Then
                        qtmp2.CommandText = "insert into clients values(" & getMaxCntNo() + 1 & ",@clientName,0,0)"
                        qtmp2.Parameters.AddWithValue("@clientName", CName)
                        qtmp2.ExecuteNonQuery()
                    End If
                End If

            End If
        Catch ex As System.Exception

            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' MAX returns NULL on an empty clients table, so 1 is returned and the first registered client
    ''' becomes 2. On error a message is shown and 0 is returned. The query runs a second time to
    ''' read the value.
    ''' </summary>
    Private Function getMaxCntNo()
        Dim cntNo As Integer
        Try
            Dim masterC As New SqlCommand
            masterC.Connection = connect.Con

            masterC.CommandText = "select max(clientNo) from clients"
            connect.Open_Con()
            If Not IsDBNull(masterC.ExecuteScalar) Then
                cntNo = masterC.ExecuteScalar
            Else : cntNo = 1
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Return cntNo
    End Function

    Private Sub customer_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customer.Leave
        chkAvalability(customer.Text)
    End Sub


    Private Sub CDGV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CDGV.KeyDown
        ' F1 or Left adds one unit of the current grid row, and F2 or Right removes an item, so
        ' adding and removing can be done from the keyboard.
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Left Then
            addNow(1)
        End If
        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Right Then
            remvItem()
        End If
    End Sub

    Private Sub insItems_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles insItems.KeyDown
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Left Then
            addNow()
        End If
        If e.KeyCode = Keys.Right Then
            remvItem()
        End If
    End Sub

    Private Sub purDG_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles purDG.KeyDown
        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Right Then
            remvItem()
        End If
    End Sub

    Private Sub commen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commen.TextChanged
        ' The bill is saved on every change to the comment text, with the client number looked up
        ' from the customer name.
        updateBill(Val(findnum("clientNo", "clients", "clientName", customer.Text)))
    End Sub

    Private Sub confirmIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmIt.Click
        Dim pinkshot As Color
        ' Finishing a bill sets confirmFlag to 2, generates the next number and clears the money
        ' fields. The customer resets to the name stored under clientNo 0.
        confirmFlag = 2
        confirmIt.BackColor = Color.Empty
        genNewNumber()

        payed.Text = 0
        remain.Text = 0
        toto.Text = 0
        commen.Text = ""
        customer.Text = cotrolsfill.findname("clientName", "clients", "clientNo", 0, "", "", "", "", "", "", "", "")
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The invoice lines are removed before the bill itself, so each line goes through
        ' remvItemfrom before remTBill drops the bill.
        Dim result As Long = MsgBox("هل تريد حذف هذا الفاتورة", MsgBoxStyle.YesNo, "worning")
        If result = DialogResult.Yes Then
            emptizeInvoice()

            remTBill(transNum.Text)


        End If
    End Sub
    Private Sub emptizeInvoice()
        Dim catNoI As Integer
        For Each rowE As DataGridViewRow In purDG.Rows
            ' The grid's blank new-entry row has no data, so it is skipped. Every other row is
            ' passed by index together with its category number.
            If rowE.IsNewRow Then
                Continue For
            Else
                ' Cell 6 of each invoice row is the category number.
                catNoI = rowE.Cells(6).Value
                remvItemfrom(rowE.Index, catNoI)

            End If
        Next
    End Sub

End Class
