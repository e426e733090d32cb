''' <summary>
''' Shows an import bill's lines and the lines returned from it in two grids, and moves items one
''' unit at a time between them. A bill number typed in transNum is loaded by showAll. For each of
''' the ibillDetails and importBillsBack tables, showInvoice reads the raw numeric rows into an orig
''' table, turns the numbers into names in an Updated table, and binds that table to ibillDG or
''' backGV. showmain then fills the header fields. The add and remove buttons run MovFromBill or
''' MovToBill, which change the database through updateData, insertData and remItem, reload both
''' grids, and then recompute the totals. The move methods depend on findDuple having just set the
''' shared field indox.
''' </summary>
Public Class iBillBackfrm
    ''' <summary>
    ''' Index of the last row whose item name matched in the grid that findDuple searched most
    ''' recently. MovFromBill and MovToBill read it straight after calling findDuple.
    ''' </summary>
    Dim indox As Integer
    ''' <summary>
    ''' Display tables bound to ibillDG and backGV. They hold names where the database holds
    ''' numbers. The orig tables hold the raw rows as read.
    ''' </summary>
    Dim UpdatedDT1 As New DataTable
    Dim UpdatedDT2 As New DataTable
    Dim origDT1 As New DataTable
    Dim origDT2 As New DataTable
    ''' <summary>
    ''' Both display tables get the same six columns, in the order showInvoice fills them by index:
    ''' item name, category name, amount, unit name, unit price, total. It runs once at Load, since
    ''' adding an existing column name to a DataTable throws.
    ''' </summary>
    Private Sub constructDT()
        UpdatedDT1.Columns.Add("itemName", GetType(String))
        UpdatedDT1.Columns.Add("catName", GetType(String))
        UpdatedDT1.Columns.Add("amount", GetType(Int32))
        UpdatedDT1.Columns.Add("unName", GetType(String))
        UpdatedDT1.Columns.Add("itemPrice", GetType(Double))
        UpdatedDT1.Columns.Add("totalPrice", GetType(Double))

        UpdatedDT2.Columns.Add("itemName", GetType(String))
        UpdatedDT2.Columns.Add("catName", GetType(String))
        UpdatedDT2.Columns.Add("amount", GetType(Int32))
        UpdatedDT2.Columns.Add("unName", GetType(String))
        UpdatedDT2.Columns.Add("itemPrice", GetType(Double))
        UpdatedDT2.Columns.Add("totalPrice", GetType(Double))
    End Sub
    ''' <summary>
    ''' Totals are read from the grid cells, so they are computed only after showAll has rebound the
    ''' grids.
    ''' </summary>
    Private Sub GenNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNumbers.Click

        showAll()
        getiBillTotal()
        getBiBillTotal()
    End Sub
    ''' <summary>
    ''' Both calls use the same bill number. The header is loaded by each call that finds rows, so
    ''' it can be loaded twice.
    ''' </summary>
    Private Sub showAll()
        showInvoice(transNum.Text, "ibillDetails", ibillDG, origDT1, UpdatedDT1)
        showInvoice(transNum.Text, "importBillsBack", backGV, origDT2, UpdatedDT2)
    End Sub
    ''' <summary>
    ''' Fills orDT with columns in the select order: catNo, itemNo, amount, unNo, itemPrice,
    ''' totalPrice. It then builds one display row per raw row. The item name is looked up by both
    ''' category and item number, because an item number alone is used together with its category.
    ''' If there are no rows, the grid stays unbound and posts gets a message: one for a missing or
    ''' empty bill, another for a bill with no returns.
    ''' </summary>
    Private Sub showInvoice(ByVal ibillNum As String, ByVal tabl As String, ByVal DGV As DataGridView, _
                     ByVal orDT As DataTable, ByVal UpDT As DataTable)

        Try
            UpDT.Clear()
            orDT.Clear()
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows otherwise.
            DGV.DataSource = Nothing
            Dim da As SqlClient.SqlDataAdapter
            Dim dr As DataRow
            ' tabl is joined into the query text; its only caller passes the two fixed table
            ' names.
            Dim str As String = "select catNo,itemNo,amount,unNo,itemPrice,totalPrice from " + tabl + " where ibillNo=@ibillNo"
            da = New SqlClient.SqlDataAdapter(str, Con)
            da.SelectCommand.Parameters.AddWithValue("@ibillNo", ibillNum)
            da.Fill(orDT)
            If orDT.Rows.Count > 0 Then
                For Each row As DataRow In orDT.Rows
                    dr = UpDT.NewRow

                    dr(0) = findname("itemName", "items", "catNo", row(0), "itemNo", row(1), "", "", "", "", "", "")
                    dr(1) = findname("catName", "cats", "catNo", row(0), "", "", "", "", "", "", "", "")
                    dr(2) = row(2)
                    dr(3) = findname("unName", "purUnits", "unNo", row(3), "", "", "", "", "", "", "", "")
                    dr(4) = row(4)
                    dr(5) = row(5)
                    UpDT.Rows.Add(dr)
                Next


                DGV.DataSource = UpDT
                ' The header comes from importBills, not from the line table just read.
                showmain(ibillNum)
            Else
                Dim thePost As String
                If tabl = "ibillDetails" Then
                    thePost = "لاتوجد فاتورة بهذالرقم أو أنها خالية"
                Else
                    thePost = "لايوجد مرتجع لهذه الفاتورة"
                End If
                posts.Text = thePost
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the importBills row by position: column 1 is the company number, 2 the importer
    ''' number, 4 the paid amount, 6 the date and 7 the currency. If the bill number does not exist,
    ''' Rows(0) throws and the catch shows the message.
    ''' </summary>
    Private Sub showmain(ByVal ibillNum As String)
        Dim DT As New DataTable
        Try
            Dim str As String = "select * from importBills where ibillNo=@ibillNo"
            Dim da As New SqlClient.SqlDataAdapter(str, Con)
            da.SelectCommand.Parameters.AddWithValue("@ibillNo", ibillNum)
            da.Fill(DT)


            ComName.Text = findname("icompanyName", "importCompanies", "icompanyNo", DT.Rows(0)(1), "", "", "", "", "", "", "", "")

            imprtr.Text = findname("importerName", "importers", "importerNo", DT.Rows(0)(2), "", "", "", "", "", "", "", "")

            DTP1.Text = DT.Rows(0)(6)
            currn.Text = DT.Rows(0)(7)
            payd.Text = DT.Rows(0)(4)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The checkbox enables or disables the withdrow and repos controls together.
    ''' </summary>
    Private Sub withdrowal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles withdrowal.CheckedChanged
        If withdrowal.Checked = True Then
            withdrow.Enabled = True
            repos.Enabled = True

        Else
            withdrow.Enabled = False
            repos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves one unit of the selected bill line to the returns, then refreshes both totals.
    ''' </summary>
    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        MovFromBill()
        getiBillTotal()
        getBiBillTotal()
    End Sub
    ''' <summary>
    ''' Resolves the category number from the category name in cell 1, then the item number from
    ''' that category plus the item name in cell 0. The new totals are always new amount times the
    ''' unit price in cell 4. For example, with a bill amount of 3 and a price of 2.5, mk is 2 and
    ''' ssm is 5.
    ''' </summary>
    Private Sub MovFromBill()
        Try
            Dim catNo As Integer = Val(findnum("catNo", "cats", "catName", ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(1).Value, "", "", "", "", "", "", "", ""))
            Dim iNo As Integer = Val(findnum("itemNo", "items", "catNo", catNo, "itemName", ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(0).Value, "", "", "", "", "", ""))

            Dim theKey As String = ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(0).Value
            Dim mm As Integer
            Dim ssm As Double
            Dim ccm As Double
            Dim mk As Integer
            Dim jk As Integer
            Dim jjki As Integer
            Dim unn As Integer
            If findDuple(theKey, backGV) = True Then
                ' When the amount is 0 or less, this branch changes nothing.
                If ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(2).Value > 0 Then

                    mk = ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(2).Value - 1
                    ssm = mk * ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(4).Value
                    ' Makes backGV's current row the matching return row, so that the price read
                    ' through CurrentRow below belongs to that row.
                    backGV.CurrentCell = backGV.Rows.Item(indox).Cells(0)
                    updateData(transNum.Text, "ibillDetails", mk, ssm, catNo, iNo)

                    mm = backGV.Rows.Item(indox).Cells(2).Value + 1
                    ccm = mm * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                    updateData(transNum.Text, "importBillsBack", mm, ccm, catNo, iNo)
                    If mk <= 0 Then

                        remItem(transNum.Text, "ibillDetails", catNo, iNo)
                    End If
                End If
            Else
                ' The item is not yet in the returns. insertData copies expiry, stocked flag and
                ' barcode from the bill line, so that line must still exist. This is why remItem
                ' runs after the insert.
                mk = ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(2).Value - 1
                ssm = mk * ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(4).Value
                updateData(transNum.Text, "ibillDetails", mk, ssm, catNo, iNo)

                ' The unit number is found from the unit name shown in cell 3.
                unn = Val(findnum("unNo", "purUnits", "unName", ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(3).Value, "", "", "", "", "", "", "", ""))
                insertData(transNum.Text, "importBillsBack", unn, ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(4).Value, catNo, iNo)
                If mk <= 0 Then

                    remItem(transNum.Text, "ibillDetails", catNo, iNo)
                End If

            End If
            ' Grid positions are saved before showAll rebinds both grids, and restored afterwards
            ' so the selection stays in place.
            If ibillDG.CurrentRow IsNot Nothing Then
                jk = ibillDG.CurrentRow.Index
            Else
                jk = 0
            End If
            If backGV.CurrentRow IsNot Nothing Then
                jjki = backGV.CurrentRow.Index
            Else
                jjki = 0
            End If
            showAll()
            ' A saved position that is now the grid's new row is not made current: under Mono that
            ' adds a blank row to the bound table.
            If jk < ibillDG.Rows.Count - 1 Then ibillDG.CurrentCell = ibillDG.Rows.Item(jk).Cells(0)
            If jjki < backGV.Rows.Count - 1 Then backGV.CurrentCell = backGV.Rows.Item(jjki).Cells(0)

        Catch ex As Exception
            ' Exceptions whose message contains this phrase, as .NET's null-reference message does
            ' (for example, when no row is current), are not shown. The grids are reloaded
            ' instead.
            If Not ex.Message.Contains("instance of an object") Then
                MsgBox(ex.Message)
            Else
                showAll()
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Mirror of MovFromBill: moves one unit from the selected return line back to the bill, with
    ''' the two grids and tables swapped. Here every exception message is shown.
    ''' </summary>
    Private Sub MovToBill()
        Try
            Dim catNo As Integer = Val(findnum("catNo", "cats", "catName", backGV.Rows(backGV.CurrentRow.Index).Cells(1).Value, "", "", "", "", "", "", "", ""))
            Dim iNo As Integer = Val(findnum("itemNo", "items", "catNo", catNo, "itemName", backGV.Rows(backGV.CurrentRow.Index).Cells(0).Value, "", "", "", "", "", ""))

            Dim theKey As String = backGV.Rows(backGV.CurrentRow.Index).Cells(0).Value

            Dim mm As Integer
            Dim ssm As Double
            Dim ccm As Double
            Dim mk As Integer
            Dim jk As Integer
            If findDuple(theKey, ibillDG) = True Then

                If backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value > 0 Then
                    mm = backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value - 1
                    ssm = mm * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                    ' Sets the current row to the matching bill row, so that the price read
                    ' through ibillDG.CurrentRow below comes from it.
                    ibillDG.CurrentCell = ibillDG.Rows.Item(indox).Cells(0)
                    updateData(transNum.Text, "importBillsBack", mm, ssm, catNo, iNo)

                    mk = ibillDG.Rows.Item(indox).Cells(2).Value + 1
                    ccm = mk * ibillDG.Rows(ibillDG.CurrentRow.Index).Cells(4).Value
                    updateData(transNum.Text, "ibillDetails", mk, ccm, catNo, iNo)
                    If mm <= 0 Then

                        remItem(transNum.Text, "importBillsBack", catNo, iNo)
                    End If
                End If
            Else

                mm = backGV.Rows(backGV.CurrentRow.Index).Cells(2).Value - 1
                ssm = mm * backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value
                updateData(transNum.Text, "importBillsBack", mm, ssm, catNo, iNo)

                ' Here jk holds the unit number, not a row index.
                jk = Val(findnum("unNo", "purUnits", "unName", backGV.Rows(backGV.CurrentRow.Index).Cells(3).Value, "", "", "", "", "", "", "", ""))
                insertData(transNum.Text, "ibillDetails", jk, backGV.Rows(backGV.CurrentRow.Index).Cells(4).Value, catNo, iNo)
                If mm <= 0 Then

                    remItem(transNum.Text, "importBillsBack", catNo, iNo)
                End If
            End If

            ' Saved grid positions, restored after showAll in the same way as in MovFromBill.
            Dim kawl As Integer
            Dim vbbml As Integer
            If ibillDG.CurrentRow IsNot Nothing Then
                kawl = ibillDG.CurrentRow.Index
            Else
                kawl = 0
            End If
            If backGV.CurrentRow IsNot Nothing Then
                vbbml = backGV.CurrentRow.Index
            Else
                vbbml = 0
            End If
            showAll()
            If kawl < ibillDG.Rows.Count - 1 Then ibillDG.CurrentCell = ibillDG.Rows.Item(kawl).Cells(0)
            If vbbml < backGV.Rows.Count - 1 Then backGV.CurrentCell = backGV.Rows.Item(vbbml).Cells(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub insertData(ByVal billNo As String, ByVal tabl As String, ByVal unNo As Integer, ByVal itemPrice As Double, ByVal cNo As Integer, ByVal iNo As Integer)
        Dim amnt As Integer
        amnt = 1

        Dim totVal As Double
        totVal = amnt * itemPrice

        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            ' The one new line keeps the expiry, stocked flag and barcode of a line it comes from in
            ' the other table, which the callers delete only after this insert. The amount is
            ' always 1, so the total equals the unit price.
            cmd.CommandText = "insert into " & tabl & "(ibillNo,catNo,itemNo,itemPrice,unNo,amount,totalPrice,stocked,ExpireDate,barcode) select top 1 @ibillNo," & cNo & _
                              "," & iNo & "," & itemPrice & _
                              "," & unNo & "," & amnt & _
                              "," & totVal & ",stocked,ExpireDate,barcode from " & If(tabl = "ibillDetails", "importBillsBack", "ibillDetails") & _
                              " where ibillNo=@ibillNo and catNo=@catNo and itemNo=@itemNo"
            cmd.Parameters.AddWithValue("@ibillNo", transNum.Text)
            cmd.Parameters.AddWithValue("@catNo", cNo)
            cmd.Parameters.AddWithValue("@itemNo", iNo)
            Open_Con()
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets, rather than adds to, the amount and total of every line of the bill with that category
    ''' and item. Callers pass the already computed new values.
    ''' </summary>
    Private Sub updateData(ByVal billNo As String, ByVal tabl As String, ByVal Amnt As Integer, ByVal totVal As Double, ByVal cNo As Integer, ByVal iNo As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            cmd.CommandText = "update " & tabl & " set amount=" & Amnt & ", totalPrice=" & totVal & " where ibillNo=@ibillNo and catNo=" & cNo & " and itemNo=" & iNo & ""
            cmd.Parameters.AddWithValue("@ibillNo", billNo)
            Open_Con()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every line of the bill with that category and item. The move methods call it once an
    ''' amount has dropped to zero or below.
    ''' </summary>
    Private Sub remItem(ByVal billNo As String, ByVal tabl As String, ByVal cNo As Integer, ByVal iNo As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            cmd.CommandText = "delete from " & tabl & " where ibillNo=@ibillNo and catNo=" & cNo & " and itemNo=" & iNo & ""
            cmd.Parameters.AddWithValue("@ibillNo", billNo)
            Open_Con()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub insertItem(ByVal dr As DataRow, ByVal tabl As String)
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            cmd.CommandText = "in from " & tabl & " where ibillNo=@ibillNo and catNo=@catNo and itemNo=@itemNo"
            cmd.Parameters.AddWithValue("@ibillNo", dr(0))
            cmd.Parameters.AddWithValue("@catNo", dr(0))
            cmd.Parameters.AddWithValue("@itemNo", dr(0))
            Open_Con()
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Compares theKey with the item name in cell 0 of each row. The loop stops at Count - 2, which
    ''' leaves out the grid's trailing new row; with 4 rows, it checks indexes 0 to 2. It does not
    ''' stop at the first match, so indox ends at the last match. It matches on item name alone.
    ''' </summary>
    Private Function findDuple(ByVal theKey As String, ByVal dgv As DataGridView) As Object
        Dim By As Boolean = False


        Try
            Dim countDgvItem As Integer = dgv.Rows.Count

            Dim i As Integer

            For i = 0 To countDgvItem - 2
                If theKey = dgv.Rows(i).Cells(0).Value.ToString Then
                    By = True
                    indox = dgv.Rows.Item(i).Index
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return By

    End Function
    ''' <summary>
    ''' Sums the total column over rows whose item-name cell is not DBNull and writes the sum to
    ''' toto1.
    ''' </summary>
    Private Sub getiBillTotal()
        Dim toto As Double = 0

        Try
            If ibillDG.Rows.Count > 0 Then

                For Each row As DataGridViewRow In ibillDG.Rows

                    If IsDBNull(row.Cells(0).Value) Then
                        Continue For
                    Else
                        toto += row.Cells(5).Value
                    End If
                Next
            End If
            toto1.Text = toto
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the return total to both BTotal and reGet, then sets the net to the bill total minus
    ''' the returns; for example, 100 - 30 gives 70. It reads toto1, so it must run after
    ''' getiBillTotal.
    ''' </summary>
    Private Sub getBiBillTotal()
        Dim totoo As Double = 0

        Try
            If backGV.Rows.Count > 0 Then

                For Each row As DataGridViewRow In backGV.Rows

                    If IsDBNull(row.Cells(0).Value) Then
                        Continue For
                    Else
                        totoo += row.Cells(5).Value
                    End If
                Next
            End If
            BTotal.Text = totoo
            reGet.Text = totoo
            NetVal.Text = Val(toto1.Text) - Val(reGet.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub remButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remButton.Click
        MovToBill()
        getiBillTotal()
        getBiBillTotal()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads both grids without recomputing the totals.
    ''' </summary>
    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        showAll()
    End Sub

    Private Sub withdrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles withdrow.Click
        MsgBox("لم يتم برمجتها")
    End Sub

    ''' <summary>
    ''' constructDT must run before any grid is filled. Both grids get the same setup, and column 3,
    ''' the unit name, is given the purUnits names.
    ''' </summary>
    Private Sub iBillBackfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        constructDT()
        hookNewRow(ibillDG)
        hookNewRow(backGV)
        DgridCombo("unName", "purUnits", ibillDG.Columns(3), Nothing, Nothing, "")
        DgridCombo("unName", "purUnits", backGV.Columns(3), Nothing, Nothing, "")

    End Sub

    ''' <summary>
    ''' Each link opens another form as an MDI child of main.
    ''' </summary>
    Private Sub imrNames_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imrNames.LinkClicked
        importers.MdiParent = main
        importers.Show()
    End Sub

    Private Sub billManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billManager.LinkClicked
        ibillManagement.MdiParent = main
        ibillManagement.Show()
    End Sub

    Private Sub PiBill_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PiBill.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub

    Private Sub imComp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imComp.LinkClicked
        importComps.MdiParent = main
        importComps.Show()
    End Sub
End Class
