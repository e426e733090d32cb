Public Class Privilege
    ' The users columns that security.login checks, each shown by the CheckBox of the same name.
    Dim privs() As String = {"BasicDataEntering", "EssDataEntering", "CriticalDataEntering1", "CriticalDataEntering2", "priOperations", "advOperations", "AuditingOperations", "priSecurity", "advSecurity", "dispQuery", "dispReports"}

    Private Sub Privilege_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcombo("userId", "users", user, "", "", "", "", "", "", "", "", "", "")
        ' The combo's first SelectedIndexChanged comes before its DisplayMember is set.
        user_SelectedIndexChanged(user, EventArgs.Empty)
    End Sub

    Private Sub user_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles user.SelectedIndexChanged
        Dim dt As DataTable = Display("users", String.Join(",", privs), "userId", "userId", user.Text).Tables(0)
        For Each p As String In privs
            CType(GroupBox1.Controls(p), CheckBox).Checked = dt.Rows.Count > 0 AndAlso dt.Rows(0)(p)
        Next
    End Sub

    Private Sub SavPriv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavPriv.Click
        If user.Text = "" Then
            MsgBox("اختر المستخدم", MsgBoxStyle.Information, userName)
            Exit Sub
        End If
        Dim dt As New DataTable
        For Each p As String In privs
            dt.Columns.Add(p, GetType(Boolean))
        Next
        Dim r As DataRow = dt.NewRow()
        For Each p As String In privs
            r(p) = CType(GroupBox1.Controls(p), CheckBox).Checked
        Next
        updating("users", privs, r, {"userId"}, {user.Text})
        MsgBox("تم حفظ الصلاحيات بنجاح", MsgBoxStyle.Information, userName)
    End Sub

    Private Sub clozz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clozz.Click
        Me.Close()
    End Sub
End Class
