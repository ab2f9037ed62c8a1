Imports Windows_Booster_2

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's windows as its start does and drives them through their own controls.
''' </summary>
Module Windows
    ''' <summary>
    ''' Constructs and shows the form without Application.Run, so no message loop runs. The caller
    ''' owns the returned form and must dispose it.
    ''' </summary>
    Function Open(Of T As {Form, New})() As T
        Dim window As New T()
        ' Showing makes the form's controls visible. Button.PerformClick raises Click only for a
        ' control that can be selected, which requires it to be visible and enabled.
        window.Show()
        Return window
    End Function

    ''' <summary>Opens the window, ticks the boxes and clicks the button, as a user does.</summary>
    Function Clicked(Of T As {Form, New})(button As String, ParamArray boxes As String()) As T
        Dim window = Open(Of T)()
        For Each name In boxes
            ' Setting Checked raises CheckedChanged, so any handlers of the boxes, such as a
            ' check-all box, run before the button is clicked.
            Find(Of CheckBox)(window, name).Checked = True
        Next
        ' PerformClick calls the Click handlers before returning, so the caller sees what they did
        ' once Clicked returns.
        Find(Of Button)(window, button).PerformClick()
        Return window
    End Function

    Function Find(Of T As Control)(window As Form, name As String) As T
        ' Looks only in the form's direct Controls by Name. A name not found there yields Nothing,
        ' and a control of another type throws InvalidCastException.
        Return CType(window.Controls(name), T)
    End Function
End Module

Public Class StartTests
    <Fact>
    Sub EachWindowOpensWithItsImagesAndText()
        ' All three windows are open at once and disposed together when the Using ends.
        Using cleanup = Open(Of Cleanup)(), services = Open(Of Windows_Service)(), about = Open(Of about)()
            Assert.Equal(128, Find(Of PictureBox)(cleanup, "PictureBox1").Image.Width)
            Assert.Equal(128, Find(Of PictureBox)(services, "PictureBox1").Image.Width)
            Assert.Equal("Clean", Find(Of Button)(cleanup, "Cleanbtn").Text)
            Assert.Equal("STOP", Find(Of Button)(services, "Button1").Text)
            Assert.Contains("ver 1.1", Find(Of RichTextBox)(about, "RichTextBox1").Text)
        End Using
    End Sub

    <Theory>
    <InlineData(Nothing, "Cleanup")>
    <InlineData("cleanup", "Cleanup")>
    <InlineData("services", "Windows_Service")>
    <InlineData("about", "about")>
    Sub TheStartRunsTheWindowThatTheFirstArgumentNames(argument As String, window As String)
        ' opened stays Nothing until the first Idle event. The guard then keeps later Idle events
        ' from closing anything more.
        Dim opened As String = Nothing
        Dim closeFirstWindow As EventHandler =
            Sub()
                If opened IsNot Nothing Then Return
                ' The asserted value is the form's Name property. Closing the only open form ends
                ' Application.Run, so Main returns to the test.
                opened = Application.OpenForms(0).Name
                Application.OpenForms(0).Close()
            End Sub
        AddHandler Application.Idle, closeFirstWindow
        Try
            ' Invoking the assembly's entry point runs Main itself. The Nothing row passes an
            ' empty array, which covers the no-argument branch that opens Cleanup.
            GetType(Cleanup).Assembly.EntryPoint.Invoke(Nothing, {If(argument Is Nothing, New String() {}, {argument})})
        Finally
            ' Removing the handler in Finally keeps it from staying on the process-wide
            ' Application.Idle event into later tests.
            RemoveHandler Application.Idle, closeFirstWindow
        End Try
        Assert.Equal(window, opened)
    End Sub
End Class

Public Class CheckAllTests
    ''' <summary>
    ''' These are the ten boxes expected to follow CheckBox13, the check-all box driven below.
    ''' </summary>
    Private ReadOnly cleanupOptions As String() = {"CheckBox1", "CheckBox3", "CheckBox4", "CheckBox5", "CheckBox6", "CheckBox7", "CheckBox8", "CheckBox9", "CheckBox10", "CheckBox11"}
    ''' <summary>
    ''' These are the ten service boxes. disablestartup and Automatic are left out because check-all
    ''' must not touch them.
    ''' </summary>
    Private ReadOnly serviceBoxes As String() = {"disableIPbox", "CheckBox2", "CheckBox3", "CheckBox4", "CheckBox5", "CheckBox6", "CheckBox7", "CheckBox8", "CheckBox9", "CheckBox10"}

    <Fact>
    Sub CleanupCheckAllTicksAndUnticksTheTenOptions()
        Using cleanup = Open(Of Cleanup)()
            Find(Of CheckBox)(cleanup, "CheckBox13").Checked = True
            Assert.All(cleanupOptions, Sub(name) Assert.True(Find(Of CheckBox)(cleanup, name).Checked, name))
            Find(Of CheckBox)(cleanup, "CheckBox13").Checked = False
            Assert.All(cleanupOptions, Sub(name) Assert.False(Find(Of CheckBox)(cleanup, name).Checked, name))
        End Using
    End Sub

    <Fact>
    Sub ServicesCheckAllTicksAndUnticksTheTenServicesAndLeavesTheStartupBoxes()
        Using services = Open(Of Windows_Service)()
            ' disablestartup is ticked first, so the test can show that check-all leaves it ticked
            ' and Automatic unticked.
            Find(Of CheckBox)(services, "disablestartup").Checked = True
            Find(Of CheckBox)(services, "CheckAllbox").Checked = True
            Assert.All(serviceBoxes, Sub(name) Assert.True(Find(Of CheckBox)(services, name).Checked, name))
            Find(Of CheckBox)(services, "CheckAllbox").Checked = False
            Assert.All(serviceBoxes, Sub(name) Assert.False(Find(Of CheckBox)(services, name).Checked, name))
            Assert.True(Find(Of CheckBox)(services, "disablestartup").Checked)
            Assert.False(Find(Of CheckBox)(services, "Automatic").Checked)
        End Using
    End Sub
End Class

''' <summary>
''' A fresh folder for one test: the current folder, XDG_DATA_HOME (the local application data and
''' the trash) and PATH with stubs/ first, all put back on Dispose.
''' </summary>
Class Sandbox
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder gives each sandbox its own folder.
    ''' </summary>
    ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ReadOnly dataFolder As String = IO.Path.Combine(Folder, "data")
    ReadOnly savedFolder As String = Environment.CurrentDirectory
    ReadOnly savedPath As String = Environment.GetEnvironmentVariable("PATH")
    ReadOnly savedData As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")

    ''' <summary>
    ''' Goes four levels up from the test binaries to the stubs folder. The full path keeps it valid
    ''' after CurrentDirectory changes.
    ''' </summary>
    Friend Shared ReadOnly Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))

    ''' <summary>
    ''' Changes process-wide state (current folder and environment), which is why the assembly turns
    ''' off parallel test runs.
    ''' </summary>
    Sub New()
        IO.Directory.CreateDirectory(dataFolder)
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataFolder)
        ' ":" is the Unix PATH separator, so programs in stubs are found before the system ones.
        Environment.SetEnvironmentVariable("PATH", Stubs & ":" & savedPath)
    End Sub

    ''' <summary>The local application data folder plus a Windows tail, as Cleanup builds it.</summary>
    Function Data(tail As String) As String
        ' Plain concatenation, so each tail must begin with a separator.
        Return dataFolder & tail
    End Function

    ''' <summary>Creates the folder with two loose files and a subfolder that holds one.</summary>
    Function Filled(path As String) As String
        IO.Directory.CreateDirectory(IO.Path.Combine(path, "sub"))
        For Each name In {"a.tmp", "b.tmp", IO.Path.Combine("sub", "c.tmp")}
            IO.File.WriteAllText(IO.Path.Combine(path, name), "x")
        Next
        Return path
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        ' Puts the current folder and variables back before the whole sandbox folder is deleted
        ' recursively.
        Environment.CurrentDirectory = savedFolder
        Environment.SetEnvironmentVariable("PATH", savedPath)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", savedData)
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
