''' <summary>
''' The ranks of each job (table ranks: rankNo, rankName, jobNo), as JobTypes edits the jobs. prepareSalary
''' lists them by job.
''' </summary>
Public Class JobRanks
    Dim RanksDT As New DataTable
    Dim da As SqlClient.SqlDataAdapter
    Private Sub JobRanks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcomboDis("jobTitle", "Jobs", DJob, "", "", "", "", "", "", "", "", "", "")
        DispRanks()
    End Sub
    Private Function jobNumber() As String
        Return findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
    End Function
    Private Sub DispRanks()
        Try
            Dim X As New BindingSource
            RanksDT.Clear()
            da = New SqlClient.SqlDataAdapter("select rankNo,rankName from ranks where jobNo=@jobNo", connect.Con)
            da.SelectCommand.Parameters.AddWithValue("@jobNo", jobNumber())
            da.Fill(RanksDT)
            X.DataSource = RanksDT
            dgrid.DataSource = X
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DJob_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DJob.SelectedIndexChanged
        DispRanks()
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            Dim JNo As String = jobNumber()
            If JNo = "" Then
                MsgBox("إختر نوع الوظيفة", MsgBoxStyle.Critical)
                Exit Sub
            End If
            dgrid.EndEdit()
            dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            For Each r As DataGridViewRow In dgrid.Rows
                ' A row without a number (such as the blank row Mono's grid commits when the first row is
                ' typed into an empty list) is skipped.
                If Not (r.IsNewRow OrElse IsDBNull(r.Cells(0).Value) OrElse r.Cells(0).Value Is Nothing) Then saveRank(JNo, r.Cells(0).Value, r.Cells(1).Value)
            Next
            MsgBox("تم حفظ التعديلات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Insert-or-update keyed on jobNo and rankNo; an empty name is stored as NULL.
    ''' </summary>
    Private Sub saveRank(ByVal JNo As String, ByVal RNo As Integer, ByVal RName As Object)
        Dim c1 As New SqlClient.SqlCommand("select count(*) from ranks where jobNo=@jobNo and rankNo=@rankNo", connect.Con)
        Dim c2 As New SqlClient.SqlCommand("update ranks set rankName=@rankName where jobNo=@jobNo and rankNo=@rankNo", connect.Con)
        c1.Parameters.AddWithValue("@jobNo", JNo)
        c1.Parameters.AddWithValue("@rankNo", RNo)
        connect.Open_Con()
        If c1.ExecuteScalar = 0 Then c2.CommandText = "insert into ranks values(@rankNo,@rankName,@jobNo)"
        c2.Parameters.AddWithValue("@rankNo", RNo)
        c2.Parameters.AddWithValue("@rankName", RName)
        c2.Parameters.AddWithValue("@jobNo", JNo)
        c2.ExecuteNonQuery()
        connect.Close_Con()
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        Try
            If MsgBox("هل تريد حذف هذا التدرج", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("ranks", New String() {"jobNo", "rankNo"}, New String() {jobNumber(), dgrid.CurrentRow.Cells(0).Value})
                DispRanks()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا التدرج ... يجب حذف كل السجلات المتعلقة به أولاً")
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            If MsgBox("سيتم حذف كل تدرجات هذه الوظيفة!", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("ranks", New String() {"jobNo"}, New String() {jobNumber()})
                DispRanks()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        DispRanks()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub jobLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles jobLink.LinkClicked
        JobTypes.MdiParent = main
        JobTypes.Show()
    End Sub

    Private Sub alawaLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles alawaLink.LinkClicked
        JobAlawa.MdiParent = main
        JobAlawa.Show()
    End Sub

    Private Sub debitLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles debitLink.LinkClicked
        JobDepet.MdiParent = main
        JobDepet.Show()
    End Sub

    Private Sub employeeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles employeeLink.LinkClicked
        staff.MdiParent = main
        staff.Show()
    End Sub

    Private Sub salaryLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub
End Class
