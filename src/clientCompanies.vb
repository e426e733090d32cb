''' <summary>
''' Shows client companies in a grid bound to the form-level DataSet DS, which Disp reloads through
''' Display on form load, on refresh and after each deletion. Save walks the added and modified rows
''' of DS and passes each one to saveIt, keyed on tcompanyNo, using the shared systemVariables
''' arrays as argument buffers. Each handler that fills those arrays re-dimensions them first.
''' Delete and delete-all ask the user to confirm, call deletion, then reload the grid. The link
''' labels open other forms inside main.
''' </summary>
Public Class clientCompanies
    ''' <summary>
    ''' Disp reassigns this on each load, and save reads its pending edits with GetChanges.
    ''' </summary>
    Dim DS As New DataSet
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        dgrid.EndEdit()
        ' Moving the current cell to the last row takes focus off the row being edited, so its
        ' values reach DS before GetChanges reads them.
        dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
        Dim tbl As DataTable
        Dim ds1 As DataSet
        Dim row As DataRow
        Dim rows As Integer
        Dim c As Integer
        Dim cols As Integer
        Dim st As String
        st = ""
        ' UpdateSet has three slots filled by column index below, so a table with more than three
        ' columns raises an index error that the catch reports.
        ReDim systemVariables.UpdateSet(2)
        ReDim systemVariables.UpdateValues(1)
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        ReDim systemVariables.chkfiled(0)
        ReDim systemVariables.chkval(0)

        Dim values(0) As String
        Dim con(0) As String
        Try
            ds1 = New DataSet
            ds1.Reset()
            ' GetChanges returns Nothing when no row was added or edited; the next line then
            ' throws, and the catch shows that exception's message instead of the saved notice.
            ds1 = DS.GetChanges(DataRowState.Added Or DataRowState.Modified)
            tbl = ds1.Tables(0)
            ' One detached row carries the values for every saved record; its cells are
            ' overwritten column by column for each changed row.
            row = tbl.NewRow
            rows = ds1.Tables(0).Rows.Count
            cols = ds1.Tables(0).Columns.Count
            systemVariables.chkfiled(0) = "tcompanyNo"
            systemVariables.CondFileds(0) = "tcompanyNo"
            For i As Integer = 0 To rows - 1
                ' Rows with no value in column 0 are skipped, since that column supplies the
                ' tcompanyNo key for both the condition and check arrays.
                If IsDBNull(ds1.Tables(0).Rows(i)(0)) Then Continue For
                For c = 0 To cols - 1
                    row(c) = ds1.Tables(0).Rows(i)(c)
                    systemVariables.UpdateSet(c) = ds1.Tables(0).Columns(c).ColumnName
                Next
                ' Example: a modified row whose column 0 holds 7 makes both the condition value
                ' and the check value 7 for this saveIt call.
                systemVariables.values(0) = ds1.Tables(0).Rows(i)(0)
                systemVariables.chkval(0) = systemVariables.values(0)
                st = st & " " & systemVariables.values(0)
                dgrid.EndEdit()
                saveIt("clientCompanies", systemVariables.UpdateSet, row, systemVariables.CondFileds, systemVariables.values, 1, 2, systemVariables.chkfiled, systemVariables.chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Disp()
        Try
            ' The grid binds by DataMember, so the returned DataSet must hold a table named
            ' clientCompanies; any failure is ignored and the grid keeps its old data.
            DS = Display("clientCompanies", "", "", "", "", "", "", "", "")
            dgrid.DataSource = DS
            dgrid.DataMember = "clientCompanies"
        Catch ex As Exception
        End Try
    End Sub
    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        Try
            Dim result As Long
            result = MsgBox("هل تريد حذف هذا الصنف", MsgBoxStyle.YesNo, "worning")
            If (result = vbYes) Then
                systemVariables.CondFileds(0) = "tcompanyNo"
                ' The key comes from the first cell of the selected row; if this lookup or
                ' deletion throws, the catch shows a fixed message about related records instead
                ' of the exception text.
                systemVariables.values(0) = dgrid.CurrentRow.Cells(0).Value
                deletion("clientCompanies", systemVariables.CondFileds, systemVariables.values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا النوع ... يجب حذف كل السجلات المتعلقة به أولاً")
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        Try
            Dim result As Long
            result = MsgBox("سيتم حذف كل الأصناف!", MsgBoxStyle.YesNo, "worning")
            If (result = vbYes) Then
                ' Nothing is passed for both condition arrays, so no key from the grid is used.
                deletion("clientCompanies", Nothing, Nothing)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Disp()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub G11_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Disp()
    End Sub

    Private Sub clientCompanies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid goes to hookNewRow before the first Disp binds data to it.
        hookNewRow(dgrid)
        Disp()
    End Sub

    Private Sub clNames_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles clNames.LinkClicked
        ' Each link sets main as the MDI parent of a form's default instance before showing it, so
        ' the opened form appears inside the main window.
        clients.MdiParent = main
        clients.Show()
    End Sub

    Private Sub sbills_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbills.LinkClicked
        tBills.MdiParent = main
        tBills.Show()
    End Sub

    Private Sub sbillsBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbillsBack.LinkClicked
        tbillBack.MdiParent = main
        tbillBack.Show()
    End Sub

    Private Sub sbillsManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbillsManager.LinkClicked
        tbillManagement.MdiParent = main
        tbillManagement.Show()
    End Sub

    Private Sub dailySales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles dailySale.LinkClicked
        dailySales.MdiParent = main
        dailySales.Show()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles pricez.LinkClicked
        Prices.MdiParent = main
        Prices.Show()
    End Sub
End Class
