''' <summary>
''' Chooses the client whose account sAccStatementsvb shows; the statement reads clientName when it
''' loads. Read-only.
''' </summary>
Public Class ClientAccounts
    Private Sub ClientAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcombo("clientName", "clients", clientName)
    End Sub

    Private Sub showAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showAcc.Click
        If clientName.Text = "" Then
            MsgBox("يجب اختيار العميل")
            Exit Sub
        End If
        ' A statement already open loaded another client, so it is closed and opened anew.
        sAccStatementsvb.Close()
        sAccStatementsvb.MdiParent = main
        sAccStatementsvb.Show()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
