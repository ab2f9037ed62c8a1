' Clears temporary and cached files and runs a few system maintenance commands, choosing each task
' from a checkbox on the window. A master checkbox ticks or clears the task checkboxes together.
' The clean button then checks each box in a fixed order and runs that task synchronously, which
' blocks the window until it finishes. Folder tasks delete files one at a time and skip any file
' that fails. Recycle bin emptying goes through shell32, and the other tasks start hidden cmd.exe
' processes.
Imports System.Runtime.InteropServices
Imports System.IO

Public Class Cleanup

#Region "Recycle Bin Empty"
    ''' <summary>
    ''' The ANSI entry point is used, and VBByRefStr passes the VB string by reference as a writable
    ''' buffer. The Integer result is the shell's status code.
    ''' </summary>
    Private Declare Function SHEmptyRecycleBin Lib "shell32.dll" _
   Alias "SHEmptyRecycleBinA" (ByVal hWnd As Integer, _
    <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszRootPath As String, _
    ByVal dwFlags As Integer) As Integer

    ''' <summary>
    ''' Each flag is a separate bit, so the flags combine with Or. For example, NOCONFIRMATION Or
    ''' NOSOUND gives 1 Or 4 = 5.
    ''' </summary>
    Private Const SHERB_NOCONFIRMATION As Int32 = &H1
    Private Const SHERB_NOPROGRESSUI As Int32 = &H2
    Private Const SHERB_NOSOUND As Int32 = &H4
    ''' <summary>
    ''' Redraws the recycle bin icon so it shows the emptied state after SHEmptyRecycleBin returns.
    ''' </summary>
    Private Declare Function SHUpdateRecycleBinIcon Lib "shell32.dll" () As Integer

    Private Sub EmptyRecycleBin()
        Dim lTmpHwnd As Integer
        Dim lTmpResult As Integer
        Dim sPass As String = ""
        ' The window handle becomes the owner of any dialog the shell shows while emptying.
        lTmpHwnd = Handle.ToInt32
        ' sPass is an empty root path, which empties the recycle bin on every drive. The flags
        ' suppress the confirmation prompt and the sound, but the progress
        ' dialog still shows because SHERB_NOPROGRESSUI is left out.
        lTmpResult = SHEmptyRecycleBin(lTmpHwnd, sPass, _
                                       SHERB_NOCONFIRMATION Or SHERB_NOSOUND)
        ' lTmpResult is never examined, so the icon is refreshed whether or not the empty call
        ' succeeded.
        SHUpdateRecycleBinIcon()
    End Sub
#End Region


    ''' <summary>
    ''' Ticking this master box sets CheckBox1 and CheckBox3 through CheckBox11 to match it. Each
    ''' assignment raises that box's own CheckedChanged event.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            CheckBox1.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            CheckBox5.Checked = True
            CheckBox6.Checked = True
            CheckBox7.Checked = True
            CheckBox8.Checked = True
            CheckBox9.Checked = True
            CheckBox10.Checked = True
            CheckBox11.Checked = True

        Else
            ' Clearing the master box also clears the same ten boxes, so any choices made one by
            ' one are lost.
            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
            CheckBox10.Checked = False
            CheckBox11.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Tasks run in the order of the If blocks below, all on the UI thread. Each task resets the
    ''' progress bar to a 0 to 40 range, sets it to 10 and then 20 before the work, and sets it to
    ''' 40 afterwards.
    ''' </summary>
    Private Sub Cleanbtn_Click(sender As System.Object, e As System.EventArgs) Handles Cleanbtn.Click

        Dim locdble As String
        Dim loccl As String
        Dim lochd As String
        Dim locwsc As String
        Dim locff As String


        ' Some paths are built from the per-user local application data folder. For example,
        ' C:\Users\<user>\AppData\Local becomes
        ' C:\Users\<user>\AppData\Local\Microsoft\Windows\Temporary Internet Files. The Windows
        ' temp and update paths are fixed to drive C.
        loccl = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        locdble = loccl & "\Microsoft\Windows\Temporary Internet Files"
        lochd = "C:\Windows\temp"
        locff = loccl & "\Mozilla\Firefox\Profiles"
        locwsc = "C:\Windows\SoftwareDistribution\Download"
        'Windows internet files
        'HD
        'Recycle Bin
        'Firefox profile
        'Chrome (disabled)
        'Windows Software cache
        'Windows Temp files
        'Flush DNS
        'Clear RAM
        'Renew IP
        'Recent Items

        If CheckBox1.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            ' The outer Try catches a failure from GetFiles, such as a missing folder. When that
            ' happens the task is skipped, the bar still reaches 40, and later tasks still run.
            Try

                ' Only files directly in the folder are deleted, and subfolders are left. A file
                ' that cannot be deleted is skipped, and the later files still go.
                For Each strfile As String In Directory.GetFiles(locdble)
                    Try
                        File.Delete(strfile)
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox3.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' Only files directly inside the Windows temp folder are removed. Files in
                ' subfolders are kept.
                For Each strfile As String In Directory.GetFiles(lochd)
                    Try
                        File.Delete(strfile)
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If


        ' This task does not change the progress bar or the cursor.
        If CheckBox4.Checked = True Then
            Call EmptyRecycleBin()
        End If

        If CheckBox5.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' GetFiles does not recurse, so only files lying directly in the Profiles folder
                ' go. Files inside each profile's own subfolder are left.
                For Each strfile As String In Directory.GetFiles(locff)
                    Try
                        File.Delete(strfile)
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If


        If CheckBox7.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' Clears only the top-level files of the Windows Update download folder.
                For Each strfile As String In Directory.GetFiles(locwsc)
                    Try
                        File.Delete(strfile)
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox8.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' With Wait set to True and a timeout of 2000 ms, the call blocks for up to two
                ' seconds. If the command is still running after that, Shell returns and the
                ' command keeps running.
                Shell("cmd.exe /c ipconfig /flushdns", AppWinStyle.Hide, True, 2000)
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox9.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' rundll32 calls ProcessIdleTasks in advapi32, through the same hidden, two-second
                ' wait.
                Shell("cmd.exe /c C:\Windows\system32\rundll32.exe advapi32.dll,ProcessIdleTasks", AppWinStyle.Hide, True, 2000)
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox10.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' Asks ipconfig to renew the adapters' addresses. The wait ends after two seconds
                ' even if the renewal is still in progress.
                Shell("cmd.exe /c ipconfig /renew", AppWinStyle.Hide, True, 2000)
            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox11.Checked = True Then
            ProgressBar1.Maximum = 40
            ProgressBar1.Minimum = 0
            ProgressBar1.Enabled = True
            ProgressBar1.Value = 10
            Cursor = Cursors.WaitCursor
            ProgressBar1.Value = 20
            Try

                ' cmd expands %username% when it runs the command. The delete must come before md
                ' so that Recent exists again, empty, when the commands finish.
                Shell("cmd.exe /c rmdir /s /q C:\Users\%username%\AppData\Roaming\Microsoft\Windows\Recent", AppWinStyle.Hide, True, 2000)
                Shell("cmd.exe /c md C:\Users\%username%\AppData\Roaming\Microsoft\Windows\Recent", AppWinStyle.Hide, True, 2000)

            Catch ex As Exception

            End Try
            ProgressBar1.Value = 40
            Cursor = Cursors.Default

        End If

        If CheckBox11.Checked = True Then
            ' Runs the same delete-and-recreate pair a second time, without progress updates or a
            ' Try block. After the first pass this leaves the same empty Recent folder.
            Shell("cmd.exe /c rmdir /s /q C:\Users\%username%\AppData\Roaming\Microsoft\Windows\Recent", AppWinStyle.Hide, True, 2000)
            Shell("cmd.exe /c md C:\Users\%username%\AppData\Roaming\Microsoft\Windows\Recent", AppWinStyle.Hide, True, 2000)
        End If


    End Sub
End Class
