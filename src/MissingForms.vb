' Forms whose issues have not landed yet stand here as the bare Form classes their callers name,
' so that main compiles. The issue that writes a form deletes its line here.

' Security
Public Class NewUser : Inherits Form : End Class
Public Class DeleteUser : Inherits Form : End Class
Public Class Privilege : Inherits Form : End Class

' Basic data
Public Class repositories : Inherits Form : End Class
Public Class clients : Inherits Form : End Class
Public Class parUnits : Inherits Form : End Class
Public Class importComps : Inherits Form : End Class
Public Class importers : Inherits Form : End Class
Public Class spent : Inherits Form : End Class
Public Class incomeItems : Inherits Form : End Class

' Salaries
Public Class staff : Inherits Form : End Class
Public Class JobRanks : Inherits Form : End Class
Public Class JobAlawa : Inherits Form : End Class
Public Class JobDepet : Inherits Form : End Class

' Accounts and reports
Public Class cashDisk : Inherits Form : End Class
Public Class cashTrans : Inherits Form : End Class
Public Class BillsPars : Inherits Form : End Class
Public Class Zakat : Inherits Form : End Class

' Purchases

' Sales
Public Class ClientAccounts : Inherits Form : End Class
Public Class AllClients : Inherits Form : End Class
Public Class itemsValidation : Inherits Form : End Class
Partial Class tBills
    Private Sub remTBillv2(ByVal billNo As String) : End Sub
    Private Sub remvItemfrom(ByVal rowIndex As Integer, ByVal catNo As Integer) : End Sub
End Class
