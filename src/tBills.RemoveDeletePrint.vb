' Manages the sale bill on this form: taking items off it, deleting it, printing it and adding
' items by barcode. It works on the tables sbillDetails, salesBills, sbillInsData, stock and items
' through the shared connection Con, and Open_Con is called before each command runs. Taking one
' unit off (remvItem) lowers the bill line through subFromInvoice and, when the matching stock row
' exists, adds the unit back through updateStock. Deleting the whole bill (remTBillv2) gives each
' line's amount back through updateNStock before the rows go. A stock row is matched on
' repository, category, item and expiry date, and errors are shown in a message box rather than
' passed up.
Imports System.Data.SqlClient

Partial Public Class tBills
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes one unit of the grid's current row off the open bill. The row's values are read before
    ''' any refresh runs, because showInvoice and showItems reload the grids.
    ''' </summary>
    Private Sub remvItem()
        Dim com As New SqlCommand
        com.Connection = Con
        Try
            'get item data
            Dim itemDate As Date
            Dim catNo As Integer
            Dim itemNo As Integer
            Dim repoNo As Integer
            Dim cNo As Integer

            ' Cell 3 holds the expiry date, cell 7 the repository and cell 6 the category. Cell 0
            ' holds the item name, which findnum turns into an item number within that category.
            itemDate = Me.purDG.CurrentRow.Cells(3).Value()
            repoNo = Me.purDG.CurrentRow.Cells(7).Value()
            catNo = Me.purDG.CurrentRow.Cells(6).Value()
            itemNo = Val(findnum("itemNo", "items", "catNo", catNo, "itemName", Me.purDG.CurrentRow.Cells(0).Value(), "", "", "", "", "", ""))
            cNo = Val(findnum("clientNo", "clients", "clientName", customer.Text, "", "", "", "", "", "", "", ""))
            If transNum.Text <> "" Then

                ' The unit goes back to stock only when a stock row with the same four keys still
                ' exists. Otherwise the bill is lowered and no stock row is touched.
                If checkDuple(CInt(repoNo), catNo, itemNo, itemDate) Then
                    subFromInvoice(transNum.Text, catNo, itemNo, itemDate)
                    updateBill(cNo)
                    showInvoice(transNum.Text)
                    ' Stock is raised after the bill line is lowered and shown again, so a failure
                    ' in subFromInvoice (caught there) still lets this add the unit back.
                    updateStock(repoNo, catNo, itemNo, itemDate)
                    showItems(srch.Text)
                    CHStyles()

                Else
                    subFromInvoice(transNum.Text, catNo, itemNo, itemDate)
                    updateBill(cNo)
                    showInvoice(transNum.Text)

                    showItems(srch.Text)
                    CHStyles()


                End If
            Else
                MsgBox(" رقم الفاتورة غير موجود")
            End If

            toto.Text = CStr(getTotal())

            ' The insurance share is a percentage of the total: a total of 200 with insLoad 15
            ' gives 30. An empty insLoad gives 0 through Val.
            InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when a stock row matches all four keys. It returns False when none matches or
    ''' when the query fails, because the error is caught and rslt keeps False.
    ''' </summary>
    Private Function checkDuple(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date)
        Dim rslt As Boolean = False
        Dim com As New SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "select count(*) from stock where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@XDate"

            com.Parameters.AddWithValue("@XDate", dat)
            Open_Con()

            If com.ExecuteScalar <> 0 Then
                rslt = True
            Else
                rslt = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return rslt

    End Function

    ''' <summary>
    ''' Lowers the bill line's amount by one and rescales its totalPrice from sprice. An amount of 3
    ''' becomes 2, with totalPrice = sprice*2.
    ''' </summary>
    Private Sub subFromInvoice(ByVal invNo As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date)
        Dim total As Integer
        Dim com As New SqlCommand
        Dim com2 As New SqlCommand
        Try

            com.Connection = Con
            com2.Connection = Con
            com.CommandText = "select amount from sbillDetails where sbillNo=@invNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx1"
            com.Parameters.AddWithValue("@datx1", dat)
            com.Parameters.AddWithValue("@invNo", invNo)
            Open_Con()
            ' ExecuteScalar runs again at each use, so every test re-reads the amount from the
            ' table.
            If IsDBNull(com.ExecuteScalar) Then

            Else
                ' An amount of zero or below does not fall to 0 here; it takes the else branch,
                ' which deletes the line and clears subFlag.
                If com.ExecuteScalar > 0 Then
                    total = com.ExecuteScalar - 1
                    com2.CommandText = "update sbillDetails set amount=" & total & ", totalPrice=sprice*" & total & " where sbillNo=@invNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx2"
                    com2.Parameters.AddWithValue("@datx2", dat)
                    com2.Parameters.AddWithValue("@invNo", invNo)
                    Open_Con()
                    com2.ExecuteNonQuery()
                    ' When the last unit is taken, the line is deleted so that no zero-amount row
                    ' stays on the bill.
                    If total = 0 Then
                        removItem(invNo, cNo, iNo, dat)
                    End If
                Else
                    removItem(invNo, cNo, iNo, dat)
                    subFlag = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the whole bill line, whatever its amount, matched on bill number, category, item and
    ''' expiry date.
    ''' </summary>
    Private Sub removItem(ByVal invNo As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date)
        Dim com As New SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "delete from sbillDetails where sbillNo=@invNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx"
            com.Parameters.AddWithValue("@datx", dat)
            com.Parameters.AddWithValue("@invNo", invNo)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the current quantity and writes back one more, in two round trips. When no row
    ''' matches, findQuantity gives 0 and the update changes nothing.
    ''' </summary>
    Private Sub updateStock(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date)

        Try
            Dim total As Integer
            Dim com As New SqlCommand
            total = findQuantity(repoNo, cNo, iNo, dat) + 1

            com.Connection = Con
            com.CommandText = "update stock set quantity=" & total & " where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx"
            com.Parameters.AddWithValue("@datx", dat)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Like updateStock, but adds num units: a quantity of 10 with num 3 is written as 13.
    ''' </summary>
    Private Sub updateNStock(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date, ByVal num As Integer)

        Try
            Dim total As Integer
            Dim com As New SqlCommand
            total = findQuantity(repoNo, cNo, iNo, dat) + num

            com.Connection = Con
            com.CommandText = "update stock set quantity=" & total & " where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx"
            com.Parameters.AddWithValue("@datx", dat)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 when no row matches, when the quantity is NULL or when the query fails. A missing
    ''' row makes ExecuteScalar return Nothing, which becomes 0 in an Integer.
    ''' </summary>
    Private Function findQuantity(ByVal repoNo As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal dat As Date)
        Dim quan As Integer = 0
        Dim com As New SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "select quantity from stock where repositoryNo=" & repoNo & " and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@datx"
            com.Parameters.AddWithValue("@datx", dat)

            Open_Con()

            If Not IsDBNull(com.ExecuteScalar) Then
                quan = com.ExecuteScalar()
            Else
                quan = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return quan

    End Function

    ''' <summary>
    ''' Looks up unNo for a category and item, with the same zero fallback as findQuantity.
    ''' </summary>
    Private Function findUN(ByVal cNo As Integer, ByVal iNo As Integer)
        Dim un As Integer = 0
        Dim com As New SqlCommand
        Try
            com.Connection = Con
            com.CommandText = "select unNo from items where catNo=" & cNo & " and itemNo=" & iNo
            Open_Con()

            If Not IsDBNull(com.ExecuteScalar) Then
                un = com.ExecuteScalar()
            Else
                un = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return un

    End Function
    ''' <summary>
    ''' Nothing is deleted unless the user confirms. The bill is then removed through remTBillv2,
    ''' which also gives stock back.
    ''' </summary>
    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click

        Dim msg1 As Object
        msg1 = MsgBox("هل تريد حذف هذا الفاتورة", MsgBoxStyle.YesNo, "worning")
        If msg1 = MsgBoxResult.Yes Then

            remTBillv2(transNum.Text)
        End If

    End Sub

    ''' <summary>
    ''' Deletes only the bill header. It runs only when the grid has at most one row; with more rows
    ''' it refuses and leaves the screen as it is.
    ''' </summary>
    Private Sub remTBill(ByVal billNo As String)
        Dim com As New SqlCommand

        Try
            com.Connection = Con
            com.CommandText = "delete from salesBills where sbillNo=@billNo"
            com.Parameters.AddWithValue("@billNo", billNo)

            Open_Con()
            Dim rowsnum As Integer
            rowsnum = purDG.Rows.Count

            If rowsnum <= 1 Then
                com.ExecuteNonQuery()
                transNum.Text = ""
                toto.Text = 0
                payed.Text = 0
                remain.Text = 0
                customer.Text = ""
            Else
                MsgBox("لايمكن حذف الفاتورة قبل اعادة البضاعة الى المخازن", MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes a bill that was not kept: each line's units go back to their stock row when that row
    ''' still exists, then the lines, the insurance row and the header are deleted, and the screen is
    ''' cleared as remTBill does. A number with no rows in the database changes nothing there.
    ''' </summary>
    Private Sub remTBillv2(ByVal billNo As String)
        Try
            Dim lines As New DataTable
            ' The adapter fills the table from the connection as it is passed, so the lines are
            ' held in memory before any stock change or delete.
            Dim adp As New SqlDataAdapter("select catNo,itemNo,amount,ExpireDate,repositoryNo from sbillDetails where sbillNo=@billNo", Con)
            adp.SelectCommand.Parameters.AddWithValue("@billNo", billNo)
            adp.Fill(lines)
            For Each r As DataRow In lines.Rows
                ' Columns are 0 catNo, 1 itemNo, 2 amount, 3 ExpireDate, 4 repositoryNo. A NULL
                ' date is skipped first because checkDuple takes a Date. A line of 4 units with
                ' stock at 10 leaves stock at 14.
                If Not IsDBNull(r(3)) AndAlso checkDuple(r(4), r(0), r(1), r(3)) Then
                    updateNStock(r(4), r(0), r(1), r(3), r(2))
                End If
            Next
            ' Lines and the insurance row are deleted before the header they refer to. An error in
            ' any step jumps to the Catch and skips the steps after it.
            For Each tabl In {"sbillDetails", "sbillInsData", "salesBills"}
                Dim com As New SqlCommand("delete from " & tabl & " where sbillNo=@billNo", Con)
                com.Parameters.AddWithValue("@billNo", billNo)
                Open_Con()
                com.ExecuteNonQuery()
            Next
            ' transNum is emptied first, so the TextChanged handlers below write no bill.
            UpdatedDT.Clear()
            transNum.Text = ""
            toto.Text = 0
            payed.Text = 0
            remain.Text = 0
            customer.Text = ""
            ' The item list is reloaded so that the restored stock quantities show.
            showItems(srch.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the whole line at rowIndex off the bill, giving its amount back to stock when the stock
    ''' row still exists. The grid is left as it is, so a caller can go on through purDG.Rows.
    ''' </summary>
    Private Sub remvItemfrom(ByVal rowIndex As Integer, ByVal catNo As Integer)
        Try
            ' Cell 1 is the line's amount, and all of it goes back to stock, unlike remvItem,
            ' which moves one unit.
            Dim row As DataGridViewRow = purDG.Rows(rowIndex)
            Dim itemDate As Date = row.Cells(3).Value
            Dim repoNo As Integer = row.Cells(7).Value
            Dim itemNo As Integer = Val(findnum("itemNo", "items", "catNo", catNo, "itemName", row.Cells(0).Value))
            If checkDuple(repoNo, catNo, itemNo, itemDate) Then
                updateNStock(repoNo, catNo, itemNo, itemDate, row.Cells(1).Value)
            End If
            removItem(transNum.Text, catNo, itemNo, itemDate)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrCard.Click
        printSBill()
    End Sub
    ''' <summary>
    ''' PrintDT is rebuilt before the printer dialog opens, and printFlag is read only after the
    ''' dialog closes.
    ''' </summary>
    Private Sub printSBill()
        fillData()
        showPrinters.ShowDialog()
        If printFlag Then
            printBill()
        End If

    End Sub
    ''' <summary>
    ''' Column order matters, because fillData writes by index 0 to 14. Adding these names to a
    ''' table that already has them throws, so this runs once per table.
    ''' </summary>
    Private Sub prepareData()
        PrintDT.Columns.Add("customerName", GetType(String))
        PrintDT.Columns.Add("sbillNo", GetType(String))
        PrintDT.Columns.Add("sbillDate", GetType(Date))
        PrintDT.Columns.Add("CurrName", GetType(String))
        PrintDT.Columns.Add("itemName", GetType(String))
        PrintDT.Columns.Add("amount", GetType(Integer))
        PrintDT.Columns.Add("parUnits", GetType(String))
        PrintDT.Columns.Add("ExpireDate", GetType(Date))
        PrintDT.Columns.Add("sprice", GetType(Double))
        PrintDT.Columns.Add("totalPrice", GetType(Double))
        PrintDT.Columns.Add("total", GetType(Double))
        PrintDT.Columns.Add("payed", GetType(Double))
        PrintDT.Columns.Add("disscount", GetType(Double))
        PrintDT.Columns.Add("remaind", GetType(Double))
        PrintDT.Columns.Add("comments", GetType(String))

    End Sub
    ''' <summary>
    ''' Only rows are cleared, so the columns from prepareData stay. Each grid line becomes one row
    ''' that repeats the bill's header fields.
    ''' </summary>
    Private Sub fillData()
        Try
            PrintDT.Rows.Clear()
            Dim dr As DataRow
            For Each row As DataGridViewRow In purDG.Rows()
                If row.IsNewRow Then Continue For

                dr = PrintDT.NewRow()
                ' The customer is named as addNewBill names it: the patient only with insurance.
                dr(0) = If(wIns.Checked, patient.Text, customer.Text)
                dr(1) = transNum.Text
                dr(2) = DTP1.Text
                dr(3) = currName.Text

                ' Grid cells 0 to 5 map in order to itemName, amount, parUnits, ExpireDate, sprice
                ' and totalPrice.
                dr(4) = row.Cells(0).Value
                dr(5) = row.Cells(1).Value
                dr(6) = row.Cells(2).Value
                dr(7) = row.Cells(3).Value
                dr(8) = row.Cells(4).Value
                dr(9) = row.Cells(5).Value
                ' Text boxes are stored in Double columns, so a value that cannot be converted
                ' throws. The Catch then leaves PrintDT with only the rows added so far.
                dr(10) = toto.Text
                dr(11) = payed.Text
                dr(12) = Disscount.Text
                dr(13) = remain.Text
                dr(14) = commen.Text

                PrintDT.Rows.Add(dr)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub printBill()
        Dim Rep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try

            Dim ReportPath As String

            ' The report path is built from the current working directory, not from the program's
            ' folder.
            ReportPath = System.IO.Directory.GetCurrentDirectory & "\reps\SBillRep.rpt"
            Rep.Load(ReportPath)

            Rep.SetDataSource(PrintDT)
            Rep.PrintOptions.PrinterName = printerName
            ' Prints one copy, uncollated; start and end pages of 0 print every page.
            Rep.PrintToPrinter(1, False, 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The report is closed and disposed on both the success path and the error path.
            Rep.Close()
            Rep.Dispose()
        End Try


    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        ' Only reapplies the grid styles; no data is reloaded.
        CHStyles()

    End Sub

    Private Sub srch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srch.TextChanged
        ' Each change to the search text reloads the item list with that filter.
        showItems(srch.Text)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Asks about keeping the bill only when confirmFlag is not 2 and the grid has more than
        ' one row. Yes sets confirmFlag to 2; No deletes the bill, with its stock return, before a
        ' new number is made.
        If confirmFlag <> 2 And purDG.Rows.Count > 1 Then
            Dim msg As Object
            msg = MsgBox("هل تريد حفظ هذه بيانات الفاتورة", MsgBoxStyle.YesNo, "worning")
            If msg = MsgBoxResult.Yes Then
                confirmFlag = 2
            Else
                remTBillv2(transNum.Text)
            End If
        End If
        genNewNumber()
        payed.Text = 0
        remain.Text = 0
        toto.Text = 0
        commen.Text = ""
        ' The new bill's customer is reset to the client whose clientNo is 0.
        customer.Text = findname("clientName", "clients", "clientNo", 0, "", "", "", "", "", "", "", "")
        confirmIt.BackColor = Color.Empty

    End Sub

    Private Sub genNewNumber()
        Try
            ' Parts are joined with zero padding, so the number always has 14 digits; hour 9,
            ' minute 5, second 7 add "090507".
            transNum.Text = GenTransNo()
            ' UpdatedDT is cleared on both the success path and the error path, so a new number
            ' never keeps the last bill's rows.
            UpdatedDT.Clear()

        Catch ex As Exception
            UpdatedDT.Clear()

        End Try
    End Sub

    Private Sub bcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bcode.KeyDown
        Try
            ' Enter ends a scan.
            If e.KeyCode = Keys.Enter Then

                ' A barcode matching one item is added directly. One matching several items sets
                ' Pbarcode and PRepoNo before itemShortList opens, and PCatNo and PItemNo are read
                ' after it closes.
                If countItems(bcode.Text) = 1 Then
                    addBarcodeItem(bcode.Text, "single", 0, 0)
                ElseIf countItems(bcode.Text) > 1 Then

                    Pbarcode = bcode.Text
                    PRepoNo = Val(findnum("repositoryNo", "repositories", "repositoryName", Me.repos.Text, "", "", "", "", "", "", "", ""))
                    Using item As New itemShortList
                        item.ShowDialog()
                    End Using

                    addBarcodeItem(bcode.Text, "multi", PCatNo, PItemNo)
                Else
                    ' A count of zero means the barcode is not registered, so nothing is added.
                    MsgBox("باركود غير مسجل ضمن بيانات المشتريات")
                End If

                ' The box is emptied and refocused so that the next scan starts clean.
                bcode.Text = ""
                bcode.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
