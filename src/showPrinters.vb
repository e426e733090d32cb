' A printer-picker dialog: on load it lists the installed printers in PrList and preselects the
' first. OK stores the chosen name and sets printFlag True in systemVariables, Cancel sets
' printFlag False, and both close with a matching DialogResult.
Imports System.Drawing.Printing
Public Class showPrinters

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        DialogResult = Windows.Forms.DialogResult.OK
        systemVariables.printerName = PrList.Text
        systemVariables.printFlag = True
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        DialogResult = Windows.Forms.DialogResult.Cancel
        systemVariables.printFlag = False
        Me.Close()

    End Sub

    Private Sub showPrinters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oprinters As Object
        PrList.Items.Clear()
        For Each oprinters In PrinterSettings.InstalledPrinters
            PrList.Items.Add(oprinters)
        Next
        ' The guard is needed because setting SelectedIndex to 0 on an empty list throws.
        If PrList.Items.Count > 0 Then
            PrList.SelectedIndex = 0
        End If
    End Sub
End Class
