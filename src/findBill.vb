' Lets the user search import bills by the start of a company name and send the chosen bill number
' back to the importBill form. Each edit of theName runs fetch, which loads matching bills,
' rebuilds srchDT with each bill's company name, and rebinds it to dg. iniTab must run at load
' before fetch fills srchDT. InsertUnNo copies the selected bill number into importBill.transNum
' and closes the form.
Imports System.Data.SqlClient

Public Class FindBill
    ''' <summary>
    ''' Columns are bill number, company name and date, in the order that dr(0..2) and Cells(0) rely
    ''' on.
    ''' </summary>
    Private srchDT As New DataTable

    Private Sub iniTab()
        srchDT.Columns.Add("ibillNo", GetType(String))
        srchDT.Columns.Add("icompanyName", GetType(String))
        srchDT.Columns.Add("ibillDate", GetType(DateTime))
    End Sub
    Private Sub fetch(ByVal var As [String])
        Dim cmd As String = ""
        Dim dr As DataRow
        Dim companyName As New DataTable
        Try
            ' Appending '%' makes a prefix match, so "Al" finds names starting with "Al"; rows
            ' carry company numbers, not names.
            cmd = "select ibillNo,icompanyNo,ibillDate from importBills where icompanyNo in (select icompanyNo from importCompanies where icompanyName like @name + '%')"
            Dim da As New SqlDataAdapter(cmd, Con)
            da.SelectCommand.Parameters.AddWithValue("@name", var)
            companyName.Reset()
            da.Fill(companyName)
            Msg.Text = companyName.Rows.Count
            srchDT.Clear()
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows otherwise.
            dg.DataSource = Nothing
            For Each rw As DataRow In companyName.Rows
                dr = srchDT.NewRow
                dr(0) = rw(0)
                dr(1) = findname("icompanyName", "importCompanies", "icompanyNo", rw(1), "", "", "", "", "", "", "", "")
                dr(2) = rw(2)
                srchDT.Rows.Add(dr)
            Next rw
            dg.DataSource = srchDT
            Msg.ResetText()
            ' With no matching bills, Rows(0) throws, so the general handler below shows its
            ' message.
            Dim compName As String = srchDT.Rows(0)(1).ToString()
            ' Adds the first result's company name to autocomplete only once.
            If Not theName.AutoCompleteCustomSource.Contains(compName) Then theName.AutoCompleteCustomSource.Add(compName)
            theName.AutoCompleteSource = AutoCompleteSource.CustomSource
        Catch ex As SqlException
            srchDT.Clear()
            Msg.ForeColor = Color.Red
            Msg.Text = ex.Message
        Catch ex As Exception
            Msg.ForeColor = Color.Red
            Msg.Text = "لا توجد سجلات"
        End Try
    End Sub
    Private Sub FindBill_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    Private Sub FindUnNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iniTab()
        Me.WindowState = FormWindowState.Normal
        theName.Focus()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub InsertUnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertUnNo.Click
        Try
            ' Throws when no row is selected, so the form stays open and shows the error.
            importBill.transNum.Text = dg.CurrentRow.Cells(0).Value
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub theName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theName.TextChanged
        Dim Var As [String] = theName.Text
        Try
            fetch(Var)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
