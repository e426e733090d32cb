''' <summary>
''' Module-wide public fields act as shared state for the whole application: the connection string,
''' the signed-in user, record numbers and names picked on one form for use on another, date ranges,
''' and mode flags. Any code can read or overwrite them, so a value set by one form stays until
''' something replaces it. prepareConnection reads the server instance name, builds a connection
''' string that attaches pharma.mdf from the current directory, and assigns it to the shared
''' connection Con. Call it before the transactions routines open Con, because it is what sets Con's
''' connection string.
''' </summary>
Module systemVariables
    Public connString As String
    Public moz As String = ""
    Public userId As String = ""
    Public userName As String = ""
    Public level As Integer = 3
    Public GproNo As String = ""
    Public GcontNo As String = ""
    Public feesFlag As Boolean = False
    Public UpdateSet() As String
    Public UpdateValues() As String
    Public CondFileds() As String
    Public values() As String
    ''' <summary>
    ''' Declared with upper bound 5, so it holds six elements, indexed 0 to 5.
    ''' </summary>
    Public proData(5) As String
    Public addORupdatePRO As Integer = 0
    Public UPoffNo As Integer
    Public swap As Integer
    Public UPproNo As Integer
    Public PestYear As Integer
    Public returnAcNum As Integer
    Public startDate As Date
    Public EndDate As Date
    Public printerName As String = ""
    Public cult As String
    Public printFlag As Boolean = False
    Public findCheck As Integer = 0
    Public actMozNo As String = ""
    Public actMozName As String = ""
    Public UpdateModeFlag As Boolean = False
    Public actNo As Integer = 1
    Public locNo As Integer = 1
    Public regNo As Integer = 1
    Public chkfiled() As String
    Public chkval() As String
    Public UPmozakiNo As Integer = 0
    Public PEDate As Date
    Public PSDate As Date
    Public PlocNo As Integer = 1
    Public PRegNo As Integer = 1
    Public PomdahNo As Integer = 1
    Public fromMozakki As Boolean = False
    Public PPatNo As Long = 0
    Public PPatName As String = ""
    Public PActNo As Integer = 1
    Public formSource As String = ""
    Public payCardFlag As Boolean = False
    Public payZakaFlag As Boolean = False
    Public PHaul As String = ""
    Public PZYear As Integer = 0
    Public PWe3aaNo As Integer = 0
    Public PActivNo As Integer = 0
    Public PcloseFlag As Boolean = False
    Public PReEvaluateFlag As Boolean = False
    Public personalUpdate As Boolean = False
    Public PLocName As String = ""
    Public PRegName As String = ""
    Public PMoanName As String = ""
    Public purchasingSource As String = ""
    Public PibillNo As String = ""
    Public PReposName As String = ""
    Public Pcurrncy As String = ""
    Public serverInstanceName As String = ""
    Public Pbarcode As String = ""
    Public PRepoNo As Integer = 0
    Public PItemNo As Integer = 0
    Public PCatNo As Integer = 0
    Public PRepType As String = ""
    Public PRepSource As String = ""
    ''' <summary>
    ''' Any failure is caught and ignored. A missing file, or an empty one where ARR(0) throws,
    ''' leaves connString and the connection's string unchanged.
    ''' </summary>
    Sub prepareConnection()
        Try
            ' The path is resolved from the current working directory, not from the executable's
            ' folder. Only the first line of the file is used.
            Dim ARR() As String = IO.File.ReadAllLines(IO.Directory.GetCurrentDirectory + "\serverName.txt")
            serverInstanceName = ARR(0)
            ' This uses Windows integrated security and a user instance that attaches the .mdf
            ' file by path, with a 30-second connect timeout.
            connString = "Data Source=" + serverInstanceName + ";AttachDbFilename= '" + IO.Directory.GetCurrentDirectory + "\pharma.mdf'  ;Integrated Security=True;Connect Timeout=30;User Instance=True "
            connect.Con.ConnectionString = connString

        Catch ex As Exception

        End Try
    End Sub
End Module
