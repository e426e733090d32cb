Public Class SysLogin

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        prepareConnection()
        secur(UserIdtxt.Text, Password.Text)
        ' The dialog is shown again at log out: it must not hold the last user's password.
        Password.ResetText()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
