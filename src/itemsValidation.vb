''' <summary>
''' Goods on hand with a known expiry date, nearest expiry first; names are resolved as JardVeiwer
''' does. Read-only.
''' </summary>
Public Class itemsValidation
    Private Sub itemsValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim valDT As New DataTable
            valDT.Columns.Add("repositoryName", GetType(String))
            valDT.Columns.Add("catName", GetType(String))
            valDT.Columns.Add("itemName", GetType(String))
            valDT.Columns.Add("ExpireDate", GetType(Date))
            valDT.Columns.Add("quantity", GetType(Integer))
            Dim stockDT As New DataTable
            Dim da As New SqlClient.SqlDataAdapter("select repositoryNo,catNo,itemNo,ExpireDate,quantity from stock where quantity>0 and ExpireDate is not null order by ExpireDate", Con)
            da.Fill(stockDT)
            For Each r As DataRow In stockDT.Rows
                valDT.Rows.Add(findname("repositoryName", "repositories", "repositoryNo", r(0)), findname("catName", "cats", "catNo", r(1)),
                               findname("itemName", "items", "catNo", r(1), "itemNo", r(2)), r(3), r(4))
            Next
            itemsGV.DataSource = valDT
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
