Imports System.IO
Imports Microsoft.Win32
Imports Windows_Booster_2

Public Class StopTests
    ''' <summary>
    ''' Returns the window undisposed so a caller can inspect its labels; callers that only check
    ''' files dispose it at once.
    ''' </summary>
    Private Shared Function StopTicked(ParamArray boxes As String()) As Windows_Service
        Return Clicked(Of Windows_Service)("Button1", boxes)
    End Function

    <Fact>
    Sub TheTickedRunningServicesAreStoppedAndTheRestartNoticeShows()
        Using New Sandbox()
            ' ServiceController.Stop reads and rewrites services.txt in the current folder, so
            ' these three names count as running.
            File.WriteAllLines("services.txt", {"iphlpsvc", "Spooler", "Fax"})
            Using services = StopTicked("disableIPbox", "CheckBox9")
                ' Only Spooler may remain, so the two ticked boxes must account for iphlpsvc and
                ' Fax.
                Assert.Equal({"Spooler"}, File.ReadAllLines("services.txt"))
                Assert.True(Find(Of Label)(services, "Label1").Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Sub ATickedServiceThatIsNotRunningIsPassedOverAndThoseAfterItStillStop()
        Using New Sandbox()
            ' Three boxes are ticked but only two names are listed, so at least one Stop throws
            ' InvalidOperationException. The empty file afterwards shows that the boxes after it
            ' still ran.
            File.WriteAllLines("services.txt", {"WSearch", "Fax"})
            StopTicked("disableIPbox", "CheckBox10", "CheckBox9").Dispose()
            Assert.Empty(File.ReadAllLines("services.txt"))
        End Using
    End Sub

    <Theory>
    <InlineData("disablestartup", Nothing, 4)>
    <InlineData("Automatic", Nothing, 2)>
    <InlineData("disablestartup", "Automatic", 2)>
    Sub TheStartupBoxesWriteStartForEachTickedService(first As String, second As String, start As Integer)
        Const key = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\"
        Using New Sandbox()
            ' Both keys start at 3, so a 4 or 2 afterwards can only have come from the click.
            Registry.SetValue(key & "Fax", "Start", 3, RegistryValueKind.DWord)
            Registry.SetValue(key & "SCardSvr", "Start", 3, RegistryValueKind.DWord)
            ' Dropping Nothing lets the one-box rows tick only first. The third row ticks both
            ' boxes and expects Automatic's 2 to win over 4.
            StopTicked({"CheckBox9", "CheckBox3", first, second}.Where(Function(name) name IsNot Nothing).ToArray()).Dispose()
            Assert.Equal(start, Registry.GetValue(key & "Fax", "Start", Nothing))
            Assert.Equal(start, Registry.GetValue(key & "SCardSvr", "Start", Nothing))
        End Using
    End Sub
End Class
