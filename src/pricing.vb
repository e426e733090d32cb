' Prices the lines of an import bill and moves them into stock. On load, the form fills a grid
' from the bill's detail rows, with names looked up and each item's previous sale price read from
' stock. Radio buttons and the PFactor and Jumla text boxes then fill the grid's sale price
' (Column1) and totalPrice columns. Saving walks the grid and builds one stock row per line. Each
' row is either inserted or its quantity is added to a matching stock row, and each stocked detail
' line is marked so a later save skips it; then the whole bill is marked blocked. All queries
' share the Con connection, opened with Open_Con and closed with Close_Con.
Imports System.Data.SqlClient

Public Class pricing
    ''' <summary>
    ''' Reads the bill number, repository name and currency from PibillNo, PReposName and Pcurrncy,
    ''' so these must be set before the form is shown.
    ''' </summary>
    Private Sub pricing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try

            Dim dt As New DataTable
            Dim dr As DataRow = dt.NewRow

            transNum.Text = PibillNo
            repos.Text = PReposName
            currName.Text = Pcurrncy
            ' Turns grid column 2 into a list of unName values from purUnits before the data is
            ' bound.
            DgridCombo("unName", "purUnits", purDG.Columns(2), Nothing, Nothing, "")
            showBill(PibillNo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds an in-memory table with one row per ibillDetails line of the given bill and binds it
    ''' to purDG.
    ''' </summary>
    Private Sub showBill(ByVal ibNo As String)
        Dim dt1 As New DataTable
        Dim dt As New DataTable
        Try
            dt.Columns.Add("itemName", GetType(String))
            dt.Columns.Add("catName", GetType(String))
            dt.Columns.Add("unName", GetType(String))
            dt.Columns.Add("barcode", GetType(String))
            dt.Columns.Add("totalPrice", GetType(Double))
            dt.Columns.Add("purPrice", GetType(Double))
            dt.Columns.Add("prevPrice", GetType(Double))
            dt.Columns.Add("singlePrice", GetType(Double))
            dt.Columns.Add("amount", GetType(Integer))
            dt.Columns.Add("ExpireDate", GetType(Date))
            ' Fields of dr1 are read by position, in this SELECT's order (0 catNo, 1 itemNo, 2
            ' unNo, 3 itemPrice, 4 amount, 5 barcode, 6 ExpireDate), so changing the column list shifts every
            ' dr1 index below.
            Dim st As String = "select catNo,itemNo,unNo,itemPrice,amount,barcode,ExpireDate from ibillDetails where ibillNo=@ibNo"
            Dim da As New SqlDataAdapter(st, Con)
            da.SelectCommand.Parameters.AddWithValue("@ibNo", ibNo)
            da.Fill(dt1)
            For Each dr1 As DataRow In dt1.Rows
                ' Values go in by position of dt's columns: 4 totalPrice and 7 singlePrice start
                ' at 0, 5 gets the invoice price, 8 the quantity and 9 the expiry.
                Dim dr As DataRow = dt.NewRow
                ' Category, item and unit numbers from the bill are turned into display names, so
                ' the save path must look the numbers up again from these names.
                dr(0) = findname("itemName", "items", "catNo", dr1(0), "itemNo", dr1(1), "", "", "", "", "", "")
                dr(1) = findname("catName", "cats", "catNo", dr1(0), "", "", "", "", "", "", "", "")
                dr(2) = findname("unName", "purUnits", "unNo", dr1(2), "", "", "", "", "", "", "", "")
                dr(3) = dr1(5)
                dr(4) = 0
                dr(5) = dr1(3)
                dr(6) = PrevPrice(dr1(0), dr1(1))
                dr(7) = 0
                dr(8) = dr1(4)
                dr(9) = dr1(6)
                dt.Rows.Add(dr)
            Next
            purDG.DataSource = dt
            ' ExpireDate stays in the bound table but is hidden; PriceAndCommit reads it through
            ' DataBoundItem rather than from a grid cell.
            purDG.Columns("ExpireDate").Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the singleSalePrice of one stock row for the category and item, or 0. With no
    ''' matching row ExecuteScalar gives Nothing, which leaves pr at 0 when assigned to the Double;
    ''' a database null is skipped by the IsDBNull test.
    ''' </summary>
    Private Function PrevPrice(ByVal cno As Integer, ByVal ino As Integer)
        Dim pr As Double = 0
        Try
            Dim comm As New SqlCommand
            comm.Connection = Con
            comm.CommandText = "select top 1 singleSalePrice from stock where catNo=@cno and itemNo=@ino"
            comm.Parameters.AddWithValue("@cno", cno)
            comm.Parameters.AddWithValue("@ino", ino)
            Open_Con()
            If IsDBNull(comm.ExecuteScalar) = False Then
                pr = comm.ExecuteScalar
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return pr
    End Function
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then commits any pending grid edit, stocks every line and blocks the
    ''' bill.
    ''' </summary>
    Private Sub saveBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBill.Click

        Try
            Dim none As Long
            none = MsgBox("سيتم نسعير الأصناف و ايداعها في " & repos.Text & " لايمكن التراجع عن هذه الخطوة الا بحذف بسحب البضاعة من المستودع", vbYesNo, "worning")
            If none = vbYes Then

                purDG.EndEdit()
                ' Under Mono moving the current cell does not commit the bound row's edit.
                BindingContext(purDG.DataSource).EndCurrentEdit()
                ' Moving the current cell to the last row forces the grid to finish editing the
                ' row that was being typed in, so its value is seen by PriceAndCommit.
                purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)
                PriceAndCommit()
                ' Runs after PriceAndCommit even when some lines failed, because each line's
                ' errors are caught and shown inside commitItem and updateStock.
                blockiBill(transNum.Text)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds one DataRow per filled grid line and passes it to commitItem, which writes it to
    ''' stock.
    ''' </summary>
    Private Sub PriceAndCommit()
        Dim dt1, dt As New DataTable

        Try

            ' This column order must match the stock table's column order, because commitItem
            ' inserts with a positional VALUES list and no column names.
            dt.Columns.Add("repositoryNo", GetType(Integer))
            dt.Columns.Add("catNo", GetType(Integer))
            dt.Columns.Add("itemNo", GetType(Integer))
            dt.Columns.Add("ExpireDate", GetType(Date))
            dt.Columns.Add("purPrice", GetType(Double))
            dt.Columns.Add("singlePrice", GetType(Double))
            dt.Columns.Add("unNo", GetType(Integer))
            dt.Columns.Add("quantity", GetType(Integer))
            dt.Columns.Add("demandBoundery", GetType(Integer))
            dt.Columns.Add("barcode", GetType(String))
            dt.Columns.Add("totalPrice", GetType(Double))
            ' Grid cells are read by column name, because the grid's column order differs from the
            ' order of the table showBill binds to it.
            For Each row As DataGridViewRow In purDG.Rows
                ' Lines with an empty item name are skipped, such as the grid's blank row for new
                ' entries.
                If row.Cells(0).Value Is Nothing OrElse IsDBNull(row.Cells(0).Value) = True Then
                    Continue For
                End If
                Dim dr As DataRow = dt.NewRow
                Dim cNo As String
                cNo = findnum("catNo", "cats", "catName", row.Cells(1).Value, "", "", "", "", "", "", "", "")
                ' Every line goes into the repository named in the repos box, looked up by name
                ' for each line.
                dr(0) = findnum("repositoryNo", "repositories", "repositoryName", repos.Text, "", "", "", "", "", "", "", "")
                dr(1) = Val(cNo)

                ' The item number is found by category number and item name together, so the same
                ' item name under two categories resolves separately.
                dr(2) = Val(findnum("itemNo", "items", "catNo", cNo, "itemName", row.Cells(0).Value, "", "", "", "", "", ""))
                ' Stock rows are keyed with the bill line's ExpireDate, so the same item with
                ' another expiry gets its own stock row instead of adding to an existing one.
                dr(3) = row.DataBoundItem("ExpireDate")
                ' The grid column "price" holds the purchase price, Column1 holds the sale price
                ' and amount holds the quantity.
                dr(4) = row.Cells("price").Value

                dr(5) = row.Cells("Column1").Value
                dr(6) = findnum("unNo", "purUnits", "unName", row.Cells(2).Value, "", "", "", "", "", "", "", "")
                dr(7) = row.Cells("amount").Value
                ' Every new stock row gets a demand boundary of 10.
                dr(8) = 10
                dr(9) = row.Cells(3).Value
                dr(10) = row.Cells("totalPrice").Value
                commitItem(dr)

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a new stock row when none matches repository, category, item and expiry; otherwise
    ''' hands the row to updateStock. Nothing is written when the bill line is already marked
    ''' stocked.
    ''' </summary>
    Private Sub commitItem(ByVal dr1 As DataRow)
        Try
            Dim eDate As Date = dr1(3)
            Dim comm As New SqlCommand
            comm.Connection = Con
            comm.CommandText = "select count (*) from stock where repositoryNo=@rNo and catNo=@cNo and itemNo=@iNo and ExpireDate=@expDat1"
            comm.Parameters.AddWithValue("@rNo", dr1(0))
            comm.Parameters.AddWithValue("@cNo", dr1(1))
            comm.Parameters.AddWithValue("@iNo", dr1(2))
            comm.Parameters.AddWithValue("@expDat1", eDate)
            Open_Con()
            If Not checkIfLocked(transNum.Text, dr1(1), dr1(2)) Then
                ' A count of 0 means no stock row has this key yet, so the row is inserted and the
                ' detail line is marked stocked.
                If comm.ExecuteScalar = 0 Then
                    ' The same command object is reused, so its earlier parameters stay attached
                    ' alongside the new ones.
                    comm.CommandText = "insert into stock values(@rNo,@cNo,@iNo,@expDat,@purPrice,@singlePrice,@unNo,@quantity,@demand,@barcode,@totalPrice)"
                    comm.Parameters.AddWithValue("@expDat", eDate)
                    comm.Parameters.AddWithValue("@purPrice", dr1(4))
                    comm.Parameters.AddWithValue("@singlePrice", dr1(5))
                    comm.Parameters.AddWithValue("@unNo", dr1(6))
                    comm.Parameters.AddWithValue("@quantity", dr1(7))
                    comm.Parameters.AddWithValue("@demand", dr1(8))
                    comm.Parameters.AddWithValue("@barcode", dr1(9))
                    comm.Parameters.AddWithValue("@totalPrice", dr1(10))
                    comm.ExecuteNonQuery()
                    lockiBill(transNum.Text, dr1(1), dr1(2))

                Else
                    updateStock(dr1)
                End If
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the line's quantity to the matching stock row, then sets its total price and sale
    ''' price. For example, 5 in stock plus 3 on the bill writes 8.
    ''' </summary>
    Private Sub updateStock(ByVal dr As DataRow)
        Try
            Dim quan As Integer
            Dim comm As New SqlCommand
            Dim comm1 As New SqlCommand
            comm.Connection = Con
            comm1.Connection = Con
            Dim eDate As Date = dr(3)
            comm.CommandText = "select quantity from stock where repositoryNo=@rNo and catNo=@cNo and itemNo=@iNo and ExpireDate=@xdat"
            comm.Parameters.AddWithValue("@rNo", dr(0))
            comm.Parameters.AddWithValue("@cNo", dr(1))
            comm.Parameters.AddWithValue("@iNo", dr(2))
            comm.Parameters.AddWithValue("@xdat", eDate)
            Open_Con()
            ' The first argument here is the repository number from dr(0), and it is passed where
            ' checkIfLocked expects a bill number.
            If Not checkIfLocked(dr(0), dr(1), dr(2)) Then
                If comm.ExecuteScalar >= 0 Then
                    quan = dr(7) + comm.ExecuteScalar
                    comm1.CommandText = "update stock set quantity=@quan where repositoryNo=@rNo and catNo=@cNo and itemNo=@iNo and ExpireDate=@xdat1"
                    comm1.Parameters.AddWithValue("@quan", quan)
                    comm1.Parameters.AddWithValue("@rNo", dr(0))
                    comm1.Parameters.AddWithValue("@cNo", dr(1))
                    comm1.Parameters.AddWithValue("@iNo", dr(2))
                    comm1.Parameters.AddWithValue("@xdat1", eDate)
                    comm1.ExecuteNonQuery()
                    ' This second update has no repositoryNo condition, so it sets totalPrice and
                    ' singleSalePrice on every stock row with this category, item and expiry.
                    comm1.CommandText = "update stock set totalPrice=@totalPrice , singleSalePrice=@salePrice  where catNo=@cNo and itemNo=@iNo and ExpireDate=@xdat2"
                    comm1.Parameters.AddWithValue("@totalPrice", dr(10))
                    comm1.Parameters.AddWithValue("@salePrice", dr(5))
                    comm1.Parameters.AddWithValue("@xdat2", eDate)
                    comm1.ExecuteNonQuery()
                    lockiBill(transNum.Text, dr(1), dr(2))
                Else
                    MsgBox("quantity less than zero")
                End If
            Else
                MsgBox("the bill has been blocked")
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks as stocked all detail lines of the bill with this category and item, not just one
    ''' line. It leaves the connection open; the caller closes it.
    ''' </summary>
    Private Sub lockiBill(ByVal RNo As String, ByVal CNo As Integer, ByVal INo As Integer)
        Dim comm As SqlCommand
        Try

            comm = New SqlCommand
            comm.Connection = Con
            comm.CommandText = "update ibillDetails set stocked=1 where ibillNo=@RNo and catNo=@CNo and itemNo=@INo"
            comm.Parameters.AddWithValue("@RNo", RNo)
            comm.Parameters.AddWithValue("@CNo", CNo)
            comm.Parameters.AddWithValue("@INo", INo)
            Open_Con()
            comm.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets isblocked on the import bill header once saving has run.
    ''' </summary>
    Private Sub blockiBill(ByVal RNo As String)
        Try

            Dim comm As New SqlCommand
            comm.Connection = Con
            comm.CommandText = "update importBills set isblocked=1 where ibillNo=@RNo"
            comm.Parameters.AddWithValue("@RNo", RNo)
            Open_Con()
            comm.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the stocked value of the matching detail line is 1. A null value, no
    ''' matching row or an error gives False.
    ''' </summary>
    Private Function checkIfLocked(ByVal RNo As String, ByVal CNo As Integer, ByVal INo As Integer)
        Dim rslt As Boolean = False

        Try
            Dim comm As New SqlCommand
            comm.Connection = Con
            comm.CommandText = "select stocked from ibillDetails where ibillNo=@RNo and catNo=@CNo and itemNo=@INo"
            comm.Parameters.AddWithValue("@RNo", RNo)
            comm.Parameters.AddWithValue("@CNo", CNo)
            comm.Parameters.AddWithValue("@INo", INo)
            Open_Con()
            If Not IsDBNull(comm.ExecuteScalar) AndAlso comm.ExecuteScalar = 1 Then
                rslt = True
            Else : rslt = False
            End If
            comm.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return rslt
    End Function


    ''' <summary>
    ''' Previous-price mode hides the factor and Jumla boxes and copies each line's oldPrice into
    ''' the sale price column.
    ''' </summary>
    Private Sub prevPricing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prevPricing.CheckedChanged
        Try
            PFactor.Visible = False
            Jumla.Visible = False
            Label2.Visible = True
            Label3.Visible = True
            For Each row As DataGridViewRow In purDG.Rows
                row.Cells("Column1").Value = row.Cells("oldPrice").Value
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Factor mode sets each sale price to oldPrice times the factor. For example, 200 with factor
    ''' 1.25 gives 250; a non-numeric factor makes Val return 0, so every sale price becomes 0.
    ''' </summary>
    Private Sub factpricing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles factpricing.CheckedChanged
        Try
            PFactor.Visible = True
            Jumla.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            For Each row As DataGridViewRow In purDG.Rows
                row.Cells("Column1").Value = row.Cells("oldPrice").Value * Val(PFactor.Text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Typing a factor multiplies the purchase price column "price", while choosing factor mode
    ''' multiplies oldPrice, so the result depends on which event fired last.
    ''' </summary>
    Private Sub PFactor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PFactor.TextChanged
        Try

            For Each row As DataGridViewRow In purDG.Rows
                row.Cells("Column1").Value = row.Cells("price").Value * Val(PFactor.Text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Manual mode only hides the helper controls and leaves the sale prices as they are for
    ''' editing by hand.
    ''' </summary>
    Private Sub manpricing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manpricing.CheckedChanged
        PFactor.Visible = False
        Jumla.Visible = False
        Label2.Visible = False
        Label3.Visible = False
    End Sub

    ''' <summary>
    ''' Sets each line's totalPrice to its purchase price times the Jumla value. For example, price
    ''' 10 with Jumla 12 gives 120.
    ''' </summary>
    Private Sub Jumla_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jumla.TextChanged
        Try

            For Each row As DataGridViewRow In purDG.Rows
                row.Cells("totalPrice").Value = row.Cells("price").Value * Val(Jumla.Text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
