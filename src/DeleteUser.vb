Public Class DeleteUser

    Private Sub DeleteUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcombo("userId", "users", user, "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub delUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delUser.Click
        If user.Text = "" Then
            MsgBox("اختر المستخدم", MsgBoxStyle.Information, userName)
        ElseIf MsgBox("هل تريد حذف هذا المستخدم", MsgBoxStyle.YesNo, "worning") = vbYes Then
            deletion("users", {"userId"}, {user.Text})
            fillcombo("userId", "users", user, "", "", "", "", "", "", "", "", "", "")
        End If
    End Sub

    Private Sub clozz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clozz.Click
        Me.Close()
    End Sub
End Class
