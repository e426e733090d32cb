' Lists import bills, shows the lines and header of a clicked bill, deletes the shown bill, clears
' its isBlocked flag, and opens related forms as MDI children of main. On load, the form sets up
' UpdatedDT's columns and then fills the bill list. Clicking a bill runs showInvoice, which
' refills UpdatedDT and writes the bill number into transNum. DeliBill and unlock both act on
' whatever number transNum holds, so they target the most recently shown bill.
Imports System.Data.SqlClient
Public Class ibillManagement
    ''' <summary>
    ''' Holds the shown bill's lines for ibillDG. iniDT sets its columns once, and showInvoice
    ''' clears and refills it, writing by index 0–5 in the column order added here.
    ''' </summary>
    Private UpdatedDT As New DataTable
    Private Sub iniDT()
        UpdatedDT.Columns.Add("itemName", GetType(String))
        UpdatedDT.Columns.Add("amount", GetType(Integer))
        UpdatedDT.Columns.Add("unName", GetType(String))
        UpdatedDT.Columns.Add("itemPrice", GetType(Double))
        UpdatedDT.Columns.Add("totalPrice", GetType(Double))
        UpdatedDT.Columns.Add("catNo", GetType(Integer))
    End Sub
    Private Sub ibillManagement_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' iniDT runs first because showInvoice writes into UpdatedDT by column index and needs the
        ' columns to exist.
        iniDT()
        hookNewRow(dgrid2)
        hookNewRow(ibillDG)
        DgridCombo("unName", "purUnits", ibillDG.Columns(2), Nothing, Nothing, "")
        showBills()
    End Sub
    Private Sub icomp_MouseHover(sender As Object, e As System.EventArgs) Handles imComp.MouseHover
        imComp.LinkColor = Color.Green
    End Sub

    Private Sub icomp_MouseLeave(sender As Object, e As System.EventArgs) Handles imComp.MouseLeave
        imComp.LinkColor = Color.Purple
    End Sub
    Private Sub dgrid2_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrid2.CellClick
        ' The grid's new row (*) holds no bill.
        If IsDBNull(dgrid2.CurrentRow.Cells(0).Value) OrElse dgrid2.CurrentRow.Cells(0).Value Is Nothing Then Exit Sub
        Try
            ' Cell 0 holds ibillNo, because showBills builds dgrid2's table with ibillNo as its
            ' first column.
            showInvoice(dgrid2.CurrentRow.Cells(0).Value)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the bill's detail rows into UpdatedDT with item and unit numbers swapped for names,
    ''' then fills the header text boxes from importBills. Errors are not caught here; they reach
    ''' the caller's Catch.
    ''' </summary>
    Private Sub showInvoice(ByVal ibillNum As String)
        Dim reader As New DataTable
        Dim reader2 As New DataTable
        ' Clear removes the rows but keeps the columns added by iniDT.
        UpdatedDT.Clear()
        ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows otherwise.
        ibillDG.DataSource = Nothing
        Dim sql As String = "select itemNo,amount,unNo,itemPrice,totalPrice,catNo from ibillDetails where ibillNo=@ibillNo"
        Dim ad As New SqlDataAdapter(sql, Con)
        ad.SelectCommand.Parameters.AddWithValue("@ibillNo", ibillNum)
        ad.Fill(reader)
        Dim row As DataRow
        For Each dr As DataRow In reader.Rows
            row = UpdatedDT.NewRow()
            ' The row is built from the query's column order: dr(0) itemNo, dr(1) amount, dr(2)
            ' unNo, dr(3) itemPrice, dr(4) totalPrice, dr(5) catNo. The item name lookup receives
            ' both catNo and itemNo with their column names.
            row(0) = findname("itemName", "items", "catNo", dr(5), "itemNo", dr(0), "", "", "", "", "", "")
            row(1) = dr(1)
            ' The unit number is turned into its unName from purUnits, and that text goes into
            ' column 2.
            row(2) = findname("unName", "purUnits", "unNo", dr(2), "", "", "", "", "", "", "", "")
            row(3) = dr(3)
            row(4) = dr(4)
            row(5) = dr(5)
            UpdatedDT.Rows.Add(row)
        Next
        ' Rebinding only after every row is added lets the grid pick up the full new set.
        ibillDG.DataSource = UpdatedDT
        Dim sql2 As String = "select * from importBills where ibillNo=@ibillNo"
        Dim ad2 As New SqlDataAdapter(sql2, Con)
        ad2.SelectCommand.Parameters.AddWithValue("@ibillNo", ibillNum)
        ad2.Fill(reader2)
        ' Item indexes follow the importBills column order, because the query uses select *.
        ' Rows(0) needs a header row; with none, IndexOutOfRangeException leaves this method and
        ' the caller shows it.
        transNum.Text = reader2.Rows(0).Item(0)
        ' Columns 1 and 2 of importBills hold company and importer numbers, and each is shown as a
        ' name.
        ComName.Text = findname("icompanyName", "importCompanies", "icompanyNo", reader2.Rows(0).Item(1), "", "", "", "", "", "", "", "")
        imprtr.Text = findname("importerName", "importers", "importerNo", reader2.Rows(0).Item(2), "", "", "", "", "", "", "", "")
        DTP1.Text = reader2.Rows(0).Item(6)
        currn.Text = reader2.Rows(0).Item(7)
        payd.Text = reader2.Rows(0).Item(4)
        remn.Text = reader2.Rows(0).Item(5)
        toto1.Text = reader2.Rows(0).Item(3)

    End Sub
    ''' <summary>
    ''' Rebuilds dgrid2's list from scratch, as bill number plus company name. DeliBill calls it
    ''' again so that a deleted bill drops out of the list.
    ''' </summary>
    Private Sub showBills()
        Dim reader As New DataTable
        Dim reader2 As New DataTable
        Try
            reader2.Columns.Add("ibillNo", GetType(String))
            reader2.Columns.Add("icompanyName", GetType(String))
            Dim sql As String = "select ibillNo,icompanyNo from importBills"
            Dim ad As New SqlDataAdapter(sql, Con)
            ad.Fill(reader)
            Dim row As DataRow
            For Each dr As DataRow In reader.Rows
                row = reader2.NewRow()

                row(0) = dr(0)
                row(1) = findname("icompanyName", "importCompanies", "icompanyNo", dr(1), "", "", "", "", "", "", "", "")
                reader2.Rows.Add(row)
            Next
            ' Each call binds a new table, so rows from a previous load do not carry over.
            dgrid2.DataSource = reader2
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub exitFrom_Click(sender As System.Object, e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    Private Sub delete_Click(sender As System.Object, e As System.EventArgs) Handles delete.Click
        DeliBill()
    End Sub
    ''' <summary>
    ''' Deletes the bill numbered in transNum after a Yes/No confirmation. Both deletes use the same
    ''' parameter value.
    ''' </summary>
    Private Sub DeliBill()
        Try
            Dim comm1 As New SqlCommand
            Dim comm2 As New SqlCommand
            comm1.Connection = Con
            comm2.Connection = Con
            Dim message = MsgBox("هل تريد حذف هذه الفاتورة ", MsgBoxStyle.YesNo, Title:="worning")
            If message = vbYes Then
                comm1.CommandText = "delete from ibillDetails where iBillNo=@iBillNo"
                comm1.Parameters.AddWithValue("@iBillNo", transNum.Text)
                comm2.CommandText = "delete from importBills where iBillNo=@iBillNo"
                comm2.Parameters.AddWithValue("@iBillNo", transNum.Text)
                Open_Con()
                ' The detail rows in ibillDetails are removed first and the importBills header row
                ' second, using the one connection opened just before.
                comm1.ExecuteNonQuery()
                comm2.ExecuteNonQuery()
                Close_Con()
                ' Clearing UpdatedDT and transNum stops a later delete or unlock from reusing the
                ' removed bill's number.
                UpdatedDT.Clear()
                transNum.Text = ""
                showBills()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub imComp_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imComp.LinkClicked
        ' The shared form instance is made a child of main before it is shown, so it opens inside
        ' the main window.
        importComps.MdiParent = main
        importComps.Show()
    End Sub

    Private Sub imrNames_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imrNames.LinkClicked
        importers.MdiParent = main
        importers.Show()
    End Sub

    Private Sub billBack_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billBack.LinkClicked
        iBillBackfrm.MdiParent = main
        iBillBackfrm.Show()
    End Sub

    Private Sub PiBill_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PiBill.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub

    Private Sub unlockIt_Click(sender As System.Object, e As System.EventArgs) Handles unlockIt.Click
        Dim message = MsgBox("هل تريد إلغاء القفل  ", MsgBoxStyle.YesNo, Title:="worning")
        If message = vbYes Then
            unlock()
        End If
    End Sub
    ''' <summary>
    ''' Sets isBlocked to 0 on the importBills row whose iBillNo equals transNum, and is run only
    ''' after the Yes/No prompt in unlockIt_Click is answered Yes.
    ''' </summary>
    Private Sub unlock()
        Dim data As Boolean = False
        Dim commd As New SqlCommand
        Try
            commd.Connection = Con
            commd.CommandText = "update importBills set isBlocked =0 where iBillNo=@iBillNo"
            commd.Parameters.AddWithValue("@iBillNo", transNum.Text)
            Open_Con()
            If commd.ExecuteScalar = 0 Then
                data = True
            Else
                data = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
