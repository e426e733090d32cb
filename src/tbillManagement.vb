' Lets the user browse sales bills, view one bill's lines and header, and delete a bill. On load,
' showBills fills dgrid2 with each bill's number and client name. Clicking a row passes that bill
' number to showInvoice, which fills the shared UpdatedDT for tbillDG and copies the header fields
' into text boxes. transNum then holds the current bill number, which refresh, delete and
' isitEmpty all read.
Imports System.Data.SqlClient

Public Class tbillManagement
    ''' <summary>
    ''' Built once by iniDT and reused for every bill. showInvoice clears its rows but keeps its
    ''' columns, so tbillDG's layout stays stable between bills.
    ''' </summary>
    Dim UpdatedDT As New DataTable
    Private Sub tbillManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' iniDT has to run first, because showInvoice fills UpdatedDT's columns by position and
        ' needs them to exist.
        iniDT()
        ' tbillDG column 2 is where UpdatedDT puts unName, so the purUnits/unName arguments line
        ' up with the unit column.
        DgridCombo("unName", "purUnits", tbillDG.Columns(2), Nothing, Nothing, "")

        showBills()
    End Sub
    'initiate update data grid table
    Private Sub iniDT()
        ' The column order is a contract with showInvoice, which writes row(0) to row(6) by index.
        ' Reordering these breaks that mapping. Run only once, because adding an existing column
        ' name again throws.
        UpdatedDT.Columns.Add("itemName", GetType(System.String))
        UpdatedDT.Columns.Add("amount", GetType(System.Int32))
        UpdatedDT.Columns.Add("unName", GetType(System.String))
        UpdatedDT.Columns.Add("itemPrice", GetType(System.Double))
        UpdatedDT.Columns.Add("ExpireDate", GetType(System.DateTime))
        UpdatedDT.Columns.Add("totalPrice", GetType(System.Double))
        UpdatedDT.Columns.Add("catNo", GetType(System.Int32))
    End Sub
    Private Sub showBills()
        Try
            Dim salesBilldt As New DataTable
            Dim updatesalesBilldt As New DataTable
            Dim salesBillsadapter As SqlDataAdapter
            Dim row As DataRow
            updatesalesBilldt.Columns.Add("tbillNo", GetType(System.String))
            updatesalesBilldt.Columns.Add("clientName", GetType(System.String))
            Dim fulfilsalesBillsdt As String = "select sbillNo,clientNo from salesBills"
            salesBillsadapter = New SqlDataAdapter(fulfilsalesBillsdt, Con)
            salesBillsadapter.Fill(salesBilldt)
            ' Each salesBills row becomes one display row. Column 0 is the bill number that
            ' dgrid2_CellClick later reads.
            For Each myrow As DataRow In salesBilldt.Rows
                row = updatesalesBilldt.NewRow
                row(0) = myrow(0)
                ' A bill with a null clientNo gets placeholder text instead of a findname lookup,
                ' so no null key is passed to it.
                If IsDBNull(myrow(1)) Then
                    row(1) = "un available name"
                Else
                    row(1) = findname("clientName", "clients", "clientNo", myrow(1), "", "", "", "", "", "", "", "")

                End If
                updatesalesBilldt.Rows.Add(row)

            Next
            dgrid2.DataSource = updatesalesBilldt
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' th's sub methode load bill detailes by getting its number  and put the 
    ''' data in updated data table
    ''' </summary>
    Private Sub showInvoice(ByVal sbillNum As String)
        Try
            Dim sBilldt, updatesBilldt As New DataTable
            Dim salesBillsadapter, clientadater As SqlDataAdapter
            Dim row As DataRow
            Dim fulfilsalesBillsdt As String
            ' Clear removes only rows, so lines from the previous bill don't pile up.
            UpdatedDT.Clear()
            fulfilsalesBillsdt = "select itemNo,amount,unNo,sprice,ExpireDate,totalPrice,catNo from sbillDetails where sbillNo=@sbillNo"
            salesBillsadapter = New SqlDataAdapter(fulfilsalesBillsdt, Con)
            ' If() sends an empty string when sbillNum is Nothing, and the query then simply
            ' matches no bill.
            salesBillsadapter.SelectCommand.Parameters.AddWithValue("@sbillNo", If(sbillNum, ""))
            salesBillsadapter.Fill(sBilldt)

            For Each myrow As DataRow In sBilldt.Rows
                ' Detail rows with no itemNo are skipped, because the item lookup needs both catNo
                ' and itemNo.
                If IsDBNull(myrow(0)) Then ' there asettheeemptycell
                    Continue For
                End If
                row = UpdatedDT.NewRow
                row(0) = findname("itemName", "items", "catNo", myrow(6), "itemNo", CStr(myrow(0)), "", "", "", "", "", "")
                row(1) = myrow(1)
                row(2) = findname("unName", "purUnits", "unNo", myrow(2), "", "", "", "", "", "", "", "")
                row(3) = myrow(3)
                row(4) = myrow(4)
                row(5) = myrow(5)
                row(6) = myrow(6)
                UpdatedDT.Rows.Add(row)

            Next
            tbillDG.DataSource = UpdatedDT

            fulfilsalesBillsdt = "select sbillNo,sbillDate,scurrency,payedMoney,remainedMoney,totalPrice,clientNo from salesBills where sbillNo=@sbillNo"
            clientadater = New SqlDataAdapter(fulfilsalesBillsdt, Con)
            clientadater.SelectCommand.Parameters.AddWithValue("@sbillNo", If(sbillNum, ""))
            clientadater.Fill(updatesBilldt)
            ' Assumes exactly one header row. With an unknown or empty number (for example after a
            ' delete clears transNum), Rows(0) throws and the Catch shows the message, leaving the
            ' previous header text in place.
            transNum.Text = updatesBilldt.Rows(0)(0)

            clientName.Text = findname("clientName", "clients", "clientNo", updatesBilldt.Rows(0)(6), "", "", "", "", "", "", "", "")
            DTP1.Text = updatesBilldt.Rows(0)(1)
            currn.Text = updatesBilldt.Rows(0)(2)
            payd.Text = updatesBilldt.Rows(0)(3)
            remn.Text = updatesBilldt.Rows(0)(4)
            toto1.Text = updatesBilldt.Rows(0)(5)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub dgrid2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrid2.CellClick
        ' Reads the first cell of the selected row, which showBills filled with the bill number.
        showInvoice(dgrid2.CurrentRow.Cells(0).Value)

    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        showInvoice(transNum.Text)
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        DeliBill()

    End Sub

    Private Sub DeliBill()
        Try
            Dim cmd, cmdBill As New SqlCommand
            cmd.Connection = Con
            cmdBill.Connection = Con
            Dim choice As Long

            choice = MsgBox("هل تريد حذف هذه الفاتورة ", MsgBoxStyle.YesNo, "worning")

            ' And evaluates both sides, so isitEmpty queries the database even when the user
            ' answers No. The ElseIf queries it again. Example: Yes with 3 detail rows makes the
            ' first test False and the second True, so the refusal message appears.
            If choice = vbYes And isitEmpty() = True Then
                ' Detail rows are deleted before the bill row, using the same transNum value.
                cmd.CommandText = "delete from sbillDetails where sBillNo=@sBillNo"
                cmd.Parameters.AddWithValue("@sBillNo", transNum.Text)
                cmdBill.CommandText = "delete from salesBills where sBillNo=@sBillNo"
                cmdBill.Parameters.AddWithValue("@sBillNo", transNum.Text)
                Open_Con()
                Try
                    cmd.ExecuteNonQuery()
                    cmdBill.ExecuteNonQuery()
                Finally
                    ' The connection is closed in Finally even if a delete fails. The outer Catch
                    ' then reports the error, and the grid reset below is skipped.
                    Close_Con()
                End Try
                ' After a delete, the line grid and transNum are cleared and the bill list is
                ' reloaded, so the deleted bill disappears from dgrid2.
                UpdatedDT.Clear()
                transNum.Text = ""
                showBills()

            ElseIf choice = vbYes And isitEmpty() = False Then
                MsgBox("لا يمكن ازالة الفاتورة التي تحتوي على ادوية")

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when sbillDetails has zero rows for transNum. On any error it shows the
    ''' message and returns False, so DeliBill treats the bill as non-empty.
    ''' </summary>
    Private Function isitEmpty()
        Dim result As Boolean = False
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = Con
            cmd.CommandText = "select count(*) from sbillDetails where sBillNo=@sBillNo"
            cmd.Parameters.AddWithValue("@sBillNo", transNum.Text)
            Open_Con()
            If cmd.ExecuteScalar = 0 Then
                result = True
            Else
                result = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally means each call leaves the connection closed, whatever the
            ' outcome.
            Close_Con()
        End Try
        Return result
    End Function


    Private Sub PrCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrCard.Click
        ' Only shows a message box and performs no other action.
        MsgBox("لم تصمم بعد")
    End Sub

    Private Sub showCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showCard.Click
        MsgBox("لم تصمم بعد")
    End Sub


    Private Sub unlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unlock.Click
    End Sub

    Private Sub dgrid2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrid2.CellContentClick

    End Sub
End Class
