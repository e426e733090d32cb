Public Class clients
    Dim DS As New DataSet

    Private Sub Disp()
        Try
            DS = Display("clients", "", "", "", "", "", "", "", "")
            Me.dgrid.DataSource = DS
            Me.dgrid.DataMember = "clients"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ReDim CondFileds(0), values(0)
        Try
            Dim x As Long = MsgBox("هل تريد حذف هذا العميل", MsgBoxStyle.YesNo, "worning")
            ' Client 0 is the cash customer every new sales bill starts with, so it stays.
            If x = vbYes And Me.dgrid.CurrentRow.Cells(0).Value <> 0 Then
                CondFileds(0) = "clientNo"
                values(0) = Me.dgrid.CurrentRow.Cells(0).Value
                deletion("clients", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا العميل ... يجب حذف كل السجلات المتعلقة به أولاً")
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' The table has four columns, clientNo first, as saveIt's positional insert needs.
        ReDim UpdateSet(3), UpdateValues(3), CondFileds(0), values(0), chkfiled(0), chkval(0)
        Try
            Me.dgrid.EndEdit()
            Me.dgrid.CurrentCell = Me.dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            Dim diff As DataSet = DS.GetChanges(DataRowState.Added Or DataRowState.Modified)
            Dim newrow As DataRow = diff.Tables(0).NewRow()
            chkfiled(0) = "clientNo"
            CondFileds(0) = "clientNo"
            For Each dr As DataRow In diff.Tables(0).Rows
                If IsDBNull(dr(0)) Then Continue For
                For i = 0 To diff.Tables(0).Columns.Count - 1
                    newrow(i) = dr(i)
                    UpdateSet(i) = diff.Tables(0).Columns(i).ColumnName
                Next
                values(0) = dr(0)
                chkval(0) = values(0)
                saveIt("clients", UpdateSet, newrow, CondFileds, values, 1, 2, chkfiled, chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            Dim x As Long = MsgBox("سيتم حذف كل العملاء!", MsgBoxStyle.YesNo, "worning")
            If x = vbYes Then
                Dim cmd As New SqlClient.SqlCommand("delete from clients where clientNo <> 0", Con)
                Open_Con()
                cmd.ExecuteNonQuery()
                Close_Con()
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

    Private Sub clients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hookNewRow(dgrid)
        Disp()
    End Sub

    Private Sub ntComps_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ntComps.LinkClicked
        clientCompanies.MdiParent = main
        clientCompanies.Show()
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
End Class
