Imports System.Data.SqlClient
Public Class ChangePwd
    Private Sub Cloz_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        Me.Close()
    End Sub

    Private Sub ChangePwd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Checks run in order (user name, old password, then that the new password matches its
    ''' confirmation), and the database is touched only when all pass, so matching blank new and
    ''' confirmation fields still reach it.
    ''' </summary>
    Private Sub changeIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeIt.Click
        Dim command As New SqlCommand
        Dim found As String = ""
        With command
            If user.Text = "" Then
                MsgBox("أدخل اسم المستخدم", MsgBoxStyle.Information, userName)


            ElseIf oPass.Text = "" Then
                MsgBox("أدخل كلمة المرور القديمة", MsgBoxStyle.Information, userName)

            ElseIf nPass.Text <> verfy.Text Then
                MsgBox("كلمات المرور غير متطابقة", MsgBoxStyle.Information, userName)

            Else
                Try
                    .Connection = Con
                    .CommandText = "select pswd from users where userId=@userId"
                    ' The @userId parameter stays on the command and is reused by the update
                    ' below, so only @pswd needs adding there.
                    .Parameters.AddWithValue("@userId", user.Text)
                    Open_Con()
                    ' With no matching user, ExecuteScalar gives Nothing; since the old password
                    ' is non-blank, the comparison fails and the mismatch message shows.
                    found = .ExecuteScalar
                    If oPass.Text = found Then

                        .CommandText = "update users set pswd=@pswd where userId=@userId"
                        .Parameters.AddWithValue("@pswd", nPass.Text)
                        .ExecuteNonQuery()
                        MsgBox("تم تغيير كلمة المرور بنجاح", MsgBoxStyle.Information, userName)

                    Else

                        MsgBox("كلمات المرور غير متطابقة", MsgBoxStyle.Information, userName)
                    End If
                    ' The connection is closed on both the success path and in the Catch, since
                    ' there is no Finally.
                    Close_Con()
                Catch ex As Exception
                    Close_Con()
                    MsgBox("حدث خطأ تأكد من بياناتك التي أدخلتها", MsgBoxStyle.Critical, userName)
                End Try

            End If

        End With

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
