Imports System.Data.SqlClient

Public Class RePricing

    ''' <summary>
    ''' Loading fills the currency list from the currency table and preselects PCurrency, binds
    ''' purchase-unit names to the grid's third column, and then loads the price grid.
    ''' </summary>
    Private Sub RePricing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcombo("currencyName", "currency", currName, "", "", "", "", "", "", "", "", "", "")
        currName.Text = PCurrency


        DgridCombo("unName", "purUnits", purDG.Columns(2), Nothing, Nothing, "")

        showPrices()
    End Sub

    ''' <summary>
    ''' Builds a display table from the stock rows, replacing numeric keys with names. Cells are
    ''' filled by index, so the column order here must match both the indexes in the loop and the
    ''' cell indexes that updateStock reads back.
    ''' </summary>
    Private Sub showPrices()
        Dim itemStr As String = ""
        Dim Rowx1 As DataRow
        Dim tbl As New DataTable 'the stock table

        Dim tblshow As New DataTable 'the result table filed wit stock with another name

        Try
            tblshow.Columns.Add("itemName", GetType(String))
            tblshow.Columns.Add("catName", GetType(String))
            tblshow.Columns.Add("unName", GetType(String))
            tblshow.Columns.Add("barcode", GetType(String))
            tblshow.Columns.Add("purPrice", GetType(Double))
            tblshow.Columns.Add("prevPrice", GetType(Double))
            tblshow.Columns.Add("ExpireDate", GetType(Date))

            tblshow.Columns.Add("singlePrice", GetType(Double))
            tblshow.Columns.Add("totalPrice", GetType(Double))


            ' Distinct collapses only rows that match in all eight columns. An item whose stock
            ' rows differ in price or expiry date shows as several grid rows.
            itemStr = "select distinct catNo,itemNo,unNo,barcode,purchasePrice, ExpireDate,singleSalePrice,totalPrice from stock "

            Dim ad As New SqlDataAdapter(itemStr, Con)
            ad.Fill(tbl)

            For Each Rowx As DataRow In tbl.Rows
                Rowx1 = tblshow.NewRow()
                ' Item names are looked up by both category and item number, so itemNo identifies
                ' an item only within its category.
                Rowx1(0) = findname("itemName", "items", "catNo", CStr(Rowx(0)), "itemNo", CStr(Rowx(1)), "", "", "", "", "", "")
                Rowx1(1) = findname("catName", "cats", "catNo", CStr(Rowx(0)), "", "", "", "", "", "", "", "")
                Rowx1(2) = findname("unName", "purUnits", "unNo", CStr(Rowx(2)), "", "", "", "", "", "", "", "")
                Rowx1(3) = Rowx(3)
                Rowx1(4) = Rowx(4)
                ' Takes the category and item number straight from the stock row to fetch the
                ' stored single sale price for that item.
                Rowx1(5) = PrevPrice(Rowx(0), Rowx(1))
                Rowx1(6) = Rowx(5)
                Rowx1(7) = Rowx(6)
                Rowx1(8) = Rowx(7)
                tblshow.Rows.Add(Rowx1)
            Next

            purDG.DataSource = tblshow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the singleSalePrice of one stock row with the given category and item. It returns 0
    ''' when the result is DBNull or when the query throws, after the error is shown.
    ''' </summary>
    Private Function PrevPrice(ByVal cno As Integer, ByVal ino As Integer) As Object
        Dim Ret1 As Double = 0

        Try
            Dim NewComm As New SqlCommand

            NewComm.Connection = Con
            NewComm.CommandText = "select top 1 singleSalePrice from stock where catNo=" & cno & " and itemNo=" & ino

            Open_Con()
            If Not IsDBNull(NewComm.ExecuteScalar) Then Ret1 = NewComm.ExecuteScalar
            Close_Con()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Ret1
    End Function


    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()

    End Sub

    Private Sub saveBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBill.Click
        updateStock()
    End Sub

    Private Sub updateStock()
        Dim catNo As Integer
        Dim itemNo As Integer
        Dim Rets1 As Long
        Try
            Dim NewCom As New SqlCommand

            NewCom.Connection = Con
            ' Commits any pending cell edit, then moves the current cell to the last row so the
            ' edited row's value is pushed into the data source before saving.
            purDG.EndEdit()
            purDG.CurrentCell = purDG.Rows(purDG.Rows.Count - 1).Cells(0)

            Rets1 = MsgBox("هل تريد تطبيق التعدلات الجديدة في الاسعار", MsgBoxStyle.YesNo, "worning")
            If Rets1 = vbYes Then


                For Each Rows As DataGridViewRow In purDG.Rows
                    If IsDBNull(Rows.Cells(0).Value) Then
                    Else
                        ' The keys are recovered from the displayed names: category name gives
                        ' catNo, then item name within that category gives itemNo. Val yields 0
                        ' for a non-numeric result.
                        catNo = Val(findnum("catNo", "cats", "catName", CStr(Rows.Cells(1).Value), "", "", "", "", "", "", "", ""))
                        itemNo = Val(findnum("itemNo", "items", "catNo", CStr(catNo), "itemName", CStr(Rows.Cells(0).Value), "", "", "", "", "", ""))
                        ' The update matches every stock row with this category and item. When
                        ' several grid rows share an item, the last one processed sets its prices
                        ' and barcode.
                        NewCom.CommandText = "update stock set  totalPrice=@totalPrice, singleSalePrice=@singleSalePrice, barcode=@barcode  where catNo=" & catNo & " and itemNo=" & itemNo
                        NewCom.Parameters.Clear()
                        NewCom.Parameters.AddWithValue("@totalPrice", Rows.Cells(8).Value)
                        NewCom.Parameters.AddWithValue("@singleSalePrice", Rows.Cells(7).Value)
                        ' Concatenating with an empty string passes the barcode as text.
                        NewCom.Parameters.AddWithValue("@barcode", Rows.Cells(3).Value & "")

                        Open_Con()
                        NewCom.ExecuteNonQuery()

                    End If

                Next
                MsgBox("تم تعديل الاسعار", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after any exception too. The loop opens the connection once per row but closes
            ' it only here.
            Close_Con()
        End Try
    End Sub

End Class
