' Checks for a newer version when the update button is clicked: updatebooster downloads a version
' text file over FTP into a fixed local path, reads that copy back and shows one of two labels.
' The progress bar steps through each stage.
Imports System.IO

Public Class about
    Private Sub updatebooster()
        ' The range of 0 to 40 with steps of 10 gives four stages, and 40 is reached only after
        ' the local file has been read.
        ProgressBar2.Maximum = 40
        ProgressBar2.Minimum = 0
        ProgressBar2.Enabled = True
        ProgressBar2.Value = 10

        Dim Username As String = System.Configuration.ConfigurationManager.AppSettings("FtpUsername")
        Dim Password As String = System.Configuration.ConfigurationManager.AppSettings("FtpPassword")
        Dim WebFileName As String = "ftp://ftpuser@updates.example/public_html/Windows7booster.txt"
        Dim LocalFileName As String = "C:\Windows\TWindows7booster\version.txt"
        Dim ShowUI As Boolean = False
        Dim Timeout As Integer = 10000
        Dim Overwrite As Boolean = True

        Cursor.Current = Cursors.WaitCursor

        ProgressBar2.Value = 20

        Try
            ' On failure the error is shown, but the method goes on to the read below.
            My.Computer.Network.DownloadFile(WebFileName, LocalFileName, Username, Password, ShowUI, Timeout, Overwrite)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            Dim fileReader As String
            ' Runs even after a failed download, so a copy left by an earlier check decides; with
            ' no copy or no folder, the labels stay unchanged.
            fileReader = File.ReadAllText("C:\Windows\TWindows7booster\version.txt")
            ProgressBar2.Value = 30
            ProgressBar2.Value = 40
            ' Any text containing "ver 1.1" counts as up to date; any other text, including an
            ' empty file, shows the update label.
            If fileReader.Contains("ver 1.1") Then
                updatenotavailable.Show()
                updateavailable.Hide()
            Else
                updateavailable.Show()
                updatenotavailable.Hide()
            End If
            ' This line is reached only when the read succeeds.
            Cursor.Current = Cursors.Default
        Catch ex As FileNotFoundException
        Catch ex As DirectoryNotFoundException
        End Try
    End Sub

    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Updatebtn_Click(sender As Object, e As EventArgs) Handles Updatebtn.Click
        updatebooster()

    End Sub
End Class
