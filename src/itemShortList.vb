''' <summary>
''' Shows the stock rows for one barcode in the current repository, lets the user pick one, and
''' passes the choice back through systemVariables. On load, the in-memory table gets its columns
''' and is then filled from the stock query, with each item's name looked up by category and item
''' number. A double-click or Enter on a row stores the item and category numbers and closes the
''' form. iniTables must run before showItems because rows can only be added once the columns exist.
''' </summary>
Public Class itemShortList
    ''' <summary>
    ''' Bound to itemsGV; the selection handlers read cells 0 and 4 by position, which match
    ''' itemName and catNo in this column order.
    ''' </summary>
    Dim stockItems As New DataTable

    Private Sub itemShortList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            iniTables()
            showItems()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub iniTables()
        Try
            stockItems.Columns.Add("itemName", GetType(String))
            stockItems.Columns.Add("barcode", GetType(String))
            stockItems.Columns.Add("expireDate", GetType(DateTime))
            stockItems.Columns.Add("amount", GetType(String))
            stockItems.Columns.Add("catNo", GetType(Integer))


        Catch ex As Exception
        End Try
    End Sub

    Private Sub showItems()

        Try
            Dim selectst As String
            selectst = "select catNo,itemNo,ExpireDate,quantity from stock where repositoryNo=@repoNo" _
            & " and barcode=@barcode"
            Dim da As New SqlClient.SqlDataAdapter(selectst, connect.Con)
            da.SelectCommand.Parameters.AddWithValue("@repoNo", systemVariables.PRepoNo)
            ' A missing barcode is sent as an empty string, so the query then matches only rows
            ' whose barcode is empty.
            da.SelectCommand.Parameters.AddWithValue("@barcode", If(systemVariables.Pbarcode, ""))
            Dim dt As New DataTable
            Dim itemName As String
            dt.Clear()
            da.Fill(dt)
            For Each rdR As DataRow In dt.Rows
                ' rdR(0) is catNo and rdR(1) is itemNo, following the select list order; the name
                ' is looked up once per row.
                itemName = CStr(cotrolsfill.findname("itemName", "items", "catNo", CStr(rdR(0)), "itemNo", CStr(rdR(1)), "", "", "", "", "", ""))


                ' The barcode column is filled from the search value, since every returned row
                ' matched it.
                stockItems.Rows.Add(itemName, systemVariables.Pbarcode, rdR(2), rdR(3), rdR(0))

            Next
            itemsGV.DataSource = stockItems
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub itemsGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles itemsGV.CellDoubleClick
        ' itemNo is not kept in the grid, so it is found again from the category number and the
        ' shown item name.
        systemVariables.PItemNo = CInt(cotrolsfill.findnum("itemNo", "items", "catNo", CStr(itemsGV.CurrentRow.Cells(4).Value), "itemName", CStr(itemsGV.CurrentRow.Cells(0).Value), "", "", "", "", "", ""))
        systemVariables.PCatNo = CInt(itemsGV.CurrentRow.Cells(4).Value)
        Me.Close()
    End Sub

    Private Sub itemsGV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles itemsGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter does the same as a double-click on the current row.
            systemVariables.PItemNo = CInt(cotrolsfill.findnum("itemNo", "items", "catNo", CStr(itemsGV.CurrentRow.Cells(4).Value), "itemName", CStr(itemsGV.CurrentRow.Cells(0).Value), "", "", "", "", "", ""))
            systemVariables.PCatNo = CInt(itemsGV.CurrentRow.Cells(4).Value)
            Me.Close()
        End If
    End Sub
End Class
