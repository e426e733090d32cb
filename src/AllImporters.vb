''' <summary>
''' Account of all suppliers: one row per importer with the sums of its bills' total, paid,
''' remaining and returned money, and the sums over all importers. Read only.
''' </summary>
Public Class AllImporters
    Private Sub AllImporters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Try
            Dim da As New SqlClient.SqlDataAdapter("select i.importerName, c.icompanyName, coalesce(sum(b.totalPrice), 0) as totalPrice, coalesce(sum(b.payedMoney), 0) as payedMoney, coalesce(sum(b.remainedMoney), 0) as remainedMoney, coalesce((select sum(k.totalPrice) from importBillsBack k, importBills x where k.ibillNo=x.ibillNo and x.importerNo=i.importerNo), 0) as backMoney from importers i left join importCompanies c on c.icompanyNo=i.icompanyNo left join importBills b on b.importerNo=i.importerNo group by i.importerNo, i.importerName, c.icompanyName order by i.importerName", Con)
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
