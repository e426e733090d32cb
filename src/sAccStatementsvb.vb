Imports System.Data.SqlClient
Public Class sAccStatementsvb

    Dim AccDataTable As New DataTable

    Private Sub sAccStatementsvb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prepareData()
    End Sub

    ''' <summary>
    ''' Columns.Add throws if a column name already exists, so this must run only once per table.
    ''' Load calls it once per form instance.
    ''' </summary>
    Private Sub prepareData()

        AccDataTable.Columns.Add("tcompanyName", GetType(String))
        AccDataTable.Columns.Add("clientName", GetType(String))
        AccDataTable.Columns.Add("customerName", GetType(String))
        AccDataTable.Columns.Add("sbillNo", GetType(String))
        AccDataTable.Columns.Add("sbillDate", GetType(DateTime))
        AccDataTable.Columns.Add("CurrName", GetType(String))
        AccDataTable.Columns.Add("itemName", GetType(String))
        ' amount holds whole numbers only, while the price and total columns are Double.
        AccDataTable.Columns.Add("amount", GetType(Integer))
        AccDataTable.Columns.Add("parUnits", GetType(String))
        AccDataTable.Columns.Add("sprice", GetType(Double))
        AccDataTable.Columns.Add("totalPrice", GetType(Double))
        AccDataTable.Columns.Add("total", GetType(Double))
        AccDataTable.Columns.Add("payed", GetType(Double))
        AccDataTable.Columns.Add("disscount", GetType(Double))
        AccDataTable.Columns.Add("remaind", GetType(Double))
        AccDataTable.Columns.Add("comments", GetType(String))

    End Sub

    Private Sub fillData()

    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
