' The staff screens and prepareSalary, each saving through its own code and reading back.
Imports System.Reflection

Public Class SalaryTests
    Sub New()
        PrepareHere()
    End Sub

    Shared Function Rows(ByVal g As DataGridView) As DataTable
        Return CType(g.DataSource, BindingSource).DataSource
    End Function

    ' The column's values of the rows the form shows, leaving out the blank rows Mono's grid adds.
    Shared Function Shown(ByVal g As DataGridView, ByVal col As Integer) As String
        Return String.Join(",", Rows(g).Rows.Cast(Of DataRow).Where(Function(r) Not IsDBNull(r(0))).Select(Function(r) r(col)))
    End Function

    Shared Function M(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Shared Sub Pick(ByVal c As ComboBox, ByVal text As String)
        c.SelectedIndex = c.FindStringExact(text)
    End Sub

    ' Shows the form, picks job and rank, types the rows, saves and refreshes; returns the messages.
    Shared Function SaveRows(ByVal f As Form, ByVal job As String, ByVal rank As String, ByVal ParamArray lines()() As Object) As List(Of String)
        Return Run(Sub()
                       f.Show()
                       Pick(M(f, "DJob"), job)
                       If rank <> "" Then Pick(M(f, "Drank"), rank)
                       Dim g As DataGridView = M(f, "dgrid")
                       For Each l In lines
                           Rows(g).Rows.Add(l)
                       Next
                       M(f, "save").PerformClick()
                       M(f, "refrech").PerformClick()
                   End Sub)
    End Function

    Shared Sub JobWithRanks(ByVal job As Integer, ByVal title As String)
        Table("insert into Jobs values(@p0,@p1)", job, title)
        Table("insert into ranks values(1,@p1,@p0),(2,@p2,@p0)", job, "أول", "ثاني")
    End Sub

    <Fact>
    Sub JobTypesSavesTheFirstJobsAndAnEmptyTitle()
        Table("delete from Jobs")
        Dim f = VeldaVik.My.MyProject.Forms.JobTypes
        Dim m = Run(Sub()
                        f.Show()
                        Rows(f.JCat).Rows.Add(1, "محاسب")
                        Rows(f.JCat).Rows.Add(2, DBNull.Value)
                        f.save.PerformClick()
                        f.refrech.PerformClick()
                    End Sub)
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("محاسب", Scalar("select jobTitle from Jobs where jobNo=1"))
        Assert.Equal(DBNull.Value, Scalar("select jobTitle from Jobs where jobNo=2"))
        Assert.Equal("محاسب,", Shown(f.JCat, 1))
    End Sub

    <Fact>
    Sub JobRanksSavesTheRanksOfTheChosenJob()
        Table("insert into Jobs values(10,@p0)", "صيدلي")
        Dim f = VeldaVik.My.MyProject.Forms.JobRanks
        Dim m = SaveRows(f, "صيدلي", "", {1, "أول"}, {2, "ثاني"})
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("أول,ثاني", Shown(f.dgrid, 1))
        Assert.Equal(2L, Scalar("select count(*) from ranks where jobNo=10"))
    End Sub

    <Fact>
    Sub StaffSavesAnEmployeeUnderJobAndRank()
        JobWithRanks(20, "سائق")
        Dim f = VeldaVik.My.MyProject.Forms.staff
        Dim m = SaveRows(f, "سائق", "ثاني", {5, "أحمد"})
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("أحمد", Shown(f.dgrid, 1))
        Assert.Equal("20,2", String.Join(",", Table("select jobNo,rankNo from staff where staffNo=5").Rows(0).ItemArray))
    End Sub

    <Fact>
    Sub StaffAsksForJobAndRankFirst()
        Table("insert into Jobs values(21,@p0)", "حارس")
        Dim f = VeldaVik.My.MyProject.Forms.staff
        Dim m = SaveRows(f, "حارس", "", {6, "سعيد"})
        f.Close()
        Assert.Equal({"إختر نوع الوظيفة و التدرج"}, m)
        Assert.Equal(0L, Scalar("select count(*) from staff where staffNo=6"))
    End Sub

    <Fact>
    Sub JobAlawaSavesAnAllowance()
        JobWithRanks(30, "كاتب")
        Dim f = VeldaVik.My.MyProject.Forms.JobAlawa
        Dim m = SaveRows(f, "كاتب", "أول", {1, "بدل سكن", 500})
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("500", Shown(f.dgrid, 2))
        Assert.Equal("بدل سكن", Scalar("select alawaName from Alawat where jobNo=30 and rankNo=1 and alawaNo=1"))
    End Sub

    <Fact>
    Sub JobDepetSavesADeduction()
        JobWithRanks(31, "مراجع")
        Dim f = VeldaVik.My.MyProject.Forms.JobDepet
        Dim m = SaveRows(f, "مراجع", "ثاني", {1, "سلفية", 100})
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("100", Shown(f.dgrid, 2))
        Assert.Equal(100.0, Scalar("select LAmount from Loans where jobNo=31 and rankNo=2 and loanNo=1"))
    End Sub
End Class
