' Forms whose issues have not landed yet stand here as the bare Form classes their callers name,
' so that main compiles. The issue that writes a form deletes its line here.

' Security

' Basic data

' Salaries

' Accounts and reports

' Purchases

' Sales
Public Class ClientAccounts : Inherits Form : End Class
Public Class AllClients : Inherits Form : End Class
Public Class itemsValidation : Inherits Form : End Class
Partial Class tBills
    Private Sub remTBillv2(ByVal billNo As String) : End Sub
    Private Sub remvItemfrom(ByVal rowIndex As Integer, ByVal catNo As Integer) : End Sub
End Class
