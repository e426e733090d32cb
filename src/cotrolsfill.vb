Imports System.Data.SqlClient
Module cotrolsfill
    ''' <summary>
    ''' Always adds all five parameters, even when the query uses fewer. Nothing is replaced by ""
    ''' so each parameter carries a value rather than being left unsupplied.
    ''' </summary>
    Private Sub AddKeyParams(ByVal comm As SqlCommand, ByVal s2 As String, ByVal s4 As String, ByVal s6 As String, ByVal s8 As String, ByVal s10 As String)
        comm.Parameters.AddWithValue("@s2", If(s2, ""))
        comm.Parameters.AddWithValue("@s4", If(s4, ""))
        comm.Parameters.AddWithValue("@s6", If(s6, ""))
        comm.Parameters.AddWithValue("@s8", If(s8, ""))
        comm.Parameters.AddWithValue("@s10", If(s10, ""))
    End Sub
    Public Sub fillcombo(ByVal ComboField As String, ByVal Table As String, ByVal ComboName As ComboBox, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "",
    Optional ByVal s6 As String = "", Optional ByVal s7 As String = "", Optional ByVal s8 As String = "", Optional ByVal s9 As String = "", Optional ByVal s10 As String = "")
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim source As BindingSource
        Dim s As String
        Try
            Open_Con()
            ' "s1 = "" = False" reads as (s1 = "") = False, so it is true when s1 is not empty.
            ' Longer filter sets must be tested first, or a shorter branch would match them.
            If s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False And s9 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8 and " + s9 + "=@s10"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6"

            ElseIf s1 = "" = False And s3 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4"
            ElseIf s1 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2"
            Else
                s = "select " + ComboField + " from " + Table
            End If

            da = New SqlDataAdapter(s, Con)
            AddKeyParams(da.SelectCommand, s2, s4, s6, s8, s10)
            ds.Reset()
            ' The table name "data" must match DataMember below, or the binding finds no list.
            da.Fill(ds, "data")
            source = New BindingSource
            source.DataSource = ds
            source.DataMember = "data"
            ComboName.DataSource = source
            ComboName.DisplayMember = ComboField
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same filtering as fillcombo, but returns a DataTable with an extra first row, so the list
    ''' offers an "all" choice ahead of the database values.
    ''' </summary>
    Public Sub fillcombowithAll(ByVal ComboField As String, ByVal Table As String, ByVal ComboName As ComboBox, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "",
   Optional ByVal s6 As String = "", Optional ByVal s7 As String = "", Optional ByVal s8 As String = "", Optional ByVal s9 As String = "", Optional ByVal s10 As String = "")
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim source As BindingSource
        Dim s As String
        Try
            Open_Con()
            If s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False And s9 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8 and " + s9 + "=@s10"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6"

            ElseIf s1 = "" = False And s3 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4"
            ElseIf s1 = "" = False Then
                s = "select " + ComboField + " from " + Table + " where " + s1 + "=@s2"
            Else
                s = "select " + ComboField + " from " + Table
            End If

            da = New SqlDataAdapter(s, Con)
            AddKeyParams(da.SelectCommand, s2, s4, s6, s8, s10)
            dt.Reset()
            da.Fill(dt)

            Dim row As DataRow
            row = dt.NewRow
            ' The query selects only ComboField, so column 0 is that field. The column must accept
            ' a string, or the assignment throws and the error is shown. The row is added to the
            ' DataTable only, never to the database.
            row(0) = "الكل"
            dt.Rows.InsertAt(row, 0)

            source = New BindingSource
            source.DataSource = dt
            ComboName.DataSource = source
            ComboName.DisplayMember = ComboField
            Close_Con()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first column of the first row as a string, or "" when no row matches. At least
    ''' s1 must be given. With no filter no command text is set, execution raises, the message is
    ''' shown and "" is returned.
    ''' </summary>
    Public Function findnum(ByVal field As String, ByVal table As String, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "", Optional ByVal s6 As String = "", Optional ByVal s7 As String = "", Optional ByVal s8 As String = "", Optional ByVal s9 As String = "", Optional ByVal s10 As String = "")
        Dim number As String = ""
        Try
            Open_Con()
            Dim comm As New SqlCommand
            If s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False And s9 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6 and " & s7 & "=@s8 and " & s9 & "=@s10"
            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6 and " & s7 & "=@s8"
            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6"
            ElseIf s1 = "" = False And s3 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4"
            ElseIf s1 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2"
            End If

            comm.Connection = Con
            AddKeyParams(comm, s2, s4, s6, s8, s10)
            Using r As SqlDataReader = comm.ExecuteReader
                If r.Read Then
                    number = r.GetValue(0)
                End If
            End Using
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
        End Try
        Return number
    End Function
    ''' <summary>
    ''' Same filter rules as findnum, but read through ExecuteScalar. The query runs once to test
    ''' for DBNull and a second time to read the value.
    ''' </summary>
    Public Function findname(ByVal field As String, ByVal table As String, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "", Optional ByVal s6 As String = "", Optional ByVal s7 As String = "", Optional ByVal s8 As String = "", Optional ByVal s9 As String = "", Optional ByVal s10 As String = "")
        Dim Name As String = ""
        Try
            Dim comm As New SqlCommand
            If s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False And s9 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6 and " & s7 & "=@s8 and " & s9 & "=@s10"
            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6 and " & s7 & "=@s8"
            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4 and " & s5 & "= @s6"
            ElseIf s1 = "" = False And s3 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2 and " & s3 & "=@s4"
            ElseIf s1 = "" = False Then
                comm.CommandText = "select " & field & " from " & table & " where " & s1 & " = " & "@s2"
            End If

            comm.Connection = Con
            AddKeyParams(comm, s2, s4, s6, s8, s10)
            ' The connection is opened only after the command is built, so building it needs no
            ' open connection.
            Open_Con()
            If IsDBNull(comm.ExecuteScalar) = False Then
                Name = comm.ExecuteScalar
            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Name
    End Function
    Public Sub DgridCombo(ByVal fillName As String, ByVal table As String, ByVal DC As DataGridViewColumn, Optional ByVal w() As String = Nothing, Optional ByVal v() As String = Nothing, Optional ByVal UN As String = "")
        Dim s As String
        s = "select " & fillName & " from " & table
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        If IsNothing(w) = False Then
            s = s & " where "
            Dim i As Integer
            For i = 0 To w.Length - 1
                If i <> (w.Length - 1) Then
                    s = s & w(i) & " = " & "@v" & i & " and "
                Else
                    s = s & w(i) & " = " & "@v" & i
                End If
            Next
        End If
        Dim gridcombo As DataGridViewComboBoxColumn
        ds = New DataSet
        da = New SqlDataAdapter(s, Con)
        If IsNothing(w) = False Then
            For p As Integer = 0 To w.Length - 1
                ' Parameter names must follow the same @v{index} pattern as the where clause built
                ' above.
                da.SelectCommand.Parameters.AddWithValue("@v" & p, If(v(p), ""))
            Next
        End If
        Try
            ' Fill opens a closed connection itself and closes it again, so no Open_Con is needed
            ' here. The DataSet table is named after table, and DataMember relies on that name.
            da.Fill(ds, table)
            ' TryCast gives Nothing for a column that is not a combo column. The next use then
            ' throws, and the error is shown.
            gridcombo = TryCast(DC, DataGridViewComboBoxColumn)
            Dim source As New BindingSource
            source.DataSource = ds
            source.DataMember = table
            gridcombo.DataSource = source
            gridcombo.DisplayMember = fillName
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as DgridCombo, but each value appears once through distinct.
    ''' </summary>
    Public Sub DgridComboDis(ByVal fillName As String, ByVal table As String, ByVal DC As DataGridViewColumn, Optional ByVal w() As String = Nothing, Optional ByVal v() As String = Nothing, Optional ByVal UN As String = "")
        Dim s As String = "select distinct(" & fillName & ") from " & table
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        If IsNothing(w) = False Then
            s = s & " where "
            Dim i As Integer
            For i = 0 To w.Length - 1
                If i <> (w.Length - 1) Then
                    s = s & w(i) & " = " & "@v" & i & " and "
                Else
                    s = s & w(i) & " = " & "@v" & i
                End If
            Next
        End If
        Dim gridcombo As DataGridViewComboBoxColumn
        ds = New DataSet
        da = New SqlDataAdapter(s, Con)
        If IsNothing(w) = False Then
            For p As Integer = 0 To w.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@v" & p, If(v(p), ""))
            Next
        End If
        Try
            da.Fill(ds, table)
            gridcombo = TryCast(DC, DataGridViewComboBoxColumn)
            Dim source As New BindingSource
            source.DataSource = ds
            source.DataMember = table
            gridcombo.DataSource = source
            gridcombo.DisplayMember = fillName
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a DataSet whose table is named after table, holding the listed fields. fields,
    ''' fnames and fvalues must all be non-null. Otherwise Length throws, the error is shown and an
    ''' empty DataSet is returned.
    ''' </summary>
    Public Function accDisplay(ByVal table As String, Optional ByVal fields() As String = Nothing, Optional ByVal fnames() As String = Nothing, Optional ByVal fvalues() As String = Nothing)
        Dim ds As New DataSet
        Try
            Dim flength, fnlength, fvlength As Integer
            flength = fields.Length
            fnlength = fnames.Length
            fvlength = fvalues.Length
            Dim s As String
            s = "select "
            Dim i As Integer
            ' With fields = {"a","b"} this gives "select  a, b".
            For i = 0 To flength - 1
                If i <> flength - 1 Then
                    s = s & " " & fields(i) & ","
                Else
                    s = s & " " & fields(i)
                End If
            Next

            ' "where" is always appended, so fnames and fvalues must be the same nonzero length
            ' for a condition to follow it.
            s = s & " from " & table & " where  "
            If fnlength = fvlength Then
                For i = 0 To fnlength - 1
                    If i <> fnlength - 1 Then
                        If IsNumeric(fvalues(i)) Then
                            s = s & " " & fnames(i) & " = " & "@v" & i & " and "
                        Else
                            s = s & " " & fnames(i) & " = " & "@v" & i & " and "
                        End If
                    Else
                        If IsNumeric(fvalues(i)) Then
                            s = s & " " & fnames(i) & " = " & "@v" & i
                        Else
                            s = s & " " & fnames(i) & " = " & "@v" & i
                        End If

                    End If
                Next
            End If
            Open_Con()
            Dim da As New SqlDataAdapter(s, Con)
            ' The parameters are added only when the lengths match, the same test used when the
            ' conditions were written.
            If fnlength = fvlength Then
                For i = 0 To fnlength - 1
                    da.SelectCommand.Parameters.AddWithValue("@v" & i, If(fvalues(i), ""))
                Next
            End If
            ds.Reset()
            da.Fill(ds, table)
            Close_Con()
        Catch ex As Exception
            Close_Con()
            MsgBox(ex.Message)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Reads GFinancialYear from the first row that settings returns. The result is "" when the
    ''' query fails.
    ''' </summary>
    Public Function getGYear()
        Dim comm As New SqlCommand
        Dim t As String = ""
        Try
            comm.Connection = Con
            comm.CommandText = "select GFinancialYear from settings"
            Open_Con()
            t = comm.ExecuteScalar
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return t
    End Function
    ''' <summary>
    ''' Same filtering as fillcombo, but ComboField values are de-duplicated through distinct.
    ''' </summary>
    Public Sub fillcomboDis(ByVal ComboField As String, ByVal Table As String, ByVal ComboName As ComboBox, Optional ByVal s1 As String = "", Optional ByVal s2 As String = "", Optional ByVal s3 As String = "", Optional ByVal s4 As String = "", Optional ByVal s5 As String = "",
Optional ByVal s6 As String = "", Optional ByVal s7 As String = "", Optional ByVal s8 As String = "", Optional ByVal s9 As String = "", Optional ByVal s10 As String = "")
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim source As BindingSource
        Dim s As String
        Try
            Open_Con()
            If s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False And s9 = "" = False Then
                s = "select distinct(" & ComboField & ") from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8 and " + s9 + "=@s10"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False And s7 = "" = False Then
                s = "select distinct(" & ComboField & ") from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6 and " + s7 + "=@s8"

            ElseIf s1 = "" = False And s3 = "" = False And s5 = "" = False Then
                s = "select distinct(" & ComboField & ") from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4 and " + s5 + "=@s6"

            ElseIf s1 = "" = False And s3 = "" = False Then
                s = "select distinct(" & ComboField & ") from " + Table + " where " + s1 + "=@s2 and " + s3 + "=@s4"
            ElseIf s1 = "" = False Then
                s = "select distinct(" & ComboField & ") from " + Table + " where " + s1 + "=@s2"
            Else
                s = "select distinct(" & ComboField & ") from " + Table
            End If

            da = New SqlDataAdapter(s, Con)
            AddKeyParams(da.SelectCommand, s2, s4, s6, s8, s10)
            ds.Reset()
            da.Fill(ds, "data")
            source = New BindingSource
            source.DataSource = ds
            source.DataMember = "data"
            ' DisplayMember goes first, so the SelectedIndexChanged that binding raises already sees the
            ' item's text (not "System.Data.DataRowView") and the dependent lists fill for it.
            ComboName.DisplayMember = ComboField
            ComboName.DataSource = source
            Close_Con()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mono's grid keeps its typing of the new row in the private field new_row_editing; .NET has
    ''' no such field, and the handlers below then leave the grid to itself.
    ''' </summary>
    Private newRowEditing As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    ''' <summary>
    ''' A list screen's grid hands each cell edit to its table at once, and under Mono takes any
    ''' number of rows typed into its new row, one after another and after each rebinding.
    ''' </summary>
    Public Sub hookNewRow(ByVal dg As DataGridView)
        AddHandler dg.CellEndEdit, AddressOf commitCellEdit
        If IsNothing(newRowEditing) Then Exit Sub
        AddHandler dg.RowEnter, AddressOf newRowEnter
        AddHandler dg.CellBeginEdit, AddressOf newRowBeginEdit
        AddHandler dg.DataBindingComplete, AddressOf newRowBound
        AddHandler dg.MouseDown, AddressOf newRowEmptyEdit
        AddHandler dg.MouseUp, AddressOf newRowEmptyEdit
        AddHandler dg.ControlRemoved, AddressOf newRowEditEnded
    End Sub
    ''' <summary>
    ''' Commits the edit to the table; under Mono a new row left with nothing typed is dropped, as
    ''' .NET's grid drops it. Mono adds a second grid row for a committed new row, with no table row
    ''' behind it: the grid rows beyond the table's rows and the new row are removed.
    ''' </summary>
    Public Sub commitCellEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim dg As DataGridView = sender
        If IsNothing(dg.DataSource) Then Exit Sub
        Dim cm As CurrencyManager = dg.BindingContext(dg.DataSource, dg.DataMember)
        If blankNewRow(cm) Then
            cm.CancelCurrentEdit()
            ' With no row left the new row is made current, as Mono's end of the edit needs a current
            ' cell. Mono's grid then keeps its new row as a blank row and adds another; once the end
            ' of the edit is over, the blank one is removed (newRowEditEnded).
            If IsNothing(dg.CurrentCell) Then dg.CurrentCell = dg.Rows(dg.Rows.Count - 1).Cells(e.ColumnIndex)
        Else
            cm.EndCurrentEdit()
        End If
        If Not IsNothing(newRowEditing) Then dropExtraRows(dg, cm)
    End Sub
    ''' <summary>
    ''' Under Mono, whether the current row is a new row with nothing typed in it.
    ''' </summary>
    Private Function blankNewRow(ByVal cm As CurrencyManager) As Boolean
        If IsNothing(newRowEditing) OrElse cm.Position < 0 Then Return False
        Dim v As DataRowView = TryCast(cm.Current, DataRowView)
        Return Not IsNothing(v) AndAlso v.IsNew AndAlso v.Row.ItemArray.All(Function(x) x.ToString = "")
    End Function
    ''' <summary>
    ''' Removes the grid rows with no table row behind them that stand between the table's rows
    ''' and the new row.
    ''' </summary>
    Private Sub dropExtraRows(ByVal dg As DataGridView, ByVal cm As CurrencyManager)
        While dg.Rows.Count > cm.Count + 1 AndAlso IsNothing(dg.Rows(cm.Count).DataBoundItem)
            dg.Rows.RemoveAt(cm.Count)
        End While
    End Sub
    ''' <summary>
    ''' Entering the new row: Mono would add a table row at once; the flag holds that off until a
    ''' cell of it is edited. The binding's position cannot reach the new row and pulls the current
    ''' cell back to the last table row, so it is put on the new row again.
    ''' </summary>
    Private Sub newRowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim dg As DataGridView = sender
        If IsNothing(dg.DataSource) OrElse e.RowIndex >= dg.Rows.Count OrElse Not IsNothing(dg.Rows(e.RowIndex).DataBoundItem) Then Exit Sub
        newRowEditing.SetValue(dg, True)
        If dg.CurrentCell.RowIndex <> e.RowIndex Then dg.CurrentCell = dg.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub
    ''' <summary>
    ''' Editing a cell of the new row adds its table row, and the edit goes on in that row.
    ''' </summary>
    Private Sub newRowBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
        Dim dg As DataGridView = sender
        If IsNothing(dg.DataSource) OrElse Not IsNothing(dg.Rows(e.RowIndex).DataBoundItem) Then Exit Sub
        e.Cancel = True
        newRowEditing.SetValue(dg, False)
        dg.BindingContext(dg.DataSource, dg.DataMember).AddNew()
        dg.BeginEdit(True)
    End Sub
    ''' <summary>
    ''' After binding, no new row is being typed, and the grid holds the table's rows and the new row
    ''' only. A grid that is its form's active control gets the keyboard back, which Mono leaves
    ''' nowhere after a message box and a rebinding.
    ''' </summary>
    Private Sub newRowBound(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs)
        Dim dg As DataGridView = sender
        newRowEditing.SetValue(dg, False)
        Dim n As Integer = dg.BindingContext(dg.DataSource, dg.DataMember).Count
        dg.AllowUserToAddRows = False
        While dg.Rows.Count > n
            dg.Rows.RemoveAt(dg.Rows.Count - 1)
        End While
        dg.AllowUserToAddRows = True
        If dg.FindForm.ActiveControl Is dg Then dg.Focus()
    End Sub
    ''' <summary>
    ''' An open cell of a new row with nothing typed: its edit and the row are dropped, before a click
    ''' and again after a click that opened one. Mono cannot end the edit of an empty number: it would
    ''' keep the click from its cell, and a key that ends it would keep a blank row. .NET's grid adds no
    ''' row until something is typed.
    ''' </summary>
    Private Sub newRowEmptyEdit(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim dg As DataGridView = sender
        If IsNothing(dg.DataSource) OrElse Not dg.IsCurrentCellInEditMode OrElse dg.EditingControl.Text <> "" Then Exit Sub
        Dim cm As CurrencyManager = dg.BindingContext(dg.DataSource, dg.DataMember)
        If Not blankNewRow(cm) Then Exit Sub
        Dim c As Integer = dg.CurrentCell.ColumnIndex
        dg.CancelEdit()
        cm.CancelCurrentEdit()
        dg.CurrentCell = dg.Rows(dg.Rows.Count - 1).Cells(c)
    End Sub
    ''' <summary>
    ''' The editor leaves the grid at the end of each edit, also on Escape, which under Mono raises no
    ''' CellEndEdit and hands the keyboard to the form's next control. Once the edit is over, a new row
    ''' left with nothing typed is dropped and the new row made current again, the grid rows with no
    ''' table row behind them are removed, and the keyboard that the editor held goes back to the grid.
    ''' </summary>
    Private Sub newRowEditEnded(ByVal sender As Object, ByVal e As ControlEventArgs)
        Dim dg As DataGridView = sender
        Dim typing As Boolean = e.Control.Focused
        dg.BeginInvoke(New MethodInvoker(Sub()
                                             If IsNothing(dg.DataSource) OrElse dg.IsCurrentCellInEditMode Then Exit Sub
                                             Dim cm As CurrencyManager = dg.BindingContext(dg.DataSource, dg.DataMember)
                                             Dim blank As Boolean = blankNewRow(cm)
                                             If blank Then cm.CancelCurrentEdit()
                                             dropExtraRows(dg, cm)
                                             If blank Then dg.CurrentCell = dg.Rows(dg.Rows.Count - 1).Cells(If(IsNothing(dg.CurrentCell), 0, dg.CurrentCell.ColumnIndex))
                                             If typing Then dg.Focus()
                                         End Sub))
    End Sub
End Module
