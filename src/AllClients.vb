''' <summary>
''' One row per client: the total of its sales bills, the returns on them (salesBillsBack), what it
''' paid, and what remains (total - returns - paid). Read-only.
''' </summary>
Public Class AllClients
    Private Sub AllClients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showAccounts()
    End Sub

    Private Sub showAccounts()
        Try
            Dim sums As New DataTable
            Dim da As New SqlClient.SqlDataAdapter("select clientName," &
                " (select sum(totalPrice) from salesBills b where b.clientNo=c.clientNo)," &
                " (select sum(k.totalPrice) from salesBillsBack k, salesBills b where k.sbillNo=b.sbillNo and b.clientNo=c.clientNo)," &
                " (select sum(payedMoney) from salesBills b where b.clientNo=c.clientNo) from clients c order by clientNo", Con)
            da.Fill(sums)
            Dim accDT As New DataTable
            accDT.Columns.Add("clientName", GetType(String))
            For Each col In {"total", "backs", "payed", "remain"}
                accDT.Columns.Add(col, GetType(Double))
            Next
            For Each r As DataRow In sums.Rows
                ' A client without bills or returns gets NULL sums, shown as 0.
                Dim total As Double = If(IsDBNull(r(1)), 0, r(1))
                Dim backs As Double = If(IsDBNull(r(2)), 0, r(2))
                Dim payed As Double = If(IsDBNull(r(3)), 0, r(3))
                accDT.Rows.Add(r(0), total, backs, payed, total - backs - payed)
            Next
            dgrid.DataSource = accDT
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        showAccounts()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
