Public Class NewUser

    Private Sub SavNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavNew.Click
        If user.Text = "" Then
            MsgBox("أدخل اسم المستخدم", MsgBoxStyle.Information, userName)
        ElseIf pswd1.Text <> pswd2.Text Then
            MsgBox("تأكد من أن كلمات المرور متطابقة")
        ElseIf avChecking("users", {"userId"}, {user.Text}) = 1 Then
            MsgBox("اسم المستخدم موجود مسبقاً", MsgBoxStyle.Information, userName)
        Else
            ' The row takes the table's column order; the privilege columns start unset (0, not
            ' NULL, as login reads them into Booleans) until Privilege grants them.
            Dim r As DataRow = Display("users").Tables("users").NewRow()
            For i As Integer = 4 To r.ItemArray.Length - 1
                r(i) = False
            Next
            r("userId") = user.Text
            r("userFname") = Fname.Text
            r("userType") = userType.Text
            r("pswd") = pswd1.Text
            insertion(r, "users")
            MsgBox("تم إضافة المستخدم بنجاح", MsgBoxStyle.Information, userName)
        End If
    End Sub

    Private Sub clozz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clozz.Click
        Me.Close()
    End Sub
End Class
