Imports System.Data.SqlClient
Imports System.Resources
Public Class Findibill
    ''' <summary>
    ''' Search results shown in the grid; its three columns are added once by iniTab, and fetch
    ''' copies the rows into them in the order the query selects them.
    ''' </summary>
    Dim srchDT As DataTable = New DataTable
    Private Sub iniTab()
        srchDT.Columns.Add("sbillNo", GetType(String))
        srchDT.Columns.Add("customerName", GetType(String))
        srchDT.Columns.Add("sbillDate", GetType(DateTime))
    End Sub
    Private Sub fiindIbill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns must exist before fetch adds rows, and running iniTab a second time would
        ' try to add the same column names again.
        iniTab()
        Me.WindowState = FormWindowState.Normal
        theName.Focus()
    End Sub
    Private Sub fetch(ByVal var As String)
        Dim Qs As String = ""
        Dim dt As DataTable = New DataTable
        Try
            Qs = "select sbillNo,customerName,sbillDate from salesBills where customerName like @var"
            Dim sqlDA As SqlDataAdapter = New SqlDataAdapter(Qs, connect.Con)
            ' The trailing % makes this a prefix match, e.g. "Al" matches any customer name
            ' starting with "Al".
            sqlDA.SelectCommand.Parameters.AddWithValue("@var", var & "%")
            dt.Reset()
            sqlDA.Fill(dt)

            Msg.Text = CStr(dt.Rows.Count)
            Dim dr As DataRow
            srchDT.Clear()
            ' Unbound while refilled, so Mono's grid shows the new rows; it keeps stale rows otherwise.
            dg.DataSource = Nothing
            ' The rows are copied by position, so dr(0..2) line up with sbillNo, customerName and
            ' sbillDate in the select list.
            For Each row As DataRow In dt.Rows
                dr = srchDT.NewRow
                dr(0) = row(0)
                dr(1) = row(1)
                dr(2) = row(2)
                srchDT.Rows.Add(dr)
            Next

            dg.DataSource = srchDT
            Msg.ResetText()
            ' With zero matches, Rows(0) throws and the general handler below shows its fixed red
            ' message; the grid is already bound to the emptied table. Otherwise only the first
            ' match's name goes into the autocomplete list, and Contains keeps duplicates out.
            Dim custName As String = dt.Rows(0)(1).ToString()
            If Not theName.AutoCompleteCustomSource.Contains(custName) Then theName.AutoCompleteCustomSource.Add(custName)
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


    Private Sub InsertUnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertUnNo.Click
        Try
            ' Cell 0 is the bill number; tBills shows the bill once this dialog returns OK.
            tBills.transNum.Text = dg.CurrentRow.Cells(0).Value
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            Dim x As String
            x = ex.Message
            MsgBox(x)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub theName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theName.TextChanged
        ' The query runs on every keystroke; empty text becomes the pattern "%", which matches
        ' every customer name.
        fetch(theName.Text)
    End Sub
End Class
