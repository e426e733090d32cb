''' <summary>
''' Lists per-item sales totals for one day or a date range, restricted to the dawam value shown in
''' the combo. Each query walks from distinct categories to the distinct items in each category to
''' one sum row per item, collecting rows in sbillDT, which is then bound to purDG. Every radio
''' button, date picker, the dawam combo and the refresh button reload through selectRadio, which
''' picks the showSales overload. The category and item combos swap in a filtered DataView, and
''' getTotal re-sums the bound grid into toto. Printing copies the visible grid rows into
''' dailySalesDT and passes that table to a Crystal Reports document.
''' </summary>
Public Class dailySales
    ''' <summary>
    ''' Holds the query results in the column order itemName, catName, amount, sprice. showSales
    ''' writes these by index, while getTotal and fillData read grid cells by the same indexes. The
    ''' columns are added once at load, and the rows are cleared on every reload.
    ''' </summary>
    Dim sbillDT As New DataTable
    ''' <summary>
    ''' Data source for the printed report, rebuilt from the grid on each print; its columns come
    ''' from prepareData.
    ''' </summary>
    Dim dailySalesDT As New DataTable
    ''' <summary>
    ''' Reloads on any change to SPDate, even while another option is checked; in that case the
    ''' reload uses the checked option's dates.
    ''' </summary>
    Private Sub DTP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPDate.ValueChanged
        selectRadio()
    End Sub

    ''' <summary>
    ''' CheckedChanged is raised when this option is cleared as well as when it is chosen, so the
    ''' enabling lines and the reload also run on clearing.
    ''' </summary>
    Private Sub todaySys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todaySys.CheckedChanged
        SPDate.Enabled = False
        RStat.Enabled = False
        REnd.Enabled = False
        selectRadio()
    End Sub

    ''' <summary>
    ''' prepareData and initSBILLDT must run exactly once, before any reload. Adding a column name
    ''' that already exists throws, so calling either of them again would fail.
    ''' </summary>
    Private Sub dailySales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prepareData()
        initSBILLDT()
        SPDate.Enabled = False
        RStat.Enabled = False
        REnd.Enabled = False
        fillcombo("catName", "cats", cName, "", "", "", "", "", "", "", "", "", "")
        ' Every sales query filters on dawam.Text, so this starting value decides what the first
        ' reload returns.
        dawam.Text = GetDawam()
    End Sub
    ''' <summary>
    ''' If the settings table has no row, ExecuteScalar returns Nothing and the function returns it.
    ''' If the query fails, the message is shown and the empty string is returned; Close_Con runs
    ''' either way.
    ''' </summary>
    Private Function GetDawam()
        Dim dawam As String = ""
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.Connection = Con
            cmd.CommandText = "select dawam from settingz"
            Open_Con()
            dawam = cmd.ExecuteScalar
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Close_Con()
        End Try
        Return dawam
    End Function

    Private Sub SpecDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecDate.CheckedChanged
        SPDate.Enabled = True
        RStat.Enabled = False
        REnd.Enabled = False
        selectRadio()
    End Sub

    Private Sub RangeDates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RangeDates.CheckedChanged
        SPDate.Enabled = False
        RStat.Enabled = True
        REnd.Enabled = True
        selectRadio()
    End Sub
    ''' <summary>
    ''' Resolves the category number from its name and refills the item combo with only that
    ''' category's items. It then filters the grid and recomputes the total, which must come after
    ''' the filter because getTotal reads the grid.
    ''' </summary>
    Private Sub cName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cName.SelectedIndexChanged
        Dim catNo As String
        catNo = findnum("catNo", "cats", "catName", cName.Text, "", "", "", "", "", "", "", "")
        fillcombo("itemName", "items", itemName, "catNo", catNo, "", "", "", "", "", "", "", "")
        filterDT("catName", cName.Text)
        toto.Text = getTotal()
    End Sub
    ''' <summary>
    ''' The order matters because other methods address these columns by index; index 3 (sprice) is
    ''' the column that gets totalled.
    ''' </summary>
    Private Sub initSBILLDT()
        sbillDT.Columns.Add("itemName", GetType(String))
        sbillDT.Columns.Add("catName", GetType(String))
        sbillDT.Columns.Add("amount", GetType(Double))
        sbillDT.Columns.Add("sprice", GetType(Double))
    End Sub

    Private Sub selectRadio()
        sbillDT.Clear()
        ' Unbound while refilled, so Mono's grid shows the new rows; it drops or keeps rows otherwise.
        purDG.DataSource = Nothing
        ' The Else branch covers RangeDates, and also the case where no option is checked. The
        ' picker texts are parsed with CDate, so they follow the current culture's date format.
        If todaySys.Checked = True Then
            showSales(Today.Date, dawam.Text)
        ElseIf SpecDate.Checked = True Then
            showSales(CDate(SPDate.Text), dawam.Text)
        Else
            showSales(CDate(RStat.Text), CDate(REnd.Text), dawam.Text)
        End If

    End Sub
    Public Sub showSales(ByVal dat As Date, ByVal dw As String)

        Dim equiList As New DataTable
        Dim distCats As New DataTable
        Dim distItems As New DataTable
        Dim possCats As SqlClient.SqlCommand
        Dim possItems As SqlClient.SqlCommand
        Dim possE As SqlClient.SqlCommand
        Dim row As DataRow
        possCats = New SqlClient.SqlCommand
        possE = New SqlClient.SqlCommand
        possItems = New SqlClient.SqlCommand
        Try
            possE.Connection = Con
            possItems.Connection = Con
            possCats.Connection = Con
            possE.CommandText = "select distinct(catNo) from sbillDetails where sbillNo in (select sbillNo from salesBills where  dawam=@dw and sbillDate=@todi)"
            possE.Parameters.AddWithValue("@todi", dat)
            possE.Parameters.AddWithValue("@dw", dw)
            Dim adaptP As New SqlClient.SqlDataAdapter(possE)
            adaptP.Fill(distCats)

            For Each rowz As DataRow In distCats.Rows
                possItems.CommandText = "select distinct(itemNo) from sbillDetails where catNo=@catNo and sbillNo in (select sbillNo from salesBills where  dawam=@dw and sbillDate=@todai)"
                ' The command object is reused for each category, so old parameters are removed
                ' before the same names are added again.
                possItems.Parameters.Clear()
                possItems.Parameters.AddWithValue("@todai", dat)
                possItems.Parameters.AddWithValue("@dw", dw)
                possItems.Parameters.AddWithValue("@catNo", rowz(0))
                Dim adaptIt As New SqlClient.SqlDataAdapter(possItems)
                ' Fill appends to a table, so the previous category's items are cleared first.
                distItems.Clear()
                adaptIt.Fill(distItems)

                For Each rowEl As DataRow In distItems.Rows
                    ' An aggregate query without GROUP BY returns exactly one row, so the row loop
                    ' below runs once per item. The sums are NULL when no detail rows match.
                    possCats.CommandText = "select sum(amount), sum(totalPrice) from sbillDetails where catNo=@catNo and itemNo=@itemNo and sbillNo in (select sbillNo from salesBills where  dawam=@dw and sbillDate=@tody)"
                    possCats.Parameters.AddWithValue("@tody", dat)
                    possCats.Parameters.AddWithValue("@dw", dw)
                    possCats.Parameters.AddWithValue("@catNo", rowz(0))
                    possCats.Parameters.AddWithValue("@itemNo", rowEl(0))
                    Dim Pap As New SqlClient.SqlDataAdapter(possCats)
                    equiList.Clear()
                    Pap.Fill(equiList)

                    For Each rose As DataRow In equiList.Rows
                        row = sbillDT.NewRow
                        row(0) = findname("itemName", "items", "catNo", rowz(0), "itemNo", rowEl(0), "", "", "", "", "", "")
                        row(1) = findname("catName", "cats", "catNo", rowz(0), "", "", "", "", "", "", "", "")
                        ' A NULL sum becomes 0, because the amount and sprice columns are typed
                        ' Double.
                        If IsDBNull(rose(0)) Then
                            row(2) = 0
                        Else
                            row(2) = rose(0)
                        End If
                        If IsDBNull(rose(1)) Then
                            row(3) = 0
                        Else
                            row(3) = rose(1)
                        End If
                        sbillDT.Rows.Add(row)
                        ' Clears the reused command so the next item can add its own four
                        ' parameters.
                        possCats.Parameters.Clear()
                    Next
                Next
            Next
            ' Binding must come before getTotal, which sums grid rows rather than sbillDT.
            purDG.DataSource = sbillDT
            toto.Text = getTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same three-level walk as the single-day overload, but with BETWEEN, which includes
    ''' both end dates. The sums therefore cover the whole range for each item. If the start date is
    ''' after the end date, nothing matches and the total is 0.
    ''' </summary>
    Public Sub showSales(ByVal dat As Date, ByVal dat1 As Date, ByVal dw As String)

        Dim equiList As New DataTable
        Dim distCats As New DataTable
        Dim distItems As New DataTable
        Dim possCats As SqlClient.SqlCommand
        Dim possItems As SqlClient.SqlCommand
        Dim possE As SqlClient.SqlCommand
        Dim row As DataRow
        possCats = New SqlClient.SqlCommand
        possE = New SqlClient.SqlCommand
        possItems = New SqlClient.SqlCommand
        Try
            possCats.Connection = Con
            possE.Connection = Con
            possItems.Connection = Con
            possE.CommandText = "select distinct(catNo) from sbillDetails where sbillNo in (select sbillNo from salesBills where  dawam=@dw and sbillDate between @PStart and @PEnd)"
            possE.Parameters.AddWithValue("@PStart", dat)
            possE.Parameters.AddWithValue("@PEnd", dat1)
            possE.Parameters.AddWithValue("@dw", dw)
            Dim adaptP As New SqlClient.SqlDataAdapter(possE)
            adaptP.Fill(distCats)

            For Each rowz As DataRow In distCats.Rows
                possItems.CommandText = "select distinct(itemNo) from sbillDetails where catNo=@catNo and sbillNo in (select sbillNo from salesBills where  dawam=@dw and sbillDate between @PStart1 and @PEnd1)"
                ' Cleared for the same reason as in the single-day overload: this command is
                ' reused for every category.
                possItems.Parameters.Clear()
                possItems.Parameters.AddWithValue("@PStart1", dat)
                possItems.Parameters.AddWithValue("@PEnd1", dat1)
                possItems.Parameters.AddWithValue("@dw", dw)
                possItems.Parameters.AddWithValue("@catNo", rowz(0))
                Dim adaptIt As New SqlClient.SqlDataAdapter(possItems)
                ' Cleared because Fill appends rather than replacing the previous category's rows.
                distItems.Clear()
                adaptIt.Fill(distItems)

                For Each rowEl As DataRow In distItems.Rows
                    ' Also returns one row per item, with NULL sums when nothing matches; the
                    ' DBNull checks below turn these into 0.
                    possCats.CommandText = "select sum(amount), sum(totalPrice) from sbillDetails where catNo=@catNo and itemNo=@itemNo and sbillNo in (select sbillNo from salesBills where dawam=@dw and sbillDate between @PStart and @PEnd)"
                    possCats.Parameters.AddWithValue("@PStart", dat)
                    possCats.Parameters.AddWithValue("@PEnd", dat1)
                    possCats.Parameters.AddWithValue("@dw", dw)
                    possCats.Parameters.AddWithValue("@catNo", rowz(0))
                    possCats.Parameters.AddWithValue("@itemNo", rowEl(0))
                    Dim Pap As New SqlClient.SqlDataAdapter(possCats)
                    equiList.Clear()
                    Pap.Fill(equiList)

                    For Each rose As DataRow In equiList.Rows
                        row = sbillDT.NewRow
                        row(0) = findname("itemName", "items", "catNo", rowz(0), "itemNo", rowEl(0), "", "", "", "", "", "")
                        row(1) = findname("catName", "cats", "catNo", rowz(0), "", "", "", "", "", "", "", "")
                        If IsDBNull(rose(0)) Then
                            row(2) = 0
                        Else
                            row(2) = rose(0)
                        End If
                        If IsDBNull(rose(1)) Then
                            row(3) = 0
                        Else
                            row(3) = rose(1)
                        End If
                        sbillDT.Rows.Add(row)
                        ' Clears the reused command before the next item adds its five parameters.
                        possCats.Parameters.Clear()
                    Next
                Next
            Next
            purDG.DataSource = sbillDT
            toto.Text = getTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each call replaces the current view, so a category filter and an item filter never apply
    ''' together. A single quote in the value is doubled so the filter expression stays valid. Any
    ''' exception is swallowed and the grid keeps its previous source.
    ''' </summary>
    Private Sub filterDT(ByVal Gfield As String, ByVal par As String)
        Try
            Dim dv As DataView
            dv = New DataView(sbillDT, Gfield & "='" & par.Replace("'", "''") & "'", Gfield & " Desc", DataViewRowState.CurrentRows)
            purDG.DataSource = dv
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sums cell 3 of whatever is bound, so a filtered view gives the filtered total; for example,
    ''' visible sprice values 12.5 and 7 give 19.5. DBNull cells add nothing, and any exception
    ''' shows a message and returns the sum so far.
    ''' </summary>
    Private Function getTotal()
        Dim want As Double = 0.0
        Try
            If purDG.Rows.Count > 0 Then
                For Each rT As DataGridViewRow In purDG.Rows
                    If IsDBNull(rT.Cells(3).Value) Then
                        want += 0.0
                    Else
                        want += rT.Cells(3).Value
                    End If

                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return want
    End Function
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub clNames_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles clNames.LinkClicked
        clients.MdiParent = main
        clients.Show()
    End Sub

    Private Sub sbills_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbills.LinkClicked
        tBills.MdiParent = main
        tBills.Show()
    End Sub

    Private Sub sbillsBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbillsBack.LinkClicked
        tbillBack.MdiParent = main
        tbillBack.Show()
    End Sub

    Private Sub sbillsManager_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sbillsManager.LinkClicked
        tbillManagement.MdiParent = main
        tbillManagement.Show()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles pricez.LinkClicked
        Prices.MdiParent = main
        Prices.Show()
    End Sub

    Private Sub ntComps_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ntComps.LinkClicked
        clientCompanies.MdiParent = main
        clientCompanies.Show()
    End Sub

    ''' <summary>
    ''' Reloads on any change to the range start, whichever option is checked.
    ''' </summary>
    Private Sub RStat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RStat.ValueChanged
        selectRadio()
    End Sub

    ''' <summary>
    ''' Reloads on any change to the range end, whichever option is checked.
    ''' </summary>
    Private Sub REnd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles REnd.ValueChanged
        selectRadio()
    End Sub

    ''' <summary>
    ''' Replaces any category view with an item view over the full sbillDT, then recomputes the
    ''' total from the new view.
    ''' </summary>
    Private Sub itemName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemName.SelectedIndexChanged
        filterDT("itemName", itemName.Text)
        toto.Text = getTotal()
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        selectRadio()
    End Sub

    Private Sub PrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrCard.Click
        printSales()
    End Sub
    ''' <summary>
    ''' fillData runs before the printer dialog, so the report reflects the grid as it was at the
    ''' click. printBill runs only when printFlag is set.
    ''' </summary>
    Private Sub printSales()
        fillData()
        showPrinters.ShowDialog()
        If printFlag Then
            printBill()
        End If
    End Sub

    ''' <summary>
    ''' amount is typed String here, while sbillDT holds it as Double, so the values are converted
    ''' to text when rows are copied over.
    ''' </summary>
    Private Sub prepareData()
        dailySalesDT.Columns.Add("header", GetType(String))
        dailySalesDT.Columns.Add("catName", GetType(String))
        dailySalesDT.Columns.Add("itemName", GetType(String))
        dailySalesDT.Columns.Add("amount", GetType(String))
        dailySalesDT.Columns.Add("totalPrice", GetType(Double))
    End Sub
    ''' <summary>
    ''' Copies only the grid's visible rows, so an active filter also limits the report. Clearing
    ''' first stops repeated prints from piling up rows.
    ''' </summary>
    Private Sub fillData()
        Dim row As DataRow
        dailySalesDT.Rows.Clear()
        Dim hedr As String = ""
        For Each RT As DataGridViewRow In purDG.Rows
            ' Skips the grid's placeholder row for new entries and the blank rows Mono's grid leaves.
            If RT.IsNewRow OrElse IsDBNull(RT.Cells(0).Value) OrElse RT.Cells(0).Value Is Nothing Then
                Continue For
            End If
            row = dailySalesDT.NewRow
            If RangeDates.Checked Then
                ' The header repeats on every row and embeds the picker text exactly as displayed.
                hedr = "المبيعات في الفترة من" & RStat.Text & " إلى" & REnd.Text
            ElseIf SpecDate.Checked Then
                hedr = "المبيعات في  يوم " & SPDate.Text
            Else
                hedr = "المبيعات في  يوم " & Today.Date
            End If
            row(0) = hedr
            ' Swaps the grid order: grid cell 1 (catName) goes to column 1, and grid cell 0
            ' (itemName) goes to column 2.
            row(1) = RT.Cells(1).Value
            row(2) = RT.Cells(0).Value
            row(3) = RT.Cells(2).Value
            row(4) = RT.Cells(3).Value
            dailySalesDT.Rows.Add(row)
        Next
    End Sub
    Private Sub printBill()
        Dim cnRep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim fname As String = ""
        ' The path is built from the process's current directory, so it depends on where the
        ' application was started from.
        fname = System.IO.Directory.GetCurrentDirectory & "\reps\DSalesRep.rpt"
        Try
            cnRep.Load(fname)
            cnRep.SetDataSource(dailySalesDT)
            cnRep.PrintOptions.PrinterName = printerName
            ' Prints one copy, uncollated; start and end pages of 0 print every page.
            cnRep.PrintToPrinter(1, False, 0, 0)
        Finally
            ' The report is closed and disposed even if loading or printing throws. The exception
            ' still reaches printSales, which does not catch it.
            cnRep.Close()
            cnRep.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads whenever the dawam selection changes, since every sales query filters on dawam.Text.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dawam.SelectedIndexChanged
        selectRadio()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
