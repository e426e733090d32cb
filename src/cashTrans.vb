''' <summary>
''' The money movements of a period, one row per bill or invoice paid: sales bills bring money in,
''' purchase bills and expense invoices take it out. Read-only.
''' </summary>
Public Class cashTrans
    Private Sub cashTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showTrans()
    End Sub
    Private Sub range_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RStat.ValueChanged, REnd.ValueChanged
        showTrans()
    End Sub
    Private Sub showTrans()
        Dim RT As New DataTable
        Try
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            cmd.CommandText = "select sbillDate as transDate, N'فاتورة مبيعات' as transKind, sbillNo as transNo, payedMoney as moneyIn, 0 as moneyOut from salesBills where payedMoney > 0 and sbillDate between @d1 and @d2" &
                " union all select ibillDate, N'فاتورة مشتريات', ibillNo, 0, payedMoney from importBills where payedMoney > 0 and ibillDate between @d1 and @d2" &
                " union all select invDate, N'فاتورة مصروفات', invoiceNo, 0, payedMoney from invoice where payedMoney > 0 and invDate between @d1 and @d2 order by transDate, transNo"
            cmd.Parameters.AddWithValue("@d1", RStat.Value.Date)
            cmd.Parameters.AddWithValue("@d2", REnd.Value.Date)
            Call New SqlClient.SqlDataAdapter(cmd).Fill(RT)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        dgrid.DataSource = RT
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
