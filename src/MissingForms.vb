' Forms whose issues have not landed yet stand here as the bare Form classes their callers name,
' so that main compiles. The issue that writes a form deletes its line here.

' Security

' Basic data

' Salaries

' Accounts and reports

' Purchases

' Sales
