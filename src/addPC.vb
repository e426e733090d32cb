''' <summary>
''' Clicking Button1 calls getMacAddress and getDBMacAddr, then adds authenticate()'s result to
''' ListBox1.
''' </summary>
Public Class addPC

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim dt As New DataTable
        Dim Macss As String()
        Macss = getMacAddress()
        dt = getDBMacAddr()

        ListBox1.Items.Add(authenticate())
    End Sub
End Class
