''' <summary>
''' Employees with their job and rank (table staff: staffNo, staffName, jobNo, rankNo), whom prepareSalary
''' lists by job and rank.
''' </summary>
Public Class staff
    Dim StaffDT As New DataTable
    Dim da As SqlClient.SqlDataAdapter
    Private Sub staff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcomboDis("jobTitle", "Jobs", DJob, "", "", "", "", "", "", "", "", "", "")
        Disp()
    End Sub
    Private Function jobNumber() As String
        Return findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
    End Function
    Private Function rankNumber() As String
        Return findnum("rankNo", "ranks", "jobNo", jobNumber(), "rankName", Drank.Text, "", "", "", "", "", "")
    End Function
    ''' <summary>
    ''' Lists the rows of the chosen job and rank.
    ''' </summary>
    Private Sub Disp()
        Try
            Dim X As New BindingSource
            StaffDT.Clear()
            da = New SqlClient.SqlDataAdapter("select staffNo,staffName from staff where jobNo=@jobNo and rankNo=@rankNo", connect.Con)
            da.SelectCommand.Parameters.AddWithValue("@jobNo", jobNumber())
            da.SelectCommand.Parameters.AddWithValue("@rankNo", rankNumber())
            da.Fill(StaffDT)
            X.DataSource = StaffDT
            dgrid.DataSource = X
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DJob_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DJob.SelectedIndexChanged
        Drank.Text = ""
        fillcomboDis("rankName", "ranks", Drank, "jobNo", jobNumber(), "", "", "", "", "", "", "", "")
        Disp()
    End Sub
    Private Sub Drank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drank.SelectedIndexChanged
        Disp()
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            Dim JNo As String = jobNumber()
            Dim RNo As String = rankNumber()
            If JNo = "" Or RNo = "" Then
                MsgBox("إختر نوع الوظيفة و التدرج", MsgBoxStyle.Critical)
                Exit Sub
            End If
            dgrid.EndEdit()
            dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            For Each r As DataGridViewRow In dgrid.Rows
                ' A row without a number (such as the blank row Mono's grid commits when the first row is
                ' typed into an empty list) is skipped.
                If Not (r.IsNewRow OrElse IsDBNull(r.Cells(0).Value) OrElse r.Cells(0).Value Is Nothing) Then saveLine(JNo, RNo, r.Cells(0).Value, r.Cells(1).Value)
            Next
            MsgBox("تم حفظ التعديلات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Insert-or-update keyed on staffNo: saving a known number under another job or rank moves the
    ''' employee there.
    ''' </summary>
    Private Sub saveLine(ByVal JNo As String, ByVal RNo As String, ByVal No As Integer, ByVal Name As Object)
        Dim c1 As New SqlClient.SqlCommand("select count(*) from staff where staffNo=@no", connect.Con)
        Dim c2 As New SqlClient.SqlCommand("update staff set staffName=@name, jobNo=@jobNo, rankNo=@rankNo where staffNo=@no", connect.Con)
        c1.Parameters.AddWithValue("@no", No)
        connect.Open_Con()
        If c1.ExecuteScalar = 0 Then c2.CommandText = "insert into staff values(@no,@name,@jobNo,@rankNo)"
        c2.Parameters.AddWithValue("@jobNo", JNo)
        c2.Parameters.AddWithValue("@rankNo", RNo)
        c2.Parameters.AddWithValue("@no", No)
        c2.Parameters.AddWithValue("@name", Name)
        c2.ExecuteNonQuery()
        connect.Close_Con()
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        Try
            If MsgBox("هل تريد حذف هذا الموظف", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("staff", New String() {"staffNo"}, New String() {dgrid.CurrentRow.Cells(0).Value})
                Disp()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا الموظف ... يجب حذف كل السجلات المتعلقة به أولاً")
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            If MsgBox("سيتم حذف كل موظفي هذا التدرج!", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("staff", New String() {"jobNo", "rankNo"}, New String() {jobNumber(), rankNumber()})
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

    Private Sub jobLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles jobLink.LinkClicked
        JobTypes.MdiParent = main
        JobTypes.Show()
    End Sub

    Private Sub ranksLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ranksLink.LinkClicked
        JobRanks.MdiParent = main
        JobRanks.Show()
    End Sub

    Private Sub alawaLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles alawaLink.LinkClicked
        JobAlawa.MdiParent = main
        JobAlawa.Show()
    End Sub

    Private Sub debitLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles debitLink.LinkClicked
        JobDepet.MdiParent = main
        JobDepet.Show()
    End Sub

    Private Sub salaryLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub

End Class
