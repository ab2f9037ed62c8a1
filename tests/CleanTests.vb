Imports System.IO
Imports Windows_Booster_2

Public Class CleanTests
    ''' <summary>
    ''' Clicks Clean with the named option boxes ticked and disposes the window at once, so each
    ''' test checks only what the click left on disk.
    ''' </summary>
    Private Shared Sub Clean(ParamArray options As String())
        Clicked(Of Cleanup)("Cleanbtn", options).Dispose()
    End Sub

    <Fact>
    Sub EachFolderOptionDeletesTheLooseFilesOfItsFolderAndLeavesItsSubfolders()
        Using box As New Sandbox()
            ' Two folders sit under the sandbox's data folder and two at fixed Windows-style
            ' paths. Each gets two loose files plus sub/c.tmp, so loose files can be told apart
            ' from subfolder contents.
            Dim folders = {box.Filled(box.Data("\Microsoft\Windows\Temporary Internet Files")), box.Filled("C:\Windows\temp"),
                           box.Filled(box.Data("\Mozilla\Firefox\Profiles")), box.Filled("C:\Windows\SoftwareDistribution\Download")}
            Clean("CheckBox1", "CheckBox3", "CheckBox5", "CheckBox7")
            For Each folder In folders
                Assert.Empty(Directory.GetFiles(folder))
                ' Passing the folder as the message makes a failure name the folder whose
                ' subfolder file went missing.
                Assert.True(File.Exists(Path.Combine(folder, "sub", "c.tmp")), folder)
            Next
        End Using
    End Sub

    <Fact>
    Sub RecycleBinEmptiesTheTrash()
        Using box As New Sandbox()
            ' Data joins without a separator, so "/Trash" gives the trash folder under
            ' XDG_DATA_HOME, with files and info beneath it.
            Dim trash = box.Data("/Trash")
            box.Filled(Path.Combine(trash, "files"))
            box.Filled(Path.Combine(trash, "info"))
            Clean("CheckBox4")
            ' Unlike the folder options above, the recycle bin must leave files and info with no
            ' entries at all, subfolders included.
            Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(trash, "files")))
            Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(trash, "info")))
        End Using
    End Sub

    <Fact>
    Sub FlushDnsClearRamAndRenewIpHandTheirCommandsToCmdAndNoOther()
        Using New Sandbox()
            Clean("CheckBox8", "CheckBox9", "CheckBox10")
            ' The exact array means any extra command, a missing one or a change of order fails
            ' the test.
            Assert.Equal({"/c ipconfig /flushdns",
                          "/c C:\Windows\system32\rundll32.exe advapi32.dll,ProcessIdleTasks",
                          "/c ipconfig /renew"}, File.ReadAllLines("cmd.log"))
        End Using
    End Sub

    <Fact>
    Sub RecentItemsLeavesTheRecentFolderThereAndEmpty()
        Using box As New Sandbox()
            ' The path is built from the real user name, the same way the recent folder is
            ' expected to be found.
            Dim recent = box.Filled("C:\Users\" & Environment.UserName & "\AppData\Roaming\Microsoft\Windows\Recent")
            Clean("CheckBox11")
            Assert.Empty(Directory.GetFileSystemEntries(recent))
        End Using
    End Sub

    <Fact>
    Sub ATickedFolderThatDoesNotExistIsSkippedAndTheLaterTasksStillRun()
        Using box As New Sandbox()
            Dim download = box.Filled("C:\Windows\SoftwareDistribution\Download")
            ' Only Download exists, so the folders for CheckBox1 and CheckBox3 are missing; the
            ' asserts show this did not stop CheckBox7 or CheckBox8 from running.
            Clean("CheckBox1", "CheckBox3", "CheckBox7", "CheckBox8")
            Assert.Empty(Directory.GetFiles(download))
            Assert.Contains("/c ipconfig /flushdns", File.ReadAllLines("cmd.log"))
        End Using
    End Sub
End Class
