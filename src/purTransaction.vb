' Builds a purchases report. It sums paid amounts from the importBills table over the date range
' typed into RStat and REnd, grouped by day, week, month or year, and shows the totals in dgrid.
' Changing the period selector or the remZero checkbox rebuilds the grid. Each grid row gets its
' amount from one of four GetTotalMoney overloads, and each overload runs a SUM query on the
' connection Con. Printing copies the visible grid rows, along with the range and period text,
' into purchDT. It then shows a printer dialog and prints only when printFlag is True afterwards.
Imports System.Data.SqlClient
Imports System.IO


Public Class purTransaction
    ''' <summary>
    ''' This is the report's data source. Its columns are added once by prepareData on Load, so
    ''' calling prepareData a second time would fail on duplicate column names. fillData replaces
    ''' its rows before each print.
    ''' </summary>
    Dim purchDT As New DataTable

    Private Sub purTransaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        prepareData()
    End Sub

    Private Sub showDaily()
        Dim newT As New DataTable
        Dim r As DataRow
        newT.Columns.Add("items", GetType(String))
        newT.Columns.Add("amount", GetType(Double))
        ' DateValue throws if the text is not a recognisable date, so the grid is not updated in
        ' that case.
        Dim d1 As Date = DateValue(RStat.Text)
        Dim d2 As Date = DateValue(REnd.Text)
        ' The loop walks whole-day OLE date serials, and both ends are included. For example, 1 to
        ' 3 January gives three rows. If the end date is before the start date, the grid is bound
        ' to an empty table.
        For i As Integer = d1.ToOADate To d2.ToOADate
            r = newT.NewRow()
            r.Item(0) = "مشتريات يوم   " & Date.FromOADate(i)
            r.Item(1) = GetTotalMoney(Date.FromOADate(i))
            ' A row whose amount is zero is created but never added, so it is simply dropped when
            ' remZero is checked.
            If remZero.CheckState = CheckState.Checked And r.Item(1) = 0 Then
                Continue For
            Else
                newT.Rows.Add(r)
            End If

        Next
        dgrid.DataSource = newT
    End Sub

    Private Sub showWeekly()
        Dim newT As New DataTable
        Dim r As DataRow
        newT.Columns.Add("items", GetType(String))
        newT.Columns.Add("amount", GetType(Double))
        Dim d1 As Date = DateValue(RStat.Text)
        Dim d2 As Date = DateValue(REnd.Text)
        ' Each step covers a seven-day window that ends on day i. For a range from the 1st to the
        ' 20th, the windows are 1–7 and 8–14. The last six days never form a full window, so they
        ' give no row. A range shorter than seven days gives no rows at all.
        For i As Integer = d1.ToOADate + 6 To d2.ToOADate Step 7
            r = newT.NewRow()
            r.Item(0) = "مشتريات حتى   " & Date.FromOADate(i)
            r.Item(1) = GetTotalMoney(Date.FromOADate(i - 6), Date.FromOADate(i))
            If remZero.CheckState = CheckState.Checked And r.Item(1) = 0 Then
                Continue For
            Else
                newT.Rows.Add(r)
            End If
        Next
        dgrid.DataSource = newT
    End Sub

    Private Sub showMonthly()
        Dim newT As New DataTable
        Dim r As DataRow
        newT.Columns.Add("items", GetType(String))
        newT.Columns.Add("amount", GetType(Double))
        Dim d1 As Date = DateValue(RStat.Text)
        Dim d2 As Date = DateValue(REnd.Text)
        ' currMonth starts at 0, so the first day always opens a row. After that, a row is added
        ' only when the month number changes from one consecutive day to the next.
        Dim currMonth As Integer = 0
        For i As Integer = d1.ToOADate To d2.ToOADate
            If Date.FromOADate(i).Month = currMonth Then
            Else
                currMonth = Date.FromOADate(i).Month
                r = newT.NewRow()
                r.Item(0) = "مشتريات شهر   " & Date.FromOADate(i).Month & "من عام " & Date.FromOADate(i).Year
                ' The total covers the whole calendar month, not only the days inside the range. A
                ' range from 15 March to 10 April therefore shows the full March and full April
                ' totals.
                r.Item(1) = GetTotalMoney(Date.FromOADate(i).Year, Date.FromOADate(i).Month)
                If remZero.CheckState = CheckState.Checked And r.Item(1) = 0 Then
                Else
                    newT.Rows.Add(r)
                End If
            End If
        Next
        dgrid.DataSource = newT
    End Sub

    Private Sub showAnnualy()
        Dim newT As New DataTable
        Dim r As DataRow
        newT.Columns.Add("items", GetType(String))
        newT.Columns.Add("amount", GetType(Double))
        Dim d1 As Date = DateValue(RStat.Text)
        Dim d2 As Date = DateValue(REnd.Text)
        For i As Integer = d1.Year To d2.Year
            r = newT.NewRow()
            r.Item(0) = "مشتريات للعام   " & i
            ' As with months, each row totals the entire calendar year, even when the range covers
            ' only part of it.
            r.Item(1) = GetTotalMoney(i)
            If remZero.CheckState = CheckState.Checked And r.Item(1) = 0 Then
            Else
                newT.Rows.Add(r)
            End If
        Next
        dgrid.DataSource = newT
    End Sub

    Private Sub duration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duration.SelectedIndexChanged
        ' The match is made on the displayed text. Any other text falls back to the daily view.
        Select Case duration.Text
            Case "يومياً"
                showDaily()
            Case "أسبوعياً"
                showWeekly()
            Case "شهرياً"
                showMonthly()
            Case "سنوياً"
                showAnnualy()
            Case Else
                showDaily()
        End Select
    End Sub

    ''' <summary>
    ''' There is no As clause, so the function returns an Object that holds the Double total. The
    ''' days loop uses this overload with an exact-date match on ibillDate.
    ''' </summary>
    Public Function GetTotalMoney(ByVal dat As Date)
        Dim total As Double = 0
        Dim fillDtcomm As New SqlClient.SqlCommand
        fillDtcomm.Connection = Con
        fillDtcomm.CommandText = "select sum(payedMoney) from importBills where ibillDate=@exDate"
        fillDtcomm.Parameters.AddWithValue("@exDate", dat.Date)
        Open_Con()
        ' SUM over no matching rows returns NULL, which becomes 0 here. The query is executed a
        ' second time to read the value.
        If Not IsDBNull(fillDtcomm.ExecuteScalar) Then
            total = fillDtcomm.ExecuteScalar
        Else
            total = 0
        End If
        Return total
    End Function

    Public Function GetTotalMoney(ByVal dat1 As Date, ByVal dat2 As Date)
        Dim total As Double = 0
        Dim fillDtcomm As New SqlClient.SqlCommand
        fillDtcomm.Connection = Con
        ' BETWEEN includes both ends, so a window from i-6 to i covers seven days.
        fillDtcomm.CommandText = "select sum(payedMoney) from importBills where ibillDate between @exDate1 and @exDate2"
        fillDtcomm.Parameters.AddWithValue("@exDate1", dat1.Date)
        fillDtcomm.Parameters.AddWithValue("@exDate2", dat2.Date)
        Open_Con()
        If Not IsDBNull(fillDtcomm.ExecuteScalar) Then
            total = fillDtcomm.ExecuteScalar
        Else
            total = 0
        End If
        Return total
    End Function

    Public Function GetTotalMoney(ByVal dat1 As Integer)
        Dim total As Double = 0
        Dim fillDtcomm As New SqlClient.SqlCommand
        fillDtcomm.Connection = Con
        ' The year is extracted on the server, so no date bounds need to be computed here.
        fillDtcomm.CommandText = "select sum(payedMoney) from importBills where Year(ibillDate) = @exYear"
        fillDtcomm.Parameters.AddWithValue("@exYear", dat1)
        Open_Con()
        If Not IsDBNull(fillDtcomm.ExecuteScalar) Then
            total = fillDtcomm.ExecuteScalar
        Else
            total = 0
        End If
        Return total
    End Function

    Public Function GetTotalMoney(ByVal dat1 As Integer, ByVal dat2 As Integer)
        Dim total As Double = 0
        Dim fillDtcomm As New SqlClient.SqlCommand
        fillDtcomm.Connection = Con
        ' Both the year and the month must match. The monthly view passes the year first and then
        ' the month.
        fillDtcomm.CommandText = "select sum(payedMoney) from importBills where Year(ibillDate) = @exYear and MONTH(ibillDate) = @exMonth"
        fillDtcomm.Parameters.AddWithValue("@exYear", dat1)
        fillDtcomm.Parameters.AddWithValue("@exMonth", dat2)
        Open_Con()
        If Not IsDBNull(fillDtcomm.ExecuteScalar) Then
            total = fillDtcomm.ExecuteScalar
        Else
            total = 0
        End If
        Return total
    End Function

    Private Sub exitFrom_Click(sender As Object, e As EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub currTrans_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles currTrans.LinkClicked
        ' Each link opens another form as an MDI child of main, using its default instance.
        currTransformer.MdiParent = main
        currTransformer.Show()
    End Sub

    Private Sub salesTrans_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles salesTrans.LinkClicked
        salesTransaction.MdiParent = main
        salesTransaction.Show()
    End Sub

    Private Sub deskState_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles deskState.LinkClicked
        cashDisk.MdiParent = main
        cashDisk.Show()
    End Sub

    Private Sub currList_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles currList.LinkClicked
        currencyList.MdiParent = main
        currencyList.Show()
    End Sub

    Private Sub deskTrans_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles deskTrans.LinkClicked
        cashTrans.MdiParent = main
        cashTrans.Show()
    End Sub

    Private Sub spentTrans_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles spentTrans.LinkClicked
        spentTransaction.MdiParent = main
        spentTransaction.Show()
    End Sub

    Private Sub savPrCard_Click(sender As Object, e As EventArgs) Handles savPrCard.Click
        printPrices()
    End Sub

    Private Sub printPrices()
        fillData()
        showPrinters.ShowDialog()
        ' printFlag and printerName are not set in this class. Printing happens only if printFlag
        ' is True once the dialog closes.
        If printFlag = True Then
            printBill()
        End If

    End Sub

    Private Sub prepareData()
        purchDT.Columns.Add("RStart", GetType(Date))
        purchDT.Columns.Add("REnd", GetType(Date))
        purchDT.Columns.Add("Range", GetType(String))
        purchDT.Columns.Add("items", GetType(String))
        purchDT.Columns.Add("totalSales", GetType(Double))
    End Sub
    Private Sub fillData()
        ' Clearing the rows first stops repeated prints from piling up rows from earlier runs.
        purchDT.Rows.Clear()
        Dim r As DataRow
        Dim row As DataGridViewRow
        For Each row In dgrid.Rows
            ' The grid's placeholder row for new entries is skipped, so only real result rows
            ' reach the report.
            If row.IsNewRow Then Continue For
            r = purchDT.NewRow()
            ' The range text boxes are stored in Date-typed columns, so the text is converted when
            ' it is assigned.
            r.Item(0) = RStat.Text
            r.Item(1) = REnd.Text
            r.Item(2) = duration.Text
            r.Item(3) = row.Cells(0).Value
            r.Item(4) = row.Cells(1).Value
            purchDT.Rows.Add(r)
        Next
    End Sub

    Private Sub printBill()
        Dim rep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The path is resolved against the current working directory, not the executable's folder.
        Dim path As String = IO.Directory.GetCurrentDirectory() & "\reps\purchaseRep.rpt"
        Try
            rep.Load(path)
            rep.SetDataSource(purchDT)
            rep.PrintOptions.PrinterName = printerName
            ' This prints one uncollated copy, and a page range of 0 to 0 means all pages.
            rep.PrintToPrinter(1, False, 0, 0)
        Finally
            rep.Close()
            rep.Dispose()
        End Try
    End Sub

    Private Sub remZero_CheckedChanged(sender As Object, e As EventArgs) Handles remZero.CheckedChanged
        ' This reuses the selector handler to rebuild the grid for the current period with the new
        ' zero filter.
        duration_SelectedIndexChanged(sender, e)
    End Sub
End Class
