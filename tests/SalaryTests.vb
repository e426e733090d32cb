' The staff screens and prepareSalary, each saving through its own code and reading back.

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
        Dim m = SaveRows(f, "كاتب", "أول", {1, "بدل سكن", 500}, {2, "بدل نقل", DBNull.Value})
        f.Close()
        Assert.Equal({"تم حفظ التعديلات"}, m)
        Assert.Equal("500,0", Shown(f.dgrid, 2))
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
    ' Name:amount of each line a prepareSalary grid shows.
    Shared Function Lines(ByVal g As DataGridView) As String
        Return String.Join(",", CType(g.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) r(0) & ":" & r(1)))
    End Function

    ' Shows prepareSalary for a month, job and rank, picks the first employee listed, then runs the buttons.
    Shared Function Salary(ByVal day As Date, ByVal job As String, ByVal ParamArray buttons() As String) As List(Of String)
        Dim f = VeldaVik.My.MyProject.Forms.prepareSalary
        Return Run(Sub()
                       f.Show()
                       f.SDate.Value = day
                       Pick(f.Smonth, Scalar("select month from monthes where MonthNo=@p0", day.Month))
                       Pick(f.DJob, job)
                       Pick(f.Drank, "أول")
                       f.dgrid2.CurrentCell = f.dgrid2.Rows(0).Cells(0)
                       Invoke(f, "dgrid2_CellClick", Nothing, New DataGridViewCellEventArgs(0, 0))
                       For Each b In buttons
                           CType(M(f, b), ToolStripButton).PerformClick()
                       Next
                   End Sub)
    End Function

    Shared Sub Employee(ByVal job As Integer, ByVal title As String, ByVal no As Integer)
        JobWithRanks(job, title)
        Table("insert into staff values(@p0,@p1,@p2,1)", no, "علي", job)
        Table("insert into Alawat values(1,@p0,500,@p2,1),(2,@p1,200,@p2,1)", "بدل سكن", "بدل نقل", job)
        Table("insert into Loans values(1,@p0,100,@p1,1)", "سلفية", job)
    End Sub

    <Fact>
    Sub PrepareSalarySavesTheMonthAndReadsItBack()
        Employee(40, "فني", 9)
        Dim m = Salary(Today, "فني", "DefValues", "Sava", "currValues")
        Dim f = VeldaVik.My.MyProject.Forms.prepareSalary
        f.Close()
        Assert.Equal({"لاتوجد علاوات أو خصومات في ملف الراتب حالياً", "تم حفظ البيانات"}, m)
        Assert.Equal("بدل سكن:500,بدل نقل:200", Lines(f.AlawaDG))
        Assert.Equal("سلفية:100", Lines(f.LDGV))
        Assert.Equal(700.0, Scalar("select sum(salary) from Credit where staffNo=9 and Syear=@p0 and Smonth=@p1", Today.Year, Today.Month))
        Assert.Equal(100.0, Scalar("select salary from Depet where staffNo=9 and jobNo=40 and DepetNo=1 and Smonth=@p0", Today.Month))
    End Sub

    <Fact>
    Sub PrepareSalarySavesAnEmptiedAmountAsZero()
        Employee(42, "عامل", 12)
        Dim f = VeldaVik.My.MyProject.Forms.prepareSalary
        Salary(Today, "عامل", "DefValues")
        CType(f.AlawaDG.DataSource, DataView)(1)(1) = DBNull.Value
        Dim m = Run(Sub() f.Sava.PerformClick())
        f.Close()
        Assert.Equal({"تم حفظ البيانات"}, m)
        Assert.Equal(500.0, Scalar("select sum(salary) from Credit where staffNo=12"))
        Assert.Equal(2L, Scalar("select count(*) from Credit where staffNo=12"))
    End Sub

    <Fact>
    Sub LastMonthOfJanuaryIsDecemberOfTheYearBefore()
        Employee(41, "مساعد", 11)
        Table("insert into Credit values(41,1,11,2026,12,1,450)")
        Dim m = Salary(#1/15/2027#, "مساعد", "LastMonthVal")
        Dim f = VeldaVik.My.MyProject.Forms.prepareSalary
        f.Close()
        Assert.Equal("لاتوجد خصومات في ملف الراتب حالياً", m.Last)
        Assert.Equal("بدل سكن:450", Lines(f.AlawaDG))
    End Sub
End Class
