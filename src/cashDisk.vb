''' <summary>
''' The cash desk for a period: money taken on sales bills, money paid on purchase bills and on
''' expense invoices, and the balance. Read-only.
''' </summary>
Public Class cashDisk
    Private Sub cashDisk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showDesk()
    End Sub
    Private Sub range_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RStat.ValueChanged, REnd.ValueChanged
        showDesk()
    End Sub
    ''' <summary>
    ''' In, out for purchases, out for expenses and the balance between two days, both included.
    ''' </summary>
    Public Shared Function deskValues(ByVal d1 As Date, ByVal d2 As Date) As Double()
        Dim v(3) As Double
        v(0) = FinalCalc.GetCashDeskValues("payedMoney", "salesBills", "sbillDate", d1, d2)
        v(1) = FinalCalc.GetCashDeskValues("payedMoney", "importBills", "ibillDate", d1, d2)
        v(2) = FinalCalc.GetCashDeskValues("payedMoney", "invoice", "invDate", d1, d2)
        v(3) = v(0) - v(1) - v(2)
        Return v
    End Function
    Private Sub showDesk()
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        Dim v = deskValues(RStat.Value.Date, REnd.Value.Date)
        Dim names() As String = {"المقبوض من فواتير المبيعات", "المدفوع في فواتير المشتريات", "المدفوع في فواتير المصروفات", "رصيد الخزينة"}
        For i = 0 To 3
            RT.Rows.Add(names(i), v(i))
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
