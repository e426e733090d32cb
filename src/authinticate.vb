' Decides whether this machine is allowed by matching its network adapters' MAC addresses against
' the macid column of the allowedPC table. authenticate takes the local addresses from
' getMacAddress and the allowed list from getDBMacAddr, then searchIt walks the local list and
' asks chkMac about each one, stopping at the first match.
Imports System.Net.NetworkInformation
Module authinticate
    Public Function authenticate()
        Dim au As Boolean = False
        If searchIt(getMacAddress(), getDBMacAddr()) = True Then
            au = True
        End If
        Return au
    End Function
    Public Function searchIt(ByVal PCMac As String(), ByVal DMac As DataTable)
        Dim s As Boolean = False
        For i As Integer = 0 To PCMac.Length - 1
            ' In VB an unset (Nothing) string compares equal to String.Empty, so slots that
            ' getMacAddress left unset are passed over here.
            If PCMac(i) = String.Empty Then : Continue For
            ElseIf chkMac(PCMac(i), DMac) = True Then
                s = True : Exit For
            End If
        Next
        Return s
    End Function
    Public Function chkMac(ByVal mkey As String, ByVal existMac As DataTable)
        Dim check As Boolean = False
        ' The upper bound is Rows.Count, so there is one extra slot: with 2 rows, indexes 0–1 are
        ' filled and index 2 stays Nothing.
        Dim exist_Mac(existMac.Rows.Count) As String
        For i As Integer = 0 To existMac.Rows.Count - 1
            ' Only the first column is read, which is macid from the query.
            exist_Mac(i) = existMac.Rows(i)(0)
        Next
        For i As Integer = 0 To exist_Mac.Length - 1
            If mkey = exist_Mac(i) Then
                check = True
                Exit For
            End If
        Next
        Return check
    End Function
    Public Function getMacAddress()
        Try
            Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
            Dim adapter As NetworkInterface
            Dim strmac As String = String.Empty
            Dim MacArr(adapters.Length) As String
            Dim k As Integer = 0
            For Each adapter In adapters

                Select Case adapter.NetworkInterfaceType

                    Case NetworkInterfaceType.Tunnel, NetworkInterfaceType.Loopback
                        Continue For

                    Case NetworkInterfaceType.Ppp
                        Continue For

                End Select

                ' Leaves out blank addresses and the one fixed value "00000000000000E0".
                If adapter.GetPhysicalAddress().ToString() <> String.Empty And adapter.GetPhysicalAddress().ToString() <> "00000000000000E0" Then

                    strmac = adapter.GetPhysicalAddress().ToString()
                    MacArr(k) = strmac

                End If
                ' k advances for every adapter that passes the type filter, so a rejected address
                ' leaves a gap instead of shifting later entries down.
                k += 1
            Next

            Return MacArr
        Catch ex As Exception
            Return String.Empty

        End Try

    End Function
    Public Function getDBMacAddr()

        Dim dt As New DataTable
        Try
            Dim SQL As String = String.Empty
            SQL = "select macid from allowedPC"
            Dim da As New SqlClient.SqlDataAdapter(SQL, Con)
            ' Fill opens and closes Con itself if it is closed. On failure the table stays empty,
            ' so nothing can match.
            da.Fill(dt)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return dt
    End Function

End Module
