' Test helpers: the connection as the program prepares it, plain SQL to arrange and check rows,
' and message boxes recorded and answered, so that a job's MsgBox does not block a test.

Module Harness
    Public Messages As New List(Of String)

    ''' <summary>The program's own start of a connection, from serverName.txt in the test folder.</summary>
    Sub PrepareHere()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        prepareConnection()
    End Sub

    Function Table(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
        Dim dt As New DataTable
        Using c As New SqlConnection(connString)
            Dim cmd As New SqlCommand(sql, c)
            For i = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Call New SqlDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function

    Function Scalar(ByVal sql As String, ByVal ParamArray args() As Object) As Object
        Dim dt = Table(sql, args)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>A private member of a form, called as its events call it.</summary>
    Function Invoke(ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return f.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>Presses the mouse on a cell of the grid, as a click does.</summary>
    Sub Press(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer)
        Dim r = g.GetCellDisplayRectangle(col, row, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)
        Invoke(g, "OnMouseDown", e)
        Invoke(g, "OnMouseUp", e)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs a job and closes each message box it shows with the given answer; returns their texts.
    ''' </summary>
    Function Run(ByVal job As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Messages = New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                        If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                                            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                            f.DialogResult = answer
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            job()
        Finally
            closer.Stop()
        End Try
        Return Messages
    End Function
End Module
