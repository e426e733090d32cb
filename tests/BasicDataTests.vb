' Basic data screens: rows typed into a screen's grid are saved, read back, edited and deleted
' through the screen's own buttons.
Public Class BasicDataTests
    Sub New()
        PrepareHere()
        ' Other test classes leave rows in these tables; the screens here pick their parents by position.
        For Each t In {"cats", "items", "repositories", "importCompanies", "importers", "category", "spentItems"}
            Table("delete from " & t)
        Next
    End Sub

    Private Shared Function Open(ByVal name As String) As Form
        Dim f As Form = CallByName(VeldaVik.My.MyProject.Forms, name, CallType.Get)
        f.Show()
        Return f
    End Function

    Private Shared Function Click(ByVal f As Form, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim b As ToolStripItem = f.GetType.GetField("_" & button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Return Run(Sub() b.PerformClick(), answer)
    End Function

    Private Shared Function Grid(ByVal f As Form) As DataGridView
        Return f.Controls.Find("dgrid", True)(0)
    End Function

    ' Types each value into a cell of row r as a user does: the cell made current, edited, committed,
    ' then Tab to the next cell of the row that is current.
    Private Shared Sub TypeRow(ByVal g As DataGridView, ByVal r As DataGridViewRow, ByVal ParamArray cells() As Object)
        For i = 0 To cells.Length - 1
            g.CurrentCell = If(i = 0, r, g.CurrentRow).Cells(i) : g.BeginEdit(True)
            If TypeOf g.EditingControl Is ComboBox Then g.CurrentCell.Value = cells(i) Else g.EditingControl.Text = cells(i)
            g.EndEdit()
        Next
    End Sub

    ' Enters the grid's new row and types into it.
    Private Shared Sub TypeNewRow(ByVal g As DataGridView, ByVal ParamArray cells() As Object)
        g.CurrentCell = g.Rows(g.Rows.Count - 1).Cells(0)
        TypeRow(g, g.CurrentRow, cells)
    End Sub

    Private Shared Function RowOf(ByVal g As DataGridView, ByVal key As Integer) As DataGridViewRow
        Return g.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(0).Value) = CStr(key))
    End Function

    ' Selects the grid row whose first cell holds key, then deletes it with a Yes.
    Private Shared Sub DeleteRow(ByVal f As Form, ByVal key As Integer)
        Dim g = Grid(f)
        g.CurrentCell = RowOf(g, key).Cells(0)
        Click(f, "delete", DialogResult.Yes)
    End Sub

    <Theory>
    <InlineData("cats", "cats", "catNo", "catName")>
    <InlineData("repositories", "repositories", "repositoryNo", "repositoryName")>
    <InlineData("parUnits", "purUnits", "unNo", "unName")>
    <InlineData("spent", "category", "catNo", "catName")>
    <InlineData("importComps", "importCompanies", "icompanyNo", "icompanyName")>
    <InlineData("clientCompanies", "clientCompanies", "tcompanyNo", "tcompanyName")>
    <InlineData("clients", "clients", "clientNo", "clientName")>
    <InlineData("currencyList", "currency", "currencyNo", "currencyName")>
    Sub OneTableScreenSavesEditsAndDeletes(ByVal form As String, ByVal table As String, ByVal key As String, ByVal name As String)
        ' Two rows typed one after another, then one more after a save and a refresh.
        Dim f = Open(form)
        Try
            ' No blank row stands above the new row.
            Assert.Equal(CType(Grid(f).BindingContext(Grid(f).DataSource, Grid(f).DataMember), CurrencyManager).Count + 1, Grid(f).Rows.Count)
            TypeNewRow(Grid(f), 50, "اسم 50")
            TypeNewRow(Grid(f), 51, "اسم 51")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Click(f, "refrech")
            TypeNewRow(Grid(f), 52, "اسم 52")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Assert.Equal(3, Scalar("select count(*) from " & table & " where " & key & " in (50, 51, 52)"))
            Dim nameOf50 = Function() Scalar("select " & name & " from " & table & " where " & key & "=@p0", 50)
            Assert.Equal("اسم 50", nameOf50())
            TypeRow(Grid(f), RowOf(Grid(f), 50), 50, "اسم جديد")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Assert.Equal("اسم جديد", nameOf50())
            ' A row taken out with the Delete key is left out of the save; the rows after it are saved.
            RowOf(Grid(f), 50).Selected = True
            Invoke(Grid(f), "ProcessDeleteKey", Keys.Delete)
            TypeRow(Grid(f), RowOf(Grid(f), 52), 52, "اسم 52")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Assert.Equal("اسم 52", Scalar("select " & name & " from " & table & " where " & key & "=52"))
            DeleteRow(f, 51)
            Assert.Equal(2, Scalar("select count(*) from " & table & " where " & key & " in (50, 51, 52)"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub ClientsDeleteAllKeepsTheCashCustomer()
        Table("insert into clients values (52, 'x', 0, 0)")
        Dim f = Open("clients")
        Click(f, "deleteall", DialogResult.Yes)
        f.Close()
        Assert.Equal({0}, Table("select clientNo from clients").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    ' Screens whose grid holds the children of the parent chosen in a combo.
    <Theory>
    <InlineData("items", "cats", "catName", "items", "itemNo", "itemName", "catNo")>
    <InlineData("importers", "importCompanies", "icompanyName", "importers", "importerNo", "importerName", "icompanyNo")>
    <InlineData("incomeItems", "category", "catName", "spentItems", "purItemNo", "purItemName", "catNo")>
    Sub ParentComboScreenSavesEditsAndDeletes(ByVal form As String, ByVal parent As String, ByVal combo As String, ByVal child As String, ByVal key As String, ByVal name As String, ByVal fk As String)
        Table("insert into " & parent & " values (7, 'P7'), (8, 'P8')")
        Dim n = Open(form)
        CType(n.Controls.Find(combo, True)(0), ComboBox).SelectedIndex = 1
        For Each k In {60, 61}
            TypeNewRow(Grid(n), If(form = "items", {k, "عنصر " & k, "قطعة"}, {k, "عنصر " & k}))
        Next
        Assert.Equal({"تم حفظ البيانات"}, Click(n, "save"))
        n.Close()
        Dim f = Open(form)
        Try
            CType(f.Controls.Find(combo, True)(0), ComboBox).SelectedIndex = 1
            Dim names = Function() Table("select " & name & " from " & child & " where " & fk & "=8 order by " & key).Rows.Cast(Of DataRow).Select(Function(r) r(0))
            Assert.Equal({"عنصر 60", "عنصر 61"}, names())
            ' After the reload every stored row is shown.
            Click(f, "refrech")
            Assert.Equal({"60", "61"}, Grid(f).Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)).Where(Function(v) v <> ""))
            TypeRow(Grid(f), RowOf(Grid(f), 60), 60, "عنصر جديد")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Assert.Equal({"عنصر جديد", "عنصر 61"}, names())
            DeleteRow(f, 61)
            Assert.Equal({"عنصر جديد"}, names())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub EscapeOrASecondClickOnTheNewRowLeavesNoBlankRow()
        Table("insert into cats values (1, 'A')")
        Dim f = Open("cats")
        Dim g = Grid(f)
        Try
            ' A number typed into the new row, then Escape: only the stored row and the new row stay,
            ' the grid keeps the keyboard, and the next row typed into the new row is kept.
            Press(g, 1, 0) : g.BeginEdit(True) : g.EditingControl.Text = "8"
            Invoke(g, "ProcessDialogKey", Keys.Escape) : Application.DoEvents()
            Assert.Equal({2, 1}, {g.Rows.Count, If(g.Focused, 1, 0)})
            TypeRow(g, g.CurrentRow, 6, "F")
            ' Two clicks on the new row leave no open cell in it: Tab goes to its name, and the name
            ' and then the number typed are the new row's.
            Press(g, 2, 0) : Press(g, 2, 0)
            Invoke(g, "ProcessDialogKey", Keys.Tab)
            g.BeginEdit(True) : g.EditingControl.Text = "N"
            Invoke(g, "ProcessDialogKey", Keys.Enter) : Application.DoEvents()
            TypeRow(g, g.Rows(2), 7)
            ' After two clicks on the new row, a click on a stored name makes that name the current
            ' cell, and the typing goes into it.
            Press(g, 3, 0) : Press(g, 3, 0)
            Press(g, 0, 1)
            Assert.Equal({4, 0, 1}, {g.Rows.Count, g.CurrentCell.RowIndex, g.CurrentCell.ColumnIndex})
            TypeRow(g, g.CurrentRow, 1, "B")
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Assert.Equal({"1 B", "6 F", "7 N"}, Table("select catNo, catName from cats order by catNo").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub EmptyFieldsWriteNothing()
        ' A row typed with no number is skipped as a blank row.
        Dim f = Open("repositories")
        TypeNewRow(Grid(f), "", "بلا رقم")
        Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
        f.Close()
        Assert.Equal(0, Scalar("select count(*) from repositories"))
        ' A new row opened for typing and left with nothing typed adds no row, in the table or the grid.
        Dim b = Open("ibillManagement")
        Dim bills As DataGridView = b.Controls.Find("dgrid2", True)(0)
        Dim n = bills.Rows.Count
        bills.CurrentCell = bills.Rows(n - 1).Cells(0) : bills.BeginEdit(True) : bills.EndEdit()
        Application.DoEvents()
        Assert.Equal(n - 1, CType(bills.DataSource, DataTable).Rows.Count)
        Assert.Equal(n, bills.Rows.Count)
        b.Close()
        ' No company chosen: importers shows no rows and its save writes none.
        Dim g = Open("importers")
        Dim c As ComboBox = g.Controls.Find("icompanyName", True)(0)
        c.SelectedIndex = -1 : c.SelectedIndex = -1
        Assert.Null(Grid(g).DataSource)
        Click(g, "save")
        g.Close()
        Assert.Equal(0, Scalar("select count(*) from importers where icompanyNo=0"))
    End Sub

    <Fact>
    Sub CurrencyConverterBothWays()
        Table("insert into currency values (3, 'دولار', 600)")
        Dim f = Open("currTransformer")
        Dim text = Function(n As String) f.Controls.Find(n, True)(0)
        Dim convert = Function(amount As String, cFrom As String, cTo As String)
                          text("curr1").Text = amount : text("curr11").Text = cFrom : text("curr12").Text = cTo
                          Return Click(f, "convertNow")
                      End Function
        convert("100", "دولار", "الجنيه السوداني")
        Assert.Equal("60000", text("curr2").Text)
        convert("60000", "الجنيه السوداني", "دولار")
        Assert.Equal("60000 من الجنيه السوداني  يساوي 100 من دولار", text("res").Text)
        f.Close()
    End Sub

    <Fact>
    Sub CurrencyListPrintsItsRows()
        Table("insert into currency values (4, 'يورو', 650)")
        Dim f = Open("currencyList")
        Dim out As New IO.StringWriter, stdout = Console.Out
        Dim ok As New Timer With {.Interval = 50}
        AddHandler ok.Tick, Sub()
                                For Each p In Application.OpenForms.OfType(Of VeldaVik.showPrinters).ToList()
                                    p.OK_Button.PerformClick()
                                Next
                            End Sub
        ok.Start() : Console.SetOut(out)
        Try
            Click(f, "printList")
        Finally
            Console.SetOut(stdout) : ok.Stop() : f.Close()
        End Try
        Assert.Contains("crLists.rpt", out.ToString)
        Assert.Contains("4" & vbTab & "يورو" & vbTab & "650" & vbLf, out.ToString.Replace(vbCr, ""))
    End Sub
End Class
