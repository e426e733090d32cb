' Edits the Jobs table through the JCat grid. DispJOBS refills the shared JCatsDT with every Jobs
' row and binds it through a fresh BindingSource; loading, refreshing and both delete actions call
' it to reload. Saving walks the grid rows and passes each numbered row to saveJobs, which inserts
' or updates by job number. Deletes hand a table name and conditions to deletion, and the links
' open related forms inside main.
Imports System.Data.SqlClient
Public Class JobTypes
    Dim JCatsDT As New DataTable
    Dim da As SqlDataAdapter
    Private Sub JobTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DispJOBS()
    End Sub
    Private Sub DispJOBS()
        Try
            Dim X As New BindingSource
            Dim S As String

            S = "select * from Jobs"
            ' Clearing first keeps each reload to the current rows, since Fill would otherwise add
            ' them to those already loaded.
            JCatsDT.Clear()
            da = New SqlClient.SqlDataAdapter(S, connect.Con)
            da.Fill(JCatsDT)
            X.DataSource = JCatsDT
            JCat.DataSource = X

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Try
            ' Commits the cell being typed in, so its value is in the grid before the rows are
            ' read.
            JCat.EndEdit()
            ' Moving to the last row makes the grid leave the edited row, pushing that row's edit
            ' into the bound table as well.
            JCat.CurrentCell = JCat.Rows(JCat.Rows.Count - 1).Cells(0)

            Dim i As Integer = 0
            For Each r As DataGridViewRow In JCat.Rows
                ' A row without a number (the blank row Mono's grid commits when the first job is
                ' typed into an empty list) is skipped.
                If Not (r.IsNewRow OrElse IsDBNull(r.Cells(0).Value) OrElse r.Cells(0).Value Is Nothing) Then
                    ' The number cell is converted to Integer here, so a non-numeric number throws
                    ' into the catch; rows saved before it stay saved.
                    saveJobs(r.Cells(0).Value, r.Cells(1).Value)
                    i = i + 1
                End If
            Next

            MsgBox("تم حفظ التعديلات", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub saveJobs(ByVal JNo As Integer, ByVal JName As Object)
        Dim c1 As New SqlCommand
        Dim c2 As New SqlCommand
        c1.Connection = connect.Con
        c2.Connection = connect.Con

        c1.CommandText = "select count(*) from Jobs where jobNo=@jobNo"
        c1.Parameters.AddWithValue("@jobNo", JNo)
        connect.Open_Con()
        ' A count of 0 means the number is new and is inserted; any other count updates the title,
        ' so saving job 5 twice gives one row, not two.
        If c1.ExecuteScalar = 0 Then
            ' Having no column list, this insert depends on Jobs holding exactly two columns,
            ' number then title, in that order.
            c2.CommandText = "insert into Jobs values(@jobNo,@jobTitle)"
            c2.Parameters.AddWithValue("@jobNo", JNo)
            ' An empty title cell holds DBNull and is stored as NULL; Nothing becomes DBNull too,
            ' because a parameter whose value is Nothing is not sent at all.
            c2.Parameters.AddWithValue("@jobTitle", If(JName, CObj(DBNull.Value)))
            c2.ExecuteNonQuery()
        Else
            c2.CommandText = "update Jobs set jobTitle=@jobTitle where jobNo=@jobNo"
            c2.Parameters.AddWithValue("@jobTitle", If(JName, CObj(DBNull.Value)))
            c2.Parameters.AddWithValue("@jobNo", JNo)
            c2.ExecuteNonQuery()
        End If
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ' Both arrays are resized to one slot: the column to match and its value.
        ReDim CondFileds(0)
        ReDim values(0)

        Try
            Dim msg As Long = MsgBox("هل تريد حذف هذا المخدم", MsgBoxStyle.YesNo, "worning")
            If msg = vbYes Then
                CondFileds(0) = "jobNo"
                ' With no current row, CurrentRow is Nothing and this throws, ending in the catch
                ' message.
                values(0) = JCat.CurrentRow.Cells(0).Value

                deletion("Jobs", CondFileds, values)
                DispJOBS()
            End If

        Catch ex As Exception
            ' Any failure, not only rows still referencing the job, shows this same message.
            MsgBox("لا يمكن حذف هذا المخدم ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try

    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        DispJOBS()
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        Try
            Dim msg As Long = MsgBox("هل تريد حذف هذا المخدم", MsgBoxStyle.YesNo, "worning")
            If msg = vbYes Then
                ' Passing Nothing for both the columns and the values sends deletion no condition
                ' for the Jobs table.
                deletion("Jobs", Nothing, Nothing)
                DispJOBS()
            End If
        Catch ex As Exception
            MsgBox("لا يمكن حذف هذا المخدم ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try
    End Sub

    Private Sub ranksLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ranksLink.LinkClicked
        ' MdiParent is set before Show so the form opens inside the main window.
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

    Private Sub employeeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles employeeLink.LinkClicked
        staff.MdiParent = main
        staff.Show()
    End Sub

    Private Sub salaryLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub
End Class
