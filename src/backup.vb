' Backs up the database to a .bak path the user picks by sending a BACKUP DATABASE command over
' the connect.Con connection; restore only shows an open-file dialog. The backingup and restoring
' handlers both go through blank, passing "backup" or "restore". Once a command succeeds, Timer1
' moves ProgressBar1 toward 100 and then reports success.
Imports System.Data.SqlClient
Public Class backup
    Dim cn As New SqlClient.SqlConnection("Data Source=.\SQLEXPRESS;Initial Catalog = master;Integrated Security=True")
    Private Sub backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar1.Visible = False
    End Sub
    Sub blank(ByVal str As String)
        If str = "backup" Then
            Dim dbname As String
            Open_Con()
            ' Keeps the first nine characters of today's culture-formatted date text with slashes
            ' removed; Remove(9) throws if that text is shorter than nine characters.
            dbname = Replace(Date.Today.ToString, "/", "").Remove(9)
            SaveFileDialog1.FileName = "zakat" & dbname & ".bak"
            ' Cancelling closes the connection opened just above and skips the backup entirely.
            If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                connect.Con.Close()
                Exit Sub
            End If
            Dim path As String = SaveFileDialog1.FileName
            ' Brackets are doubled in the file path used as the database name, and quotes are
            ' doubled in the target path, so neither can end its literal early.
            Dim sd As String = "backup database [" & IO.Directory.GetCurrentDirectory.Replace("]", "]]") & "\pharma.mdf] TO DISK = '" & path.Replace("'", "''") & "'"
            query(sd)
            connect.Con.Close()
        ElseIf str = "restore" Then
            RQuery()
        End If
    End Sub
    ''' <summary>
    ''' Any failure is shown in a message box, and Timer1 and ProgressBar1 are started only when the
    ''' command completes without an exception.
    ''' </summary>
    Sub query(ByVal que As String)
        Try
            Dim dacmd As New SqlCommand(que, connect.Con)
            dacmd.ExecuteNonQuery()
            Timer1.Enabled = True
            ProgressBar1.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The progress bar is shown whatever the dialog returns, and Timer1 is not enabled here.
    ''' </summary>
    Sub RQuery()
        OpenFileDialog1.ShowDialog()
        ProgressBar1.Visible = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blank("backup")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blank("restore")
    End Sub

    ''' <summary>
    ''' Starting from 0, the bar needs twenty ticks of 5 to reach 100, when the timer stops and the
    ''' success message appears.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            ProgressBar1.Visible = False
            MsgBox("تمت العملية بنجاح", MsgBoxStyle.Information)
        Else
            ProgressBar1.Value += 5
        End If
    End Sub

    Private Sub backingup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backingup.Click
        blank("backup")
    End Sub

    Private Sub restoring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restoring.Click
        blank("restore")
    End Sub

    Private Sub closa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
