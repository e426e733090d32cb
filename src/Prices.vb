''' <summary>
''' A price-list form that reads stock rows from SQL, turns category and item numbers into names,
''' converts both prices into the currency picked in currName, and shows the result in the purDG
''' grid. The category, item and currency combos each call showPrices again, so the grid always
''' follows the current selection. The Load handler must run prepareData once before any printing,
''' because fillData only adds rows to pricesDT and never creates its columns. Printing copies the
''' rows shown in the grid into pricesDT and hands that table to a Crystal report. The link labels
''' open other forms as children of main.
''' </summary>
Public Class Prices
    ''' <summary>
    ''' Copy of the grid kept for printing. Its column order (CurrName first, then the five grid
    ''' columns) is what fillData's index shift depends on.
    ''' </summary>
    Dim pricesDT As New DataTable
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iName.SelectedIndexChanged
        showPrices()
    End Sub

    Private Sub Prices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            prepareData()
            ' Grid column 3 is singlePrice, so 1234.5 shows as 1,234.5.
            purDG.Columns(3).DefaultCellStyle.Format = "#,###.##"
            ' The combos are filled before showPrices runs, because showPrices reads the text of
            ' cName, iName and currName to build its query and convert prices.
            fillcombowithAll("catName", "cats", cName)
            fillcombo("currencyName", "currency", currName)
            showPrices()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the query text from the combos, fills a DataTable from the stock table, then maps
    ''' each result row to a display row with names and converted prices.
    ''' </summary>
    Private Sub showPrices()
        Dim comm As String = ""
        Dim dt As New DataTable
        Dim newdt As New DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim newrow As DataRow
        Try
            newdt.Columns.Add("itemName", GetType(String))
            newdt.Columns.Add("catName", GetType(String))
            newdt.Columns.Add("ExpireDate", GetType(Date))
            newdt.Columns.Add("singlePrice", GetType(Double))
            newdt.Columns.Add("totalPrice", GetType(Double))
            ' "الكل" means "All". With both combos on it, the whole stock is read. With both
            ' chosen, a single category and item is read. With only the category chosen, every
            ' item in that category is read.
            If iName.Text = "الكل" And cName.Text = "الكل" Then
                comm = "select distinct catNo,itemNo,singleSalePrice,ExpireDate,totalPrice from stock" & " " & "order by catNo "
            ElseIf iName.Text <> "الكل" And cName.Text <> "الكل" Then
                Dim catno As Integer = Val(findnum("catNo", "cats", "catName", cName.Text))
                ' The item number is looked up inside the chosen category, so the same item name
                ' in two categories resolves to different numbers.
                Dim itemno As Integer = Val(findnum("itemNo", "items", "catNo", Val(catno), "itemName", iName.Text))
                comm = "select distinct catNo,itemNo,singleSalePrice,ExpireDate,totalPrice " & " from" & " " & "stock" & " " & "where catNo=" & catno & " and itemNo=" & itemno & " " & " " & "order by catNo"
            ElseIf iName.Text = "الكل" And cName.Text <> "الكل" Then
                Dim catno As Integer = Val(findnum("catNo", "cats", "catName", cName.Text))
                comm = "select distinct catNo,itemNo,singleSalePrice,ExpireDate,totalPrice " & " from" & " " & "stock" & " " & "where catNo=" & catno & " " & " " & "order by catNo"
            End If
            da = New SqlClient.SqlDataAdapter(comm, Con)
            da.Fill(dt)
            ' The indexes follow the select list: 0 catNo, 1 itemNo, 2 singleSalePrice, 3
            ' ExpireDate, 4 totalPrice. The display row reorders them as item name, category name,
            ' date, then the two prices.
            For Each row As DataRow In dt.Rows
                newrow = newdt.NewRow
                newrow(0) = findname("itemName", "items", "catNo", row(0), "itemNo", row(1))
                newrow(1) = findname("catName", "cats", "catNo", row(0))
                newrow(2) = row(3)
                ' Both prices go through CuConverter from PCurrency to the selected currency, so a
                ' change in currName changes every price shown.
                newrow(3) = CuConverter(row(2), PCurrency, currName.Text)
                newrow(4) = CuConverter(row(4), PCurrency, currName.Text)
                newdt.Rows.Add(newrow)
            Next
            purDG.DataSource = newdt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cName.SelectedIndexChanged
        ' Refills the item combo with only this category's items before reloading the grid.
        Dim catno As String = findnum("catNo", "cats", "catName", cName.Text)
        fillcombowithAll("itemName", "items", iName, "catNo", catno)
        showPrices()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rePrice.Click
        RePricing.ShowDialog()
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        showPrices()
        ' Updates the label so it names the currency the grid now shows.
        messagat()
    End Sub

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

    Private Sub dailySales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles dailySale.LinkClicked
        dailySales.MdiParent = main
        dailySales.Show()
    End Sub

    Private Sub ntComps_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ntComps.LinkClicked
        clientCompanies.MdiParent = main
        clientCompanies.Show()
    End Sub

    Private Sub currName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currName.SelectedIndexChanged
        showPrices()
        messagat()
    End Sub
    Private Sub messagat()
        Dim mess As String = ""
        ' Produces "All prices in " followed by the selected currency name.
        mess = "كل الأسعار ب" & currName.Text
        messages.Text = mess
    End Sub

    Private Sub PrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrCard.Click
        printPrices()
    End Sub
    Private Sub printPrices()
        ' fillData runs first so the report matches what the grid shows. printFlag is read only
        ' after the printer dialog closes.
        fillData()
        showPrinters.ShowDialog()
        If printFlag = True Then
            printBill()
        End If
    End Sub
    Private Sub prepareData()
        pricesDT.Columns.Add("CurrName", GetType(String))
        pricesDT.Columns.Add("itemName", GetType(String))
        pricesDT.Columns.Add("catName", GetType(String))
        pricesDT.Columns.Add("ExpireDate", GetType(Date))
        pricesDT.Columns.Add("singlePrice", GetType(Double))
        pricesDT.Columns.Add("totalPrice", GetType(Double))
    End Sub
    Private Sub fillData()
        Dim pricesDR As DataRow
        pricesDT.Rows.Clear()
        For Each row As DataGridViewRow In Me.purDG.Rows
            ' Skips the grid's placeholder row for new entries. Each cell index i lands in
            ' pricesDT column i+1, because column 0 holds the currency name.
            If row.IsNewRow Then

            Else
                pricesDR = pricesDT.NewRow
                pricesDR(0) = currName.Text
                pricesDR(1) = row.Cells(0).Value
                pricesDR(2) = row.Cells(1).Value
                pricesDR(3) = row.Cells(2).Value
                pricesDR(4) = row.Cells(3).Value
                pricesDR(5) = row.Cells(4).Value
                pricesDT.Rows.Add(pricesDR)
            End If
        Next
    End Sub
    Private Sub printBill()
        Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim result As String
        ' The report path is built from the process's current directory, so it depends on where
        ' the program was started from.
        result = System.IO.Directory.GetCurrentDirectory() & "\reps\pricesRep.rpt"
        Try
            cryRpt.Load(result)
            cryRpt.SetDataSource(pricesDT)
            cryRpt.PrintOptions.PrinterName = printerName
            ' Prints one copy, uncollated. Start and end page 0 print every page.
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Finally
            cryRpt.Close()
            cryRpt.Dispose()
        End Try
    End Sub
End Class
