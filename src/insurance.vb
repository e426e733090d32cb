''' <summary>
''' Edits the insurance table through a grid. Load and refresh call Disp, which fills the form-level
''' DS from transactions.Display and binds the grid to its "insurance" table. Save sends each
''' changed row of DS to transactions.saveIt, keyed by insuranceNo. It passes column names and keys
''' through shared arrays in systemVariables, which each handler resizes before use. Delete removes
''' the row under the grid's current row, and delete-all passes no conditions. Both then reload
''' through Disp, and errors are shown in message boxes.
''' </summary>
Public Class Insurance
    Dim DS As New DataSet
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim tempVar As String = ""
        ' ReDim without Preserve clears these shared arrays, so no values from an earlier call
        ' carry over.
        ReDim systemVariables.UpdateSet(2)
        ReDim systemVariables.UpdateValues(2)
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        ReDim systemVariables.chkfiled(0)
        ReDim systemVariables.chkval(0)
        Dim param(0) As String
        Dim inspectvalue(0) As String
        Try

            Me.dgrid.EndEdit()
            ' Moving the current cell off the edited row makes the grid commit that row into DS,
            ' so GetChanges below can see it.
            Me.dgrid.CurrentCell = Me.dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            Dim chg As New DataSet
            chg.Reset()
            ' With no pending edits GetChanges returns Nothing, so the next line throws and the
            ' Catch shows the message.
            chg = DS.GetChanges()
            Dim tbl As DataTable = chg.Tables(0)

            Dim drv As DataRow
            ' One detached row is reused as a buffer, and each changed row overwrites its items
            ' before being passed to saveIt.
            drv = tbl.NewRow()
            Dim R, C As Integer
            Dim count As Integer = chg.Tables(0).Rows.Count
            Dim colCount As Integer = chg.Tables(0).Columns.Count
            systemVariables.chkfiled(0) = "insuranceNo"

            systemVariables.CondFileds(0) = "insuranceNo"
            For R = 0 To count - 1
                ' Fields of a deleted row cannot be read in its current version, so deletions are
                ' not saved here.
                If chg.Tables(0).Rows(R).RowState = DataRowState.Deleted Then Continue For
                For C = 0 To colCount - 1

                    drv.Item(C) = chg.Tables(0).Rows(R)(C)
                    systemVariables.UpdateSet(C) = chg.Tables(0).Columns(C).ColumnName

                Next
                ' The first column is taken as the insuranceNo key, for both the update condition
                ' and the check value.
                systemVariables.values(0) = chg.Tables(0).Rows(R)(0)
                systemVariables.chkval(0) = systemVariables.values(0)

                tempVar = tempVar & " " & systemVariables.values(0)
                dgrid.EndEdit()
                transactions.saveIt("insurance", systemVariables.UpdateSet, drv, systemVariables.CondFileds, systemVariables.values, 1, 3, systemVariables.chkfiled, systemVariables.chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Insurance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Disp()
    End Sub

    Private Sub Disp()
        Try
            ' All filter arguments are empty, so the whole table is loaded.
            DS = transactions.Display("insurance", "", "", "", "", "", "", "", "")
            dgrid.DataSource = DS
            dgrid.DataMember = "insurance"
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        Try
            Dim res As Long = MsgBox("هل تريد حذف هذا العيادة", MsgBoxStyle.YesNo, "worning")
            If res = vbYes Then
                systemVariables.CondFileds(0) = "insuranceNo"
                ' The key is read from the first cell of the grid's current row.
                systemVariables.values(0) = dgrid.CurrentRow.Cells(0).Value
                transactions.deletion("insurance", systemVariables.CondFileds, systemVariables.values)
                Disp()
            End If
        Catch ex As Exception
            ' Any failure, whatever its cause, shows this same fixed message.
            MsgBox("لا يمكن حذف هذه الفئة ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ReDim systemVariables.CondFileds(0)
        ReDim systemVariables.values(0)
        Try
            Dim res As Long = MsgBox("سيتم حذف كل العيادات!", MsgBoxStyle.YesNo, "worning")
            If res = vbYes Then
                ' Passing Nothing for conditions and values asks deletion to act on the whole
                ' table.
                transactions.deletion("insurance", Nothing, Nothing)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        Disp()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

End Class
