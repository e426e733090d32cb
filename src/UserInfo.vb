' Loads user ids, first names and asterisk masks of password length from the users table into
' dgrid, on form load and from the first toolbar button, while the second button closes the form.
' The grid's formatting handler masks the third column again at display time.
Imports System.Data.SqlClient
Public Class UserInfo
    Private Sub Cloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub UserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dis()
    End Sub
    Private Sub dis()
        Dim Da As SqlDataAdapter
        Dim dt As DataTable
        Dim rq As String

        Try
            dt = New DataTable
            ' LEN ignores trailing spaces, so the appended '.' and the minus one keep them in the
            ' count: a password 'ab ' gives LEN('ab .') - 1 = 3 asterisks.
            rq = "select userId,userFname,REPLICATE('*', LEN(pswd + '.') - 1) AS pswd from users"
            Da = New SqlDataAdapter(rq, Con)
            Open_Con()
            Da.Fill(dt)
            Close_Con()
            dgrid.DataSource = dt

        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        dis()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Close()
    End Sub

    Private Sub dgrid_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgrid.CellFormatting
        If dgrid.Columns(e.ColumnIndex).Index = 2 Then

            If Not (e.Value Is Nothing) Then

                ' Text already masked by the query keeps the same length, so it displays
                ' unchanged.
                e.Value = New String("*"c, e.Value.ToString().Length)
                e.FormattingApplied = True

            End If

        End If
    End Sub

End Class
