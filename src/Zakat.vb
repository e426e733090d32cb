''' <summary>
''' The zakat of the financial year (settings.GFinancialYear): the value of the goods in stock plus
''' the cash desk balance of that year, and a quarter of a tenth of it. Read-only.
''' </summary>
Public Class Zakat
    Private Sub Zakat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a financial year in settings the current year is taken.
        PZYear = Val(getGYear())
        If PZYear = 0 Then PZYear = Today.Year
        GYear.Text = PZYear
        Dim y As New Date(PZYear, 1, 1)
        Dim v(3) As Double
        v(0) = FinalCalc.GetBeda3a(y, y.AddYears(1).AddDays(-1))
        v(1) = cashDisk.deskValues(y, y.AddYears(1).AddDays(-1))(3)
        v(2) = v(0) + v(1)
        v(3) = If(v(2) > 0, v(2) * 0.025, 0)
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        Dim names() As String = {"قيمة البضاعة بالمخازن", "رصيد الخزينة للعام", "جملة الأموال الزكوية", "الزكاة الواجبة (ربع العشر)"}
        For i = 0 To 3
            RT.Rows.Add(names(i), v(i))
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
