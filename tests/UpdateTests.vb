Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports Windows_Booster_2

Public Class UpdateTests
    <Theory>
    <InlineData("ver 1.1", True)>
    <InlineData("ver 1.2", False)>
    Sub CheckForUpdatesShowsTheLabelThatTheServedVersionGives(served As String, newest As Boolean)
        Using New Sandbox()
            ' The version file sits under site/public_html, and site is the folder handed to the
            ' server script below.
            Directory.CreateDirectory(Path.Combine("site", "public_html"))
            File.WriteAllText(Path.Combine("site", "public_html", "Windows7booster.txt"), served)
            ' python3 runs the FTP server script from the stubs folder as a separate process.
            Using server = Process.Start("/usr/bin/python3", Sandbox.Stubs & "/ftp/server.py site")
                Try
                    ' Process.Start returns before the server listens, so port 21 is polled before
                    ' the click.
                    WaitForPort21()
                    Using about = Clicked(Of about)("Updatebtn")
                        ' ver 1.1 must show updatenotavailable and hide updateavailable, and ver
                        ' 1.2 the reverse.
                        Assert.Equal(newest, Find(Of Label)(about, "updatenotavailable").Visible)
                        Assert.Equal(Not newest, Find(Of Label)(about, "updateavailable").Visible)
                    End Using
                Finally
                    ' Killing the server in Finally frees port 21 for the next run even when an
                    ' assert fails.
                    server.Kill()
                    server.WaitForExit()
                End Try
            End Using
        End Using
    End Sub

    Private Shared Sub WaitForPort21()
        ' Up to 100 attempts 100 ms apart give about ten seconds. If none connects, the loop just
        ' ends and the click meets a server that is not up.
        For attempt = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", 21)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub
End Class
