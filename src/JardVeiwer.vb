' Fills a Crystal report with one row per stock record. Each row holds the repository, category
' and item names, the stock quantity as the valid amount, and the summed defective sales returns
' for that category and item. On viewer load, prepareData builds the columns and fillData then
' adds the rows. Errors are shown in message boxes without stopping the load.
Imports CrystalDecisions.Shared
Imports Crystaldecisions.Crystalreports.Engine
Imports System.Data
Imports System.Data.SqlClient

Public Class JardVeiwer
    Dim JardDT As New DataTable
    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRViewer.Load
        Try
            Dim JardReport As New JardRep
            prepareData()
            fillData()
            JardReport.SetDataSource(JardDT)
            CRViewer.ReportSource = JardReport
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub prepareData()
        Try
            JardDT.Columns.Add("repositoryName", GetType(String))
            JardDT.Columns.Add("catName", GetType(String))
            JardDT.Columns.Add("itemname", GetType(String))
            ' ValidAmount and defectAmount are Integer, so the quantity and return sums are
            ' converted on assignment.
            JardDT.Columns.Add("ValidAmount", GetType(Integer))
            JardDT.Columns.Add("defectAmount", GetType(Integer))
            JardDT.Columns.Add("totalPrice", GetType(Double))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub JardVeiwer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub fillData()
        Try
            Dim JardDataT As New DataTable
            Dim selectStr = "select repositoryNo, catNo, itemNo, quantity from stock"
            Dim sqlda As New SqlDataAdapter(selectStr, Con)
            sqlda.Fill(JardDataT)
            ' Stock columns are read by position: 0 repositoryNo, 1 catNo, 2 itemNo, 3 quantity.
            For Each recSet As DataRow In JardDataT.Rows
                Dim rowX As DataRow = JardDT.NewRow
                rowX(0) = findname("repositoryName", "repositories", "repositoryNo", recSet(0), "", "", "", "", "", "", "", "")
                rowX(1) = findname("catName", "cats", "catNo", recSet(1), "", "", "", "", "", "", "", "")
                ' An item is looked up with both catNo and itemNo, the same pair getDefItems
                ' filters on.
                rowX(2) = findname("itemName", "items", "catNo", recSet(1), "itemNo", recSet(2), "", "", "", "", "", "")
                rowX(3) = recSet(3)
                rowX(4) = getDefItems(recSet(1), recSet(2))
                ' totalPrice is always filled with 0 here.
                rowX(5) = 0
                JardDT.Rows.Add(rowX)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The defective returns of the item added up; 0 when there are none, and after an error message.
    ''' </summary>
    Private Function getDefItems(cNo As Integer, iNo As Integer)
        Dim res As Integer = 0
        Dim defCmd As New SqlCommand
        Try
            ' Category and item numbers are concatenated into the SQL as integers.
            Dim strCmd As String = "select sum(amount) from salesBillsBack  where defectFlag=1 and catNo=" & cNo & " and itemNo=" & iNo
            defCmd.Connection = Con
            defCmd.CommandText = strCmd
            Open_Con()
            ' SUM is NULL when the item has no defective returns, leaving res at 0; ExecuteScalar
            ' runs a second time to read the value.
            If Not IsDBNull(defCmd.ExecuteScalar) Then
                res = defCmd.ExecuteScalar
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return res
    End Function
End Class
