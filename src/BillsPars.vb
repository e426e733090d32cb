''' <summary>
''' The period of the bill reports. main sets PRepSource to the menu item that opened this screen;
''' it is read when the report is asked for, since Load runs once per open instance.
''' </summary>
Public Class BillsPars
    Private Sub showRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showRep.Click
        ' The viewer loads its report once, so an open one is closed first; its closing clears PRepType.
        BillsViewer.Close()
        Select Case PRepSource
            Case "PurBillRep" : PRepType = "Purchase"
            Case "sbillRep" : PRepType = "Sales"
            Case "spentItemMenu" : PRepType = "Spent"
        End Select
        PSDate = RStat.Value.Date
        PEDate = REnd.Value.Date
        BillsViewer.MdiParent = main
        BillsViewer.Show()
    End Sub
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
