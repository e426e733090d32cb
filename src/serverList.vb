' Lists the SQL Server instances found on the network in a combo box and saves the chosen one.
' Loading the form runs the discovery. Confirming stores the combo text in systemVariables, writes
' it over the first line of serverName.txt in the working directory, rebuilds the connection and
' closes the form.
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.Sql
Public Class serverList

    Private Sub serverList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetServerList()

    End Sub


    Private Sub GetServerList()

        Try

            Dim t As String = String.Empty
            Dim src As SqlDataSourceEnumerator = SqlDataSourceEnumerator.Instance
            Dim myTable As DataTable = src.GetDataSources()
            With myTable
                Dim row As DataRow
                For Each row In .Rows
                    t = String.Empty
                    ' Named instances appear as server\instance, for example SRV1\SQLEXPRESS. An
                    ' empty InstanceName leaves the server name on its own.
                    t = row.Item("ServerName")
                    If (row.Item("InstanceName").ToString.Length > 0) Then
                        t = t & "\" & row.Item("InstanceName")
                    End If
                    cmbServers.Items.Add(t)
                Next
            End With
            ' This throws when nothing was found, which leads to the catch branch and its message.
            cmbServers.SelectedIndex = 0

        Catch ex As Exception

            MessageBox.Show("Cannot connect to the Server", "SMALLER", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub


    Private Sub upServerName()

        systemVariables.serverInstanceName = cmbServers.Text()
        Dim filePath As String = System.IO.Directory.GetCurrentDirectory & "\serverName.txt"
        Try
            Dim strSourceData() As String = System.IO.File.ReadAllLines(filePath)
            ' Only the first line is replaced. If the file is missing or empty, the write is
            ' skipped, but the name is still kept in memory and the connection is still prepared.
            strSourceData(0) = cmbServers.Text
            System.IO.File.WriteAllLines(System.IO.Directory.GetCurrentDirectory & "\serverName.txt", strSourceData)
        Catch ex As Exception
            MessageBox.Show("Cannot save the server name", "SMALLER", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        systemVariables.prepareConnection()

    End Sub

    Private Sub UpServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpServ.Click
        upServerName()
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
