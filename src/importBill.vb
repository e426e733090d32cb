' Runs a purchase-bill form. Items are picked either from a category list filtered by a name
' prefix (CDGV) or by scanned barcode, and each pick either adds a line to purDG or raises the
' quantity of the line with the same item name. Editing a quantity or price recomputes the line
' total and the bill total in toto, and the TextChanged handlers then recompute the paid and
' remaining amounts. Saving writes the header to importBills (update when the number exists, else
' insert) and then writes the lines to ibillDetails one row at a time. The blocking checkbox is
' enabled only after a save and is disabled by each edit path, so submit needs a save after the
' last change; submit hands the bill to the pricing dialog and then locks the editing controls.
Imports System.Data.SqlClient
Public Class importBill
    ''' <summary>
    ''' Row index of the purDG line that findDuple last matched. addNow and addbarcNow read it right
    ''' after findDuple returns True, and it keeps its old value when nothing matches.
    ''' </summary>
    Private indox As Integer
    ''' <summary>
    ''' Staging table that showInvoice fills with names resolved from stored numbers before copying
    ''' its rows into purDG. Its columns are created by iniDT during load.
    ''' </summary>
    Private UpdatedDT As New DataTable
    ''' <summary>
    ''' TextBox built by the form itself; purDG_KeyDown moves focus to it and shows its text on
    ''' Enter.
    ''' </summary>
    Private scbutton As New TextBox
    ''' <summary>
    ''' Column order must match purDG's columns, because showInvoice adds these rows to the grid
    ''' by position 0 to 7. Call it once only; adding an existing column name a second time
    ''' throws.
    ''' </summary>
    Private Sub iniDT()
        UpdatedDT.Columns.Add("itemName", GetType(String))
        UpdatedDT.Columns.Add("barcode", GetType(String))
        UpdatedDT.Columns.Add("unName", GetType(String))
        UpdatedDT.Columns.Add("amount", GetType(Integer))
        UpdatedDT.Columns.Add("expireDate", GetType(Date))
        UpdatedDT.Columns.Add("price", GetType(Double))
        UpdatedDT.Columns.Add("totalPrice", GetType(Double))
        UpdatedDT.Columns.Add("catNo", GetType(Integer))
    End Sub

    ''' <summary>
    ''' iniDT must run here before any showInvoice call. genNewNumber comes after the combo fills,
    ''' so the form opens on a fresh number with an empty grid.
    ''' </summary>
    Private Sub importBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        currency.defaultCurr()
        Call iniDT()
        Call cotrolsfill.fillcombo("catName", "cats", clicName)
        Call cotrolsfill.fillcombo("currencyName", "currency", currName)
        currName.Text = currency.PCurrency
        Call cotrolsfill.fillcombo("icompanyName", "importCompanies", icomps)
        Call cotrolsfill.fillcombo("repositoryName", "repositories", repos)
        ' Column 2 of purDG is the unit column, so its drop-down lists purUnits names; addItems
        ' and showInvoice put unit names, not numbers, into it.
        Call cotrolsfill.DgridCombo("unName", "purUnits", purDG.Columns(2))
        Call genNewNumber()
        theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\68.png")
        theLock.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub icomps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icomps.SelectedIndexChanged
        ' The importer list depends on the company: the selected company name is turned into its
        ' number, and only importers with that icompanyNo are loaded. impos is cleared first so an
        ' importer of the previous company is not left selected.
        Dim comp As String = cotrolsfill.findnum("icompanyNo", "importCompanies", "icompanyName", icomps.Text)
        impos.Text = ""
        Call cotrolsfill.fillcombo("importerName", "importers", impos, "icompanyNo", comp)
    End Sub

    Private Sub clicName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clicName.SelectedIndexChanged
        Call dispItems(srch.Text)
    End Sub

    Private Sub srch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srch.TextChanged
        Call dispItems(srch.Text)
    End Sub

    Private Sub dispItems(ByVal itname As String)
        Try
            Dim sqlx As String
            Dim adapsh As SqlDataAdapter
            Dim sqlxt As DataTable = New DataTable
            Dim catnum As String = cotrolsfill.findnum("catNo", "cats", "catName", clicName.Text)
            If itname.Length >= 1 Then
                sqlx = "select itemName from items where catNo=@catnum and itemName like @itname"
            Else
                sqlx = "select itemName from items where catNo=@catnum"
            End If
            adapsh = New SqlDataAdapter(sqlx, Con)
            adapsh.SelectCommand.Parameters.AddWithValue("@catnum", catnum)
            adapsh.SelectCommand.Parameters.AddWithValue("@itname", itname & "%")
            adapsh.Fill(sqlxt)
            CDGV.DataSource = sqlxt
        Catch ex As Exception
        End Try
    End Sub

    Private Sub addIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addIt.Click
        Call addNow()
    End Sub

    ''' <summary>
    ''' Adds the item selected in CDGV to the bill. CDGV column 0 holds the item name from dispItems
    ''' and is matched against purDG column 0. An existing line gets its quantity raised by 1;
    ''' otherwise the item number is looked up and addItems adds a new line. Nothing is added
    ''' without a bill number. blocking is reset first because a change to the lines needs a new
    ''' save before submit.
    ''' </summary>
    Private Sub addNow()
        blocking.Enabled = False
        blocking.CheckState = CheckState.Unchecked
        purDG.DataBindings.Clear()
        Dim catno As String = cotrolsfill.findnum("catNo", "cats", "catName", clicName.Text)
        Try
            If transNum.Text <> "" Then
                If findDuple(CDGV.CurrentRow.Cells(0).Value) Then
                    ' The current cell moves to the matched row first because
                    ' purDG_CellValueChanged computes the line total from CurrentRow. Without
                    ' this, the raised quantity would recompute whichever row happened to be
                    ' current.
                    purDG.CurrentCell = purDG.Rows(indox).Cells(0)
                    purDG.Rows(indox).Cells(3).Value = purDG.Rows(indox).Cells(3).Value + 1
                Else
                    ' The lookup uses both the item name and the category number, so an item with
                    ' the same name in another category is not picked.
                    Dim itno As String = cotrolsfill.findnum("ItemNo", "items", "itemName", CDGV.CurrentCell.Value, "catNo", catno)
                    Call addItems(catno, Val(itno))
                End If
            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
            End If
            payed.Text = toto.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when a purDG row other than the last has column 0 equal to theKey, and stores
    ''' that row's index in indox. The loop does not stop at a match, so with two equal rows indox
    ''' holds the later one. With one row or none the loop is skipped and False comes back. An
    ''' exception whose message contains "instance of" is not shown; any other is shown, and the
    ''' result is whatever was found before it.
    ''' </summary>
    Private Function findDuple(ByVal theKey As String)
        Dim indexx As Integer
        Dim KV As String
        Dim [nothing] As Boolean = False
        Dim rowscount As Integer
        Try
            rowscount = purDG.Rows.Count
            KV = theKey
            If rowscount > 1 Then
                ' Runs from 0 to Count-2, so the final grid row is never compared; for 4 rows it
                ' checks rows 0, 1 and 2.
                For i As Integer = 0 To rowscount - 2 Step 1
                    If KV = purDG.Rows(i).Cells(0).Value Then
                        [nothing] = True
                        indexx = purDG.Rows(i).Index
                        indox = indexx
                    End If
                Next
            End If
        Catch ex As Exception
            If ex.Message.Contains("instance of") = False Then
                MsgBox(ex.Message)
            End If
        End Try
        Return [nothing]
    End Function

    ''' <summary>
    ''' Reads the item's name, unit number and barcode by category and item number, turns the unit
    ''' number into its name, and appends a line. When no item matches, nothing is added and the
    ''' totals stay as they were.
    ''' </summary>
    Private Sub addItems(ByVal catN As Integer, ByVal itemNo As Integer)
        Dim itemdt As New DataTable
        Dim getunit As String
        Dim sqx As String
        Dim sqdat As SqlDataAdapter
        Try
            sqx = "select ItemName,unNo,barcode from items where catNo=@catN and itemNo=@itemNo"
            sqdat = New SqlDataAdapter(sqx, Con)
            sqdat.SelectCommand.Parameters.AddWithValue("@catN", catN)
            sqdat.SelectCommand.Parameters.AddWithValue("@itemNo", itemNo)
            sqdat.Fill(itemdt)
            If itemdt.Rows.Count <> 0 Then
                getunit = cotrolsfill.findname("unName", "purUnits", "unNo", itemdt.Rows(0).Item(1))
                ' Values go in purDG column order: name, barcode, unit, amount, expiry, price,
                ' total, catNo. A new line starts at quantity 1, today's expiry and price 0 (a Double:
                ' Mono parses a typed price by the type of the cell's value).
                purDG.Rows.Add(itemdt.Rows(0).Item(0), itemdt.Rows(0).Item(2), getunit, 1, Today.Date, 0.0, 0, catN)
                toto.Text = getTotal()
                payed.Text = toto.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column 6 (the line total) over rows whose name cell is not DBNull; lines totalling 10
    ''' and 5.5 give 15.5. On an error it shows the message and returns the sum reached so far.
    ''' </summary>
    Private Function getTotal()
        Dim total As Double = 0
        Try
            If purDG.Rows.Count > 0 Then
                For Each DGR As DataGridViewRow In purDG.Rows
                    If IsDBNull(DGR.Cells(0).Value) Then Continue For
                    total = total + DGR.Cells(6).Value
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return total
    End Function

    Private Sub RemvIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemvIt.Click
        Call removeItems()
    End Sub
    ''' <summary>
    ''' Takes one off the current line's quantity: 3 becomes 2, while a line at 1 or less is
    ''' removed. Lowering the quantity raises purDG_CellValueChanged, which redoes the line total;
    ''' the bill total is recomputed here in both cases. Removing the grid's uncommitted new row
    ''' throws an error whose message contains "Uncommitted", and that case gets its own prompt to
    ''' select another row.
    ''' </summary>
    Private Sub removeItems()
        Dim cellret As DataGridViewCell
        Try
            If purDG.CurrentRow.Cells(3).Value > 1 Then
                cellret = purDG.CurrentRow.Cells(3)
                cellret.Value = cellret.Value - 1
            Else
                purDG.Rows.RemoveAt(purDG.CurrentRow.Index)
            End If
            toto.Text = getTotal()
            payed.Text = toto.Text
        Catch ex As Exception
            If ex.Message.Contains("Uncommitted") = True Then
                MsgBox("السجل المحدد خالي الرجاء تحديد سجل آخر")
            Else
                MsgBox(ex.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' EndEdit commits a cell still being edited, and moving the current cell to the last row ends
    ''' editing on the line that was current, so saveiBill sees the final values. The following
    ''' steps run even when saveiBill stopped at a validation message, because saveiBill handles its
    ''' own errors. This is the only place blocking is enabled.
    ''' </summary>
    Private Sub saveBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBill.Click
        Try
            purDG.EndEdit()
            purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)
            Call saveiBill(transNum.Text)
            theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\67.png")
            blocking.Enabled = True
            blocking.CheckState = CheckState.Unchecked
            payed.BackColor = Color.White
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Bill number, company and importer must be non-empty; they are checked in that order, and the
    ''' first empty one stops the save with a message. The importer number is looked up by company
    ''' number and importer name, which ties the importer to the selected company. A bill with this
    ''' number has its header updated; otherwise a header is inserted. Either way saveiBilldet then
    ''' writes the lines.
    ''' </summary>
    Private Sub saveiBill(ByVal ibNo As String)
        Dim ics As String
        Dim inp As String
        Dim rep As String
        Try
            If transNum.Text = "" Then
                MsgBox("يجب ادخال رقم الفاتورة", MsgBoxStyle.Critical)
            Else
                If icomps.Text = "" Then
                    MsgBox("يجب تحديد اسم الشركة   ", MsgBoxStyle.Critical)
                Else
                    If impos.Text = "" Then
                        MsgBox("يجب تحديد اسم المورد  ", MsgBoxStyle.Critical)
                    Else
                        Dim cmd As New SqlCommand
                        Dim cmdup As New SqlCommand
                        Dim dat As Date
                        ics = cotrolsfill.findnum("icompanyNo", "importCompanies", "icompanyName", icomps.Text)
                        rep = cotrolsfill.findnum("repositoryNo", "repositories", "repositoryName", repos.Text)
                        inp = cotrolsfill.findnum("importerNo", "importers", "icompanyNo", ics, "importerName", impos.Text)
                        cmd.Connection = Con
                        cmdup.Connection = Con
                        cmd.CommandText = "select count(*) from importBills where ibillNo=@ibNo"
                        cmd.Parameters.AddWithValue("@ibNo", ibNo)
                        Open_Con()
                        ' DTP1.Text is converted to a Date here, so it must be a date string
                        ' readable in the current culture.
                        dat = DTP1.Text
                        If cmd.ExecuteScalar <> 0 Then
                            Open_Con()
                            cmdup.CommandText = "update importBills set icompanyNo=@ics, importerNo=@inp, icurrency=@curr, ibillDate=@CrDat, totalPrice=@total, payedMoney=@payed, remainedMoney=@remain, icomments=@comm, repositoryNo=@rep where ibillNo=@ibNo"
                            cmdup.Parameters.AddWithValue("@ics", Val(ics))
                            cmdup.Parameters.AddWithValue("@inp", Val(inp))
                            cmdup.Parameters.AddWithValue("@curr", currName.Text)
                            cmdup.Parameters.AddWithValue("@CrDat", dat)
                            cmdup.Parameters.AddWithValue("@total", toto.Text)
                            cmdup.Parameters.AddWithValue("@payed", payed.Text)
                            cmdup.Parameters.AddWithValue("@remain", remain.Text)
                            cmdup.Parameters.AddWithValue("@comm", commen.Text)
                            cmdup.Parameters.AddWithValue("@rep", Val(rep))
                            cmdup.Parameters.AddWithValue("@ibNo", ibNo)
                            cmdup.ExecuteNonQuery()
                            Call saveiBilldet(ibNo)
                        Else
                            Open_Con()
                            ' The insert relies on the table's column order: number, company,
                            ' importer, total, paid, remaining, date, currency, comments,
                            ' repository, then 0. showInvoice reads the header back by the same
                            ' positions, 0 to 8.
                            cmdup.CommandText = "insert into importBills values(@ibNo,@ics,@inp,@total,@payed,@remain,@CrDat,@curr,@comm,@rep,0)"
                            cmdup.Parameters.AddWithValue("@ibNo", ibNo)
                            cmdup.Parameters.AddWithValue("@ics", ics)
                            cmdup.Parameters.AddWithValue("@inp", inp)
                            cmdup.Parameters.AddWithValue("@total", toto.Text)
                            cmdup.Parameters.AddWithValue("@payed", payed.Text)
                            cmdup.Parameters.AddWithValue("@remain", remain.Text)
                            cmdup.Parameters.AddWithValue("@CrDat", dat)
                            cmdup.Parameters.AddWithValue("@curr", currName.Text)
                            cmdup.Parameters.AddWithValue("@comm", commen.Text)
                            cmdup.Parameters.AddWithValue("@rep", rep)
                            cmdup.ExecuteNonQuery()
                            Call saveiBilldet(ibNo)
                        End If
                    End If
                End If
            End If
            ' Close_Con runs only when no exception reached the catch.
            Close_Con()
        Catch ex As Exception
            MsgBox("لم يتم حفظ البيانات" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Walks purDG and passes each named line to updateItems. Each call gets the line's category
    ''' from column 7, its item number found by category and name, and its row index.
    ''' </summary>
    Private Sub saveiBilldet(ByVal ibNo As String)
        Dim itemNum As String
        Try
            ' Lines not yet stocked are written anew from the grid, so a line removed from the
            ' grid, or one whose expiry changed, does not keep its old stored row.
            Dim delcmd As New SqlCommand("delete from ibillDetails where ibillNo=@ibNo and stocked=0", Con)
            delcmd.Parameters.AddWithValue("@ibNo", ibNo)
            Open_Con()
            delcmd.ExecuteNonQuery()
            For Each DRB As DataGridViewRow In purDG.Rows
                If IsDBNull(DRB.Cells(0).Value) Then Continue For
                itemNum = Val(cotrolsfill.findnum("itemNo", "items", "catNo", DRB.Cells(7).Value, "itemName", DRB.Cells(0).Value))
                ' This test also skips a name cell that is Nothing or empty, which the DBNull test
                ' before it does not catch.
                If IsDBNull(DRB.Cells(0).Value) Or DRB.Cells(0).Value = "" Then Continue For
                Call updateItems(ibNo, DRB.Cells(7).Value, itemNum, DRB.Index)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one grid line, row indx, to ibillDetails. The existence check matches bill, category
    ''' and item only, but the update also requires the stored expiry to equal the grid's, so it
    ''' changes only a stored line with the same expiry. Otherwise a new row is inserted. lastIndx
    ''' is Count-2, so the information message shows once, for the row just before the last: with 4
    ''' grid rows, for row 2.
    ''' </summary>
    Private Sub updateItems(ByVal ibNo As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal indx As Integer)
        Dim comndS As New SqlCommand
        Dim cmdIU As New SqlCommand
        Dim xdat As Date
        Dim lastIndx As Integer = purDG.Rows.Count - 2
        comndS.Connection = Con
        cmdIU.Connection = Con
        comndS.CommandText = "select count(*) from ibillDetails where ibillNo=@ibNo and catNo=@cNo and itemNo=@iNo"
        comndS.Parameters.AddWithValue("@ibNo", ibNo)
        comndS.Parameters.AddWithValue("@cNo", cNo)
        comndS.Parameters.AddWithValue("@iNo", iNo)
        Try
            ' The unit name in column 2 is turned back into its number because ibillDetails stores
            ' unNo.
            Dim unitNum As Integer = Val(cotrolsfill.findnum("unNo", "purUnits", "unName", purDG.Rows(indx).Cells(2).Value))
            Open_Con()
            If comndS.ExecuteScalar <> 0 Then
                Open_Con()
                xdat = purDG.Rows(indx).Cells(4).Value
                cmdIU.CommandText = "update ibillDetails set itemPrice=@price, unNo=@unNo,  amount=@amount,expireDate=@exDat,totalPrice=@total,barcode=@barcode where ibillNo=@ibNo and catNo=@cNo and itemNo=@iNo and ExpireDate=@exDatx"
                cmdIU.Parameters.AddWithValue("@price", purDG.Rows(indx).Cells(5).Value)
                cmdIU.Parameters.AddWithValue("@unNo", unitNum)
                cmdIU.Parameters.AddWithValue("@amount", purDG.Rows(indx).Cells(3).Value)
                cmdIU.Parameters.AddWithValue("@exDat", xdat)
                cmdIU.Parameters.AddWithValue("@total", purDG.Rows(indx).Cells(6).Value)
                ' If replaces a Nothing barcode, because SqlCommand treats a parameter whose value
                ' is Nothing as not supplied.
                cmdIU.Parameters.AddWithValue("@barcode", If(purDG.Rows(indx).Cells(1).Value, ""))
                cmdIU.Parameters.AddWithValue("@ibNo", ibNo)
                cmdIU.Parameters.AddWithValue("@cNo", cNo)
                cmdIU.Parameters.AddWithValue("@iNo", iNo)
                cmdIU.Parameters.AddWithValue("@exDatx", xdat)
                cmdIU.ExecuteNonQuery()
                If indx = lastIndx Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)
                End If
            Else
                Open_Con()
                xdat = purDG.Rows(indx).Cells(4).Value
                ' Values follow the table's column order: bill, category, item, price, unit,
                ' expiry, amount, total, 0, barcode.
                cmdIU.CommandText = "insert into ibillDetails values(@ibNo,@cNo,@iNo,@price,@unNo,@exDat,@amount,@total,0,@barcode)"
                cmdIU.Parameters.AddWithValue("@ibNo", ibNo)
                cmdIU.Parameters.AddWithValue("@cNo", cNo)
                cmdIU.Parameters.AddWithValue("@iNo", iNo)
                cmdIU.Parameters.AddWithValue("@price", purDG.Rows(indx).Cells(5).Value)
                cmdIU.Parameters.AddWithValue("@unNo", unitNum)
                cmdIU.Parameters.AddWithValue("@exDat", xdat)
                cmdIU.Parameters.AddWithValue("@amount", purDG.Rows(indx).Cells(3).Value)
                cmdIU.Parameters.AddWithValue("@total", purDG.Rows(indx).Cells(6).Value)
                cmdIU.Parameters.AddWithValue("@barcode", If(purDG.Rows(indx).Cells(1).Value, ""))
                cmdIU.ExecuteNonQuery()
                If indx = lastIndx Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)
                End If
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the bill named in transNum, then disables or enables the editing controls by its
    ''' isblocked flag, so a blocked bill can be viewed but not edited through this form.
    ''' </summary>
    Private Sub disBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disBill.Click
        Call showInvoice(transNum.Text)
        If checkIfLocked(transNum.Text) = True Then
            Call lockItems()
            theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\66.png")
            theLock.BackgroundImageLayout = ImageLayout.Stretch
        Else
            Call unlockItems()
            theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\67.png")
            theLock.BackgroundImageLayout = ImageLayout.Stretch
        End If
    End Sub

    ''' <summary>
    ''' Loads the lines and the header of one bill. Stored lines hold numbers, so the item name is
    ''' looked up by category and item number, and the unit name by unit number, before the row goes
    ''' to UpdatedDT in purDG column order.
    ''' </summary>
    Private Sub showInvoice(ByVal ibillNum As String)
        Try
            Dim billDet As New DataTable
            Dim billMast As New DataTable
            Dim sqdetails As String
            Dim sqldapt As SqlDataAdapter
            Dim rs As DataRow
            Dim newRow As DataRow
            sqdetails = "select itemNo,barcode,unNo,amount,ExpireDate,itemPrice,totalPrice,catNo from ibillDetails where ibillNo=@ibillNum"
            sqldapt = New SqlDataAdapter(sqdetails, Con)
            sqldapt.SelectCommand.Parameters.AddWithValue("@ibillNum", ibillNum)
            ' Clearing keeps the columns made by iniDT and drops the previous bill's rows.
            UpdatedDT.Clear()
            'Fill the dataTable only
            sqldapt.Fill(billDet)
            'Loop through your table items
            For Each rs In billDet.Rows
                'Create a New row to hold your data
                newRow = UpdatedDT.NewRow()

                'Assign the values to the row from your old table
                newRow(0) = cotrolsfill.findname("itemName", "items", "catNo", rs.Item(7), "itemNo", rs.Item(0))
                newRow(1) = rs.Item(1)
                newRow(2) = cotrolsfill.findname("unName", "purUnits", "unNo", rs.Item(2))
                newRow(3) = rs.Item(3)
                newRow(4) = rs.Item(4)
                newRow(5) = rs.Item(5)
                newRow(6) = rs.Item(6)
                newRow(7) = rs.Item(7)
                'Add the new row to your new Table
                UpdatedDT.Rows.Add(newRow)
            Next
            ' The lines go into the grid as unbound rows, so lines can still be added with Rows.Add.
            purDG.Rows.Clear()
            For Each rs In UpdatedDT.Rows : purDG.Rows.Add(rs.ItemArray) : Next

            Dim sqlmast As String = "select * from importBills where ibillNo=@ibillNum"
            Dim sqlmastapt As New SqlDataAdapter(sqlmast, Con)
            sqlmastapt.SelectCommand.Parameters.AddWithValue("@ibillNum", ibillNum)
            sqlmastapt.Fill(billMast)
            ' The header row is read by position. When no bill has this number, Rows(0) throws and
            ' the message is shown; purDG has already been cleared, and the header fields keep
            ' their earlier values.
            transNum.Text = billMast.Rows(0).Item(0)
            icomps.Text = cotrolsfill.findname("icompanyName", "importCompanies", "icompanyNo", billMast.Rows(0).Item(1))
            impos.Text = cotrolsfill.findname("importerName", "importers", "importerNo", billMast.Rows(0).Item(2))
            DTP1.Text = billMast.Rows(0).Item(6)
            currName.Text = billMast.Rows(0).Item(7)
            toto.Text = billMast.Rows(0).Item(3)
            payed.Text = billMast.Rows(0).Item(4)
            remain.Text = billMast.Rows(0).Item(5)
            commen.Text = billMast.Rows(0).Item(8)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the bill's isblocked value is not DBNull and equals True. On an error
    ''' the message is shown and False is returned.
    ''' </summary>
    Private Function checkIfLocked(ByVal RNo As String)
        Dim yus As Boolean = False
        Try
            Dim prvcmd As New SqlCommand
            prvcmd.Connection = Con
            prvcmd.CommandText = "select isblocked from importBills where ibillNo=@RNo "
            prvcmd.Parameters.AddWithValue("@RNo", RNo)
            Open_Con()
            If IsDBNull(prvcmd.ExecuteScalar) = False And prvcmd.ExecuteScalar = True Then
                yus = True
            Else
                yus = False
            End If
            prvcmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return yus
    End Function

    ''' <summary>
    ''' A change to the paid amount recomputes remain, and the white background is restored once a
    ''' non-zero amount is entered.
    ''' </summary>
    Private Sub payed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payed.TextChanged
        remain.Text = getRemain()
        If Val(payed.Text) <> 0 Then
            payed.BackColor = Color.White
        End If

    End Sub
    ''' <summary>
    ''' Val reads the leading number of each box and gives 0 for text with none. A total of "150"
    ''' and a paid amount of "100" give 50, and a paid box with no number leaves the whole total
    ''' remaining.
    ''' </summary>
    Private Function getRemain()
        Dim [rem] As Double = Val(toto.Text) - Val(payed.Text)
        Return [rem]
    End Function

    Private Sub savPrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savPrCard.Click
        Call printiBill()
    End Sub
    Private Sub printiBill()
        MsgBox("print not set yet", MsgBoxStyle.Information)
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        Call DeliBill()
    End Sub
    ''' <summary>
    ''' After a Yes answer, the bill's lines are deleted before its header, both by the number in
    ''' transNum; then the grid and the number are cleared. Unlike saveiBilldet, this delete has no
    ''' stocked condition.
    ''' </summary>
    Private Sub DeliBill()
        Try
            Dim cmd As New SqlCommand
            Dim delcmd As New SqlCommand
            cmd.Connection = Con
            delcmd.Connection = Con
            Dim resp As Long
            ' MsgBox returns the clicked button, which is compared with vbYes; any other answer
            ' leaves the bill untouched.
            resp = MsgBox("هل تريد حذف هذه الفاتورة ", MsgBoxStyle.YesNo, "worning")
            If resp = vbYes Then
                cmd.CommandText = "delete from ibillDetails where iBillNo=@billNo"
                cmd.Parameters.AddWithValue("@billNo", transNum.Text)
                delcmd.CommandText = "delete from importBills where iBillNo=@billNo"
                delcmd.Parameters.AddWithValue("@billNo", transNum.Text)
                Open_Con()
                cmd.ExecuteNonQuery()
                delcmd.ExecuteNonQuery()
                Close_Con()
                purDG.Rows.Clear()
                transNum.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub showCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showCard.Click
        MsgBox("print preview not set yet", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' submit and repos are usable only while blocking is checked. blocking itself is enabled only
    ''' after a save, so choosing the repository and submitting follow a saved bill.
    ''' </summary>
    Private Sub blocking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blocking.CheckedChanged
        If blocking.Checked = True Then
            submit.Enabled = True
            repos.Enabled = True
        Else
            submit.Enabled = False
            repos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' pricing reads the bill number, repository name and currency from systemVariables, so these
    ''' are set before the dialog opens; after it closes, the editing controls are locked.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        systemVariables.PibillNo = transNum.Text
        systemVariables.PReposName = repos.Text
        systemVariables.Pcurrncy = currName.Text
        pricing.ShowDialog()
        ' A closed dialog keeps its grid and rows; the next pricing opens a new one for its own bill.
        pricing.Dispose()
        Call lockItems()
        theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\66.png")
        theLock.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub purDG_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles purDG.CellValueChanged
        ' The line total set below raises this event again (Mono raises it even for an equal
        ' value), so a change of the read-only total column itself ends here.
        If e.ColumnIndex = 6 Then Exit Sub
        Try
            ' The line total is quantity (column 3) times price (column 5) of CurrentRow, so 3 at
            ' 2.5 gives 7.5. Errors, such as a non-numeric value, are ignored and the old total
            ' stays.
            purDG.CurrentRow.Cells(6).Value = purDG.CurrentRow.Cells(3).Value * purDG.CurrentRow.Cells(5).Value
            toto.Text = getTotal()
            payed.Text = toto.Text
            remain.Text = getRemain()
            ' A change to any line disables blocking until the next save.
            blocking.Enabled = False
            blocking.CheckState = CheckState.Unchecked
        Catch ex As Exception

        End Try
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts a new bill with a fresh number, an empty grid and unlocked editing controls, whatever
    ''' the lock state of the bill shown before.
    ''' </summary>
    Private Sub newBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newBill.Click
        Call genNewNumber()
        theLock.BackgroundImage = Image.FromFile(System.IO.Directory.GetCurrentDirectory & "\68.png")
        theLock.BackgroundImageLayout = ImageLayout.Stretch
        Call unlockItems()
    End Sub

    Private Sub genNewNumber()
        Try

            ' Parts are zero-padded, so different moments give different numbers. For example,
            ' month 1 day 12 gives "0112" and month 11 day 2 gives "1102".
            transNum.Text = GenTransNo()
            purDG.Rows.Clear()
        Catch ex As Exception
            UpdatedDT.Clear()
        End Try
    End Sub

    Private Sub GenNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNumbers.Click
        FindBill.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disables the five controls that change lines or the stored bill; unlockItems enables the
    ''' same five.
    ''' </summary>
    Private Sub lockItems()
        addIt.Enabled = False
        RemvIt.Enabled = False
        purDG.Enabled = False
        saveBill.Enabled = False
        delete.Enabled = False
    End Sub
    Private Sub unlockItems()
        addIt.Enabled = True
        RemvIt.Enabled = True
        purDG.Enabled = True
        saveBill.Enabled = True
        delete.Enabled = True
    End Sub

    ''' <summary>
    ''' Shortcuts shared with CDGV_KeyDown: F1 or Left adds the selected item, and F2 or Right takes
    ''' one off the current line.
    ''' </summary>
    Private Sub addIt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles addIt.KeyDown
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Left Then
            Call addNow()
        End If

        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Right Then
            Call removeItems()
        End If
    End Sub

    Private Sub CDGV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CDGV.KeyDown
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Left Then
            Call addNow()
        End If

        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Right Then
            Call removeItems()
        End If
    End Sub

    ''' <summary>
    ''' In the bill grid only Right removes; Enter moves focus to scbutton and shows its text.
    ''' </summary>
    Private Sub purDG_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles purDG.KeyDown
        If e.KeyCode = Keys.Enter Then
            scbutton.Focus()
            MsgBox(scbutton.Text)
        End If

        If e.KeyCode = Keys.Right Then
            Call removeItems()
        End If
    End Sub

    ''' <summary>
    ''' Barcode mode disables manual picking by category, search and addIt, and gives focus to the
    ''' barcode box; RadioButton1 restores manual mode.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        clicName.Enabled = False
        srch.Enabled = False
        addIt.Enabled = False
        bcode.Enabled = True
        bcode.Focus()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        clicName.Enabled = True
        srch.Enabled = True
        addIt.Enabled = True
        bcode.Enabled = False
    End Sub

    ''' <summary>
    ''' On Enter the scanned code is counted. No match shows a message, exactly one goes to
    ''' addbarcNow, and more than one adds nothing here. The box is then cleared and refocused for
    ''' the next scan.
    ''' </summary>
    Private Sub bcode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bcode.KeyDown
        Dim shlist As New itemShortList
        If e.KeyCode = Keys.Enter Then
            If countItems(bcode.Text) = 0 Then
                MsgBox("باركود غير مشل ضمن بياناتنا")
            Else
                If countItems(bcode.Text) = 1 Then
                    Call addbarcNow(bcode.Text)
                End If
            End If
            bcode.Text = ""
            bcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Barcode counterpart of addNow: the category, item number and name are all found by barcode.
    ''' The name is used for the duplicate check because purDG column 0 holds names, and an
    ''' ambiguous barcode is refused with a message.
    ''' </summary>
    Private Sub addbarcNow(ByVal bcode As String)
        blocking.Enabled = False
        blocking.CheckState = CheckState.Unchecked
        purDG.DataBindings.Clear()
        Try
            If transNum.Text <> "" Then
                If countItems(bcode) > 1 Then
                    MsgBox("يمكن قراءة الباركور لوجود أكثرمن منتج بنفس الباركور الرجاء استخدام الادخال اليدوي")
                Else
                    Dim catN As Integer = Val(cotrolsfill.findnum("catNo", "items", "barcode", bcode))
                    Dim itemN As Integer = Val(cotrolsfill.findnum("itemNo", "items", "barcode", bcode))
                    Dim itnm As String = cotrolsfill.findname("itemName", "items", "barcode", bcode)
                    If findDuple(itnm) Then
                        purDG.CurrentCell = purDG.Rows(indox).Cells(0)
                        purDG.Rows(indox).Cells(3).Value = purDG.Rows(indox).Cells(3).Value + 1
                    Else
                        Call addItems(catN, itemN)
                    End If
                End If
            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counts items carrying the barcode. Any exception gives 0, so bcode_KeyDown reports a
    ''' database failure the same way as an unknown barcode.
    ''' </summary>
    Private Function countItems(ByVal bcode As String)
        Dim numc As Integer = 0
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = Con
            cmd.CommandText = "select count(*) from items where barcode=@bcode"
            cmd.Parameters.AddWithValue("@bcode", bcode)
            Open_Con()
            numc = cmd.ExecuteScalar
        Catch ex As Exception
            numc = 0
        End Try
        Return numc
    End Function


    Private Sub remain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remain.TextChanged

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub CDGV_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CDGV.CellContentClick

    End Sub

    Private Sub purDG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles purDG.CellContentClick

    End Sub

    ''' <summary>
    ''' Each new total resets the paid amount to the full total, which makes payed_TextChanged set
    ''' remain to 0; for example, "150" gives paid "150" and remaining 0.
    ''' </summary>
    Private Sub toto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toto.TextChanged
        payed.Text = toto.Text
    End Sub
End Class
