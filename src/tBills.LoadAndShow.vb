' Runs the sales-bill form: loading it fills the lookup combos, builds UpdatedDT as the table of
' bill lines bound to purDG, and creates a new bill number. Choosing a repository and category
' fills CDGV with matching stock and colours low quantities. Each click of insItems takes one unit
' from stock, adds or updates the bill line, rewrites the bill header, and reloads both grids
' through showItems and showInvoice. Closing the form calls remTBillv2 for an empty bill or when
' the user agrees, and otherwise sets confirmFlag to 2.
Imports System.Data.SqlClient

Partial Public Class tBills
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The column order is positional: showInvoice fills rows by index 0 to 7, so a column moved
    ''' here changes what lands in each field. Running it twice would add duplicate column names and
    ''' throw, which is shown only as a message.
    ''' </summary>
    Private Sub iniDT()
        Try

            UpdatedDT.Columns.Add("itemName", GetType(String))
            UpdatedDT.Columns.Add("amount", GetType(Int32))
            UpdatedDT.Columns.Add("parUnits", GetType(String))
            UpdatedDT.Columns.Add("ExpireDate", GetType(Date))
            UpdatedDT.Columns.Add("sprice", GetType(Double))
            UpdatedDT.Columns.Add("totalPrice", GetType(Double))
            UpdatedDT.Columns.Add("catNo", GetType(Int32))
            UpdatedDT.Columns.Add("repoNo", GetType(Int32))
            purDG.DataSource = UpdatedDT
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub tBills_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The grid counts its blank new row, so a count of 1 or less means the bill has no lines
        ' and is removed without asking.
        If purDG.Rows.Count <= 1 Then
            remTBillv2(transNum.Text)
        Else
            Dim flag As Long
            flag = MsgBox("الفاتورة الحالية لم يتم تأكيد حفظها، هل تريد حذفها؟", MsgBoxStyle.YesNo, "worning")
            If flag = vbYes Then
                remTBillv2(transNum.Text)
            Else
                ' Marks that the user kept the unconfirmed bill.
                confirmFlag = 2
            End If
        End If
    End Sub
    ''' <summary>
    ''' The steps share one Try, so a failure in any of them skips all the later ones, including the
    ''' new bill number.
    ''' </summary>
    Private Sub tBills_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fillcombo("repositoryName", "repositories", repos)
            fillcombo("insuranceName", "insurance", orgaName)
            fillcombo("currencyName", "currency", currName)

            dawam.Text = GetDawam()
            DgridCombo("unName", "purUnits", purDG.Columns(2))
            iniDT()
            prepareData()
            genNewNumber()
            autocomIns()
            ' Client number 0 supplies the default customer shown on a new bill.
            customer.Text = findname("clientName", "clients", "clientNo", 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" when the query throws. Close_Con is in Finally, so the connection is closed on
    ''' success and on failure.
    ''' </summary>
    Private Function GetDawam()
        Dim avd As String = ""
        Try
            ' Instantiate an SqlCommand object
            Dim Cmd As New SqlCommand
            ' Tell the SqlCommand the SqlConnection to use
            Cmd.Connection = Con
            ' SqlCommand.ExecuteScalar expects a SELECT statement
            Cmd.CommandText = "select dawam from settingz"
            ' Open the connection
            Open_Con()
            ' Now call ExecuteScalar to execute the SQL SELECT statement
            avd = Cmd.ExecuteScalar()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Close connection
            Close_Con()
        End Try
        Return avd
    End Function

    Private Sub repos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles repos.SelectedIndexChanged
        Dim repoNo As String
        repoNo = findnum("repositoryNo", "repositories", "repositoryName", repos.Text)
        ' The category is cleared before the list is refilled, so a category from the old
        ' repository does not stay selected.
        catCName.Text = ""
        fillcombo("catName", "cats", catCName)
    End Sub

    Private Sub catCName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles catCName.SelectedIndexChanged
        showItems(srch.Text)
        CHStyles()
    End Sub
    ''' <summary>
    ''' Colours the name cell by the quantity in column 2. For example, 7 gives pink with red text,
    ''' 3 gives red with white text, and 12 stays plain. The new row is skipped because it has no
    ''' quantity.
    ''' </summary>
    Private Sub CHStyles()
        Dim styleX2, styleX3 As New DataGridViewCellStyle
        Try
            styleX3.BackColor = Color.LightPink
            styleX3.ForeColor = Color.Red
            styleX2.BackColor = Color.Red
            styleX2.ForeColor = Color.White
            For Each row As DataGridViewRow In CDGV.Rows
                If row.IsNewRow Then
                    Continue For
                End If
                If row.Cells(2).Value <= 10 And row.Cells(2).Value > 5 Then
                    CDGV.Rows(row.Index).Cells(0).Style = styleX3
                ElseIf row.Cells(2).Value <= 5 Then
                    CDGV.Rows(row.Index).Cells(0).Style = styleX2
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lists the stock in the chosen repository and category whose item names start with itname.
    ''' The current row index is remembered first so that the selection can be restored after the
    ''' rebind. When either combo is empty, the grid is left as it was.
    ''' </summary>
    Private Sub showItems(ByVal itname As String)
        Dim catNo As Integer
        Dim repositoryNo As Integer
        Dim itemNmae As String
        Dim itemName1 As String
        Dim Amount As Integer
        Dim DRowListIndex As Integer
        Try
            If CDGV.Rows.Count > 1 Then
                DRowListIndex = CDGV.CurrentRow.Index
            Else
                DRowListIndex = 0
            End If
            Dim tableIy As New DataTable
            ' Column 0 shows the name with its expiry so lots of the same item stay distinct.
            ' Column 1 keeps the plain name, which addItems_Click uses to look up itemNo.
            tableIy.Columns.Add("itemName", GetType(String))
            tableIy.Columns.Add("itemName1", GetType(String))
            tableIy.Columns.Add("Amount", GetType(Integer))
            tableIy.Columns.Add("expireDate", GetType(Date))
            If repos.Text <> "" And catCName.Text <> "" Then
                repositoryNo = Val(findnum("repositoryNo", "repositories", "repositoryName", repos.Text))
                catNo = Val(findnum("catNo", "cats", "catName", catCName.Text))
                ' The numbers come from Val and are joined in as integers, while the search text
                ' is a parameter. An empty itname matches every item.
                Dim query As String = "select itemNo,quantity,ExpireDate from stock where repositoryNo=" & repositoryNo & " and catNo=" & catNo & " and itemNo in(select ItemNo from items where itemName like @itname + '%')"
                Dim adp As New SqlDataAdapter(query, Con)
                adp.SelectCommand.Parameters.AddWithValue("@itname", itname)
                Dim tbl As New DataTable
                tbl.Clear()
                adp.Fill(tbl)
                For Each R As DataRow In tbl.Rows
                    ' Each stock row costs two name lookups, one for the display text and one for
                    ' the plain name.
                    itemNmae = findname("itemName", "items", "catNo", catNo, "itemNo", R(0)) & " " & "(" & R(2) & ")"
                    itemName1 = findname("itemName", "items", "catNo", catNo, "itemNo", R(0))
                    Amount = R(1)
                    tableIy.Rows.Add(itemNmae, itemName1, Amount, R(2))
                Next
                CDGV.DataSource = tableIy
                CHStyles()
            End If
            ' A remembered row that is now the grid's new row is not made current: under Mono that
            ' adds a blank row to the list.
            If DRowListIndex < CDGV.Rows.Count - 1 Then CDGV.CurrentCell = CDGV.Rows(DRowListIndex).Cells(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub billShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles billShow.Click
        showInvoice(transNum.Text)
    End Sub

    Private Sub GenNew()
        ' Clears the lines but keeps the columns, so the grid shows an empty bill under the new
        ' number.
        UpdatedDT.Clear()
        ' The date and time parts are zero-padded, so month 1 and day 5 give "0105" and the number
        ' always has the same length.
        transNum.Text = GenTransNo()
    End Sub

    ''' <summary>
    ''' Rebuilds the lines of bill sbillNo in UpdatedDT, turning item and unit numbers into names.
    ''' It then copies the header fields into the form controls.
    ''' </summary>
    Private Sub showInvoice(ByVal sbillNo As String)
        Dim DRowListIndex As Integer
        Try
            If purDG.Rows.Count > 1 Then
                DRowListIndex = purDG.CurrentRow.Index
            Else
                DRowListIndex = 0
            End If
            UpdatedDT.Clear()
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows otherwise.
            purDG.DataSource = Nothing
            Dim tbl2, tblBill As New DataTable
            Dim query = "select itemNo,amount,unNo,ExpireDate,sprice,totalPrice,catNo,repositoryNo from sbillDetails where sbillNo=@sbillNo"
            Dim adp1 As New SqlDataAdapter(query, Con)
            adp1.SelectCommand.Parameters.AddWithValue("@sbillNo", sbillNo)
            adp1.Fill(tbl2)
            For Each r As DataRow In tbl2.Rows
                Dim dr3 As DataRow = UpdatedDT.NewRow
                ' Item numbers are looked up together with catNo, because the name is found by
                ' category and item.
                dr3(0) = findname("itemName", "items", "catNo", r(6), "itemNo", r(0))
                dr3(1) = r(1)
                dr3(2) = findname("unName", "purUnits", "unNo", r(2))
                dr3(3) = r(3)
                dr3(4) = r(4)
                dr3(5) = r(5)
                dr3(6) = r(6)
                dr3(7) = r(7)
                UpdatedDT.Rows.Add(dr3)
            Next
            purDG.DataSource = UpdatedDT

            Dim query2 = "select sbillDate,scurrency,payedMoney,remainedMoney,totalPrice,comments,clientNo from salesBills where sbillNo=@sbillNo"
            Dim adp2 As New SqlDataAdapter(query2, Con)
            adp2.SelectCommand.Parameters.AddWithValue("@sbillNo", sbillNo)
            adp2.Fill(tblBill)

            ' The header comes from the first salesBills row. If the bill has no header row this
            ' throws, and the error is shown as a message. Customer and total come first, because
            ' setting payed and commen writes the bill back through updateBill.
            customer.Text = findname("clientName", "clients", "clientNo", tblBill.Rows(0)(6))
            toto.Text = tblBill.Rows(0)(4)
            DTP1.Text = tblBill.Rows(0)(0)
            currName.Text = tblBill.Rows(0)(1)
            payed.Text = tblBill.Rows(0)(2)
            remain.Text = tblBill.Rows(0)(3)
            commen.Text = tblBill.Rows(0)(5)

            ' The old position is restored only while it is still a data row. For example, the
            ' cursor was on row 4 and the reload brings 3 lines: the count is 4 with the new row,
            ' 4 < 3 fails, and the default cell stays.
            If DRowListIndex < purDG.Rows.Count - 1 Then purDG.CurrentCell = purDG.Rows(DRowListIndex).Cells(0)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one unit of the selected stock row onto the current bill at its price, converted from
    ''' PCurrency into the bill's currency.
    ''' </summary>
    Private Sub addItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insItems.Click
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = Con
            Dim catNo As Integer
            Dim sprice As Double
            catNo = Val(findnum("catNo", "cats", "catName", catCName.Text))
            Dim clientNo As Integer
            clientNo = Val(findnum("clientNo", "clients", "clientName", customer.Text))
            Dim itemNo As Integer
            ' The item is found from the plain name in column 1 within the chosen category. Its
            ' expiry comes from column 3.
            itemNo = Val(findnum("itemNo", "items", "catNo", catNo, "itemName", CDGV.CurrentRow.Cells(1).Value))
            Dim edate As Date
            edate = CDGV.CurrentRow.Cells(3).Value
            Dim repoNo As String
            repoNo = findnum("repositoryNo", "repositories", "repositoryName", repos.Text)
            sprice = currency.CuConverter(findPrice(repoNo, catNo, itemNo, edate), PCurrency, currName.Text)
            Dim unNo As Integer
            unNo = findUN(catNo, itemNo)

            If transNum.Text <> "" Then
                ' Set to 1 as soon as an item is added, before any stock check.
                confirmFlag = 1
                addNewBill(transNum.Text, clientNo)
                ' When the same item with the same expiry is already on the bill, updateItems adds
                ' to that line. Otherwise insertItem creates a new line.
                If findDuple(CDGV.CurrentRow.Cells(1).Value, edate) Then
                    subsItem(repoNo, catNo, itemNo, edate, 1)
                    ' The bill changes only when subsItem leaves stockFlag True. It is reset to
                    ' False afterwards, so the next click starts unset.
                    If stockFlag = True Then
                        updateItems(repoNo, catNo, itemNo, edate, 1)
                        updateBill(clientNo)
                        showItems(srch.Text)
                        showInvoice(transNum.Text)
                        stockFlag = False
                    End If
                Else
                    subsItem(repoNo, catNo, itemNo, edate, 1)
                    If stockFlag = True Then
                        insertItem(catNo, itemNo, sprice, repoNo, edate, unNo, 1)
                        updateBill(clientNo)
                        showInvoice(transNum.Text)
                        stockFlag = False
                    End If
                End If
            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر انشاء فاتورة جديدة ")
            End If
            ' Totals are recomputed even when there is no bill number, and the paid amount is set
            ' to the full total. The insurance share is a percentage: a total of 200 with insLoad
            ' 15 gives 30.
            toto.Text = getTotal()
            payed.Text = toto.Text
            InsTotal.Text = (getTotal() * Val(insLoad.Text)) / 100
            ' The confirm button is highlighted to show that the bill has changed since it was
            ' last confirmed.
            confirmIt.BackColor = Color.Gold
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
