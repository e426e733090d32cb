' Lets a user return units of a sales bill one at a time. The bill's lines (sbillDetails) fill
' sbillDGV and its return rows (salesBillsBack) fill backGV, and buttons move one unit between
' them, as sound or defective, or back to the bill. Each move reads the current grid row, turns
' its names back into numbers through cotrolsfill lookups, changes the database rows keyed by
' bill, category, item, expiry and, for returns, defect flag, and then reloads both grids with
' showAll. Return rows keep a counter of units returned since the last commit, which commToRep
' adds to stock before resetting it. After each move the totals and row colours are recomputed.
Imports System.Data.SqlClient

Public Class tbillBack
    ''' <summary>
    ''' Row index of the last match found by findDuple. MovFromBill, MovDefFromBill and MovToBill
    ''' read it right after a True result to reach the matching row in the other grid, so it holds a
    ''' usable value only straight after that call.
    ''' </summary>
    Dim indox As Integer
    ''' <summary>
    ''' Display tables bound to the two grids, holding names instead of numbers. Their columns are
    ''' created once by constructDT at load, and each refresh clears and refills them, so the grids
    ''' keep the same column set.
    ''' </summary>
    Dim UpdatedDT1 As New DataTable
    Dim UpdatedDT2 As New DataTable
    ''' <summary>
    ''' Raw query results for the bill lines and return rows. showInvoice and showInvoiceBack clear
    ''' and refill them on every reload and read their columns by position.
    ''' </summary>
    Dim origDT1 As New DataTable
    Dim origDT2 As New DataTable
    ''' <summary>
    ''' Column order matches the grid columns, and the code reads cells by index: 0 item, 1
    ''' category, 2 amount, 3 unit, 4 unit price, 5 total, 6 defectFlag, 7 newCounter. Reordering
    ''' these breaks every Cells(n) lookup in the class. ExpireDate comes last in both, in a hidden
    ''' column: a bill line and a return row are the item at its expiry date.
    ''' </summary>
    Private Sub constructDT()
        'create the datatable according to the names of the dgv columns in the design
        UpdatedDT1.Columns.Add("itemName", GetType(String))
        UpdatedDT1.Columns.Add("catName", GetType(String))
        UpdatedDT1.Columns.Add("amount", GetType(Integer))
        UpdatedDT1.Columns.Add("unName", GetType(String))
        UpdatedDT1.Columns.Add("itemPrice", GetType(Double))
        UpdatedDT1.Columns.Add("totalPrice", GetType(Double))
        UpdatedDT1.Columns.Add("ExpireDate", GetType(Date))
        UpdatedDT2.Columns.Add("itemName", GetType(String))
        UpdatedDT2.Columns.Add("catName", GetType(String))
        UpdatedDT2.Columns.Add("amount", GetType(Integer))
        UpdatedDT2.Columns.Add("unName", GetType(String))
        UpdatedDT2.Columns.Add("itemPrice", GetType(Double))
        UpdatedDT2.Columns.Add("totalPrice", GetType(Double))
        UpdatedDT2.Columns.Add("defectFlag", GetType(Double))
        UpdatedDT2.Columns.Add("newCounter", GetType(Integer))
        UpdatedDT2.Columns.Add("ExpireDate", GetType(Date))

    End Sub
    ''' <summary>
    ''' constructDT must run before the first showAll, because the refill methods add values by
    ''' column index and then bind the tables. Column 3 of both grids is given the unit names of
    ''' purUnits, and repos gets the warehouse names that commToRep later turns back into a number.
    ''' </summary>
    Private Sub tbillBack_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        constructDT()
        hookNewRow(sbillDGV)
        hookNewRow(backGV)
        cotrolsfill.DgridCombo("unName", "purUnits", sbillDGV.Columns(3), Nothing, Nothing, "")
        cotrolsfill.DgridCombo("unName", "purUnits", backGV.Columns(3), Nothing, Nothing, "")
        cotrolsfill.fillcombo("repositoryName", "repositories", repos, "", "", "", "", "", "", "", "", "", "")
    End Sub
    ''' <summary>
    ''' Colours cells 0 to 5 of each return row by its defectFlag in column 6. A value of 1 gives
    ''' pink with red text, and any other value gives green with dark green text. The new row is
    ''' skipped, and columns 6 and 7 keep their style. showAll rebinds the grid, so these styles
    ''' must be reapplied after every reload, which is why the move handlers call this last.
    ''' </summary>
    Private Sub CHStyles()
        Dim defectStyle As New DataGridViewCellStyle()
        Dim defStyle As New DataGridViewCellStyle()
        defectStyle.BackColor = Color.LightPink
        defectStyle.ForeColor = Color.Red
        defStyle.BackColor = Color.LightGreen
        defStyle.ForeColor = Color.DarkGreen
        For Each r As DataGridViewRow In backGV.Rows
            If r.IsNewRow = True Then
                Continue For
            End If
            If r.Cells(6).Value = 1 Then
                backGV.Rows(r.Index).Cells(0).Style = defectStyle
                backGV.Rows(r.Index).Cells(1).Style = defectStyle
                backGV.Rows(r.Index).Cells(2).Style = defectStyle
                backGV.Rows(r.Index).Cells(3).Style = defectStyle
                backGV.Rows(r.Index).Cells(4).Style = defectStyle
                backGV.Rows(r.Index).Cells(5).Style = defectStyle
            Else
                backGV.Rows(r.Index).Cells(0).Style = defStyle
                backGV.Rows(r.Index).Cells(1).Style = defStyle
                backGV.Rows(r.Index).Cells(2).Style = defStyle
                backGV.Rows(r.Index).Cells(3).Style = defStyle
                backGV.Rows(r.Index).Cells(4).Style = defStyle
                backGV.Rows(r.Index).Cells(5).Style = defStyle
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the bill numbered in transNum and then recomputes both totals. The totals must come
    ''' after showAll, since they sum the freshly bound grid rows.
    ''' </summary>
    Private Sub GenNumbers_Click(sender As System.Object, e As System.EventArgs) Handles GenNumbers.Click
        showAll()
        getiBillTotal()
        getBiBillTotal()
        CHStyles()
    End Sub
    ''' <summary>
    ''' Reloads both grids and the header for the bill in transNum. Every move ends with this call,
    ''' so the grids show what the database now holds. The moves never edit grid cells directly.
    ''' </summary>
    Private Sub showAll()
        showInvoice(transNum.Text, "sbillDetails", sbillDGV, origDT1, UpdatedDT1)
        showInvoiceBack(transNum.Text, "salesBillsBack", backGV, origDT2, UpdatedDT2)
        showmain(transNum.Text)
        CHStyles()
    End Sub
    ''' <summary>
    ''' Reads the bill's lines by position (0 catNo, 1 itemNo, 2 amount, 3 unNo, 4 sprice, 5
    ''' totalPrice, 6 ExpireDate) and turns the category, item and unit numbers into names, with one
    ''' lookup each per row. The move methods later turn these names back into numbers. When the
    ''' query returns no rows, the grid stays unbound and a message goes to the posts label instead.
    ''' </summary>
    Private Sub showInvoice(ByVal ibillNum As String, ByVal tabl As String, ByVal DGV As DataGridView, ByVal orDT As DataTable, ByVal UpDT As DataTable)
        Try
            Dim row As DataRow
            Dim reslt As String
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows, or adds a
            ' blank one, otherwise.
            DGV.DataSource = Nothing
            UpDT.Clear()
            orDT.Clear()
            ' Only the bill number is a parameter. The table name is joined into the text, and
            ' showAll passes fixed names.
            Dim sql = "select catNo,itemNo,amount,unNo,sprice,totalPrice,ExpireDate from " + tabl + " where sbillNo=@billNo"
            Dim da As New SqlDataAdapter(sql, Con)
            da.SelectCommand.Parameters.AddWithValue("@billNo", ibillNum)
            da.Fill(orDT)
            If orDT.Rows.Count > 0 Then
                For Each r As DataRow In orDT.Rows
                    row = UpDT.NewRow()
                    ' The item name is looked up with both catNo and itemNo of the row.
                    row(0) = cotrolsfill.findname("itemName", "items", "catNo", r(0), "itemNo", r(1), "", "", "", "", "", "")
                    row(1) = cotrolsfill.findname("catName", "cats", "catNo", r(0), "", "", "", "", "", "", "", "")
                    row(2) = r(2)
                    row(3) = cotrolsfill.findname("unName", "purUnits", "unNo", r(3), "", "", "", "", "", "", "", "")
                    row(4) = r(4)
                    row(5) = r(5)
                    row(6) = r(6)
                    UpDT.Rows.Add(row)
                Next
                ' The grid is bound only after every row has been added. ExpireDate stays in the
                ' table because findDuple and the moves match on it, but it is hidden from view.
                DGV.DataSource = UpDT
                DGV.Columns("ExpireDate").Visible = False
                showmain(ibillNum)
            Else
                If tabl = "ibillDetails" Then
                    reslt = "لاتوجد فاتورة بهذالرقم أو أنها خالية"
                Else
                    reslt = "لايوجد مرتجع لهذه الفاتورة"
                End If
                posts.Text = reslt
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same refill as showInvoice for return rows, with defectFlag and newDefCounter added. UpDT
    ''' columns 6, 7 and 8 take defectFlag, newDefCounter and ExpireDate in that order. CHStyles,
    ''' commToRep and countNewItems rely on columns 6 and 7.
    ''' </summary>
    Private Sub showInvoiceBack(ByVal ibillNum As String, ByVal tabl As String, ByVal DGV As DataGridView, ByVal orDT As DataTable, ByVal UpDT As DataTable)
        Try
            Dim row As DataRow
            Dim reslt As String
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows, or adds a
            ' blank one, otherwise.
            DGV.DataSource = Nothing
            UpDT.Clear()
            orDT.Clear()
            Dim sql = "select catNo,itemNo,amount,unNo,sprice,totalPrice,defectFlag,newDefCounter,ExpireDate from " + tabl + " where sbillNo=@billNo"
            Dim da As New SqlDataAdapter(sql, Con)
            da.SelectCommand.Parameters.AddWithValue("@billNo", ibillNum)
            da.Fill(orDT)
            If orDT.Rows.Count > 0 Then
                For Each r As DataRow In orDT.Rows
                    row = UpDT.NewRow()
                    row(0) = cotrolsfill.findname("itemName", "items", "catNo", r(0), "itemNo", r(1), "", "", "", "", "", "")
                    row(1) = cotrolsfill.findname("catName", "cats", "catNo", r(0), "", "", "", "", "", "", "", "")
                    row(2) = r(2)
                    row(3) = cotrolsfill.findname("unName", "purUnits", "unNo", r(3), "", "", "", "", "", "", "", "")
                    row(4) = r(4)
                    row(5) = r(5)
                    row(6) = r(6)
                    row(7) = r(7)
                    row(8) = r(8)
                    UpDT.Rows.Add(row)
                Next
                DGV.DataSource = UpDT
                DGV.Columns("ExpireDate").Visible = False
                showmain(ibillNum)
            Else
                If tabl = "ibillDetails" Then
                    reslt = "لاتوجد فاتورة بهذالرقم أو أنها خالية"
                Else
                    reslt = "لايوجد مرتجع لهذه الفاتورة"
                End If
                posts.Text = reslt
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the header from the first salesBills row, reading its columns by name; the company is
    ''' the one of the bill's client.
    ''' </summary>
    Private Sub showmain(ByVal ibillNum As String)
        Dim maindt As New DataTable
        Try
            Dim sql = "select * from salesBills where sbillNo=@billNo"
            Dim da As New SqlDataAdapter(sql, Con)
            da.SelectCommand.Parameters.AddWithValue("@billNo", ibillNum)
            da.Fill(maindt)
            ' The company takes two lookups: first the client's tcompanyNo from clients, then its
            ' name from clientCompanies. If no salesBills row matches, Rows(0) throws, the catch
            ' shows the error message, and the header fields keep their old values.
            ComName.Text = cotrolsfill.findname("tcompanyName", "clientCompanies", "tcompanyNo", findname("tcompanyNo", "clients", "clientNo", maindt.Rows(0).Item("clientNo")), "", "", "", "", "", "", "", "")
            clientName.Text = cotrolsfill.findname("clientName", "clients", "clientNo", maindt.Rows(0).Item("clientNo"), "", "", "", "", "", "", "", "")
            DTP1.Text = maindt.Rows(0).Item("sbillDate")
            currn.Text = maindt.Rows(0).Item("scurrency")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#Region "move from the invoice to the back"
    ''' <summary>
    ''' Moves one sound unit of the selected bill line to the returns, then refreshes the totals and
    ''' colours. Any error that escapes is shown as a message.
    ''' </summary>
    Private Sub toBack_Click(sender As System.Object, e As System.EventArgs) Handles toBack.Click
        Try
            MovFromBill()
            getiBillTotal()
            getBiBillTotal()
            CHStyles()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the selected bill line's category and item numbers, then either adds one unit to the
    ''' matching sound return row or inserts a new return row of amount 1. In both cases the bill
    ''' line loses one unit and is deleted once it reaches 0. The key includes the expiry date, so
    ''' the same item at two expiry dates stays on separate rows.
    ''' </summary>
    Private Sub MovFromBill()
        Try
            Dim Vitem As Integer
            Dim Vcat As Integer
            Dim newamount As Integer
            Dim newTotal As Double
            Dim itemName As String
            Dim uNo As Integer
            Dim iBilcurVal As Integer
            Dim cBilcurVal As Integer
            Dim Becuramnt As Integer
            Dim BeTotal As Double
            ' The category number comes from the category name first, because the item number is
            ' then looked up from the category number plus the item name.
            Vcat = Val(cotrolsfill.findnum("catNo", "cats", "catName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(1).Value, "", "", "", "", "", "", "", ""))
            Vitem = Val(cotrolsfill.findnum("itemNo", "items", "catNo", Vcat, "itemName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(0).Value, "", "", "", "", "", ""))
            itemName = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(0).Value
            Dim xDate As Date = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells("ExpireDate").Value
            ' Only a sound row (defectFlag 0) of the line's expiry counts as the same item here. If
            ' it has only a defective return row, a separate sound row is inserted instead.
            If findDuple(itemName, backGV, 0, xDate) Then ' we have same item in the back invoice
                ' Example: a bill line of 3 units at price 10 becomes 2 units with total 20. If
                ' the matching return row held 1 unit, it becomes 2, with a total of 2 times the
                ' price in its own column 4. A line already at 0 is left as it is, and nothing
                ' moves.
                If sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value > 0 Then
                    newamount = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value - 1
                    newTotal = newamount * sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value
                    ' The matched return row is made current for two reasons. BeTotal reads the
                    ' price of backGV's current row, and countNewItems, called inside updateData,
                    ' writes the new counter into column 7 of that current row.
                    backGV.CurrentCell = backGV.Rows(indox).Cells(0)
                    ' The seven-argument overload of updateData matches without a defect flag, as
                    ' bill lines have none.
                    updateData(transNum.Text, "sbillDetails", newamount, newTotal, Vcat, Vitem, xDate)
                    Becuramnt = backGV.Rows(indox).Cells(2).Value + 1
                    BeTotal = Becuramnt * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                    ' The eight-argument overload with flag 0 touches only the sound return row,
                    ' and raises its newDefCounter by one through countNewItems with "down".
                    updateData(transNum.Text, "salesBillsBack", Becuramnt, BeTotal, Vcat, Vitem, 0, xDate)
                    If newamount <= 0 Then
                        ' With ret 2 the delete ignores the defect flag, so the invoice line of
                        ' this expiry is removed once its amount reaches 0.
                        remItem(transNum.Text, "sbillDetails", Vcat, Vitem, 2, xDate)
                    End If
                End If
            Else
                ' The bill line is lowered before insertData runs, but it still exists when
                ' insertData copies its warehouse and expiry. remItem runs only afterwards.
                newamount = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value - 1
                newTotal = newamount * sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value
                updateData(transNum.Text, "sbillDetails", newamount, newTotal, Vcat, Vitem, xDate)
                ' The unit number is taken from the unit name in column 3, so the new return row
                ' keeps the bill line's unit and its price from column 4.
                uNo = Val(cotrolsfill.findnum("unNo", "purUnits", "unName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(3).Value, "", "", "", "", "", "", "", ""))
                insertData(transNum.Text, "salesBillsBack", uNo, sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value, Vcat, Vitem, xDate)
                If newamount <= 0 Then
                    remItem(transNum.Text, "sbillDetails", Vcat, Vitem, 2, xDate)
                End If
            End If
            ' Row positions are saved before showAll, because rebinding the grids resets their
            ' current rows. They are restored below so the selection stays where the user left it.
            If sbillDGV.CurrentRow IsNot Nothing Then
                cBilcurVal = sbillDGV.CurrentRow.Index
            Else
                cBilcurVal = 0
            End If
            If backGV.CurrentRow IsNot Nothing Then
                iBilcurVal = backGV.CurrentRow.Index
            Else
                iBilcurVal = 0
            End If
            showAll()
            ' A saved position that is now the grid's new row is not made current: under Mono that
            ' adds a blank row to the bound table.
            If cBilcurVal < sbillDGV.Rows.Count - 1 Then sbillDGV.CurrentCell = sbillDGV.Rows(cBilcurVal).Cells(0)
            If iBilcurVal < backGV.Rows.Count - 1 Then backGV.CurrentCell = backGV.Rows(iBilcurVal).Cells(0)
        Catch ex As Exception
            ' An error whose message contains this phrase, as the null-reference message does,
            ' only reloads the grids. Any other error is shown to the user.
            If Not ex.Message.Contains("instance of an object") Then
                MsgBox(ex.Message)
            Else
                showAll()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets the field indox to the index of the last row of the item at expiry xDate as a side
    ''' effect, and callers read indox right after the call. A defCheker of 0 or 1 also requires
    ''' column 6 (defectFlag) to equal it. A value of 2 ignores the flag and is the only value
    ''' usable on sbillDGV, which has no defectFlag column.
    ''' </summary>
    Private Function findDuple(ByVal theKey As String, ByVal dgv As DataGridView, ByVal defCheker As Integer, ByVal xDate As Date)
        Dim theBool As Boolean = False
        Dim lastRowIndex As Integer
        Try
            ' Rows.Count includes the grid's new row at the bottom, so the loop stops at Count - 2
            ' and never reads it. With no rows the loop does not run and the result is False. Each
            ' later match overwrites indox, so the last matching row wins.
            lastRowIndex = dgv.Rows.Count
            For n As Integer = 0 To lastRowIndex - 2 Step 1
                If defCheker = 0 Or defCheker = 1 Then
                    If theKey = dgv.Rows(n).Cells(0).Value.ToString And dgv.Rows(n).Cells(6).Value = defCheker And dgv.Rows(n).Cells("ExpireDate").Value = xDate Then
                        theBool = True
                        indox = dgv.Rows(n).Index
                    End If
                Else
                    If theKey = dgv.Rows(n).Cells(0).Value.ToString And dgv.Rows(n).Cells("ExpireDate").Value = xDate Then
                        theBool = True
                        indox = dgv.Rows(n).Index
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return theBool

    End Function
    ''' <summary>
    ''' Adds one return row of amount 1 whose total equals the price; for example, a price of 12.5
    ''' gives a total of 12.5. The row is built by a select from the bill line with the same bill,
    ''' category, item and expiry, so nothing is inserted when that line is missing.
    ''' </summary>
    Private Sub insertData(ByVal billNo As String, ByVal tabl As String, ByVal unNo As Integer, ByVal itemPrice As Double, ByVal cNo As Integer, ByVal iNo As Integer, ByVal xDate As Date)
        Dim num As Integer = 1
        Dim totVal As Double = num * itemPrice
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            ' Values follow the column order of the table; the warehouse and expiry date are those of
            ' the bill line, which the callers delete only after this insert. This differs from
            ' insertDefect only in the fourth value (0 here, 1 there).
            com.CommandText = "insert into " & tabl & " select top 1 @billNo," & cNo & "," & iNo & ",0," & num & "," & unNo & "," & itemPrice & "," & totVal & ",0,repositoryNo,1,ExpireDate from sbillDetails where sbillNo=@billNo and catNo=@catNo and itemNo=@itemNo and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@catNo", cNo)
            com.Parameters.AddWithValue("@itemNo", iNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the row also by defect flag. Before writing, it asks countNewItems for the counter
    ''' with "down", so every call raises newDefCounter by one; for example, 2 becomes 3. Amount and
    ''' total replace the stored values rather than being added to them.
    ''' </summary>
    Sub updateData(ByVal billNo As String, ByVal tabl As String, ByVal Amnt As Integer, ByVal totVal As Double, ByVal cNo As Integer, ByVal iNo As Integer, ByVal def As Int16, ByVal xDate As Date)
        Try
            Dim countr As Integer = countNewItems(cNo, iNo, def, "down", xDate)
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "update " & tabl & " set amount=" & Amnt & ",newDefCounter=" & countr & ", totalPrice=" & totVal & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and defectFlag=" & def & " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", billNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "move from the invoice to the back the defect item"
    ''' <summary>
    ''' Same sequence as toBack_Click, except that the unit goes to a defective return row.
    ''' </summary>
    Private Sub defectBTN_Click(sender As System.Object, e As System.EventArgs) Handles defectBTN.Click
        Try
            MovDefFromBill()
            getiBillTotal()
            getBiBillTotal()
            CHStyles()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors MovFromBill, except that the return side is matched and updated with defect flag 1
    ''' and a new return row is created through insertDefect. The bill line is lowered and removed
    ''' the same way, and the same grid positions are restored after the reload.
    ''' </summary>
    Private Sub MovDefFromBill()
        Try
            Dim Vitem As Integer
            Dim Vcat As Integer
            Dim newamount As Integer
            Dim newTotal As Double
            Dim itemName As String
            Dim uNo As Integer
            Dim iBilcurVal As Integer
            Dim cBilcurVal As Integer
            Dim Becuramnt As Integer
            Dim BeTotal As Double
            'get back item no
            Vcat = Val(cotrolsfill.findnum("catNo", "cats", "catName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(1).Value, "", "", "", "", "", "", "", ""))
            Vitem = Val(cotrolsfill.findnum("itemNo", "items", "catNo", Vcat, "itemName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(0).Value, "", "", "", "", "", ""))
            itemName = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(0).Value
            Dim xDate As Date = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells("ExpireDate").Value
            ' Only a defective row (defectFlag 1) of the item at this expiry counts as the same
            ' item here.
            If findDuple(itemName, backGV, 1, xDate) Then 'we found the item in the back invoic
                If sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value > 0 Then
                    newamount = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value - 1
                    newTotal = newamount * sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value
                    ' As in MovFromBill, the matched return row must be current before BeTotal and
                    ' the counter write inside updateData read it.
                    backGV.CurrentCell = backGV.Rows(indox).Cells(0)
                    updateData(transNum.Text, "sbillDetails", newamount, newTotal, Vcat, Vitem, xDate)
                    Becuramnt = backGV.Rows(indox).Cells(2).Value + 1
                    BeTotal = Becuramnt * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                    updateData(transNum.Text, "salesBillsBack", Becuramnt, BeTotal, Vcat, Vitem, 1, xDate)
                    If newamount <= 0 Then
                        remItem(transNum.Text, "sbillDetails", Vcat, Vitem, 2, xDate)
                    End If
                End If
            Else 'we have to add a new row in the back invoice
                newamount = sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(2).Value - 1
                newTotal = newamount * sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value
                updateData(transNum.Text, "sbillDetails", newamount, newTotal, Vcat, Vitem, xDate)
                uNo = Val(cotrolsfill.findnum("unNo", "purUnits", "unName", sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(3).Value, "", "", "", "", "", "", "", ""))
                insertDefect(transNum.Text, "salesBillsBack", uNo, sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value, Vcat, Vitem, xDate)
                If newamount <= 0 Then
                    remItem(transNum.Text, "sbillDetails", Vcat, Vitem, 2, xDate)
                End If
            End If
            If sbillDGV.CurrentRow IsNot Nothing Then
                cBilcurVal = sbillDGV.CurrentRow.Index
            Else
                cBilcurVal = 0
            End If
            If backGV.CurrentRow IsNot Nothing Then
                iBilcurVal = backGV.CurrentRow.Index
            Else
                iBilcurVal = 0
            End If
            showAll()
            If cBilcurVal < sbillDGV.Rows.Count - 1 Then sbillDGV.CurrentCell = sbillDGV.Rows(cBilcurVal).Cells(0)
            If iBilcurVal < backGV.Rows.Count - 1 Then backGV.CurrentCell = backGV.Rows(iBilcurVal).Cells(0)
        Catch ex As Exception
            If Not ex.Message.Contains("instance of an object") Then
                MsgBox(ex.Message)
            Else
                showAll()
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Same select-based insert as insertData, with the other value in fourth position, so it
    ''' creates the defective counterpart of amount 1. It also copies the warehouse and expiry from
    ''' the bill line, which must still exist at this point.
    ''' </summary>
    Private Sub insertDefect(ByVal billNo As String, ByVal tabl As String, ByVal unNo As Integer, ByVal itemPrice As Double, ByVal cNo As Integer, ByVal iNo As Integer, ByVal xDate As Date)
        Dim num As Integer = 1
        Dim totVal As Double = num * itemPrice
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "insert into " & tabl & " select top 1 @billNo," & cNo & "," & iNo & ",1," & num & "," & unNo & "," & itemPrice & "," & totVal & ",0,repositoryNo,1,ExpireDate from sbillDetails where sbillNo=@billNo and catNo=@catNo and itemNo=@itemNo and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@catNo", cNo)
            com.Parameters.AddWithValue("@itemNo", iNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub remItem(ByVal billNo As String, ByVal tabl As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal ret As Int16, ByVal xDate As Date)
        'ret =2 if the item is defect or not, retn=1 if the item is defect, retn=0 if the item is not defect
        'this function is for removing the item at expiry xDate from BILL or BACK invoice
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            ' A ret other than 0 or 1 uses the unflagged delete. The callers use that delete for
            ' sbillDetails, whose lines are read in showInvoice without any defect flag.
            If ret = 0 Or ret = 1 Then
                com.CommandText = "delete from " & tabl & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and defectFlag=" & ret & " and ExpireDate=@xDate"
            Else
                com.CommandText = "delete from " & tabl & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@xDate"
            End If
            com.Parameters.AddWithValue("@billNo", billNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets amount and total on the bill's rows for this category, item and expiry, whatever their
    ''' defect flag. The values replace the stored ones. The callers use it for sbillDetails, whose
    ''' lines are matched without a flag.
    ''' </summary>
    Sub updateData(ByVal billNo As String, ByVal tabl As String, ByVal Amnt As Integer, ByVal totVal As Double, ByVal cNo As Integer, ByVal iNo As Integer, ByVal xDate As Date)
        'to update the new amount
        Try

            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "update " & tabl & " set amount=" & Amnt & ", totalPrice=" & totVal & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", billNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "move to the invoice"
    ''' <summary>
    ''' Gives the bill a new line of amount 1, with total equal to the price, taken from a return
    ''' row with the same bill, category, item and expiry. The column list is named, so any other
    ''' bill-line columns get their default or NULL. The select does not filter on defectFlag.
    ''' </summary>
    Private Sub insertDataBack(ByVal billNo As String, ByVal tabl As String, ByVal unNo As Integer, ByVal itemPrice As Double, ByVal cNo As Integer, ByVal iNo As Integer, ByVal xDate As Date)
        Dim num As Integer = 1
        Dim totVal As Double = num * itemPrice
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            ' The new invoice line starts with amount 1 and keeps the warehouse and expiry date of the
            ' return row it comes from, which the callers delete only after this insert.
            com.CommandText = "insert into " & tabl & " (sbillNo,catNo,itemNo,amount,unNo,sprice,totalPrice,repositoryNo,ExpireDate) select top 1 @billNo," & cNo & "," & iNo & "," & num & "," & unNo & "," & itemPrice & "," & totVal & ",repositoryNo,ExpireDate from salesBillsBack where sbillNo=@billNo and catNo=@catNo and itemNo=@itemNo and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@catNo", cNo)
            com.Parameters.AddWithValue("@itemNo", iNo)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the selected return row's defectFlag from column 6, so MovToBill reads, updates and
    ''' deletes only the return row with that flag. When no row is current, CurrentRow is Nothing
    ''' and the resulting error is shown.
    ''' </summary>
    Private Sub toBill_Click(sender As System.Object, e As System.EventArgs) Handles toBill.Click
        Try
            MovToBill(backGV.Rows(backGV.CurrentRow.Index).Cells(6).Value)
            getiBillTotal()
            getBiBillTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves one unit from the selected return row back to the bill. The return row loses a unit
    ''' and its counter drops by one. The bill line of the same item and expiry gains a unit, or a
    ''' new line of 1 is inserted. The return row is deleted once its amount reaches 0, and the
    ''' grids are reloaded with their positions restored.
    ''' </summary>
    Private Sub MovToBill(ByVal defectItem As Integer)
        Try
            Dim Vitem As Integer
            Dim Vcat As Integer
            Dim newamount As Integer
            Dim newTotal As Double
            Dim itemName As String
            Dim uNo As Integer
            Dim iBilcurVal As Integer
            Dim cBilcurVal As Integer
            Dim cBackCurVal As Integer
            Dim BillTotal As Double
            'get back item no
            Vcat = Val(cotrolsfill.findnum("catNo", "cats", "catName", backGV.Rows(backGV.CurrentRow.Index).Cells(1).Value, "", "", "", "", "", "", "", ""))
            Vitem = Val(cotrolsfill.findnum("itemNo", "items", "catNo", Vcat, "itemName", backGV.Rows(backGV.CurrentRow.Index).Cells(0).Value, "", "", "", "", "", ""))
            itemName = backGV.Rows(backGV.CurrentRow.Index).Cells(0).Value
            Dim xDate As Date = backGV.Rows(backGV.CurrentRow.Index).Cells("ExpireDate").Value
            ' The sales invoice has no defect flag, so the line of the same item and expiry
            ' receives the unit.
            If findDuple(itemName, sbillDGV, 2, xDate) Then 'we found the item in the sales invoice
                ' Example: a return row of 2 units at price 10 becomes 1 unit with total 10, and a
                ' bill line of 4 units becomes 5, with a total of 5 times its own price.
                If backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value > 0 Then
                    newamount = backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value - 1
                    newTotal = newamount * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                    ' The matched bill line is made current so that BillTotal reads that line's
                    ' price.
                    sbillDGV.CurrentCell = sbillDGV.Rows(indox).Cells(0)
                    ' The counter is read before updateData, which counts one more unit "down".
                    Dim newamm As Integer = countNewItems(Vcat, Vitem, defectItem, "up", xDate)
                    updateData(transNum.Text, "salesBillsBack", newamount, newTotal, Vcat, Vitem, defectItem, xDate)
                    cBackCurVal = sbillDGV.Rows(indox).Cells(2).Value + 1
                    BillTotal = cBackCurVal * sbillDGV.Rows(sbillDGV.CurrentRow.Index).Cells(4).Value
                    updateData(transNum.Text, "sbillDetails", cBackCurVal, BillTotal, Vcat, Vitem, xDate)

                    ' Writes back the counter read before updateData, overwriting the value that
                    ' updateData raised. The net change is one down: a counter of 3 ends at 2, and
                    ' a counter of 0 stays at 0.
                    updateNewItemCounter(newamm, Vcat, Vitem, defectItem, xDate)
                    If newamount <= 0 Then
                        ' Deletes only the return row with this defect flag and expiry, leaving
                        ' the item's other return rows in place.
                        remItem(transNum.Text, "salesBillsBack", Vcat, Vitem, defectItem, xDate)
                    End If
                End If
            Else 'we have to add a new row in the sales invoice
                newamount = backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value - 1
                newTotal = newamount * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                ' As in the branch above, the lowered counter is read before updateData raises it,
                ' and it is written back after the insert.
                Dim newamm As Integer = countNewItems(Vcat, Vitem, defectItem, "up", xDate)
                updateData(transNum.Text, "salesBillsBack", newamount, newTotal, Vcat, Vitem, defectItem, xDate)
                uNo = Val(cotrolsfill.findnum("unNo", "purUnits", "unName", backGV.Rows(backGV.CurrentRow.Index).Cells(3).Value, "", "", "", "", "", "", "", ""))
                insertDataBack(transNum.Text, "sbillDetails", uNo, backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value, Vcat, Vitem, xDate)
                updateNewItemCounter(newamm, Vcat, Vitem, defectItem, xDate)
                If newamount <= 0 Then
                    remItem(transNum.Text, "salesBillsBack", Vcat, Vitem, defectItem, xDate)
                End If
            End If
            If sbillDGV.CurrentRow IsNot Nothing Then
                cBilcurVal = sbillDGV.CurrentRow.Index
            Else
                cBilcurVal = 0
            End If
            If backGV.CurrentRow IsNot Nothing Then
                iBilcurVal = backGV.CurrentRow.Index
            Else
                iBilcurVal = 0
            End If
            showAll()
            If cBilcurVal < sbillDGV.Rows.Count - 1 Then sbillDGV.CurrentCell = sbillDGV.Rows(cBilcurVal).Cells(0)
            If iBilcurVal < backGV.Rows.Count - 1 Then backGV.CurrentCell = backGV.Rows(iBilcurVal).Cells(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "sums"
    ''' <summary>
    ''' Sums column 5, the line totals, of the bill grid into toto1, skipping rows whose item cell
    ''' is DBNull. Example: line totals 20 and 35.5 give 55.5, and an empty grid gives 0.
    ''' </summary>
    Private Sub getiBillTotal()
        Try
            Dim Ibilltot As Double = 0

            If sbillDGV.Rows.Count > 0 Then
                For Each r As DataGridViewRow In sbillDGV.Rows
                    If IsDBNull(r.Cells(0).Value) = True Then
                        Continue For
                    End If
                    Ibilltot += r.Cells(5).Value
                Next
            End If
            toto1.Text = Ibilltot
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column 5 of the return grid into toto2 in the same way, counting sound and defective
    ''' rows alike.
    ''' </summary>
    Private Sub getBiBillTotal()
        Try
            Dim Bibilltot As Double = 0

            If backGV.Rows.Count > 0 Then
                For Each r As DataGridViewRow In backGV.Rows
                    If IsDBNull(r.Cells(0).Value) = True Then
                        Continue For
                    End If
                    Bibilltot += r.Cells(5).Value
                Next
            End If
            toto2.Text = Bibilltot
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Each link handler below makes the named form a child of main and shows it.
    ''' </summary>
    Private Sub clNames_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles clNames.LinkClicked
        clients.MdiParent = main
        clients.Show()
    End Sub
    Private Sub sbills_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbills.LinkClicked
        tBills.MdiParent = main
        tBills.Show()
    End Sub
    Private Sub sbillsManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbillsManager.LinkClicked
        tbillManagement.MdiParent = main
        tbillManagement.Show()
    End Sub
    Private Sub dailySales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles dailySale.LinkClicked
        dailySales.MdiParent = main
        dailySales.Show()
    End Sub
    Private Sub prices_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles pricez.LinkClicked
        Prices.MdiParent = main
        Prices.Show()
    End Sub
    Private Sub ntComps_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ntComps.LinkClicked
        clientCompanies.MdiParent = main
        clientCompanies.Show()
    End Sub

    Private Sub exitFrom_Click(sender As System.Object, e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits returns to stock. For each sound return row (the new row and rows with defect flag 1
    ''' are skipped), it adds the column 7 counter, the units returned since the last commit, to the
    ''' stock row of that item and expiry in the warehouse chosen in repos. It then resets the
    ''' counter, sets toRep and records the warehouse. Only the counter is added and then cleared,
    ''' so committing twice does not add the same units twice.
    ''' </summary>
    Private Sub commToRep_Click(sender As System.Object, e As System.EventArgs) Handles commToRep.Click
        Try
            For Each r As DataGridViewRow In backGV.Rows
                If r.IsNewRow OrElse r.Cells(6).Value = 1 Then
                    Continue For
                End If
                Dim Cat As Integer = Val(cotrolsfill.findnum("catNo", "cats", "catName", r.Cells(1).Value, "", "", "", "", "", "", "", ""))
                ' The warehouse number is looked up again from repos.Text for each row, so every
                ' row in one commit goes to the same warehouse.
                Dim ReposNo As Integer = Val(cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", ""))
                Dim Vitem As Integer = Val(cotrolsfill.findnum("itemNo", "items", "catNo", Cat, "itemName", r.Cells(0).Value, "", "", "", "", "", ""))
                updateStock(r.Cells(7).Value, Cat, Vitem, ReposNo, r.Cells("ExpireDate").Value)
                updateSBillB(Cat, Vitem, r.Cells(6).Value, ReposNo, r.Cells("ExpireDate").Value)
            Next
            ' Clears column 7 in the grid to match the counters just reset in the database,
            ' without reloading.
            zeroize()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counts from the stored counter: "down" adds one, "up" takes one off while it is above 0 and
    ''' gives 0 otherwise; a NULL counter gives 0. The value is also written into column 7 of
    ''' backGV's current row.
    ''' </summary>
    Private Function countNewItems(ByVal cNo As Integer, ByVal iNo As Integer, ByVal def As Integer, ByVal dir As String, ByVal xDate As Date)
        Dim nitem As Integer

        Try
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "select newDefCounter  from salesBillsBack where sbillNo=@billNo and catNo=" + CStr(cNo) + " and itemNo=" + CStr(iNo) + " and defectFlag=" + CStr(def) + " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()

            ' ExecuteScalar runs the query again on each call, so the value is read up to three
            ' times here. Example: a stored counter of 3 gives 4 for "down" and 2 for "up".
            If Not IsDBNull(com.ExecuteScalar) Then
                nitem = com.ExecuteScalar
                If dir = "up" And com.ExecuteScalar > 0 Then
                    nitem -= 1

                ElseIf dir = "down" Then
                    nitem += 1
                Else
                    nitem = 0
                End If
            Else
                nitem = 0

            End If
            ' The value goes into the current row of backGV, so callers must make the matching
            ' return row current first. With no current row this line throws, the catch shows the
            ' message, and nitem is still returned.
            backGV.CurrentRow.Cells(7).Value = nitem
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return nitem
    End Function
    ''' <summary>
    ''' Adds quan to the current quantity of the stock row with the return row's expiry xDate.
    ''' Example: a stock of 7 and a quan of 2 write 9. When the warehouse has no such stock row,
    ''' the update changes no row and none is inserted.
    ''' </summary>
    Private Sub updateStock(ByVal quan As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal rNo As Integer, ByVal xDate As Date)
        Dim stockAmount As Integer = 0

        Try
            Dim comd As New SqlCommand
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "select quantity from stock  where catNo=" + CStr(cNo) + " and itemNo=" + CStr(iNo) + " and repositoryNo=" + CStr(rNo) + " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@xDate", xDate)
            Open_Con()
            If Not IsDBNull(com.ExecuteScalar) Then
                stockAmount = com.ExecuteScalar
            End If
            comd.Connection = Con
            comd.CommandText = "update stock set quantity=" & (stockAmount + quan) & " where catNo=" & cNo & " and itemNo=" & iNo & " and repositoryNo=" & rNo & " and ExpireDate=@xDate"
            comd.Parameters.AddWithValue("@xDate", xDate)
            comd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets column 7 to 0 on every return row except the new row.
    ''' </summary>
    Private Sub zeroize()
        If backGV.Rows.Count <> 0 Then
            For Each r As DataGridViewRow In backGV.Rows
                If Not r.IsNewRow Then r.Cells(7).Value = 0
            Next
        End If

    End Sub
    ''' <summary>
    ''' Marks the return row with this flag and expiry as committed: counter 0, toRep 1, and
    ''' repositoryNo set to the chosen warehouse. It does not open the connection itself and relies
    ''' on updateStock having opened Con just before.
    ''' </summary>
    Private Sub updateSBillB(ByVal cNo As Integer, ByVal iNo As Integer, ByVal def As Integer, ByVal rNo As Integer, ByVal xDate As Date)
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "update salesBillsBack set newDefCounter=0 , toRep=1, repositoryNo=" & rNo & " where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and defectFlag=" & def & " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@xDate", xDate)
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes NCounter as given into newDefCounter of the return row with this flag and expiry.
    ''' Like updateSBillB, it does not open Con and relies on the updateData call that comes before
    ''' it.
    ''' </summary>
    Private Sub updateNewItemCounter(ByVal NCounter As Integer, ByVal cNo As Integer, ByVal iNo As Integer, ByVal def As Integer, ByVal xDate As Date)
        'this prosidure will update the counter of the new items to the back invoice
        Try
            Dim com As New SqlCommand
            com.Connection = Con
            com.CommandText = "update salesBillsBack set newDefCounter=" & NCounter & "  where sbillNo=@billNo and catNo=" & cNo & " and itemNo=" & iNo & " and defectFlag=" & def & " and ExpireDate=@xDate"
            com.Parameters.AddWithValue("@billNo", transNum.Text)
            com.Parameters.AddWithValue("@xDate", xDate)
            com.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
