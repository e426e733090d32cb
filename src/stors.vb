''' <summary>
''' Builds a transfer voucher that moves item quantities from a source repository to a target
''' repository. Choosing a repository fills its category combo, and choosing a category lists that
''' repository's stock in CDGV or CDGVDist. insItems adds the selected CDGV item to purDG one unit
''' at a time, checked against source stock. Saving writes the voucher header and one detail row per
''' purDG line. The transfer credits target stock and debits source stock. Every method that reads
''' purDG uses the same column layout: 0 item name, 1 amount, 2 unit name, 3 category number.
''' </summary>
Public Class stors
    ''' <summary>
    ''' Row index in purDG of the item findDuple last matched; it is only current right after
    ''' findDuple returns True and otherwise holds an older index.
    ''' </summary>
    Dim indox As Integer
    ''' <summary>
    ''' Its columns follow purDG's layout; iniDT adds them, so it must run only once, since adding a
    ''' column name a second time throws.
    ''' </summary>
    Dim UpdatedDT As New DataTable
    Private Sub stors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iniDT()
        ' Binds the unit names to purDG column 2; updateItems and PriceAndCommit later turn the
        ' chosen name back into unNo.
        DgridCombo("unName", "purUnits", purDG.Columns(2), Nothing, Nothing, "")
        ' Both repository combos list the same repositoryName values; the handlers below key the
        ' category combos and grids off these selections.
        fillcombo("repositoryName", "repositories", sourceRepo, "", "", "", "", "", "", "", "", "", "")
        fillcombo("repositoryName", "repositories", targetRepo, "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub iniDT()
        UpdatedDT.Columns.Add("catName", GetType(String))
        UpdatedDT.Columns.Add("amount", GetType(Integer))
        UpdatedDT.Columns.Add("catUnit", GetType(String))
        UpdatedDT.Columns.Add("catNo", GetType(Integer))
    End Sub

    Private Sub GenNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNumbers.Click
        Try
            ' The date and time parts are zero-padded, so month 3 gives "03" and the number
            ' always has the same length. The grid is cleared so that the new voucher
            ' starts empty.
            transNum.Text = GenTransNo()
            purDG.Rows.Clear()
        Catch ex As Exception
            ' If GenTransNo or the grid clear throws, transNum keeps its previous text and only
            ' UpdatedDT is cleared.
            UpdatedDT.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Source side: CDGV shows source stock, and insItems, findDuple and addItems read its current
    ''' row.
    ''' </summary>
    Private Sub catCName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catCName.SelectedIndexChanged
        showItems(sourceRepo.Text, CDGV, catCName.Text)
    End Sub

    ''' <summary>
    ''' Fills dgv with the stock of one repository and category. Each stock row becomes three
    ''' columns: a display name with the quantity in parentheses, the plain item name (column 1,
    ''' which other methods match on) and the quantity. For example, itemNo 7 named Pen with
    ''' quantity 12 gives "Pen  ( 12 )", "Pen", 12.
    ''' </summary>
    Private Sub showItems(ByVal repoName As String, ByVal dgv As DataGridView, ByVal catName As String)
        Dim repNum, catNum As Integer
        Dim itename As String
        Dim iteamSt As String
        Dim Amountt As Integer
        Try
            Dim rowindx As Integer
            ' Keeps the current row so a refresh leaves the same position selected; with one row
            ' or none it falls back to 0.
            If dgv.Rows.Count() > 1 Then
                rowindx = dgv.CurrentRow.Index
            Else
                rowindx = 0
            End If
            Dim tblstok As New DataTable
            tblstok.Columns.Add("itemName", GetType(String))
            tblstok.Columns.Add("itemName1", GetType(String))
            tblstok.Columns.Add("Amount", GetType(Integer))
            ' With either name empty, no query runs and the grid keeps its old data source.
            If repoName <> "" And catName <> "" Then
                ' Val turns the looked-up text into a number; a non-numeric or empty result
                ' becomes 0, which the stock query then uses as is.
                repNum = Val(findnum("repositoryNo", "repositories", "repositoryName", repoName, "", "", "", "", "", "", "", ""))
                catNum = Val(findnum("catNo", "cats", "catName", catName, "", "", "", "", "", "", "", ""))

                Dim strsql As String = "select itemNo,quantity from stock where repositoryNo=" & repNum & " and catNo=" & catNum
                Dim data As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(strsql, Con)
                Dim tbl As DataTable = New DataTable
                tbl.Clear()
                data.Fill(tbl)
                For Each dr As DataRow In tbl.Rows
                    ' findname runs twice with the same arguments; only the first result gets the
                    ' quantity suffix.
                    itename = findname("itemName", "items", "catNo", catNum, "itemNo", dr(0), "", "", "", "", "", "") & "  ( " & dr(1) & " )"
                    iteamSt = findname("itemName", "items", "catNo", catNum, "itemNo", dr(0), "", "", "", "", "", "")
                    Amountt = dr(1)
                    tblstok.Rows.Add(itename, iteamSt, Amountt)
                Next
                ' Replacing DataSource rebuilds every row, which is why the saved index is applied
                ' again below.
                dgv.DataSource = tblstok
            End If
            If dgv.Rows.Count() > 1 Then
                ' An index past the new row count raises an exception, which the catch below
                ' reports.
                dgv.CurrentCell = dgv.Rows(rowindx).Cells(0)
            Else
                dgv.CurrentCell = dgv.Rows(0).Cells(0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the source category list and mirrors the name into repo1; CDGV changes only when a
    ''' category is chosen.
    ''' </summary>
    Private Sub sourceRepo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sourceRepo.SelectedIndexChanged
        fillcombo("catName", "cats", catCName, "", "", "", "", "", "", "", "", "", "")
        repo1.Text = sourceRepo.Text
    End Sub
    ''' <summary>
    ''' Target side: mirrors the name into repo2, and choosing from CTName shows target stock in
    ''' CDGVDist.
    ''' </summary>
    Private Sub targetRepo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles targetRepo.SelectedIndexChanged
        fillcombo("catName", "cats", CTName, "", "", "", "", "", "", "", "", "", "")
        repo2.Text = targetRepo.Text
    End Sub
    Private Sub CTName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTName.SelectedIndexChanged
        showItems(targetRepo.Text, CDGVDist, CTName.Text)
    End Sub
    ''' <summary>
    ''' Adds one unit of the selected CDGV item to purDG. It resolves category, item and source
    ''' repository numbers by name and requires a voucher number. Example: the item already has 3 in
    ''' the grid and the source holds 3; checkAvailability needs 3 &gt;= 4, fails, and the grid is
    ''' unchanged.
    ''' </summary>
    Private Sub insItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insItems.Click
        Dim catNum, itemNum, repoNum As Integer
        Try
            catNum = Val(findnum("catNo", "cats", "catName", catCName.Text, "", "", "", "", "", "", "", ""))
            ' With no current row in CDGV this throws, and the catch at the end reports it.
            itemNum = Val(findnum("itemNo", "items", "itemName", CDGV.CurrentRow.Cells(1).Value, "catNo", catNum, "", "", "", "", "", ""))
            repoNum = Val(findnum("repositoryNo", "repositories", "repositoryName", sourceRepo.Text, "", "", "", "", "", "", "", ""))
            If transNum.Text <> "" Then
                ' findDuple runs first and sets indox to the matching row. The check compares
                ' that row's quantity plus one, or one for a new item, against source stock.
                Dim dupFound As Boolean = findDuple()
                Dim inGrid As Integer = 0
                ' inGrid stays 0 for an item not yet in the grid, so adding it needs at least one
                ' unit in stock.
                If dupFound Then inGrid = purDG.Rows(indox).Cells(1).Value
                If checkAvailability(inGrid, repoNum, catNum, itemNum, "quantity") Then
                    If dupFound Then
                        purDG.Rows(indox).Cells(1).Value = purDG.Rows(indox).Cells(1).Value + 1
                    Else
                        ' addItems resolves the item number again itself from the same CDGV row.
                        addItems(catNum)
                    End If
                Else
                    MsgBox("الكمية غير كافية")
                End If

            Else
                MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub remItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remItems.Click
        remvItems()
    End Sub
    ''' <summary>
    ''' Lowers the current row's amount by one and removes the row when the amount is 1 or less.
    ''' Stock is not reserved when items are added, so no stock change is needed here.
    ''' </summary>
    Private Sub remvItems()
        Try
            If purDG.CurrentRow.Cells(1).Value > 1 Then
                purDG.CurrentRow.Cells(1).Value = purDG.CurrentRow.Cells(1).Value - 1
            Else
                ' Removing the uncommitted new row throws; the catch shows the message.
                purDG.Rows.Remove(purDG.CurrentRow)

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks for a purDG row whose name matches CDGV's plain item name and sets indox to that row.
    ''' With several matches, indox ends on the last one. It returns the Boolean as Object, and
    ''' insItems assigns it to a Boolean.
    ''' </summary>
    Private Function findDuple()
        Dim check As Boolean = False
        Dim Rcount As Integer = purDG.Rows.Count()
        Dim itemN As String = CDGV.CurrentRow.Cells(1).Value
        Dim i As Integer
        Try
            ' Stopping at Rcount - 2 skips the grid's last row, the new-row placeholder; with
            ' Rcount 0 or 1 the loop body never runs.
            For i = 0 To Rcount - 2
                ' Matches on the item name alone; the category number in column 3 is not compared.
                If itemN = purDG.Rows(i).Cells(0).Value Then
                    check = True
                    indox = purDG.Rows(i).Index
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return check
    End Function

    ''' <summary>
    ''' Appends a grid row for the selected CDGV item with amount 1. It reads the name back from
    ''' items by category and item number, so a lookup that finds no row throws at Rows(0) and is
    ''' reported.
    ''' </summary>
    Private Sub addItems(ByVal catN)
        Try
            Dim unNm As String
            Dim itemN As Integer
            Dim strsql As String
            Dim data As SqlClient.SqlDataAdapter
            Dim tabl As DataTable
            tabl = New DataTable
            itemN = Val(findnum("itemNo", "items", "itemName", CDGV.CurrentRow.Cells(1).Value, "catNo", catN, "", "", "", "", "", ""))
            strsql = "select itemName from items where catNo=" & catN & " and itemNo=" & itemN
            data = New SqlClient.SqlDataAdapter(strsql, Con)
            data.Fill(tabl)
            ' New rows start with the unit whose unNo is 1; the user can change it in the combo
            ' column.
            unNm = findname("unName", "purUnits", "unNo", 1, "", "", "", "", "", "", "", "")
            purDG.Rows.Add(tabl.Rows(0)(0), 1, unNm, catN)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub exitFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    Private Sub refrech_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refrech.Click
        ' refrech only shows the placeholder message from showPermission.
        showPermission()
    End Sub
    Private Sub showPermission()
        MsgBox("Not yet designed")
    End Sub

    Private Sub savetransp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles savetransp.Click
        ' Commits a pending cell edit and moves off the edited row so that its value is in the
        ' grid before savePermission reads it.
        purDG.EndEdit()
        purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)
        savePermission()
    End Sub
    ''' <summary>
    ''' Saves the voucher header: an update when transPermission already has permNo, otherwise an
    ''' insert. Either way saveInvdet then writes the detail rows. Repository names are stored as
    ''' text, not as numbers. The update leaves the comment unchanged.
    ''' </summary>
    Private Sub savePermission()
        Dim check As New SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand

        Try
            Dim ckDate As Date
            If transNum.Text = "" Then
                MsgBox("يجب ادخال رقم الفاتورة", MsgBoxStyle.Critical)
            Else
                check.Connection = Con
                cmd.Connection = Con
                check.CommandText = "select count(*) from transPermission where permNo=@PermNo"
                check.Parameters.AddWithValue("@PermNo", transNum.Text)
                Open_Con()
                ' Converting the picker's text to Date uses the current culture; text that does
                ' not parse throws and shows the failure message.
                ckDate = DTP1.Text()
                If check.ExecuteScalar() <> 0 Then
                    Open_Con()
                    cmd.CommandText = "update transPermission set permDate=@CrDat, SourceRepo=@SourceRepo,DestinationRepo=@DestRepo, permManager=@Manager  where permNo=@PermNo"
                    cmd.Parameters.AddWithValue("@CrDat", ckDate)
                    cmd.Parameters.AddWithValue("@SourceRepo", sourceRepo.Text)
                    cmd.Parameters.AddWithValue("@DestRepo", targetRepo.Text)
                    cmd.Parameters.AddWithValue("@Manager", TransMan.Text)
                    cmd.Parameters.AddWithValue("@PermNo", transNum.Text)
                    cmd.ExecuteNonQuery()
                    saveInvdet(transNum.Text)
                Else
                    Open_Con()
                    ' The insert is positional: permNo, source, destination, date, manager,
                    ' comment, then a literal 0, so it depends on the table's column order.
                    cmd.CommandText = "insert into transPermission values(@PermNo,@SourceRepo,@DestRepo,@CrDat,@Manager,@Comment,0)"
                    cmd.Parameters.AddWithValue("@CrDat", ckDate)
                    cmd.Parameters.AddWithValue("@PermNo", transNum.Text)
                    cmd.Parameters.AddWithValue("@SourceRepo", sourceRepo.Text)
                    cmd.Parameters.AddWithValue("@DestRepo", targetRepo.Text)
                    cmd.Parameters.AddWithValue("@Manager", TransMan.Text)
                    cmd.Parameters.AddWithValue("@Comment", commen.Text)
                    cmd.ExecuteNonQuery()
                    saveInvdet(transNum.Text)
                End If
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox("لم يتم حفظ البيانات" & ex.Message)
        End Try



    End Sub
    ''' <summary>
    ''' Writes one detail row per filled grid line through updateItems. It skips the placeholder row
    ''' and rows with no name. The item number is looked up from category and name before the
    ''' empty-name check.
    ''' </summary>
    Private Sub saveInvdet(ByVal ibNo As String)
        Try
            Dim itemN As String

            For Each drr As DataGridViewRow In purDG.Rows
                If drr.IsNewRow Then
                    Continue For
                Else
                    ' The Val result is kept in a String and converted back to Integer when passed
                    ' to updateItems.
                    itemN = Val(findnum("itemNo", "items", "catNo", drr.Cells(3).Value, "itemName", drr.Cells(0).Value, "", "", "", "", "", ""))
                    If IsDBNull(drr.Cells(0).Value) Or drr.Cells(0).Value = "" Then
                        Continue For
                    Else
                        updateItems(ibNo, drr.Cells(3).Value, itemN, drr.Index)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Upserts one detail row, keyed by voucher, category and item, with the unit number and grid
    ''' amount. The success message appears only when indx equals Rows.Count - 2, the last data row
    ''' above the placeholder. Example: 3 items plus the placeholder give Count 4 and rowend 2, so
    ''' the message follows the third row.
    ''' </summary>
    Private Sub updateItems(ByVal ibNo As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal indx As Integer)
        Dim NChek As New SqlClient.SqlCommand
        Dim NCmd As New SqlClient.SqlCommand
        Dim rowend As Integer = purDG.Rows.Count - 2
        NChek.Connection = Con
        NCmd.Connection = Con
        NChek.CommandText = "select count(*) from TPermissionDetails where permNo=@PermNo and catNo=@CatNo and itemNo=@ItemNo"
        NChek.Parameters.AddWithValue("@PermNo", ibNo)
        NChek.Parameters.AddWithValue("@CatNo", cNo)
        NChek.Parameters.AddWithValue("@ItemNo", iNo)
        Dim unNo As Integer
        Try

            unNo = Val(findnum("unNo", "purUnits", "unName", purDG.Rows(indx).Cells(2).Value, "", "", "", "", "", "", "", ""))
            Open_Con()
            ' The count converts to Boolean, so any nonzero count takes the update branch.
            If NChek.ExecuteScalar Then
                Open_Con()
                NCmd.CommandText = "update TPermissionDetails set unNo=@UnNo,  amount=@Amount where permNo=@PermNo and catNo=@CatNo and itemNo=@ItemNo"
                NCmd.Parameters.AddWithValue("@UnNo", unNo)
                NCmd.Parameters.AddWithValue("@Amount", purDG.Rows(indx).Cells(1).Value)
                NCmd.Parameters.AddWithValue("@PermNo", ibNo)
                NCmd.Parameters.AddWithValue("@CatNo", cNo)
                NCmd.Parameters.AddWithValue("@ItemNo", iNo)
                NCmd.ExecuteNonQuery()
                If indx = rowend Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)
                End If
            Else
                Open_Con()
                ' Positional insert: permNo, catNo, itemNo, amount, unNo, then a literal 1.
                NCmd.CommandText = "insert into TPermissionDetails values(@PermNo,@CatNo,@ItemNo,@Amount,@UnNo,1)"
                NCmd.Parameters.AddWithValue("@PermNo", ibNo)
                NCmd.Parameters.AddWithValue("@CatNo", purDG.Rows(indx).Cells(3).Value)
                NCmd.Parameters.AddWithValue("@ItemNo", iNo)
                NCmd.Parameters.AddWithValue("@Amount", purDG.Rows(indx).Cells(1).Value)
                NCmd.Parameters.AddWithValue("@UnNo", unNo)
                NCmd.ExecuteNonQuery()
                If indx = rowend Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)
                End If
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub transNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles transNow.Click
        Dim msg As Long
        Try

            ' Asks for confirmation; the return value is compared with vbYes, and any other answer
            ' leaves without changing stock.
            msg = MsgBox("سيتم نقل  الأصناف الى   " & targetRepo.Text & " لايمكن التراجع عن هذه الخطوة ", MsgBoxStyle.YesNo, "worning")

            If msg = vbYes Then
                purDG.EndEdit()
                purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)
                ' PriceAndCommit reads purDG directly, not the saved TPermissionDetails rows.
                PriceAndCommit()
            Else
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Builds one DataRow per grid line and passes it to commitItem and DecreaseQuantity. Both rely
    ''' on the column order: 0 target repository, 1 category, 2 item, 3 purchase price, 4 single
    ''' sale price, 5 total price, 6 unit, 7 quantity, 8 demand boundary. All three prices are read
    ''' from the source repository's stock row.
    ''' </summary>
    Private Sub PriceAndCommit()
        Dim tranRowdetails As DataRow
        Dim tran, dt As DataTable
        Dim repNum As Integer
        Dim catVal As String
        Try
            dt = New DataTable
            tran = New DataTable
            tran.Columns.Add("repositoryNo", GetType(Integer))
            tran.Columns.Add("catNo", GetType(Integer))
            tran.Columns.Add("itemNo", GetType(Integer))
            tran.Columns.Add("purPrice", GetType(Double))
            tran.Columns.Add("singlePrice", GetType(Double))
            tran.Columns.Add("totalPrice", GetType(Double))
            tran.Columns.Add("unNo", GetType(Integer))
            tran.Columns.Add("quantity", GetType(Integer))
            tran.Columns.Add("demandBoundery", GetType(Integer))
            For Each drr As DataGridViewRow In purDG.Rows
                If drr.IsNewRow Then
                    Continue For
                Else
                    tranRowdetails = tran.NewRow
                    catVal = drr.Cells(3).Value
                    repNum = Val(findnum("repositoryNo", "repositories", "repositoryName", sourceRepo.Text, "", "", "", "", "", "", "", ""))
                    ' Assigned without Val, so the Integer column converts the looked-up text
                    ' itself.
                    tranRowdetails(0) = findnum("repositoryNo", "repositories", "repositoryName", targetRepo.Text, "", "", "", "", "", "", "", "")
                    tranRowdetails(1) = Val(catVal)
                    tranRowdetails(2) = Val(findnum("itemNo", "items", "catNo", catVal, "itemName", drr.Cells(0).Value, "", "", "", "", "", ""))
                    tranRowdetails(3) = GetStockVal(repNum, catVal, tranRowdetails(2), "purchasePrice")
                    tranRowdetails(4) = GetStockVal(repNum, catVal, tranRowdetails(2), "singleSalePrice")
                    tranRowdetails(5) = GetStockVal(repNum, catVal, tranRowdetails(2), "totalPrice")
                    tranRowdetails(6) = Val(findnum("unNo", "purUnits", "unName", drr.Cells(2).Value, "", "", "", "", "", "", "", ""))
                    tranRowdetails(7) = drr.Cells(1).Value
                    ' New target rows get a fixed demand boundary of 10; updateStock ignores this
                    ' field.
                    tranRowdetails(8) = 10
                    ' The target is credited first, then the source is debited, one voucher row at
                    ' a time. An exception in this loop ends it, and the rows
                    ' already handled stay moved.
                    commitItem(tranRowdetails)
                    DecreaseQuantity(tranRowdetails(7), repNum, catVal, tranRowdetails(2), "quantity")
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads one column, named by TF, from the stock row for a repository, category and item. A
    ''' NULL value gives 0, and so does a missing row, because its Nothing converts to 0 as a
    ''' Double. Errors are rethrown, so the caller's catch decides what happens.
    ''' </summary>
    Private Function GetStockVal(ByVal repNo As Integer, ByVal catN As Integer, ByVal itemN As Integer, ByVal TF As String)
        Dim stockVal As Double
        Try
            Dim cmdstock As New SqlClient.SqlCommand
            cmdstock.Connection = Con
            cmdstock.CommandText = "select " & TF & " from stock where repositoryNo=" & repNo & " and catNo=" & catN & " and itemNo=" & itemN

            Open_Con()
            If Not IsDBNull(cmdstock.ExecuteScalar()) Then
                ' The query runs a second time to fetch the value it already tested.
                stockVal = cmdstock.ExecuteScalar()
            Else
                stockVal = 0
            End If

        Catch ex As Exception
            Throw
        End Try
        Return stockVal
    End Function
    ''' <summary>
    ''' Credits the target repository with one transfer row. If the target has no stock row for the
    ''' item, one is inserted with the source prices. ExpireDate and barcode are the minimum over
    ''' that category and item's stock rows in all repositories. Otherwise updateStock only adds the
    ''' quantity, and the target row keeps its own prices.
    ''' </summary>
    Private Sub commitItem(ByVal dr1 As DataRow)
        Try
            Dim cmdC As New SqlClient.SqlCommand
            cmdC.Connection = Con

            cmdC.CommandText = "select count (*) from stock where repositoryNo=" & dr1(0) & " and catNo=" & dr1(1) & " and itemNo=" & dr1(2)

            Open_Con()

            If cmdC.ExecuteScalar() = 0 Then
                ' The insert names the columns it fills; the expiry date and barcode, which sales look
                ' up, are the item's own in stock.
                cmdC.CommandText = "insert into stock (repositoryNo,catNo,itemNo,purchasePrice,totalPrice,singleSalePrice,unNo,quantity,demandBoundery,ExpireDate,barcode) values(" & dr1(0) & "," & dr1(1) & "," & dr1(2) & "," & dr1(3) & "," & dr1(5) & "," & dr1(4) & "," & dr1(6) & "," & dr1(7) & "," & dr1(8) & ",(select min(ExpireDate) from stock where catNo=" & dr1(1) & " and itemNo=" & dr1(2) & "),(select min(barcode) from stock where catNo=" & dr1(1) & " and itemNo=" & dr1(2) & "))"
                cmdC.ExecuteNonQuery()
            Else
                updateStock(dr1)
            End If

            Close_Con()
        Catch ex As Exception

            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Adds the transferred amount to the target's existing quantity. Example: 5 in stock plus a
    ''' transfer of 3 writes 8. A negative stored quantity fails the &gt;= 0 test and the row is
    ''' left unchanged.
    ''' </summary>
    Private Sub updateStock(ByVal dr As DataRow)
        Try
            Dim Toty As Integer
            Dim cmdStock1 As New SqlClient.SqlCommand
            Dim CmdC As New SqlClient.SqlCommand
            cmdStock1.Connection = Con
            CmdC.Connection = Con
            cmdStock1.CommandText = "select quantity from stock where repositoryNo=" & dr(0) & " and catNo=" & dr(1) & " and itemNo=" & dr(2)
            Open_Con()
            If cmdStock1.ExecuteScalar() >= 0 Then

                Toty = dr(7) + cmdStock1.ExecuteScalar()
                CmdC.CommandText = "update stock set quantity=" & Toty & " where repositoryNo=" & dr(0) & " and catNo=" & dr(1) & " and itemNo=" & dr(2)
                CmdC.ExecuteNonQuery()
            End If
            Close_Con()
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when source stock covers one more unit than the grid already holds. Example: 2
    ''' in the grid and 3 in stock gives 3 &gt;= 3, so True. A missing stock row reads as 0 and
    ''' gives False.
    ''' </summary>
    Private Function checkAvailability(ByVal inDGV As Integer, ByVal repNo As Integer, ByVal catN As Integer, ByVal itemN As Integer, ByVal TF As String)
        Dim check As Boolean = False
        Dim newVal, oldVal As Integer
        newVal = inDGV + 1
        oldVal = GetStockVal(repNo, catN, itemN, "quantity")
        If oldVal >= newVal Then
            check = True
        Else
            check = False

        End If
        Return check
    End Function
    ''' <summary>
    ''' Writes the source quantity minus the transferred amount, for example 12 - 3 = 9. GetStockVal
    ''' runs first and calls Open_Con, and this command then uses Con. Errors are shown here, not
    ''' rethrown, so PriceAndCommit moves on to the next row after the target has already been
    ''' credited.
    ''' </summary>
    Private Sub DecreaseQuantity(ByVal inDGV As Integer, ByVal repNo As Integer, ByVal catN As Integer, ByVal itemN As Integer, ByVal TF As String)
        Try
            Dim newVal As Integer = GetStockVal(repNo, catN, itemN, "quantity") - inDGV
            Dim cmdStock1 As New SqlClient.SqlCommand
            cmdStock1.Connection = Con
            cmdStock1.CommandText = "update stock set quantity=" & newVal & " where repositoryNo=" & repNo & " and catNo=" & catN & " and itemNo=" & itemN
            cmdStock1.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
