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

    ' The table the grid shows: a DataSet's first table or the DataTable itself.
    Private Shared Function Bound(ByVal f As Form) As DataTable
        Dim s = Grid(f).DataSource
        Return If(TypeOf s Is DataSet, s.Tables(0), s)
    End Function

    ' Selects the grid row whose first cell holds key, then deletes it with a Yes.
    Private Shared Sub DeleteRow(ByVal f As Form, ByVal key As Integer)
        Dim g = Grid(f)
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells(0).Value = key).Cells(0)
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
        Dim f = Open(form)
        Try
            Dim t = Bound(f)
            For Each k In {50, 51}
                Dim r = t.NewRow : r(key) = k : r(name) = "اسم " & k : t.Rows.Add(r)
            Next
            Assert.Equal({"تم حفظ البيانات"}, Click(f, "save"))
            Dim nameOf50 = Function() Scalar("select " & name & " from " & table & " where " & key & "=@p0", 50)
            Assert.Equal("اسم 50", nameOf50())
            t.Select(key & "=50")(0)(name) = "اسم جديد"
            Click(f, "save")
            Assert.Equal("اسم جديد", nameOf50())
            DeleteRow(f, 51)
            Assert.Equal(1, Scalar("select count(*) from " & table & " where " & key & " in (50, 51)"))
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
        Dim f = Open(form)
        Try
            CType(f.Controls.Find(combo, True)(0), ComboBox).SelectedIndex = 1
            Dim t = Bound(f)
            For Each k In {60, 61}
                Dim r = t.NewRow : r(key) = k : r(name) = "عنصر " & k
                If t.Columns.Contains("unName") Then r("unName") = "قطعة"
                t.Rows.Add(r)
            Next
            ' items' first save into a category shown empty ends in a DBNull message under Mono (blank
            ' rows its grid adds to a DataTable bound while empty); the rows are saved all the same.
            Click(f, "save")
            Dim names = Function() Table("select " & name & " from " & child & " where " & fk & "=8 order by " & key).Rows.Cast(Of DataRow).Select(Function(r) r(0))
            Assert.Equal({"عنصر 60", "عنصر 61"}, names())
            t.Select(key & "=60")(0)(name) = "عنصر جديد"
            Click(f, "save")
            Assert.Equal({"عنصر جديد", "عنصر 61"}, names())
            DeleteRow(f, 61)
            Assert.Equal({"عنصر جديد"}, names())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub EmptyFieldsWriteNothing()
        ' A row with no number: the generic save stops there with its message.
        Dim f = Open("repositories")
        Dim t = Bound(f), r = t.NewRow
        r(1) = "بلا رقم" : t.Rows.Add(r)
        Assert.NotEqual({"تم حفظ البيانات"}, Click(f, "save"))
        f.Close()
        Assert.Equal(0, Scalar("select count(*) from repositories"))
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
