' Stands in for the SQL Server Express service and its user instance: listens for TDS on TCP
' (127.0.0.1, port from the first argument) and on the user instance's Unix socket.

Module Program
    Public ReadOnly MySqlSocket As String = If(Environment.GetEnvironmentVariable("VELDAVIK_MYSQL_SOCK"), "/tmp/veldavik-mariadb/mysql.sock")
    Public ReadOnly UnixPath As String = If(Environment.GetEnvironmentVariable("VELDAVIK_SOCK"), "/tmp/veldavik-sqlserver.sock")

    Sub Main(args As String())
        IO.File.Delete(UnixPath)
        Dim ux As New Socket(AddressFamily.Unix, SocketType.Stream, ProtocolType.Unspecified)
        ux.Bind(New UnixDomainSocketEndPoint(UnixPath)) : ux.Listen(64)
        Dim tcp As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tcp.Bind(New IPEndPoint(IPAddress.Loopback, If(args.Length > 0, Integer.Parse(args(0)), 14330))) : tcp.Listen(64)
        Call New Thread(Sub() AcceptLoop(ux)) With {.IsBackground = True}.Start()
        AcceptLoop(tcp)
    End Sub

    Sub AcceptLoop(listener As Socket)
        Do
            Dim s = listener.Accept()
            If s.AddressFamily = AddressFamily.InterNetwork Then s.NoDelay = True
            Call New Thread(Sub()
                                Try
                                    Using st As New NetworkStream(s, True) : Call New Session(st).Run() : End Using
                                Catch ex As Exception ' the client went away
                                End Try
                            End Sub) With {.IsBackground = True}.Start()
        Loop
    End Sub
End Module
