' The program's own connection, helpers and transactions, through the SQL Server stand-in.
Public Class ConnectionTests
    Sub New()
        PrepareHere()
    End Sub

    <Fact>
    Sub OpenConOpensTheSharedConnection()
        Open_Con()
        Assert.Equal(ConnectionState.Open, Con.State)
        Close_Con()
        Assert.Equal(ConnectionState.Closed, Con.State)
    End Sub
End Class
