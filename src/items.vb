''' <summary>
''' A form for editing the items of one category in a grid. Disp reads the selected category's items
''' into the in-memory table dtab, shows each unit as its name, and binds dtab to dgrid. saveItems
''' walks the grid rows and turns category and unit names back into numbers, then uses chAv to
''' choose between an update and an insert. The delete handlers remove one item or the whole
''' category. All queries share the connection Con, and temp1 carries the category number most
''' recently resolved.
''' </summary>
Public Class items
    Dim DS As New DataSet
    ''' <summary>
    ''' Overwritten by Disp and both delete handlers each time they resolve the category from
    ''' catName.
    ''' </summary>
    Dim temp1 As Integer
    ''' <summary>
    ''' Columns follow grid order, so column 2 holds the unit name rather than its number.
    ''' </summary>
    Dim dtab As New DataTable
    ''' <summary>
    ''' Runs once from Load; adding the same column names again would raise a duplicate-column
    ''' error.
    ''' </summary>
    Private Sub createDT()
        dtab.Columns.Add("itemNo", GetType(System.Int32))
        dtab.Columns.Add("itemName", GetType(System.String))
        dtab.Columns.Add("unName", GetType(System.String))
        dtab.Columns.Add("barcode", GetType(System.String))
    End Sub
    Private Sub items_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' createDT has to run before Disp so the columns exist when rows are copied in. Grid
        ' column 2 gets its combo list of units from purUnits.
        hookNewRow(dgrid)
        Me.createDT()
        cotrolsfill.fillcombo("catName", "cats", Me.catName, "", "", "", "", "", "", "", "", "", "")
        cotrolsfill.DgridComboDis("unName", "purUnits", dgrid.Columns(2), Nothing, Nothing, "")
        Disp()
    End Sub
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Me.saveItems()
    End Sub
    Private Sub saveItems()
        dgrid.EndEdit()
        ' Moving the current cell to the last row takes focus off the edited row, so its values
        ' are committed before the loop reads the cells.
        dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
        Dim str As String = ""
        Dim cmd1 As New SqlClient.SqlCommand
        cmd1.Connection = Con
        Dim TempNo2 As Int32
        Try
            ' The category is resolved once for all rows; Val turns a missing or non-numeric
            ' result into 0.
            Dim TempNo1 As Integer = Val(findnum("catNo", "cats", "catName", Me.catName.Text, "", "", "", "", "", "", "", ""))
            For Each row As DataGridViewRow In dgrid.Rows
                ' Skips the placeholder new row and rows that have no item number.
                If row.IsNewRow OrElse Convert.ToString(row.Cells(0).Value) = "" Then
                    Continue For
                End If
                TempNo2 = Val(findnum("unNo", "purUnits", "unName", row.Cells(2).Value, "", "", "", "", "", "", "", ""))
                ' One command is reused for every row, so parameters are cleared each time to
                ' avoid adding the same names twice.
                cmd1.Parameters.Clear()
                ' An existing (catNo, itemNo) pair is updated; otherwise the row is inserted.
                If chAv(TempNo1, row.Cells(0).Value) Then
                    str = "update  items set itemName=@itemName, unNo=" & TempNo2 & ", barcode=@barcode where catNo=" & TempNo1 & " and itemNo=@itemNo"
                Else
                    ' Relies on the items column order catNo, itemNo, itemName, unNo, barcode.
                    str = "insert into items values(" & TempNo1 & ",@itemNo,@itemName," & TempNo2 & ",@barcode)"
                End If
                cmd1.Parameters.AddWithValue("@itemNo", row.Cells(0).Value)
                cmd1.Parameters.AddWithValue("@itemName", Convert.ToString(row.Cells(1).Value))
                cmd1.Parameters.AddWithValue("@barcode", Convert.ToString(row.Cells(3).Value))
                Open_Con()
                cmd1.CommandText = str
                cmd1.ExecuteNonQuery()
            Next
            ' Reached only if every row ran; an exception stops the loop, and rows already written
            ' stay saved.
            MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the count is nonzero, for example 1 for an existing item. On an error it
    ''' shows the message and returns False, so saveItems then tries an insert.
    ''' </summary>
    Private Function chAv(ByVal cNo As Integer, ByVal iNo As Integer)
        Dim fl As Boolean = False
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.Connection = Con
            cmd.CommandText = "select count(*) from items where catNo=" & cNo & " and itemNo=" & iNo
            Open_Con()
            If cmd.ExecuteScalar <> 0 Then
                fl = True
            Else
                fl = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return fl
    End Function
    Private Sub Disp()
        Try
            ' Unbound while refilled, so Mono's grid shows every row and takes a typed new row.
            dgrid.DataSource = Nothing
            ' Clear removes the rows but keeps the columns built by createDT.
            dtab.Clear()
            Dim dt As DataTable
            Dim dr As DataRow
            Dim str As String
            Dim da As SqlClient.SqlDataAdapter
            dt = New DataTable
            ' With no category text, the grid stays unbound and empty.
            If Me.catName.Text <> "" Then
                temp1 = Val(findnum("catNo", "cats", "catName", Me.catName.Text, "", "", "", "", "", "", "", ""))
                str = "select itemNo,itemName,unNo,barcode from items where catNo=" & temp1
                da = New SqlClient.SqlDataAdapter(str, Con)
                da.Fill(dt)
                For Each dr1 As DataRow In dt.Rows
                    dr = dtab.NewRow
                    dr(0) = dr1(0)
                    dr(1) = dr1(1)
                    ' Stores the unit number as its name so the combo column can display it.
                    dr(2) = findname("unName", "purUnits", "unNo", dr1(2), "", "", "", "", "", "", "", "")
                    dtab.Rows.Add(dr)
                    ' Set after Rows.Add, but dr is the row that was added, so the barcode still
                    ' reaches the table.
                    dr(3) = dr1(3)
                Next
                dgrid.DataSource = dtab
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Disp()
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ' The shared arrays are paired by index for deletion, here category number and item
        ' number.
        ReDim CondFileds(0 To 1), values(0 To 1)
        Try
            temp1 = findnum("catNo", "cats", "catName", Me.catName.Text, "", "", "", "", "", "", "", "")
            Dim tem As Long = MsgBox("سيتم حذف هذا المكتب  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "catNo"
                CondFileds(1) = "itemNo"

                values(0) = temp1
                ' Takes the item from the grid's current row; with no current row, the catch shows
                ' the error.
                values(1) = dgrid.CurrentRow.Cells(0).Value
                deletion("items", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub regNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catName.SelectedIndexChanged
        ' A new category selection reloads the grid.
        Disp()
    End Sub
    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ' A single condition on the category, so every item in it is deleted.
        ReDim CondFileds(0 To 0), values(0 To 0)
        Try
            temp1 = findnum("catNo", "cats", "catName", Me.catName.Text, "", "", "", "", "", "", "", "")
            Dim tem As Long = MsgBox("سيتم حذف كل هذه المكاتب  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "catNo"
                values(0) = temp1
                deletion("items", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        cats.MdiParent = main
        cats.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Modal category editor; the grid reloads afterwards because categories may have changed.
        cats.ShowDialog()
        Disp()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        repositories.MdiParent = main
        repositories.Show()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        tBills.MdiParent = main
        tBills.Show()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Refreshes the category list without reloading the grid.
        cotrolsfill.fillcombo("catName", "cats", Me.catName, "", "", "", "", "", "", "", "", "", "")
    End Sub

End Class
