' Totals the paid amounts of sales bills over the range typed into RStat and REnd, grouped by day,
' seven-day block, calendar month or year, and shows one row per group in dgrid. A change to the
' duration choice or to the remZero box runs displaySales, which picks one show routine. That
' routine builds a fresh two-column table, fills each row from the matching GetTotalMoney overload
' and binds the table to the grid. Printing copies the grid rows into salesDT, whose columns are
' added once on load, and sends that table to a report file. Link labels open other forms as MDI
' children of main.
Imports System.IO
Public Class salesTransaction
    ''' <summary>
    ''' Report source for printing; its columns exist only after prepareData runs on load, and
    ''' fillData refills its rows before every print.
    ''' </summary>
    Dim salesDT As New DataTable
    Private Sub salesTransaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs once per form instance, because adding the same columns a second time makes
        ' DataTable throw.
        prepareData()
    End Sub
    Private Sub showDaily()
        Dim RE, RS As Date
        Dim rw As DataRow
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        RS = DateValue(RStat.Text)
        RE = DateValue(REnd.Text)
        ' ToOADate gives whole day numbers for the midnight dates DateValue returns, so each step
        ' of i is one calendar day, both ends included.
        For i As Integer = RS.ToOADate To RE.ToOADate
            rw = RT.NewRow
            rw(0) = "مبيعات يوم   " & Date.FromOADate(i)
            rw(1) = GetTotalMoney(Date.FromOADate(i))
            ' With remZero checked, days that total 0 get no row; otherwise every day in the range
            ' gets one.
            If remZero.CheckState = CheckState.Checked And rw(1) = 0 Then
            Else : RT.Rows.Add(rw)
            End If
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub showWeekly()
        Dim RE, RS As Date
        Dim rw As DataRow
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        RS = DateValue(RStat.Text)
        RE = DateValue(REnd.Text)
        ' Each i is the last day of a seven-day block starting at RS. For RS = 1 Jan and RE = 20
        ' Jan, i takes 7 Jan and 14 Jan, the blocks are 1–7 and 8–14, and 15–20 Jan get no row.
        For i As Integer = RS.ToOADate + 6 To RE.ToOADate Step 7
            rw = RT.NewRow
            rw(0) = "مبيعات حتى   " & Date.FromOADate(i)
            ' BETWEEN includes both ends, so i - 6 through i covers exactly seven days.
            rw(1) = GetTotalMoney(Date.FromOADate(i - 6), Date.FromOADate(i))
            If remZero.CheckState = CheckState.Checked And rw(1) = 0 Then
            Else : RT.Rows.Add(rw)
            End If
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub showMonthly()
        Dim RE, RS As Date
        Dim rw As DataRow
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        RS = DateValue(RStat.Text)
        RE = DateValue(REnd.Text)
        Dim tmonth As Integer = 0
        ' Every day is visited, but a row is added only on the first day of each new month met.
        ' tmonth starts at 0, so the first day of the range always opens a row.
        For i As Integer = RS.ToOADate To RE.ToOADate
            If Date.FromOADate(i).Month = tmonth Then
            Else
                tmonth = Date.FromOADate(i).Month
                rw = RT.NewRow
                rw(0) = "مبيعات شهر   " & Date.FromOADate(i).Month & "من عام " & Date.FromOADate(i).Year
                ' The month row sums the whole calendar month, including days before RS or after
                ' RE when the range starts or ends mid-month.
                rw(1) = GetTotalMoney(Date.FromOADate(i).Year, Date.FromOADate(i).Month)
                If remZero.CheckState = CheckState.Checked And rw(1) = 0 Then
                Else : RT.Rows.Add(rw)
                End If
            End If
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub showAnnualy()
        Dim RE, RS As Date
        Dim rw As DataRow
        Dim RT As New DataTable
        RT.Columns.Add("items", GetType(String))
        RT.Columns.Add("amount", GetType(Double))
        RS = DateValue(RStat.Text)
        RE = DateValue(REnd.Text)
        For i = RS.Year To RE.Year
            rw = RT.NewRow
            rw(0) = "مبيعات للعام   " & i
            rw(1) = GetTotalMoney(i)
            If remZero.CheckState = CheckState.Checked And rw(1) = 0 Then
            Else : RT.Rows.Add(rw)
            End If
        Next
        dgrid.DataSource = RT
    End Sub
    Private Sub duration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duration.SelectedIndexChanged
        displaySales()
    End Sub
    Private Sub displaySales()
        Dim st As String
        st = duration.Text
        ' Matches the visible text of the duration list, so these strings must equal the list
        ' items exactly. Any other text, including an empty selection, falls back to the daily
        ' view.
        Select Case st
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
    ''' The four overloads are told apart by argument types: one Date sums one day, two Dates sum an
    ''' inclusive range, one Integer is a year, and two Integers are a year and a month. Each
    ''' returns a Double boxed as Object.
    ''' </summary>
    Public Function GetTotalMoney(ByVal dat As Date)
        Dim TMO As Double = 0
        Dim Ccommand = New SqlClient.SqlCommand
        Ccommand.Connection = con
        Ccommand.CommandText = "select sum(payedMoney) from salesBills where sbillDate=@exDate"
        ' Only the date part is passed, so the match works only where sbillDate is stored without
        ' a time of day.
        Ccommand.Parameters.AddWithValue("@exDate", dat.Date)
        Open_Con()
        ' SUM gives NULL when no bill matches, and that case is turned into 0 so callers can
        ' compare the result with 0.
        If Not IsDBNull(Ccommand.ExecuteScalar) Then
            TMO = Ccommand.ExecuteScalar
        Else : TMO = 0
        End If
        Return TMO
    End Function
    ''' <summary>
    ''' dat1 must not be later than dat2, or BETWEEN matches nothing and the result is 0.
    ''' </summary>
    Public Function GetTotalMoney(ByVal dat1 As Date, ByVal dat2 As Date)
        Dim TMO As Double = 0
        Dim Ccommand = New SqlClient.SqlCommand
        Ccommand.Connection = con
        Ccommand.CommandText = "select sum(payedMoney) from salesBills where sbillDate between @exDate1 and @exDate2"
        Ccommand.Parameters.AddWithValue("@exDate1", dat1.Date)
        Ccommand.Parameters.AddWithValue("@exDate2", dat2.Date)
        Open_Con()
        If Not IsDBNull(Ccommand.ExecuteScalar) Then
            TMO = Ccommand.ExecuteScalar
        Else : TMO = 0
        End If
        Return TMO
    End Function
    Public Function GetTotalMoney(ByVal dat1 As Integer)
        Dim TMO As Double = 0
        Dim Ccommand = New SqlClient.SqlCommand
        Ccommand.Connection = con
        ' Year() is applied to each sbillDate, so the whole column is scanned for the given year.
        Ccommand.CommandText = "select sum(payedMoney) from salesBills where Year(sbillDate) = @exYear"
        Ccommand.Parameters.AddWithValue("@exYear", dat1)
        Open_Con()
        If Not IsDBNull(Ccommand.ExecuteScalar) Then
            TMO = Ccommand.ExecuteScalar
        Else : TMO = 0
        End If
        Return TMO
    End Function
    Public Function GetTotalMoney(ByVal dat1 As Integer, ByVal dat2 As Integer)
        Dim TMO As Double = 0
        Dim Ccommand = New SqlClient.SqlCommand
        Ccommand.Connection = con
        ' Both parts are needed, since MONTH alone would merge the same month across years.
        Ccommand.CommandText = "select sum(payedMoney) from salesBills where Year(sbillDate) = @exYear and MONTH(sbillDate) = @exMonth"
        Ccommand.Parameters.AddWithValue("@exYear", dat1)
        Ccommand.Parameters.AddWithValue("@exMonth", dat2)
        Open_Con()
        If Not IsDBNull(Ccommand.ExecuteScalar) Then
            TMO = Ccommand.ExecuteScalar
        Else : TMO = 0
        End If
        Return TMO
    End Function
    Private Sub remZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remZero.CheckedChanged
        displaySales()
    End Sub

    Private Sub spentTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles spentTrans.LinkClicked
        spentTransaction.MdiParent = main
        spentTransaction.Show()
    End Sub

    Private Sub savPrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savPrCard.Click
        printPrices()
    End Sub
    Private Sub printPrices()
        ' The grid is copied before the printer dialog opens, so the printout shows what was on
        ' screen when the button was pressed.
        fillData()
        showPrinters.ShowDialog()
        ' printFlag and printerName are read here but set outside this class, presumably by the
        ' showPrinters dialog.
        If printFlag Then printBill()
    End Sub
    Private Sub prepareData()
        salesDT.Columns.Add("RStart", GetType(Date))
        salesDT.Columns.Add("REnd", GetType(Date))
        salesDT.Columns.Add("Range", GetType(String))
        salesDT.Columns.Add("items", GetType(String))
        salesDT.Columns.Add("totalSales", GetType(Double))
    End Sub
    Private Sub fillData()
        Dim RT As DataRow
        salesDT.Rows.Clear()
        For Each row As Windows.Forms.DataGridViewRow In dgrid.Rows
            ' Skips the blank entry row the grid may show, so it is not printed as an empty line.
            If row.IsNewRow Then Continue For
            RT = salesDT.NewRow
            ' The range text is stored in Date columns, so DataTable conversion fails if the boxes
            ' hold text that is not a date.
            RT(0) = RStat.Text
            RT(1) = REnd.Text
            RT(2) = duration.Text
            RT(3) = row.Cells(0).Value
            RT(4) = row.Cells(1).Value
            salesDT.Rows.Add(RT)
        Next
    End Sub
    Private Sub printBill()
        Dim saveRep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strPath As String
        ' The report path depends on the process working directory, not on where the executable
        ' is, so a changed current directory breaks the load.
        strPath = Directory.GetCurrentDirectory & "\reps\SalesTotals1.rpt"
        Try
            saveRep.Load(strPath)
            saveRep.SetDataSource(salesDT)
            saveRep.PrintOptions.PrinterName = printerName
            ' Prints one copy of every page with no collation.
            saveRep.PrintToPrinter(1, False, 0, 0)
        Finally
            ' Runs even when loading or printing throws, so the report's resources are always
            ' released.
            saveRep.Close()
            saveRep.Dispose()
        End Try
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub purTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles purTrans.LinkClicked
        ' Each link reuses the project's default instance of the target form and attaches it to
        ' main before showing it.
        purTransaction.MdiParent = main
        purTransaction.Show()
    End Sub

    Private Sub currTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles currTrans.LinkClicked
        currTransformer.MdiParent = main
        currTransformer.Show()
    End Sub

    Private Sub deskState_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskState.LinkClicked
        cashDisk.MdiParent = main
        cashDisk.Show()
    End Sub

    Private Sub currList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles currList.LinkClicked
        currencyList.MdiParent = main
        currencyList.Show()
    End Sub

    Private Sub deskTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskTrans.LinkClicked
        cashTrans.MdiParent = main
        cashTrans.Show()
    End Sub
End Class
