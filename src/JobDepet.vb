''' <summary>
''' Advances and deductions per job and rank (table Loans: loanNo, loanName, LAmount, jobNo, rankNo), the
''' defaults prepareSalary offers.
''' </summary>
Public Class JobDepet
    Dim LoansDT As New DataTable
    Dim da As SqlClient.SqlDataAdapter
    Private Sub JobDepet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            LoansDT.Clear()
            da = New SqlClient.SqlDataAdapter("select loanNo,loanName,LAmount from Loans where jobNo=@jobNo and rankNo=@rankNo", connect.Con)
            da.SelectCommand.Parameters.AddWithValue("@jobNo", jobNumber())
            da.SelectCommand.Parameters.AddWithValue("@rankNo", rankNumber())
            da.Fill(LoansDT)
            X.DataSource = LoansDT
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
                If Not (r.IsNewRow OrElse IsDBNull(r.Cells(0).Value) OrElse r.Cells(0).Value Is Nothing) Then saveLine(JNo, RNo, r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value)
            Next
            MsgBox("تم حفظ التعديلات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Insert-or-update keyed on jobNo, rankNo and loanNo. An empty amount is stored as 0, since
    ''' prepareSalary adds the amounts up.
    ''' </summary>
    Private Sub saveLine(ByVal JNo As String, ByVal RNo As String, ByVal No As Integer, ByVal Name As Object, ByVal Amount As Object)
        Dim c1 As New SqlClient.SqlCommand("select count(*) from Loans where jobNo=@jobNo and rankNo=@rankNo and loanNo=@no", connect.Con)
        Dim c2 As New SqlClient.SqlCommand("update Loans set loanName=@name, LAmount=@amount where jobNo=@jobNo and rankNo=@rankNo and loanNo=@no", connect.Con)
        c1.Parameters.AddWithValue("@jobNo", JNo)
        c1.Parameters.AddWithValue("@rankNo", RNo)
        c1.Parameters.AddWithValue("@no", No)
        connect.Open_Con()
        If c1.ExecuteScalar = 0 Then c2.CommandText = "insert into Loans values(@no,@name,@amount,@jobNo,@rankNo)"
        c2.Parameters.AddWithValue("@jobNo", JNo)
        c2.Parameters.AddWithValue("@rankNo", RNo)
        c2.Parameters.AddWithValue("@no", No)
        c2.Parameters.AddWithValue("@name", Name)
        c2.Parameters.AddWithValue("@amount", If(IsDBNull(Amount), 0, Amount))
        c2.ExecuteNonQuery()
        connect.Close_Con()
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        Try
            If MsgBox("هل تريد حذف هذا الخصم", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("Loans", New String() {"jobNo", "rankNo", "loanNo"}, New String() {jobNumber(), rankNumber(), dgrid.CurrentRow.Cells(0).Value})
                Disp()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا الخصم ... يجب حذف كل السجلات المتعلقة به أولاً")
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            If MsgBox("سيتم حذف كل خصومات هذا التدرج!", MsgBoxStyle.YesNo, "worning") = vbYes Then
                deletion("Loans", New String() {"jobNo", "rankNo"}, New String() {jobNumber(), rankNumber()})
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

    Private Sub employeeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles employeeLink.LinkClicked
        staff.MdiParent = main
        staff.Show()
    End Sub

    Private Sub salaryLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub

End Class
