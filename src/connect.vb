' Shares one SqlConnection, Con, across modules such as authinticate, with helpers that open or
' close it and retry in the catch block only when the state check there holds.
Imports System.Data.SqlClient

Module connect
    Public Con As New SqlConnection(connString)

    Public Sub Open_Con()
        Try
            Con.Open()
        Catch ex As Exception

            If Con.State = ConnectionState.Open Then
                Con.Close()
                Con.Open()
            End If
        End Try
    End Sub
    Public Sub Close_Con()
        Try
            Con.Close()
        Catch ex As Exception

            If Con.State = ConnectionState.Closed Then
                Con.Open()
                Con.Close()
            End If
        End Try

    End Sub

End Module
