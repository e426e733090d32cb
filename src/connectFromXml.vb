Imports System.Xml
Imports System.Data.SqlClient


''' <summary>
''' Holds one shared SQL Server connection that every module opens and closes around its commands.
''' Open_Con rebuilds the connection string on each open by reading credentials from data.xml and
''' the server name from server.xml, then tries up to five times to open it. Because the connection
''' is shared, a Close_Con anywhere closes it for every caller.
''' </summary>
Module connect
    Public Con As New SqlConnection
    Dim db As String, usr As String, pswd As String, perm As New Boolean, server As String, secType As String
    Public Sub Open_Con()
        If Not Con.State = ConnectionState.Open Then
            LoadData()
            prepserver()
            Dim sqlstr As String
            ' A true perm value selects a SQL login with the stored user and password; otherwise
            ' Windows integrated security is used.
            If perm = True Then
                sqlstr = "server = " & server & "; database=" & db & "; user=" & usr & "; password=" & pswd
            Else
                sqlstr = "server = " & server & "; database=" & db & "; Integrated security=SSPI"
            End If
            With Con
                Dim i As Integer = 0
                Dim success As Boolean = False
                ' Failures are swallowed, so after five failed attempts the connection simply
                ' stays closed; callers such as secur detect this by checking Con.State.
                While i < 5 And Not (success)
                    Try
                        .ConnectionString = sqlstr
                        .Open()
                        success = True
                    Catch ex As Exception
                        i = i + 1
                    End Try

                End While
            End With
        End If
    End Sub
    Public Sub Close_Con()
        If Con.State = ConnectionState.Open Then Con.Close()
    End Sub

    Public Sub LoadData()
        Dim datadoc As New XmlDocument
        datadoc.Load("data.xml")
        Dim node As XmlNode = datadoc.SelectSingleNode("//db")
        db = node.InnerText
        node = datadoc.SelectSingleNode("//usr")
        usr = node.InnerText
        node = datadoc.SelectSingleNode("//pswd")
        pswd = node.InnerText
        node = datadoc.SelectSingleNode("//perm")
        perm = CBool(node.InnerText)
        node = datadoc.SelectSingleNode("//secType")
        secType = node.InnerText
    End Sub
    Private Sub prepserver()
        Dim datadoc As New XmlDocument
        Dim node As XmlNode
        datadoc.Load("server.xml")
        node = datadoc.SelectSingleNode("//srvr")
        server = node.InnerText
    End Sub
End Module
