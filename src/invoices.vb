' Builds a purchase invoice on a form. Picking a category in clicName lists that category's items
' in CDGV. Adding an item puts a row into purDG with quantity 1, or raises the quantity when the
' item is already listed. Totals and the remaining amount are recomputed as cells change. Saving
' updates or inserts the invoice header, then deletes and rewrites its detail rows one by one. The
' purDG columns are, in order, item name, quantity, unit name, price and category number. indox is
' shared between findDuple and the add handlers, and every database call goes through the shared
' Con connection, opened with Open_Con and closed with Close_Con.
Imports System.Data.SqlClient

Public Class invoices
    ''' <summary>
    ''' Row index in purDG of the matching row found by findDuple, read only right after findDuple
    ''' returns True.
    ''' </summary>
    Dim indox As Integer
    Dim ds As New DataTable
    Private Sub purchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The category combo is filled before the unit column of purDG, and both are filled before
        ' the category list is shown below.
        cotrolsfill.fillcombo("catname", "category", clicName, "", "", "", "", "", "", "", "", "", "")
        cotrolsfill.DgridCombo("unName", "purUnits", purDG.Columns(2), Nothing, Nothing, "")
        ' Binding raised SelectedIndexChanged before the first category's name was shown, so its
        ' items are listed here.
        If clicName.Items.Count > 0 Then clicName_SelectedIndexChanged(clicName, EventArgs.Empty)
    End Sub

    Private Sub clicName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clicName.SelectedIndexChanged
        Try
            ' Skips the lookup when Text holds the type name of a bound row rather than a category
            ' name, so findnum is never asked for that string.
            If clicName.Text <> "System.Data.DataRowView" Then
                Dim cn As Integer = cotrolsfill.findnum("catNo", "category", "catname", clicName.Text, "", "", "", "", "", "", "", "")
                disp(cn)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the item names of category cn in CDGV; cn is an Integer, so the concatenated query
    ''' holds only digits for it.
    ''' </summary>
    Private Sub disp(ByVal cn As Integer)
        Dim sde As New DataTable
        Dim w As String = "select purItemName from spentItems where catNo=" & cn
        Dim sda As New SqlDataAdapter(w, Con)
        sda.Fill(sde)
        CDGV.DataSource = sde
    End Sub
    Private Sub GenNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNumbers.Click
        transNum.Text = TrasGen()
    End Sub

    ''' <summary>
    ''' Builds a number from the current time as two-digit year, month, day, hour, minute and
    ''' second, returned as a Long for transNum.
    ''' </summary>
    Private Function TrasGen()
        ' The year is turned into text and its first "20" is removed, so 2024 becomes 24.
        Dim Ne As Integer = Val(ReplaceFirst(Now.Year, "20", ""))
        Dim nem As Integer = Now.Month
        Dim ned As Integer = Now.Day
        Dim neh As Integer = Now.Hour
        Dim nemi As Integer = Now.Minute
        Dim sece As Integer = Now.Second
        ' Each part is padded to two digits, so the length is always twelve. For example, 24, 3,
        ' 5, 9, 7, 2 gives 240305090702, while 24, 11, 15, 13, 45, 30 gives 241115134530.
        Dim trng As Long = CLng(Ne.ToString("00") & nem.ToString("00") & ned.ToString("00") & neh.ToString("00") & nemi.ToString("00") & sece.ToString("00"))
        Return trng
    End Function

    ''' <summary>
    ''' Replaces only the first match of search; text without a match comes back unchanged.
    ''' </summary>
    Private Function ReplaceFirst(ByVal text As String, _
   ByVal search As String, ByVal replace As String) As String
        Dim pos As Integer = text.IndexOf(search)
        If pos < 0 Then
            Return text
        End If
        Return text.Substring(0, pos) & replace & _
        text.Substring(pos + search.Length)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An item must be selected in CDGV, since findDuple and addItems both read its current
        ' row.
        If CDGV.CurrentRow Is Nothing Then Return
        Dim cNo As Integer = cotrolsfill.findnum("catNo", "category", "catName", clicName.Text, "", "", "", "", "", "", "", "")
        If transNum.Text <> "" Then
            ' When the item is already in purDG, only its quantity goes up by one; otherwise a new
            ' row is added.
            If findDuple() Then
                purDG.Rows(indox).Cells(1).Value = purDG.Rows(indox).Cells(1).Value + 1
            Else
                addItems(cNo)
            End If
        Else
            MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
        End If


    End Sub
    ''''''''''find dublicate row before insert '''''''
    Private Function findDuple()
        Dim RowNum As Integer
        Dim duple As Boolean = False
        ' The loop stops at Rows.Count minus two, so the grid's last row is not compared; if
        ' several rows match, indox keeps the last one.
        Dim NumCount As Integer = purDG.Rows.Count
        Dim ss As String = CStr(CDGV.CurrentRow.Cells(0).Value)
        Try
            For RowNum = 0 To NumCount - 2
                If ss = purDG.Rows(RowNum).Cells(0).Value Then

                    duple = True
                    indox = purDG.Rows(RowNum).Index
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return duple
    End Function
    ''''''''''''enddu'''

    Private Sub calcTotal()
        Dim irow As Integer
        Dim sum As Double = 0
        ' Stopping at Rows.Count minus two leaves the grid's last row out of the sum.
        Dim NumCount As Integer = purDG.Rows.Count
        ' Sums quantity times price, so prices 5 and 5 with quantity 3 each total 30.
        For irow = 0 To NumCount - 2
            sum = sum + purDG.Rows(irow).Cells(1).Value * purDG.Rows(irow).Cells(3).Value
        Next irow
        toto.Text = sum

    End Sub
    ''' <summary>
    ''' Adds a purDG row with quantity 1, the name of unit number 1 and price 0, tagged with the
    ''' category number in its last cell.
    ''' </summary>
    Private Sub addItems(ByVal catN)

        Dim sde As New DataTable
        ' Looks up the item number by the selected name within category catN, then reads the name
        ' back by both keys; row 0 is read directly, so the query must return a row.
        Dim pno As Integer = cotrolsfill.findnum("purItemNo", "spentItems", "purItemName", CDGV.CurrentCell.Value, "catNo", catN, "", "", "", "", "", "")

        Dim w As String = "select purItemName from spentItems where catNo=" & catN & " and purItemNo=" & pno
        Dim sda As New SqlDataAdapter(w, Con)
        sda.Fill(sde)
        Dim unname As String = cotrolsfill.findname("unName", "purUnits", "unNo", 1, "", "", "", "", "", "", "", "")
        purDG.Rows.Add(sde.Rows(0)(0), 1, unname, 0, catN)
    End Sub

    Private Sub insertitems(ByVal trsNo As Long, ByVal CNO As Integer, ByVal ItmNO As Integer, ByVal mon As Double)

        calcTotal()

    End Sub

    ''' <summary>
    ''' Lowers the current row's quantity by one, or removes the row when the quantity is 1 or less,
    ''' then recomputes the total.
    ''' </summary>
    Private Sub remItems()
        Try
            If purDG.CurrentRow.Cells(1).Value > 1 Then
                purDG.CurrentRow.Cells(1).Value = purDG.CurrentRow.Cells(1).Value - 1
            Else
                purDG.Rows.Remove(purDG.CurrentRow)
            End If
            calcTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as Button2_Click: it needs a selected item and a non-empty invoice number.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CDGV.CurrentRow Is Nothing Then Return
        Dim cNo As Integer = cotrolsfill.findnum("catNo", "category", "catName", clicName.Text, "", "", "", "", "", "", "", "")

        If transNum.Text <> "" Then
            If findDuple() Then
                purDG.Rows(indox).Cells(1).Value = purDG.Rows(indox).Cells(1).Value + 1
            Else
                addItems(cNo)
            End If
        Else
            MsgBox(" يجب كتابة رقم الفاتورة أو أضغط زر التوليد")
        End If
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub PrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrCard.Click
        MsgBox("Not designed yet")
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        MsgBox("Not designed yet")
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        MsgBox("Not designed yet")
    End Sub

    Private Sub showCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showCard.Click
        MsgBox("Not designed yet")
    End Sub

    Private Sub billsLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billsLink.LinkClicked
        ' Shows the form as a child of main; the other links do the same with their forms.
        spent.MdiParent = main
        spent.Show()
    End Sub

    Private Sub itemsLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles itemsLink.LinkClicked
        incomeItems.MdiParent = main
        incomeItems.Show()
    End Sub

    Private Sub salaryLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub

    Private Sub saveInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveInvoice.Click
        ' Ending the edit and moving the current cell to the last row pushes any value still being
        ' typed into its cell before the save reads it.
        purDG.EndEdit()
        purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)

        saveTheInvoice(transNum.Text)
    End Sub
    ''' <summary>
    ''' The header is saved before the details, and the connection is closed in Finally whether the
    ''' save succeeds or fails.
    ''' </summary>
    Private Sub saveTheInvoice(ByVal ibNo As String)

        Dim M As New SqlCommand
        Dim M1 As New SqlCommand

        Try
            If transNum.Text = "" Then
                MsgBox("يجب ادخال رقم الفاتورة", MsgBoxStyle.Critical)
            Else
                M.Connection = Con
                M1.Connection = Con
                M.CommandText = "select count(*) from invoice where invoiceNo=@invNo"
                M.Parameters.AddWithValue("@invNo", ibNo)
                Open_Con()
                ' CDate throws when the picker text is not a date; the Catch shows the error and
                ' nothing is written.
                Dim dateg1 As Date = CDate(DTP1.Text)

                ' A count other than zero means the invoice already exists, so its date, total,
                ' paid and remaining amounts are updated; the comment is written only on insert.
                If M.ExecuteScalar <> 0 Then
                    Open_Con()
                    M1.CommandText = "update invoice set invDate=@CrDat, totalPrice=@total, payedMoney=@payed, remainMoney=@remain  where invoiceNo=@invNo"
                    M1.Parameters.AddWithValue("@CrDat", dateg1)
                    M1.Parameters.AddWithValue("@total", toto.Text)
                    M1.Parameters.AddWithValue("@payed", payed.Text)
                    M1.Parameters.AddWithValue("@remain", remain.Text)
                    M1.Parameters.AddWithValue("@invNo", ibNo)

                    M1.ExecuteNonQuery()
                    saveInvdet(ibNo)
                Else
                    Open_Con()
                    ' Values follow the table's column order: number, date, total, paid, remaining
                    ' and comment.
                    M1.CommandText = "insert into invoice values(@invNo,@CrDat,@total,@payed,@remain,@commen)"
                    M1.Parameters.AddWithValue("@invNo", ibNo)
                    M1.Parameters.AddWithValue("@CrDat", dateg1)
                    M1.Parameters.AddWithValue("@total", toto.Text)
                    M1.Parameters.AddWithValue("@payed", payed.Text)
                    M1.Parameters.AddWithValue("@remain", remain.Text)
                    M1.Parameters.AddWithValue("@commen", commen.Text)

                    M1.ExecuteNonQuery()
                    saveInvdet(ibNo)
                End If
            End If
        Catch ex As Exception
            MsgBox("لم يتم حفظ البيانات" & ex.Message)
        Finally
            Close_Con()
        End Try
    End Sub
    Private Sub saveInvdet(ByVal ibNo As String)

        Dim mm As String
        Try
            ' The invoice's lines are written anew from the grid, so a line removed from the grid
            ' does not keep its old stored row.
            Dim delcmd As New SqlCommand("delete from invoiceDetails where invoiceNo=@invNo", Con)
            delcmd.Parameters.AddWithValue("@invNo", ibNo)
            Open_Con()
            delcmd.ExecuteNonQuery()
            ' The grid's new row is skipped, and rows with a blank name are skipped after the item
            ' lookup.
            For Each var As DataGridViewRow In purDG.Rows
                If var.IsNewRow Then Continue For
                ' Finds the item number by category (cell 4) and name (cell 0); Val turns the
                ' result into a number.
                mm = CStr(Val(findnum("purItemNo", "spentItems", "catNo", var.Cells(4).Value, "purItemName", var.Cells(0).Value, "", "", "", "", "", "")))
                If IsDBNull(var.Cells(0).Value) Or var.Cells(0).Value = "" Then Continue For
                updateItems(ibNo, CInt(var.Cells(4).Value), CInt(mm), var.Index)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one detail row. After saveInvdet's delete, the update branch is reached only when an
    ''' earlier grid row with the same category and item was already inserted in this pass.
    ''' </summary>
    Private Sub updateItems(ByVal ibNo As String, ByVal cNo As Integer, ByVal iNo As Integer, ByVal indx As Integer)
        Dim SCom As New SqlCommand
        Dim SCom1 As New SqlCommand
        Dim uNo As Integer
        ' This is the index of the last grid row before the final one, so the saved message
        ' appears once. For example, three items plus the new row give Rows.Count 4, so the
        ' message appears after index 2.
        Dim rCount As Integer = purDG.Rows.Count - 2

        SCom.Connection = Con
        SCom1.Connection = Con

        SCom.CommandText = "select count(*) from invoiceDetails where invoiceNo=@invNo and catNo=@catNo and purItemNo=@itemNo"
        SCom.Parameters.AddWithValue("@invNo", ibNo)
        SCom.Parameters.AddWithValue("@catNo", cNo)
        SCom.Parameters.AddWithValue("@itemNo", iNo)
        Try
            ' The unit number is looked up from the unit name chosen in cell 2.
            uNo = CInt(Val(findnum("unNo", "purUnits", "unName", purDG.Rows(indx).Cells(2).Value, "", "", "", "", "", "", "", "")))
            Open_Con()
            ' The count is used as a Boolean, so any non-zero count takes the update branch.
            If SCom.ExecuteScalar Then
                Open_Con()
                SCom1.CommandText = "update invoiceDetails set cost=@cost, unNo=@unNo,  amount=@amount where invoiceNo=@invNo and catNo=@catNo and purItemNo=@itemNo"
                SCom1.Parameters.AddWithValue("@cost", purDG.Rows(indx).Cells(3).Value)
                SCom1.Parameters.AddWithValue("@unNo", uNo)
                SCom1.Parameters.AddWithValue("@amount", purDG.Rows(indx).Cells(1).Value)
                SCom1.Parameters.AddWithValue("@invNo", ibNo)
                SCom1.Parameters.AddWithValue("@catNo", cNo)
                SCom1.Parameters.AddWithValue("@itemNo", iNo)
                SCom1.ExecuteNonQuery()
                If indx = rCount Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)

                End If
            Else
                Open_Con()
                ' Values follow the table's column order: invoice, category, item, amount, unit
                ' and cost.
                SCom1.CommandText = "insert into invoiceDetails values(@invNo,@catNo,@itemNo,@amount,@unNo,@cost)"
                SCom1.Parameters.AddWithValue("@invNo", ibNo)
                SCom1.Parameters.AddWithValue("@catNo", purDG.Rows(indx).Cells(4).Value)
                SCom1.Parameters.AddWithValue("@itemNo", iNo)
                SCom1.Parameters.AddWithValue("@amount", purDG.Rows(indx).Cells(1).Value)
                SCom1.Parameters.AddWithValue("@unNo", uNo)
                SCom1.Parameters.AddWithValue("@cost", purDG.Rows(indx).Cells(3).Value)
                SCom1.ExecuteNonQuery()
                If indx = rCount Then
                    MsgBox("تم الحفظ", MsgBoxStyle.Information)

                End If
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sums quantity times price over every row whose name cell is not DBNull. It gives 0 for an
    ''' empty grid, and if a product fails, it shows the error and returns the sum reached so far.
    ''' </summary>
    Private Function getTotal()
        Dim total As Double = 0
        Dim Srow As DataGridViewRow
        Try
            If purDG.Rows.Count > 0 Then

                For Each Srow In purDG.Rows
                    If IsDBNull(Srow.Cells(0).Value) Then
                        Continue For
                    Else
                        total = total + Srow.Cells(1).Value * Srow.Cells(3).Value
                    End If
                Next

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return total
    End Function

    ''' <summary>
    ''' Val reads the leading number and gives 0 for non-numeric text, so a total of 30 and a
    ''' payment of 12.5 leave 17.5.
    ''' </summary>
    Private Sub payed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payed.TextChanged
        remain.Text = Val(toto.Text) - Val(payed.Text)
    End Sub

    ''' <summary>
    ''' Any cell edit recomputes the total with getTotal and then the remaining amount, so both
    ''' labels follow the grid.
    ''' </summary>
    Private Sub purDG_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles purDG.CellValueChanged
        toto.Text = getTotal()
        remain.Text = Val(toto.Text) - Val(payed.Text)
    End Sub
End Class
