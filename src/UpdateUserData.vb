Imports System.Data.SqlClient
Public Class UpdateUserData

    Private Sub UpdateUserData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Normal
        ' Runs fillcombo with the userId column, the users table and the user control;
        ' SavUpDat_Click later reads user.Text as the key of the row it updates.
        fillcombo("userId", "users", user, "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub SavUpDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavUpDat.Click

        Dim cm As New SqlCommand
        Dim f As Integer = 0

        Try

            ' The connection is opened before the password check, so Close_Con in Finally runs on
            ' every path, a password mismatch included.
            Open_Con()
            ' The update runs only when both password boxes hold the same text; otherwise nothing
            ' is written.
            If pswd1.Text = pswd2.Text Then

                cm.CommandText = "update users set userFname=@userFname, pswd=@pswd,userType=@userType where userId=@userId"
                cm.Parameters.AddWithValue("@userFname", Fname.Text)
                cm.Parameters.AddWithValue("@pswd", pswd1.Text)
                cm.Parameters.AddWithValue("@userType", userType.Text)
                cm.Parameters.AddWithValue("@userId", user.Text)
                cm.Connection = Con
                ' The affected-row count is ignored, so a userId that matches no row still reaches
                ' the success message.
                cm.ExecuteNonQuery()

                MsgBox("تم تعديل البيانات  بنجاح", MsgBoxStyle.Information, userName)
            Else
                MsgBox("تأكد من أن كلمات المرور متطابقة")
            End If
        Catch ex As Exception
            ' Any failure, including one from Open_Con, is shown as its message, and Finally still
            ' closes the connection and disposes the command.
            MsgBox(ex.Message)
        Finally
            Close_Con()
            cm.Dispose()
        End Try

    End Sub

    Private Sub cloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub clozz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clozz.Click
        Me.Close()
    End Sub
End Class
