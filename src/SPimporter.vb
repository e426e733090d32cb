''' <summary>
''' Account of one supplier: the bills of the chosen importer with their paid, remaining and
''' returned money, and the sums of each. Read only.
''' </summary>
Public Class SPimporter
    Private Sub SPimporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcombo("importerName", "importers", impos)
        showAccount()
    End Sub

    Private Sub impos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles impos.SelectedIndexChanged
        showAccount()
    End Sub

    ''' <summary>
    ''' The returned money of a bill is the sum of its lines in importBillsBack.
    ''' </summary>
    Private Sub showAccount()
        Dim dt As New DataTable
        Try
            Dim da As New SqlClient.SqlDataAdapter("select b.ibillNo, b.ibillDate, b.icurrency, b.totalPrice, b.payedMoney, b.remainedMoney, coalesce((select sum(k.totalPrice) from importBillsBack k where k.ibillNo=b.ibillNo), 0) as backMoney from importBills b where b.importerNo=@imp order by b.ibillDate", Con)
            da.SelectCommand.Parameters.AddWithValue("@imp", Val(findnum("importerNo", "importers", "importerName", impos.Text)))
            da.Fill(dt)
            dgrid.DataSource = dt
            toto.Text = Val(dt.Compute("sum(totalPrice)", "") & "")
            payd.Text = Val(dt.Compute("sum(payedMoney)", "") & "")
            remn.Text = Val(dt.Compute("sum(remainedMoney)", "") & "")
            back.Text = Val(dt.Compute("sum(backMoney)", "") & "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
