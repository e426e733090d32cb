''' <summary>
''' Form that shows the "Log" data returned by transactions.Display in a grid, refilling it through
''' Disp when the form loads and after a confirmed delete-all; errors are shown in a message box
''' instead of being thrown.
''' </summary>
Public Class LogData

    Dim DS As New DataSet
    Dim DSx As New DataSet


    Private Sub LogData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Disp()
    End Sub

    Private Sub Disp()

        Try
            DS = transactions.Display("Log", "", "", "", "", "", "", "", "")
            dgrid.DataSource = DS
            ' DataMember must name the "Log" table because the grid is bound to the whole DataSet.
            dgrid.DataMember = "Log"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
  
    Private Sub deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ask As Long = MsgBox("سيتم حذف كل السجلات !", MsgBoxStyle.YesNo, "worning")
            ' Deletion and reload run only on a Yes answer; No leaves the grid as it was.
            If ask = vbYes Then
                transactions.deletion("Log", Nothing, Nothing)
                Disp()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Refrech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Disp()
    End Sub



    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
