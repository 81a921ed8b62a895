' Checks the Windows version and a machine-wide registry flag. If the flag is not set, it asks the
' user with a Yes/No box that defaults to No. If the user agrees and the process runs as an
' Administrator, it writes DWORD values under HKEY_LOCAL_MACHINE. Problems are reported through
' desktop alerts instead of being thrown. All registry access goes through the two helpers at the
' end, whose exceptions land in the callers' Try blocks.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Module WindowsTweaks
    ''' <summary>
    ''' Runs in three stages: classify the OS, stop early on newer builds, then prompt and write. In
    ''' the first stage, only a major version below 10 stops the method. A blank classification or
    ''' an exception there raises an alert and then carries on.
    ''' </summary>
    Friend Sub ApplyWindowsTweaks(ByVal owner As IWin32Window)
        Dim CurrentWindowsPrincipal As System.Security.Principal.WindowsPrincipal
        Dim OperationSystemName As String

        Try
            OperationSystemName = String.Empty

            ' For major version 10 and above, the registry value is converted to an integer and
            ' compared with 1903. For example, a stored 1809 leaves the name blank, while 2004
            ' gives "Windows 10".
            If Environment.OSVersion.Version.Major < 10 Then
                OperationSystemName = "Windows 8"
            ElseIf Convert.ToInt32(ReadWindowsRegistrySetting("", "", String.Empty)) < 1903 Then
                OperationSystemName = ""
            Else
                OperationSystemName = "Windows 10"
            End If

            If OperationSystemName = "Windows 8" Then
                DesktopAlert.Show("Operating System not supported", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                Return
            ElseIf String.IsNullOrWhiteSpace(OperationSystemName) Then
                DesktopAlert.Show("", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
            End If
        Catch ex As Exception
            ' A value that cannot be converted lands here. The message is shown, and execution
            ' still goes on to the build check.
            DesktopAlert.Show("" & ex.Message, ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try

        ' This check sits outside the first Try, so it runs even after an alert there. For
        ' example, build 19045 continues to the registry stage, while build 22621 returns.
        If Environment.OSVersion.Version.Major = 10 AndAlso Environment.OSVersion.Version.Build >= 22000 Then
            Return
        End If

        Try
            ' A non-zero DWORD counts as set and ends the method. A missing key or value yields
            ' the False default and starts the prompt.
            If Not Convert.ToBoolean(ReadWindowsRegistrySetting("", "", False)) Then
                ' Button2 makes No the default, so pressing Enter declines without touching the
                ' registry.
                If MessageBoxEx.Show(owner, "Your system does not appear to have a valid P6 SSL Certificate store which is required." & vbNewLine & "Would you like to inspect your system for the certificate store?", "Perform System Check?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Return
                End If

                ' Writes under HKEY_LOCAL_MACHINE need elevation, so a user without the
                ' Administrator role only gets an alert.
                CurrentWindowsPrincipal = New System.Security.Principal.WindowsPrincipal(System.Security.Principal.WindowsIdentity.GetCurrent)
                ' 2. ensure we have local admin rights so we can configure the windows registry
                If CurrentWindowsPrincipal.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator) Then
                    Try
                        ' The four writes run in order, so a failure partway leaves the earlier
                        ' values in place. Boolean values are stored as DWORD 1 or 0.
                        WriteWindowsRegistrySetting("", "ForceSoftkeys", False, Microsoft.Win32.RegistryValueKind.DWord)
                        WriteWindowsRegistrySetting("", "UseHardwareCSP", True, Microsoft.Win32.RegistryValueKind.DWord)
                        WriteWindowsRegistrySetting("", "UseVMCSP", False, Microsoft.Win32.RegistryValueKind.DWord)
                        WriteWindowsRegistrySetting("", "UseAuxCSP", True, Microsoft.Win32.RegistryValueKind.DWord)
                    Catch ex As Exception
                        DesktopAlert.Show("Failed to write to Windows Registry", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                    End Try
                Else
                    DesktopAlert.Show("", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                End If
            End If
        Catch ex As Exception
            DesktopAlert.Show("" & ex.Message, ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the flag is already set or has just been written. Returns False when the
    ''' user declines, lacks Administrator rights, or the read or write fails.
    ''' </summary>
    Friend Function TryApplyRegistryTweak(ByVal owner As IWin32Window) As Boolean
        Dim CurrentWindowsPrincipal As System.Security.Principal.WindowsPrincipal
        Dim HasTweakBeenApplied As Boolean = False

        Try
            If Convert.ToBoolean(ReadWindowsRegistrySetting("", "", False)) Then
                HasTweakBeenApplied = True
            ElseIf MessageBoxEx.Show(owner, "Your system does not appear to have a valid P6 SSL Certificate store which is required." & vbNewLine & "Would you like to inspect your system for the certificate store?", "Perform System Check?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then
                CurrentWindowsPrincipal = New System.Security.Principal.WindowsPrincipal(System.Security.Principal.WindowsIdentity.GetCurrent)
                ' 2. ensure we have local admin rights so we can configure the windows registry
                If CurrentWindowsPrincipal.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator) Then
                    Try
                        WriteWindowsRegistrySetting("", "", True, Microsoft.Win32.RegistryValueKind.DWord)
                        ' Set only after the write returns, so an exception leaves the result
                        ' False.
                        HasTweakBeenApplied = True
                    Catch ex As Exception
                        DesktopAlert.Show("Failed to write to Windows Registry", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                    End Try
                Else
                    DesktopAlert.Show("", ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                End If
            End If
        Catch ex As Exception
            DesktopAlert.Show("" & ex.Message, ChrW(&HF0F3), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try

        Return HasTweakBeenApplied

    End Function

    ''' <summary>
    ''' Reads a value of a key under HKEY_LOCAL_MACHINE; the default when the key or the value is not there.
    ''' </summary>
    Friend Function ReadWindowsRegistrySetting(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
        ' The key is opened read-only, and Using closes the handle on both return paths. Callers
        ' convert the returned object with Convert.ToInt32 or Convert.ToBoolean.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyName, False)
            If key Is Nothing Then Return defaultValue
            Return key.GetValue(valueName, defaultValue)
        End Using
    End Function

    ''' <summary>
    ''' Writes a value of a key under HKEY_LOCAL_MACHINE, creating the key when it is not there.
    ''' </summary>
    Friend Sub WriteWindowsRegistrySetting(ByVal keyName As String, ByVal valueName As String, ByVal value As Object, ByVal valueKind As Microsoft.Win32.RegistryValueKind)
        ' Repeated calls overwrite the existing value, and access errors propagate to the caller's
        ' Try.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(keyName)
            key.SetValue(valueName, value, valueKind)
        End Using
    End Sub

End Module
