' Rules the jobs rest on that need no database.
Public Class RulesTests
    <Fact>
    Sub MonthNamesGiveTheirIndexInTheYear()
        Assert.Equal(0, transactions.findMonthNo("يناير"))
        Assert.Equal(11, transactions.findMonthNo(" ديسمبر "))
        Assert.Equal(0, transactions.findMonthNo("غير معروف"))
    End Sub
End Class
