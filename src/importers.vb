Public Class importers
    ' Bound through a DataSet as cats.vb binds it: Mono's grid adds blank rows to a DataTable bound
    ' directly while it is empty.
    Dim DS As New DataSet
    Private Sub importers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hookNewRow(dgrid)
        cotrolsfill.fillcombo("icompanyName", "importCompanies", Me.icompanyName, "", "", "", "", "", "", "", "", "", "")
        Disp()
    End Sub
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        dgrid.EndEdit()
        dgrid.CurrentCell = dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
        Dim cmd1 As New SqlClient.SqlCommand
        cmd1.Connection = Con
        Try
            Dim compNo As Integer = Val(findnum("icompanyNo", "importCompanies", "icompanyName", Me.icompanyName.Text, "", "", "", "", "", "", "", ""))
            For Each row As DataRow In DS.Tables(0).Select()
                If IsDBNull(row(0)) Then Continue For
                cmd1.Parameters.Clear()
                cmd1.Parameters.AddWithValue("@importerNo", row(0))
                cmd1.Parameters.AddWithValue("@importerName", Convert.ToString(row(1)))
                cmd1.Parameters.AddWithValue("@icompanyNo", compNo)
                ' Company number plus importer number identify a row, as items.vb keys an item.
                cmd1.CommandText = "select count(*) from importers where icompanyNo=@icompanyNo and importerNo=@importerNo"
                Open_Con()
                If cmd1.ExecuteScalar <> 0 Then
                    cmd1.CommandText = "update importers set importerName=@importerName where icompanyNo=@icompanyNo and importerNo=@importerNo"
                Else
                    cmd1.CommandText = "insert into importers (importerNo, importerName, icompanyNo) values (@importerNo, @importerName, @icompanyNo)"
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
    ''' Loads the importers of the chosen company; with no company text the grid stays empty.
    ''' </summary>
    Private Sub Disp()
        Try
            DS = New DataSet
            dgrid.DataSource = Nothing
            If Me.icompanyName.Text <> "" Then
                Dim da As New SqlClient.SqlDataAdapter("select importerNo, importerName from importers where icompanyNo=@icompanyNo", Con)
                da.SelectCommand.Parameters.AddWithValue("@icompanyNo", Val(findnum("icompanyNo", "importCompanies", "icompanyName", Me.icompanyName.Text, "", "", "", "", "", "", "", "")))
                da.Fill(DS, "importers")
                dgrid.DataSource = DS
                dgrid.DataMember = "importers"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Disp()
    End Sub
    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ReDim CondFileds(0), values(0)
        Try
            Dim tem As Long = MsgBox("سيتم حذف هذا المورد  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "importerNo"
                values(0) = dgrid.CurrentRow.Cells(0).Value
                deletion("importers", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub icompanyName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icompanyName.SelectedIndexChanged
        Disp()
    End Sub
    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ' A single company condition deletes every importer of the company.
        ReDim CondFileds(0), values(0)
        Try
            Dim tem As Long = MsgBox("سيتم حذف كل موردي هذه الشركة  !", MsgBoxStyle.YesNo, "worning")
            If tem = vbYes Then
                CondFileds(0) = "icompanyNo"
                values(0) = findnum("icompanyNo", "importCompanies", "icompanyName", Me.icompanyName.Text, "", "", "", "", "", "", "", "")
                deletion("importers", CondFileds, values)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Close()
    End Sub
    Private Sub imComp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles imComp.LinkClicked
        importComps.MdiParent = main
        importComps.Show()
    End Sub
    Private Sub PiBill_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PiBill.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub
    Private Sub billManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billManager.LinkClicked
        ibillManagement.MdiParent = main
        ibillManagement.Show()
    End Sub
    Private Sub billBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles billBack.LinkClicked
        iBillBackfrm.MdiParent = main
        iBillBackfrm.Show()
    End Sub
End Class
