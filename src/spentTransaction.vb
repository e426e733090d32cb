' Builds a spending summary from the invoice table over the date range typed into RStat and REnd,
' and can print it. Picking an entry in duration runs one of four builders. Each builder walks the
' range, asks a GetTotalMoney overload for a day, seven-day, month or year sum, and binds the
' resulting rows to dgrid. Printing copies the grid rows into SpentDT, which Load gives its
' columns, shows the printer dialog, and sends a Crystal report when printFlag is set.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions

Public Class spentTransaction
    ''' <summary>
    ''' Print buffer shared by prepareData (columns), fillData (rows) and printBill (report source).
    ''' </summary>
    Dim SpentDT As New DataTable()

    Private Sub showDaily()
        Dim dt As New DataTable()
        dt.Columns.Add("items", GetType(String))
        dt.Columns.Add("amount", GetType(Double))

        Dim sDate, eDate As Date
        sDate = DateValue(RStat.Text)
        eDate = DateValue(REnd.Text)

        ' Dates from DateValue have no time part, so ToOADate gives a whole day number and each
        ' step of i is one calendar day.
        For i As Integer = sDate.ToOADate To eDate.ToOADate
            Dim dr As DataRow = dt.NewRow()
            dr(0) = "مصروفات يوم   " & DateTime.FromOADate(i)
            dr(1) = GetTotalMoney(DateTime.FromOADate(i))
            ' When remZero is checked, days that sum to zero get no row.
            If remZero.CheckState = CheckState.Checked And dr(1) = 0 Then

            Else
                dt.Rows.Add(dr)
            End If
        Next
        dgrid.DataSource = dt
    End Sub
    Private Sub showWeekly()
        Dim dt As New DataTable()
        dt.Columns.Add("items", GetType(String))
        dt.Columns.Add("amount", GetType(Double))

        Dim sDate, eDate As Date
        sDate = DateValue(RStat.Text)
        eDate = DateValue(REnd.Text)

        ' Each step ends a seven-day block that began on sDate. For Jan 1 to Jan 20, i is Jan 7
        ' and then Jan 14, and Jan 21 passes eDate. Jan 15 to 20 therefore get no row.
        For i As Integer = sDate.ToOADate + 6 To eDate.ToOADate Step 7
            Dim dr As DataRow = dt.NewRow()
            dr(0) = "مصروفات حتى   " & DateTime.FromOADate(i)
            dr(1) = GetTotalMoney(DateTime.FromOADate(i - 6), DateTime.FromOADate(i))
            If remZero.CheckState = CheckState.Checked And dr(1) = 0 Then Continue For
            dt.Rows.Add(dr)
        Next
        dgrid.DataSource = dt
    End Sub
    Private Sub showMonthly()
        Dim dt As New DataTable()
        dt.Columns.Add("items", GetType(String))
        dt.Columns.Add("amount", GetType(Double))

        ' Starting at 0 means the first day always opens a new month row, because Month is never
        ' 0.
        Dim month As Integer = 0
        Dim sDate, eDate As Date
        sDate = DateValue(RStat.Text)
        eDate = DateValue(REnd.Text)
        For i As Integer = sDate.ToOADate To eDate.ToOADate
            ' Only the first day of each month in the range adds a row. Its total covers the whole
            ' calendar month, not just the part inside the range. Jan 15 to Mar 3 gives rows for
            ' January, February and March.
            If DateTime.FromOADate(i).Month = month Then
                Continue For
            Else
                month = DateTime.FromOADate(i).Month
                Dim dr As DataRow = dt.NewRow()
                dr(0) = "مصروفات شهر   " & DateTime.FromOADate(i).Month & "من عام " & DateTime.FromOADate(i).Year
                dr(1) = GetTotalMoney(DateTime.FromOADate(i).Year, DateTime.FromOADate(i).Month)
                If remZero.CheckState = CheckState.Checked And dr(1) = 0 Then
                    Continue For
                End If
                dt.Rows.Add(dr)
            End If
        Next
        dgrid.DataSource = dt
    End Sub
    Private Sub showAnnualy()
        Dim dt As New DataTable()
        dt.Columns.Add("items", GetType(String))
        dt.Columns.Add("amount", GetType(Double))

        Dim sDate, eDate As Date
        sDate = DateValue(RStat.Text)
        eDate = DateValue(REnd.Text)
        ' One row per calendar year touched by the range, each summing the full year.
        For i As Integer = sDate.Year To eDate.Year
            Dim dr As DataRow = dt.NewRow()
            dr(0) = "مصروفات للعام   " & i
            dr(1) = GetTotalMoney(i)
            If remZero.CheckState = CheckState.Checked And dr(1) = 0 Then Continue For
            dt.Rows.Add(dr)
        Next
        dgrid.DataSource = dt
    End Sub
    Private Sub duration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duration.SelectedIndexChanged
        Dim rang As String = duration.Text
        ' The four cases match the item text exactly, and any other text falls back to the daily
        ' view.
        Select Case rang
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
    ''' Sums payedMoney for invoices dated exactly on dat's date. With no return type declared, the
    ''' Double comes back as Object.
    ''' </summary>
    Function GetTotalMoney(ByVal dat As Date)
        Dim tot As Double = 0
        Dim cmd As New SqlCommand
        cmd.Connection = Con
        cmd.CommandText = "select sum(payedMoney) from invoice where invDate=@exDate"
        cmd.Parameters.AddWithValue("@exDate", dat.Date)
        Open_Con()
        ' SUM gives NULL when no invoice matches, and that becomes 0 so the remZero filter can
        ' drop the row.
        If Not IsDBNull(cmd.ExecuteScalar()) Then
            tot = cmd.ExecuteScalar()
        Else
            tot = 0
        End If
        Return tot
    End Function
    ''' <summary>
    ''' Both ends are inclusive because SQL BETWEEN includes them, which matches the seven-day
    ''' blocks built in showWeekly.
    ''' </summary>
    Function GetTotalMoney(ByVal dat1 As Date, ByVal dat2 As Date)
        Dim tot As Double = 0
        Dim cmd As New SqlCommand
        cmd.Connection = Con
        cmd.CommandText = "select sum(payedMoney) from invoice where invDate between @exDate1 and @exDate2"
        cmd.Parameters.AddWithValue("@exDate1", dat1.Date)
        cmd.Parameters.AddWithValue("@exDate2", dat2.Date)
        Open_Con()
        If Not IsDBNull(cmd.ExecuteScalar()) Then
            tot = cmd.ExecuteScalar()
        Else
            tot = 0
        End If
        Return tot
    End Function
    ''' <summary>
    ''' dat1 is a year number, matched against the year part of invDate.
    ''' </summary>
    Function GetTotalMoney(ByVal dat1 As Integer)
        Dim tot As Double = 0
        Dim cmd As New SqlCommand
        cmd.Connection = Con
        cmd.CommandText = "select sum(payedMoney) from invoice where Year(invDate) =@exYear"
        cmd.Parameters.AddWithValue("@exYear", dat1)
        Open_Con()
        If Not IsDBNull(cmd.ExecuteScalar()) Then
            tot = cmd.ExecuteScalar()
        Else
            tot = 0
        End If
        Return tot
    End Function
    ''' <summary>
    ''' dat1 is the year and dat2 the month (1 to 12), matched together so months in different years
    ''' stay apart.
    ''' </summary>
    Function GetTotalMoney(ByVal dat1 As Integer, ByVal dat2 As Integer)
        Dim tot As Double = 0
        Dim cmd As New SqlCommand
        cmd.Connection = Con
        cmd.CommandText = "select sum(payedMoney) from invoice where Year(invDate) =@exYear and MONTH(invDate) =@exMonth"
        cmd.Parameters.AddWithValue("@exYear", dat1)
        cmd.Parameters.AddWithValue("@exMonth", dat2)
        Open_Con()
        If Not IsDBNull(cmd.ExecuteScalar()) Then
            tot = cmd.ExecuteScalar()
        Else
            tot = 0
        End If
        Return tot
    End Function


    ''' <summary>
    ''' Columns must exist before fillData adds rows. Adding them a second time would throw, because
    ''' DataTable rejects duplicate column names.
    ''' </summary>
    Private Sub spentTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prepareData()
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    Private Sub remZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remZero.CheckedChanged
        ' Rebuilds whichever view duration currently shows, so the zero filter takes effect at
        ' once.
        duration_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub purTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles purTrans.LinkClicked
        ' Each link opens another form as an MDI child of main.
        purTransaction.MdiParent = main
        purTransaction.Show()
    End Sub

    Private Sub currTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles currTrans.LinkClicked
        currTransformer.MdiParent = main
        currTransformer.Show()
    End Sub
    Private Sub salesTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salesTrans.LinkClicked
        salesTransaction.MdiParent = main
        salesTransaction.Show()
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


    Private Sub savPrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savPrCard.Click
        printPrices()
    End Sub
    Private Sub printPrices()
        ' Fills SpentDT before the dialog, so the report gets the grid as it stood when the button
        ' was pressed.
        fillData()
        showPrinters.ShowDialog()
        ' Printing goes ahead only when printFlag is True after the printer dialog closes.
        If (printFlag = True) Then
            printBill()
        End If
    End Sub
    Private Sub prepareData()
        SpentDT.Columns.Add("RStart", GetType(Date))
        SpentDT.Columns.Add("REnd", GetType(Date))
        SpentDT.Columns.Add("Range", GetType(String))
        SpentDT.Columns.Add("items", GetType(String))
        SpentDT.Columns.Add("totalSales", GetType(Double))
    End Sub
    Private Sub fillData()
        Dim dr As DataRow
        ' Clearing first keeps rows from an earlier print from piling up.
        SpentDT.Rows.Clear()
        For Each row As DataGridViewRow In dgrid.Rows
            ' Skips the placeholder row the grid keeps for user entry.
            If (row.IsNewRow) Then Continue For
            dr = SpentDT.NewRow
            ' The range text is stored in Date columns, so it must still parse as a date here.
            dr(0) = RStat.Text
            dr(1) = REnd.Text
            dr(2) = duration.Text
            dr(3) = row.Cells(0).Value
            dr(4) = row.Cells(1).Value
            SpentDT.Rows.Add(dr)
        Next
    End Sub

    Private Sub printBill()
        Dim ReportSLS As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        ' The path is built from the process's current directory, not the executable's folder.
        Dim RPath As String = IO.Directory.GetCurrentDirectory & "\reps\spentRep.rpt"
        Try
            ReportSLS.Load(RPath)
            ReportSLS.SetDataSource(SpentDT)
            ReportSLS.PrintOptions.PrinterName = printerName
            ' Prints one uncollated copy. Start and end pages of 0 tell Crystal Reports to print
            ' every page.
            ReportSLS.PrintToPrinter(1, False, 0, 0)
        Finally
            ' Runs whether loading or printing succeeds, so the report is released even when an
            ' exception passes to the caller.
            ReportSLS.Close()
            ReportSLS.Dispose()
        End Try
    End Sub

End Class
