Public Class incomeItems
    ' Bound through a DataSet as cats.vb binds it: Mono's grid adds blank rows to a DataTable bound
    ' directly while it is empty.
    Dim DS As New DataSet
    Private Sub incomeItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hookNewRow(dgrid)
        cotrolsfill.fillcombo("catName", "category", Me.catName, "", "", "", "", "", "", "", "", "", "")
        Disp()
    End Sub
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        dgrid.EndEdit()
        dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
        Dim cmd1 As New SqlClient.SqlCommand
        cmd1.Connection = Con
        Try
            Dim compNo As Integer = Val(findnum("catNo", "category", "catName", Me.catName.Text, "", "", "", "", "", "", "", ""))
            For Each row As DataRow In DS.Tables(0).Select()
                If IsDBNull(row(0)) Then Continue For
                cmd1.Parameters.Clear()
                cmd1.Parameters.AddWithValue("@purItemNo", row(0))
                cmd1.Parameters.AddWithValue("@purItemName", Convert.ToString(row(1)))
                cmd1.Parameters.AddWithValue("@catNo", compNo)
                ' Category number plus item number identify a row, as items.vb keys an item.
                cmd1.CommandText = "select count(*) from spentItems where catNo=@catNo and purItemNo=@purItemNo"
                Open_Con()
                If cmd1.ExecuteScalar <> 0 Then
                    cmd1.CommandText = "update spentItems set purItemName=@purItemName where catNo=@catNo and purItemNo=@purItemNo"
                Else
                    cmd1.CommandText = "insert into spentItems (purItemNo, purItemName, catNo) values (@purItemNo, @purItemName, @catNo)"
                End If
                cmd1.ExecuteNonQuery()
                Close_Con()
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the items of the chosen category; with no category text the grid stays empty.
    ''' </summary>
    Private Sub Disp()
        Try
            DS = New DataSet
            dgrid.DataSource = Nothing
            If Me.catName.Text <> "" Then
                Dim da As New SqlClient.SqlDataAdapter("select purItemNo, purItemName from spentItems where catNo=@catNo", Con)
                da.SelectCommand.Parameters.AddWithValue("@catNo", Val(findnum("catNo", "category", "catName", Me.catName.Text, "", "", "", "", "", "", "", "")))
                da.Fill(DS, "spentItems")
                dgrid.DataSource = DS
                dgrid.DataMember = "spentItems"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Disp()
    End Sub
    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ' Two conditions, category and item number, delete only the current row.
        ReDim CondFileds(1), values(1)
        Try
            Dim tem As Long = MsgBox("سيتم حذف هذا العنصر  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "catNo"
                CondFileds(1) = "purItemNo"
                values(0) = findnum("catNo", "category", "catName", Me.catName.Text, "", "", "", "", "", "", "", "")
                values(1) = dgrid.CurrentRow.Cells(0).Value
                deletion("spentItems", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub catName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catName.SelectedIndexChanged
        Disp()
    End Sub
    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ' A single category condition deletes every item of the category.
        ReDim CondFileds(0), values(0)
        Try
            Dim tem As Long = MsgBox("سيتم حذف كل عناصر هذه الفئة  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "catNo"
                values(0) = findnum("catNo", "category", "catName", Me.catName.Text, "", "", "", "", "", "", "", "")
                deletion("spentItems", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Close()
    End Sub
    Private Sub billsLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billsLink.LinkClicked
        spent.MdiParent = main
        spent.Show()
    End Sub
    Private Sub invLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles invLink.LinkClicked
        invoices.MdiParent = main
        invoices.Show()
    End Sub
    Private Sub salaryLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salaryLink.LinkClicked
        prepareSalary.MdiParent = main
        prepareSalary.Show()
    End Sub
End Class
