''' <summary>
''' A Windows Forms screen for the "cats" table, bound to a grid through the form-level DataSet.
''' Loading and refreshing rebuild that DataSet through Disp. Save sends each added or edited grid
''' row to saveIt, keyed on the first column "catNo". The delete buttons confirm with the user, call
''' deletion and then redisplay. All of these fill shared arrays such as CondFileds and values
''' before each call, and link labels open other forms inside the main MDI window.
''' </summary>
Public Class cats

    ''' <summary>
    ''' Replaced on every Disp, so grid edits that have not been saved are lost on refresh, after a
    ''' delete and on load.
    ''' </summary>
    Dim DS As New DataSet


    Private Sub Disp()
        ' Any failure is ignored, so the grid keeps whatever it was showing before.
        Try
            '///////Disp/////
            DS = Display("cats", "", "", "", "", "", "", "", "")
            Me.dgrid.DataSource = DS
            ' DataMember must match the table name passed to Display, or the grid shows no rows.
            Me.dgrid.DataMember = "cats"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete.Click
        ' Sized to one slot each because the delete is keyed only on catNo.
        ReDim CondFileds(0), values(0)
        Try
            Dim x As Long = MsgBox("هل تريد حذف هذا العيادة", MsgBoxStyle.YesNo, "worning")
            If x = vbYes Then
                CondFileds(0) = "catNo"
                ' Column 0 of the selected row holds catNo; with no row selected this throws and
                ' the catch message is shown.
                values(0) = Me.dgrid.CurrentRow.Cells(0).Value
                deletion("cats", CondFileds, values)
                Disp()
            Else
            End If

        Catch ex As Exception
            ' Shown for any failure, not only a failure caused by related records.
            MsgBox("لا يمكن حذف هذه الفئة ... يجب حذف كل السجلات المتعلقة بها أولاً")
        End Try
    End Sub
    '///// save/////
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim msgstr As String = ""
        ReDim UpdateSet(1), UpdateValues(1), CondFileds(0), values(0), chkfiled(0), chkval(0)
        Dim c, i, j, r As Integer
        Try
            Dim newrow As DataRow
            ' Moving the current cell to the last row makes the grid commit the row being edited,
            ' so that GetChanges below sees it.
            Me.dgrid.EndEdit()
            Me.dgrid.CurrentCell = Me.dgrid.Rows(dgrid.Rows.Count - 1).Cells(0)
            Dim diff As New DataSet
            diff.Reset()
            ' GetChanges returns Nothing when there are no edits, so the next line throws and the
            ' catch shows the error text.
            diff = DS.GetChanges(DataRowState.Added Or DataRowState.Modified)
            '****************************************
            Dim tbhel As DataTable = diff.Tables(0)
            ' One scratch row is reused for every changed row; each pass overwrites all of its
            ' columns.
            newrow = tbhel.NewRow()
            '***************************************
            r = diff.Tables(0).Rows.Count
            c = diff.Tables(0).Columns.Count

            '***************************************
            chkfiled(0) = "catNo"
            CondFileds(0) = "catNo"
            '///////////////////////////////////////

            For j = 0 To r - 1
                ' Rows with no catNo are skipped, since catNo is both the update condition and the
                ' check value.
                If IsDBNull(diff.Tables(0).Rows(j)(0)) Then Continue For
                For i = 0 To c - 1

                    newrow(i) = diff.Tables(0).Rows(j)(i)
                    UpdateSet(i) = diff.Tables(0).Columns(i).ColumnName

                Next
                ' For example, an edited row with catNo 7 gives values(0) = 7 and chkval(0) = 7,
                ' so saveIt matches on catNo = 7.
                values(0) = diff.Tables(0).Rows(j)(0)

                chkval(0) = values(0)
                msgstr = msgstr & " " & values(0)
                Me.dgrid.EndEdit()
                saveIt("cats", UpdateSet, newrow, CondFileds, values, 1, 2, chkfiled, chkval)
            Next
            MsgBox("تم حفظ البيانات", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteall.Click
        ReDim CondFileds(0), values(0)
        Try
            Dim x As Long = MsgBox("سيتم حذف كل العيادات!", MsgBoxStyle.YesNo, "worning")
            If x = vbYes Then
                ' Passing Nothing for both arrays asks deletion to act without a condition.
                deletion("cats", Nothing, Nothing)
                Disp()
            Else
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refrech.Click
        '///////Disp/////
        Disp()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub

    Private Sub cats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Called before Disp, so it takes the grid before data is bound.
        hookNewRow(dgrid)
        Disp()
    End Sub

    '*********************************************************************************************
    '*****************************( صفحة بها روابط اضافية ) الفئات****************************************
    '*********************************************************************************************
    Private Sub itemsLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles itemsLink.LinkClicked
        ' Uses the default form instance, so a repeated click shows the same window again instead
        ' of opening a new one.
        items.MdiParent = main
        items.Show()
    End Sub

    Private Sub reposLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles reposLink.LinkClicked
        repositories.MdiParent = main
        repositories.Show()
    End Sub

    Private Sub iBillLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles iBillLink.LinkClicked
        importBill.MdiParent = main
        importBill.Show()
    End Sub

    Private Sub tBillLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles tBillLink.LinkClicked
        tBills.MdiParent = main
        tBills.Show()
    End Sub
End Class
