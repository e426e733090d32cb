Public Class importComps
    Dim DS As New DataSet

    Private Sub Disp()
        Try
            DS = Display("importCompanies", "", "", "", "", "", "", "", "")
            Me.dgrid.DataSource = DS
            Me.dgrid.DataMember = "importCompanies"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ReDim CondFileds(0), values(0)
        Try
            Dim x As Long = MsgBox("هل تريد حذف هذه الشركة", MsgBoxStyle.YesNo, "worning")
            If x = vbYes Then
                CondFileds(0) = "icompanyNo"
                values(0) = Me.dgrid.CurrentRow.Cells(0).Value
                deletion("importCompanies", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذه الشركة ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' The table has two columns, icompanyNo first, as saveIt's positional insert needs.
        ReDim UpdateSet(1), UpdateValues(1), CondFileds(0), values(0), chkfiled(0), chkval(0)
        Try
            Me.dgrid.EndEdit()
            Me.dgrid.CurrentCell = Me.dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            Dim diff As DataSet = DS.GetChanges(DataRowState.Added Or DataRowState.Modified)
            Dim newrow As DataRow = diff.Tables(0).NewRow()
            chkfiled(0) = "icompanyNo"
            CondFileds(0) = "icompanyNo"
            For Each dr As DataRow In diff.Tables(0).Rows
                If IsDBNull(dr(0)) Then Continue For
                For i = 0 To diff.Tables(0).Columns.Count - 1
                    newrow(i) = dr(i)
                    UpdateSet(i) = diff.Tables(0).Columns(i).ColumnName
                Next
                values(0) = dr(0)
                chkval(0) = values(0)
                saveIt("importCompanies", UpdateSet, newrow, CondFileds, values, 1, 2, chkfiled, chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            Dim x As Long = MsgBox("سيتم حذف كل الشركات!", MsgBoxStyle.YesNo, "worning")
            If x = vbYes Then
                deletion("importCompanies", Nothing, Nothing)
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

    Private Sub importComps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hookNewRow(dgrid)
        Disp()
    End Sub

    Private Sub imrNames_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imrNames.LinkClicked
        importers.MdiParent = main
        importers.Show()
    End Sub

    Private Sub PiBill_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PiBill.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub

    Private Sub billManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billManager.LinkClicked
        ibillManagement.MdiParent = main
        ibillManagement.Show()
    End Sub

    Private Sub billBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billBack.LinkClicked
        iBillBackfrm.MdiParent = main
        iBillBackfrm.Show()
    End Sub
End Class
