' Maintains the currency table through a bound grid, and prints the grid's rows through a Crystal
' report. Disp replaces the DS field with a fresh result from transactions.Display each time it
' runs, so reloading discards edits that were not saved. Save, delete and delete-all reset the
' shared systemVariables arrays before filling them, because other forms use the same arrays. Save
' sends each added or modified row to transactions.saveIt keyed on currencyNo. Printing copies the
' grid into CListDT, whose columns prepareData adds once at load, before fillData can use them.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Public Class currencyList
    'variables

    Dim DS As New DataSet
    Dim CListDT As New DataTable
    'sub list
    Private Sub currencyList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hookNewRow(dgrid)
        Call Disp()
        'prepare datatables
        Call prepareData()
    End Sub
    Private Sub Disp()
        Try
            ' Any exception here is swallowed, so on failure the grid keeps its previous binding.
            DS = transactions.Display("currency", "", "", "", "", "", "", "", "")
            dgrid.DataSource = DS
            dgrid.DataMember = "currency"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        dgrid.EndEdit()
        ' Moving the current cell to the last row commits the pending row edit into DS, so
        ' GetChanges below can see it.
        dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
        Dim i, j, count As Integer
        Dim itemstxt As String = ""
        ' The two update arrays have slots 0 to 2, one for each of the three currency columns.
        systemVariables.UpdateSet = New String(2) {}
        systemVariables.UpdateValues = New String(2) {}
        systemVariables.CondFileds = New String(0) {}
        systemVariables.values = New String(0) {}
        systemVariables.chkfiled = New String(0) {}
        systemVariables.chkval = New String(0) {}

        Dim chk, chkV As String()
        chkV = New String(0) {}
        chk = New String(0) {}
        Try

            Dim ds1 As New DataSet
            Dim dt As DataTable
            Dim datarow As DataRow
            ds1.Reset()

            ' GetChanges returns Nothing when nothing was added or modified. Tables(0) then
            ' throws, and the catch shows that error instead of the success message.
            ds1 = DS.GetChanges(DataRowState.Added Or DataRowState.Modified)
            dt = ds1.Tables(0)
            ' One scratch row is reused for every changed row. It is never added to dt; it only
            ' carries values to saveIt.
            datarow = dt.NewRow

            count = ds1.Tables(0).Rows.Count
            j = ds1.Tables(0).Columns.Count

            systemVariables.chkfiled(0) = "currencyNo"
            systemVariables.CondFileds(0) = "currencyNo"

            For i = 0 To count - 1
                ' Rows whose currencyNo is null are skipped and never saved.
                If IsDBNull(ds1.Tables(0).Rows(i)(0)) Then Continue For
                For k = 0 To j - 1
                    datarow(k) = ds1.Tables(0).Rows(i)(k)
                    systemVariables.UpdateSet(k) = ds1.Tables(0).Columns(k).ColumnName
                Next
                ' The key is both the update condition and the check value. For example, a row
                ' with currencyNo 5 puts 5 in values(0) and in chkval(0).
                systemVariables.values(0) = ds1.Tables(0).Rows(i)(0)
                systemVariables.chkval(0) = systemVariables.values(0)
                itemstxt = itemstxt & " " & systemVariables.values(0)
                dgrid.EndEdit()
                transactions.saveIt("currency", systemVariables.UpdateSet, datarow, systemVariables.CondFileds, systemVariables.values, 1, 2, systemVariables.chkfiled, systemVariables.chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        systemVariables.CondFileds = New String(0) {}
        systemVariables.values = New String(0) {}
        Try
            ' The reply is compared with vbYes, so closing the box or answering No deletes
            ' nothing.
            Dim mo As Long = MsgBox("هل تريد حذف هذا العيادة", MsgBoxStyle.YesNo, "worning")
            If mo = vbYes Then
                systemVariables.CondFileds(0) = "currencyNo"
                ' The key is read from the first cell of the current row. If there is no current
                ' row, the resulting exception reaches the same catch message as a failed
                ' deletion.
                systemVariables.values(0) = dgrid.CurrentRow.Cells(0).Value
                transactions.deletion("currency", systemVariables.CondFileds, systemVariables.values)
                Call Disp()
            End If

        Catch ex As Exception
            MsgBox("لا يمكن حذف هذه العيادة ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try
    End Sub
    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        systemVariables.CondFileds = New String(0) {}
        systemVariables.values = New String(0) {}
        Try

            Dim mo1 As Long = MsgBox("سيتم حذف كل العيادات!", MsgBoxStyle.YesNo, "worning")
            If mo1 = vbYes Then
                ' Nothing is passed for both condition arrays, unlike the single-row delete.
                transactions.deletion("currency", Nothing, Nothing)
                Call Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Call Disp()
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    Private Sub purTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles purTrans.LinkClicked
        'purchase link
        purTransaction.MdiParent = main
        ' Each link sets the default instance of the target form as an MDI child of main and shows
        ' it, so clicking again reuses the same instance.
        purTransaction.Show()
    End Sub
    Private Sub currTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles currTrans.LinkClicked
        currTransformer.MdiParent = main
        currTransformer.Show()
    End Sub
    Private Sub salesTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salesTrans.LinkClicked
        salesTransaction.MdiParent = main
        salesTransaction.Show()
    End Sub
    Private Sub deskState_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskState.LinkClicked
        cashDisk.MdiParent = main
        cashDisk.Show()
    End Sub
    Private Sub deskTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskTrans.LinkClicked
        cashTrans.MdiParent = main
        cashTrans.Show()
    End Sub
    Private Sub spentTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles spentTrans.LinkClicked
        spentTransaction.MdiParent = main
        spentTransaction.Show()
    End Sub


    Private Sub printList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printList.Click
        Call printPrices()

    End Sub

    Private Sub printPrices()
        Call fillData()
        ' printBill relies on systemVariables.printerName, and it runs only when printFlag is true
        ' after this dialog closes.
        showPrinters.ShowDialog()
        If systemVariables.printFlag Then
            Call printBill()
        End If
    End Sub
    Private Sub prepareData()
        ' Column order must match the positional copies in fillData: index 0 is the key, 1 the
        ' name, 2 the rate.
        CListDT.Columns.Add("currencyNo", GetType(Integer))
        CListDT.Columns.Add("currencyName", GetType(String))
        CListDT.Columns.Add("inPounds", GetType(Double))
    End Sub
    Private Sub fillData()
        Dim rowcl As DataRow
        Dim workS As DataGridViewRow
        Dim condition As Boolean
        ' The table is cleared first, so repeated prints do not accumulate rows.
        CListDT.Rows.Clear()

        ' Skips the grid's empty new-row placeholder so it is not printed, and the unbound empty row
        ' Mono's grid keeps from binding to the DataSet before its DataMember.
        For Each workS In dgrid.Rows
            condition = workS.IsNewRow Or workS.DataBoundItem Is Nothing
            If condition Then
            Else
                rowcl = CListDT.NewRow

                ' Cells are copied by position, so the grid's first three columns must be in the
                ' same order as CListDT.
                rowcl(0) = workS.Cells(0).Value
                rowcl(1) = workS.Cells(1).Value
                rowcl(2) = workS.Cells(2).Value

                CListDT.Rows.Add(rowcl)
            End If
        Next

    End Sub

    Private Sub printBill()
        Dim RPGet As String
        Dim RP As New ReportDocument
        ' The path is built from the current working directory, which is not always the
        ' executable's folder.
        RPGet = IO.Directory.GetCurrentDirectory & "\reps\crLists.rpt"
        Try
            RP.Load(RPGet)
            RP.SetDataSource(CListDT)
            RP.PrintOptions.PrinterName = systemVariables.printerName
            ' Prints one uncollated copy; a start page and end page of 0 print all pages.
            RP.PrintToPrinter(1, False, 0, 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally releases the report even when loading or printing fails.
            RP.Close()
            RP.Dispose()
        End Try
    End Sub

End Class
