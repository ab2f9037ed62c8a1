' Stops chosen local Windows services and changes their start type by writing the Start value
' under each service's HKEY_LOCAL_MACHINE services key. Each service has up to three routines: one
' asks the service control manager to stop it, one writes Start = 4 (Disabled) and one writes
' Start = 2 (Automatic). Every routine moves ProgressBar1 up to 40 as it goes. Button1_Click reads
' the service checkboxes and the disablestartup and Automatic controls, then calls these routines
' in a fixed order, showing Label1 after each step. CheckAllbox ticks or clears all ten service
' checkboxes at once. Failed stop requests are dropped silently, while failed registry writes
' reach the click handler.
Imports System.ServiceProcess
Imports Microsoft.Win32

''' <summary>
''' Every routine below shares the form's ProgressBar1 and Cursor, and all of them run one after
''' another on the UI thread from a single click.
''' </summary>
Public Class Windows_Service
    'IP HELPER
    Private Sub IPHelper()
        ' IPHelper asks iphlpsvc to stop. Maximum is set to 40 before any Value is assigned,
        ' because ProgressBar throws ArgumentOutOfRangeException for a Value outside
        ' Minimum..Maximum. The four steps 10, 20, 30 and 40 then end on a full bar.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ' Unlike the registry routines, this one does not reset to 0 first, so a bar left at 40 by
        ' an earlier routine drops straight to 10.
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        ' MachineName "." means the local computer. A new controller is built on each call, so no
        ' service status carries over between clicks.
        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "iphlpsvc"
        }

        ProgressBar1.Value = 30

        Try
            ' Stop stops dependent services first and returns once the request is sent, without
            ' waiting for the Stopped state. A missing service or denied access raises an
            ' exception that the empty Catch discards, so the caller cannot tell success from
            ' failure, and the cursor reset below is still reached.
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Disables iphlpsvc by writing straight to its registry key rather than going through
    ''' ServiceController; a running instance is not stopped by this write.
    ''' </summary>
    Private Sub IPHelper_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ' The bar is reset to 0, but the next line moves it to 10 at once.
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\iphlpsvc"
        ' Registry.SetValue needs a full path that starts with a root hive name; here it becomes
        ' HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\iphlpsvc.
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        ' SetValue creates the key if it is missing, so on a system without this service a key
        ' holding only Start appears. Writing under HKEY_LOCAL_MACHINE needs elevated rights. An
        ' access failure is not caught here; it ends Button1_Click before any later service is
        ' handled and leaves the bar at 30.
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Same key as IPHelper_Disablestartup, but it writes 2, so the service starts automatically
    ''' again.
    ''' </summary>
    Private Sub IPHelper_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\iphlpsvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'PARENT CONTROLS
    Private Sub ParentalControls()
        ' ParentalControls stops WPCSvc the same way IPHelper stops iphlpsvc, so a missing service
        ' also finishes quietly with the bar at 40.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "WPCSvc"
        }
        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes Start = 4 (Disabled) for WPCSvc. A failure is uncaught, as in
    ''' IPHelper_Disablestartup.
    ''' </summary>
    Private Sub parentalControls_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WPCSvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets WPCSvc back to Start = 2. Like the disable routine, it raises an error if the key
    ''' cannot be opened for writing.
    ''' </summary>
    Private Sub parentalControls_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WPCSvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'WINDOWS SEARCH
    Private Sub windowssearch()
        ' windowssearch asks WSearch to stop. Because Stop halts dependent services first, any
        ' service that depends on WSearch is stopped as well.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "WSearch"
        }
        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writing 4 only affects later starts, not a running WSearch; Button1_Click runs windowssearch
    ''' before this routine.
    ''' </summary>
    Private Sub windowssearch_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WSearch"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets WSearch to Start = 2; it neither starts nor stops the service.
    ''' </summary>
    Private Sub windowssearch_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WSearch"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'SMART CARD
    Private Sub smartcard()
        ' smartcard stops SCardSvr. The cursor and bar end in the same state whether the request
        ' succeeded or not.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "SCardSvr"
        }

        ProgressBar1.Value = 30

        Try               'STOP SERVICE
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes Start = 4 for SCardSvr, using the same path pattern and failure behaviour as the
    ''' other disable routines.
    ''' </summary>
    Private Sub smartcard_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\SCardSvr"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets SCardSvr back to Start = 2.
    ''' </summary>
    Private Sub smartcard_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\SCardSvr"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'DISABLE SMART CARD REMOVAL POLICY
    Private Sub DisableSmartCardRemovalPolicy()
        ' This routine only asks SCPolicySvc to stop. Its start type is changed by the two
        ' routines below.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "SCPolicySvc"
        }

        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes Start = 4 for SCPolicySvc; Button1_Click calls it when CheckBox4 and disablestartup
    ''' are both checked.
    ''' </summary>
    Private Sub DisableSmartCardRemovalPolicy_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\SCPolicySvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets SCPolicySvc to Start = 2, for CheckBox4 together with Automatic.
    ''' </summary>
    Private Sub DisableSmartCardRemovalPolicy_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\SCPolicySvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'DISABLE WINDOWS BIOMETRIC SERVICE
    Private Sub DisableWindowsBiometricService()
        ' Asks WbioSrvc to stop; any stop failure is discarded by the Catch below.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "WbioSrvc"
        }

        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Named _Disable instead of _Disablestartup, but it writes the same Start = 4 as the other
    ''' disable routines. Button1_Click calls it for CheckBox5.
    ''' </summary>
    Private Sub DisableWindowsBiometricService_Disable()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WbioSrvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets WbioSrvc to Start = 2.
    ''' </summary>
    Private Sub DisableWindowsBiometricService_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\WbioSrvc"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'TABLET PC INPUT SERVICE
    Private Sub TabletPCInputService()
        ' Stops TabletInputService in the same way as the other stop routines.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "TabletInputService"
        }

        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes Start = 4 under the TabletInputService key; the key is created if it does not exist.
    ''' </summary>
    Private Sub TabletPCInputService_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\TabletInputService"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets TabletInputService to Start = 2.
    ''' </summary>
    Private Sub TabletPCInputService_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\TabletInputService"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'HomeGroup Provider
    Private Sub HomeGroupProvider()
        ' Asks HomeGroupProvider to stop. On a system without this service the error is swallowed
        ' and the bar still reaches 40.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "HomeGroupProvider"
        }

        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes Start = 4 for HomeGroupProvider. Because SetValue creates missing keys, this leaves a
    ''' bare key on systems that lack the service.
    ''' </summary>
    Private Sub HomeGroupProvider_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\HomeGroupProvider"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets HomeGroupProvider to Start = 2.
    ''' </summary>
    Private Sub HomeGroupProvider_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\HomeGroupProvider"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'HomeGroup Listener
    Private Sub HomeGroupListener()
        ' Asks HomeGroupListener to stop; this routine does not touch Label1, unlike the two
        ' registry routines for the same service.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "HomeGroupListener"
        }
        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes Start = 4 for HomeGroupListener and then shows Label1 itself.
    ''' </summary>
    Private Sub HomeGroupListener_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\HomeGroupListener"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
        ' Button1_Click shows Label1 again right after this call, so this call changes nothing
        ' further when reached from there.
        Label1.Show()

    End Sub
    ''' <summary>
    ''' Sets HomeGroupListener to Start = 2 and shows Label1 itself, as the disable routine does.
    ''' </summary>
    Private Sub HomeGroupListener_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\HomeGroupListener"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
        Label1.Show()

    End Sub
    'disable dns client
    Private Sub dnsclientDISABLED()
        ' Asks Dnscache to stop in the same way as the other stop routines. No routine in this
        ' class changes the Dnscache start type.
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "Dnscache"
        }
        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Stops the Fax service the same way as IPHelper.
    ''' </summary>
    Private Sub Fax()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 10
        Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 20

        Dim sc As New ServiceController With {
            .MachineName = ".",
            .ServiceName = "Fax"
        }
        ProgressBar1.Value = 30

        Try
            sc.Stop()
        Catch ex As Exception

        End Try
        ProgressBar1.Value = 40
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Writes Start = 4 for the Fax service, the registry step that pairs with the Fax stop
    ''' routine.
    ''' </summary>
    Private Sub Fax_Disablestartup()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\Fax"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 4, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    ''' <summary>
    ''' Sets the Fax service to Start = 2.
    ''' </summary>
    Private Sub Fax_Automatic()
        ProgressBar1.Maximum = 40
        ProgressBar1.Minimum = 0
        ProgressBar1.Enabled = True
        ProgressBar1.Value = 0
        ProgressBar1.Value = 10
        Dim RootKey As String = "HKEY_LOCAL_MACHINE"
        ProgressBar1.Value = 20
        Dim MainKey As String = "SYSTEM\CurrentControlSet\services\Fax"
        Dim FullKeyPath As String = RootKey & "\" & MainKey
        ProgressBar1.Value = 30
        Registry.SetValue(FullKeyPath, "Start", 2, RegistryValueKind.DWord)
        ProgressBar1.Value = 40
    End Sub
    'CHECK ALL
    Private Sub CheckAllbox_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAllbox.CheckedChanged
        ' Copies CheckAllbox onto the ten service checkboxes. Clearing it clears all ten and wipes
        ' any choices made one by one; it does not touch disablestartup or Automatic.
        If CheckAllbox.Checked Then
            disableIPbox.Checked = True
            CheckBox4.Checked = True
            CheckBox8.Checked = True
            CheckBox6.Checked = True
            CheckBox10.Checked = True
            CheckBox7.Checked = True
            CheckBox5.Checked = True
            CheckBox3.Checked = True
            CheckBox9.Checked = True
            CheckBox2.Checked = True
        Else
            disableIPbox.Checked = False
            CheckBox4.Checked = False
            CheckBox8.Checked = False
            CheckBox6.Checked = False
            CheckBox10.Checked = False
            CheckBox7.Checked = False
            CheckBox5.Checked = False
            CheckBox3.Checked = False
            CheckBox9.Checked = False
            CheckBox2.Checked = False
        End If
    End Sub
    'STOP BUTTON
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' For each checked service there are up to three steps in order: stop, then Start = 4 if
        ' disablestartup is checked, then Start = 2 if Automatic is checked. If both are checked,
        ' the Automatic write runs second, so IP Helper, for example, ends with Start = 2 after
        ' briefly holding 4. Choosing Automatic still stops the service first.
        If disableIPbox.Checked Then 'IP Helper
            IPHelper()
            Label1.Show()
        End If
        ' VB's And evaluates both sides, which gives the same result as AndAlso here because
        ' reading Checked has no side effects.
        If disableIPbox.Checked And disablestartup.Checked Then
            IPHelper_Disablestartup()
            Label1.Show()
        End If
        If disableIPbox.Checked And Automatic.Checked Then
            IPHelper_Automatic()
            Label1.Show()
        End If
        ' Each service block runs on its own. Their order matters only in deciding which services
        ' are already done when an uncaught registry error ends the handler.
        If CheckBox4.Checked Then 'Smartcard_removal_policy
            DisableSmartCardRemovalPolicy()
            Label1.Show()
        End If
        If CheckBox4.Checked And disablestartup.Checked Then
            DisableSmartCardRemovalPolicy_Disablestartup()
            Label1.Show()
        End If
        If CheckBox4.Checked And Automatic.Checked Then
            DisableSmartCardRemovalPolicy_Automatic()
            Label1.Show()
        End If
        ' CheckBox6 maps to TabletInputService.
        If CheckBox6.Checked Then 'tablet pc input service
            TabletPCInputService()
            Label1.Show()
        End If
        If CheckBox6.Checked And disablestartup.Checked Then
            TabletPCInputService_Disablestartup()
            Label1.Show()
        End If
        If CheckBox6.Checked And Automatic.Checked Then
            TabletPCInputService_Automatic()
            Label1.Show()
        End If
        ' CheckBox8 maps to HomeGroupListener, whose registry routines also show Label1
        ' themselves.
        If CheckBox8.Checked Then 'HomeGroup Listener
            HomeGroupListener()
            Label1.Show()
        End If
        If CheckBox8.Checked And disablestartup.Checked Then
            HomeGroupListener_Disablestartup()
            Label1.Show()
        End If
        If CheckBox8.Checked And Automatic.Checked Then
            HomeGroupListener_Automatic()
            Label1.Show()
        End If
        ' CheckBox10 maps to WSearch.
        If CheckBox10.Checked Then 'windows search
            windowssearch()
            Label1.Show()
        End If
        If CheckBox10.Checked And disablestartup.Checked Then
            windowssearch_Disablestartup()
            Label1.Show()
        End If
        If CheckBox10.Checked And Automatic.Checked Then
            windowssearch_Automatic()
            Label1.Show()
        End If
        ' CheckBox7 maps to HomeGroupProvider.
        If CheckBox7.Checked Then 'homegroup provider
            HomeGroupProvider()
            Label1.Show()
        End If
        If CheckBox7.Checked And disablestartup.Checked Then
            HomeGroupProvider_Disablestartup()
            Label1.Show()
        End If
        If CheckBox7.Checked And Automatic.Checked Then
            HomeGroupProvider_Automatic()
            Label1.Show()
        End If
        ' CheckBox5 maps to WbioSrvc; its disable step is the routine named _Disable.
        If CheckBox5.Checked Then 'windows biometric service
            DisableWindowsBiometricService()
            Label1.Show()
        End If
        If CheckBox5.Checked And disablestartup.Checked Then
            DisableWindowsBiometricService_Disable()
            Label1.Show()
        End If
        If CheckBox5.Checked And Automatic.Checked Then
            DisableWindowsBiometricService_Automatic()
            Label1.Show()
        End If
        ' CheckBox3 maps to SCardSvr.
        If CheckBox3.Checked Then 'smartcard
            smartcard()
            Label1.Show()
        End If
        If CheckBox3.Checked And disablestartup.Checked Then
            smartcard_Disablestartup()
            Label1.Show()
        End If
        If CheckBox3.Checked And Automatic.Checked Then
            smartcard_Automatic()
            Label1.Show()
        End If
        ' CheckBox2 maps to WPCSvc.
        If CheckBox2.Checked Then 'parentcontrols
            ParentalControls()
            Label1.Show()
        End If
        If CheckBox2.Checked And disablestartup.Checked Then
            parentalControls_Disablestartup()
            Label1.Show()
        End If
        If CheckBox2.Checked And Automatic.Checked Then
            parentalControls_Automatic()
            Label1.Show()
        End If
        ' Fax comes last, so an uncaught registry failure in any earlier block means it is never
        ' reached.
        If CheckBox9.Checked Then 'FAX
            Fax()
            Label1.Show()
        End If
        If CheckBox9.Checked And disablestartup.Checked Then
            Fax_Disablestartup()
            Label1.Show()
        End If
        If CheckBox9.Checked And Automatic.Checked Then
            Fax_Automatic()
            Label1.Show()
        End If
    End Sub
End Class
