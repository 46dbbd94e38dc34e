' Click handlers for the form's system and troubleshooting fixes, each working on its own by
' changing registry values, running command-line tools through Shell or RunInCMD, or deleting
' files; many end by calling Balloon once their steps are done. Handlers that use On Error Resume
' Next carry on past any failed step and still reach Balloon. Handlers that use Try stop at the
' first exception and show its message and stack trace instead. Service fixes stop a service with
' a waiting Shell call before touching its files and start it again afterwards, so the order of
' those calls matters. Troubleshooter buttons start msdt without waiting and do not call Balloon.
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Main_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the Windows Update history log by stopping both services, deleting edb.log, and
    ''' starting them again.
    ''' </summary>
    Public Sub ClearWindowsUpdateHistory_Click(sender As Object, e As EventArgs) Handles ClearWindowsUpdateHistory.Click
        ' Any failed step is skipped and the next one runs, so the services are restarted and
        ' Balloon is shown even if the delete fails, for example when the log is missing.
        On Error Resume Next
        ' Wait is True, so each net command finishes before the next step; the log is deleted only
        ' after the services holding it have stopped.
        Shell("net stop wuauserv", AppWinStyle.NormalFocus, True)
        Shell("net stop AeLookupSvc", AppWinStyle.NormalFocus, True)
        ' DeletePermanently bypasses the Recycle Bin; OnlyErrorDialogs lets the file system show
        ' its own dialog if the delete fails.
        My.Computer.FileSystem.DeleteFile("C:\Windows\SoftwareDistribution\DataStore\Logs\edb.log", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
        Shell("net start wuauserv", AppWinStyle.NormalFocus, True)
        Shell("net start AeLookupSvc", AppWinStyle.NormalFocus, True)
        Balloon()
    End Sub

    ''' <summary>
    ''' Resets all Windows Firewall settings to their defaults with netsh, in a hidden window, and
    ''' waits until it finishes.
    ''' </summary>
    Public Sub ResetWindowsFirewall_Click(sender As Object, e As EventArgs) Handles ResetWindowsFirewall.Click
        Try
            Shell("netsh advfirewall reset", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            ' Exceptions here come from starting netsh, not from its result, because Shell returns
            ' as soon as the process ends, whatever its exit code.
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' WSReset.exe resets the Store cache; Process.Start does not wait, so Balloon appears while
    ''' the reset is still running.
    ''' </summary>
    Public Sub ClearStoreCache_Click(sender As Object, e As EventArgs) Handles ClearStoreCache.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("WSReset.exe")
        Balloon()
    End Sub

    ''' <summary>
    ''' Stops Windows Update and renames its SoftwareDistribution folder to
    ''' SoftwareDistribution.bck, so that the service starts again without the old folder.
    ''' </summary>
    Public Sub TheApplicationsWasNotInstalled_Click(sender As Object, e As EventArgs) Handles TheApplicationsWasNotInstalled.Click
        ' The stop waits, so the folder is no longer in use when the rename runs.
        Shell("net stop wuauserv", AppWinStyle.MinimizedFocus, True) 'Windows Update Service
        ' If SoftwareDistribution.bck already exists, ren fails and the folder keeps its old name;
        ' nothing here checks the result.
        RunInCMD("cmd.exe /c ren C:\Windows\SoftwareDistribution SoftwareDistribution.bck", AppWinStyle.Hide, True)
        ' Without a Wait argument, Shell returns at once, so Balloon can appear before the service
        ' has started.
        Shell("net start wuauserv") 'Windows Update Service
        Balloon()
    End Sub

    ''' <summary>
    ''' Where SomethingHappened_Click writes its scripts: the user's own local application data,
    ''' which other users cannot change before the elevated script runs.
    ''' </summary>
    Public Shared ReadOnly ScriptFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "UWT")

    ''' <summary>
    ''' One handler serves three buttons: it writes a batch file and a PowerShell script to
    ''' ScriptFolder and runs the batch, which starts an elevated PowerShell to re-register every
    ''' AppX package of the current user.
    ''' </summary>
    Public Sub SomethingHappened_Click(sender As Object, e As EventArgs) Handles SomethingHappened.Click, reregisterapps.Click, StartMenuDoesNTOpen.Click
        Try
            ' The batch starts a second PowerShell with -Verb RunAs, which asks for elevation, and
            ' passes it script1.ps1 with ExecutionPolicy Bypass so that the policy cannot block
            ' the script.
            Dim BatchScript As String = "@ECHO OFF" + Environment.NewLine +
                         "PowerShell.exe -NoProfile -Command ""& {Start-Process PowerShell.exe -ArgumentList '-NoProfile -ExecutionPolicy Bypass -File """"" + Path.Combine(ScriptFolder, "script1.ps1") + """""' -Verb RunAs}"""
            ' For each package found by Get-AppXPackage, Add-AppxPackage -Register reinstalls it
            ' from the AppXManifest.xml in its InstallLocation.
            Dim PowerShellScript As String = "Get-AppXPackage | Foreach {Add-AppxPackage -DisableDevelopmentMode -Register ""$($_.InstallLocation)\AppXManifest.xml""}"
            ' CreateDirectory does nothing if the folder already exists; it must run before either
            ' WriteAllText, which cannot create missing folders.
            My.Computer.FileSystem.CreateDirectory(ScriptFolder)
            ' Append is False, so each run overwrites the earlier scripts instead of adding to
            ' them.
            My.Computer.FileSystem.WriteAllText(Path.Combine(ScriptFolder, "script.bat"), BatchScript, False)
            My.Computer.FileSystem.WriteAllText(Path.Combine(ScriptFolder, "script1.ps1"), PowerShellScript, False)
            ' Both files are written before the batch starts, because the batch refers to
            ' script1.ps1 by path; Process.Start opens the .bat through the shell and does not
            ' wait for it.
            System.Diagnostics.Process.Start(Path.Combine(ScriptFolder, "script.bat"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every .log file directly inside the AppRepository folder; subfolders are not
    ''' searched.
    ''' </summary>
    Public Sub DeleteAppRepositoryLogs()
        ' GetFiles throws if the folder is missing or cannot be read; that exception is not caught
        ' inside this method.
        Dim colFiles As String() = Directory.GetFiles("C:\ProgramData\Microsoft\Windows\AppRepository", "*.log", IO.SearchOption.TopDirectoryOnly)
        For Each strFile As String In colFiles
            ' Each file has its own Try, so a locked or protected log only shows a message and the
            ' loop goes on to the next file.
            Try
                My.Computer.FileSystem.DeleteFile(strFile, UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
            Catch ex As Exception
                MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
            End Try
        Next
    End Sub
    Public Sub SomethingHappenedAndWindows_Click(sender As Object, e As EventArgs)
        On Error Resume Next
    End Sub
    Public Sub ThisAppCouldntBeInstalled_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Process.Start with a URL opens it in the default browser.
    ''' </summary>
    Public Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.sample-software.example")
    End Sub
    Public Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.linkedin.com/in/example-developer")
    End Sub
    Public Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Process.Start("https://www.sample-software.example/fixwin-11-for-windows")
    End Sub
    Public Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("http://forum.sample-software.example/freeware/37455-feedback-support-fixwin-10-windows-10-a.html")
    End Sub
    Public Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ' RunWorkerAsync throws InvalidOperationException if BackgroundWorker2 is still busy from
        ' an earlier click.
        BackgroundWorker2.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Re-enables Task Manager by removing the DisableTaskMgr policy value for the current user.
    ''' </summary>
    Public Sub TaskManagerHasBeen_Click(sender As Object, e As EventArgs) Handles TaskManagerHasBeen.Click
        On Error Resume Next
        ' CreateSubKey opens System, or creates it if missing, and DeleteValue with False does not
        ' throw when the value is absent. If the Policies key is missing, OpenSubKey returns
        ' Nothing and the whole line is skipped.
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").DeleteValue("DisableTaskMgr", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Removes the DisableCMD policy for the current user in the same way: the key is created if
    ''' needed and a missing value is ignored.
    ''' </summary>
    Public Sub CommandPromptHasBeen_Click(sender As Object, e As EventArgs) Handles CommandPromptHasBeen.Click
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows", True).CreateSubKey("System").DeleteValue("DisableCMD", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Removes the current user's DisableRegistryTools policy value, using the same pattern as the
    ''' Task Manager fix.
    ''' </summary>
    Public Sub RegistryEditorHasBeen_Click(sender As Object, e As EventArgs) Handles RegistryEditorHasBeen.Click
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").DeleteValue("DisableRegistryTools", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Deletes the whole MMC policy subtree, with every snap-in restriction under it; False means
    ''' no error if the key does not exist.
    ''' </summary>
    Public Sub EnableMMCSnap_Click(sender As Object, e As EventArgs) Handles EnableMMCSnap.Click
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft", True).DeleteSubKeyTree("MMC", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Resets Windows Search: stops it, sets it to start automatically, marks its setup as not
    ''' completed, and starts it again.
    ''' </summary>
    Public Sub ResetWindowsSearch_Click(sender As Object, e As EventArgs) Handles ResetWindowsSearch.Click
        Try
            ' /Y answers yes to net's prompt about stopping dependent services, so the hidden
            ' command cannot wait for input.
            Shell("net stop WSearch /Y", AppWinStyle.Hide, True)
            ' A Start value of 2 means automatic start. Writing under HKLM needs elevation;
            ' without it, or if the key is missing, the exception goes to the Catch and the
            ' service stays stopped.
            Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\WSearch", True).SetValue("Start", 2, RegistryValueKind.DWord)
            Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows Search", True).SetValue("SetupCompletedSuccessfully", 0, RegistryValueKind.DWord)
            ' The restart comes after both registry writes, so the service reads the new values
            ' when it starts.
            Shell("net start WSearch", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables System Restore by removing both the DisableConfig and DisableSR policy values.
    ''' </summary>
    Public Sub SystemRestoreHasBeen_Click(sender As Object, e As EventArgs) Handles SystemRestoreHasBeen.Click
        On Error Resume Next
        ' Each line opens the key again; because of Resume Next, a failure on the first value does
        ' not stop the second.
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows NT", True).CreateSubKey("SystemRestore").DeleteValue("DisableConfig", False)
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows NT", True).CreateSubKey("SystemRestore").DeleteValue("DisableSR", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Starts Plug and Play now and sets its Start value to 2 so that it starts automatically from
    ''' the next boot.
    ''' </summary>
    Public Sub DeviceManagerIsNot_Click(sender As Object, e As EventArgs) Handles DeviceManagerIsNot.Click
        On Error Resume Next
        Shell("net Start PlugPlay", AppWinStyle.Hide, True)
        Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\PlugPlay", True).SetValue("Start", 2, RegistryValueKind.DWord)
        Balloon()
    End Sub

    ''' <summary>
    ''' Registers a set of system DLLs with regsvr32, then writes the embedded TextFile1 resource
    ''' out as WinDef.reg and opens it.
    ''' </summary>
    Public Sub RepairWindowsDefender_Click(sender As Object, e As EventArgs) Handles RepairWindowsDefender.Click
        Try
            ' Wait is False and there is no /s switch, so all nine regsvr32 calls run at the same
            ' time and each may show its own result dialog.
            Shell("regsvr32 wuaueng.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 wucltui.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 softpub.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 wintrust.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 initpki.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 wups.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 wuweb.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 atl.dll", AppWinStyle.Hide, False)
            Shell("regsvr32 mssip32.dll", AppWinStyle.Hide, False)
            ' WriteAllText overwrites any earlier WinDef.reg in the program folder; opening the
            ' file with Process.Start hands it to the .reg file handler, which asks the user
            ' before importing.
            IO.File.WriteAllText(Application.StartupPath + "\WinDef.reg", My.Resources.TextFile1)
            Process.Start(Application.StartupPath + "\WinDef.reg")
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Turns hibernation on with powercfg and makes Explorer's power flyout show the Hibernate
    ''' option.
    ''' </summary>
    Public Sub EnableHibernate_Click(sender As Object, e As EventArgs) Handles EnableHibernate.Click
        On Error Resume Next
        ' Shell does not wait, so the registry write and Balloon run while powercfg may still be
        ' working.
        Shell("cmd.exe /c powercfg -h on", AppWinStyle.Hide, False)
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowHibernateOption", 1, RegistryValueKind.DWord)
        Balloon()
    End Sub

    ''' <summary>
    ''' Sets PROMPT_ON_DELETE to 1 so Sticky Notes asks again before deleting a note; CreateSubKey
    ''' makes the Applets\StickyNotes path if it is missing.
    ''' </summary>
    Public Sub RestoreStickyNotes_Click(sender As Object, e As EventArgs) Handles RestoreStickyNotes.Click
        Try
            Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Applets\StickyNotes").SetValue("PROMPT_ON_DELETE", 1, RegistryValueKind.DWord)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Turns window arrangement back on for the current user and removes the value that disables
    ''' desktop preview.
    ''' </summary>
    Public Sub AeroNotWorking_Click(sender As Object, e As EventArgs) Handles AeroNotWorking.Click
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).SetValue("WindowArrangementActive", 1, RegistryValueKind.DWord)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).DeleteValue("DisablePreviewDesktop", False)
        Balloon()
    End Sub

    Public Sub FixCorruptedDesktopIcons_Click(sender As Object, e As EventArgs) Handles FixCorruptedDesktopIcons.Click
        Try
            ' If the cache cleanup throws, Balloon is skipped and the Catch shows the error
            ' instead.
            Utils.DeleteThumbnailAndIconCacheFiles()
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    End Sub
    ''' <summary>
    ''' Empties the Recycle Bin on every drive by deleting each drive's $RECYCLE.BIN folder, but
    ''' only after the user answers Yes.
    ''' </summary>
    Public Sub ResetRecycleBin_Click(sender As Object, e As EventArgs) Handles ResetRecycleBin.Click
        On Error Resume Next
        ' Any answer other than Yes leaves the drives untouched and shows no Balloon.
        Dim Result = MsgBox("It will delete all your recycle bin items. Do you want to continue?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If Result = MsgBoxResult.Yes Then
            For Each Item In My.Computer.FileSystem.Drives
                ' Item.Name includes the trailing backslash, so drive C: gives "rd /s /q
                ' C:\$RECYCLE.BIN". Shell does not wait, so all drives are cleared in parallel; rd
                ' fails quietly on drives with no media or no such folder.
                Shell("cmd.exe /c rd /s /q " & Item.Name & "$RECYCLE.BIN")
            Next
            Balloon()
        End If
    End Sub

    ''' <summary>
    ''' Re-registers the Settings app's package from the ImmersiveControlPanel manifest; PowerShell,
    ''' not Shell, expands $Env:SystemRoot.
    ''' </summary>
    Public Sub ResetPCSettings_Click(sender As Object, e As EventArgs) Handles ResetPCSettings.Click
        ' There is no error handling here, so if powershell cannot be started the exception leaves
        ' this handler.
        Shell("powershell -ExecutionPolicy Unrestricted Add-AppxPackage -DisableDevelopmentMode -Register $Env:SystemRoot\ImmersiveControlPanel\AppxManifest.xml", AppWinStyle.Hide, True)
        Balloon()
    End Sub

    ''' <summary>
    ''' Sets the machine policy DisableFileSync to 1; Revert_Click removes that same value, so the
    ''' two buttons undo each other.
    ''' </summary>
    Public Sub DisableOnedrive_Click(sender As Object, e As EventArgs) Handles DisableOnedrive.Click
        On Error Resume Next
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows", True).CreateSubKey("OneDrive").SetValue("DisableFileSync", 1, RegistryValueKind.DWord)
        Balloon()
    End Sub

    ''' <summary>
    ''' Removes DisableFileSync, undoing DisableOnedrive_Click; a missing value is ignored because
    ''' of the False argument.
    ''' </summary>
    Public Sub Revert_Click(sender As Object, e As EventArgs) Handles Revert.Click
        On Error Resume Next
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows", True).CreateSubKey("OneDrive").DeleteValue("DisableFileSync", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Removes the UpperFilters and LowerFilters lists from the device class key named by this
    ''' GUID, so no filter drivers are loaded for the devices of that class.
    ''' </summary>
    Public Sub CDDriveOrDVD_Click(sender As Object, e As EventArgs) Handles CDDriveOrDVD.Click
        On Error Resume Next
        ' If the class key is missing, OpenSubKey returns Nothing, the call fails, and Resume Next
        ' moves on to the next line.
        Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}", True).DeleteValue("UpperFilters", False)
        Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}", True).DeleteValue("LowerFilters", False)
        Balloon()
    End Sub
    Public Sub ResetIE_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        ' Opens the Internet Explorer reset dialog from inetcpl.cpl; Wait is True, so the handler
        ' returns only after that dialog closes.
        Shell("rundll32.exe inetcpl.cpl,ResetIEtoDefaults", AppWinStyle.Hide, True)
    End Sub
    ''' <summary>
    ''' Stops Internet Explorer from offering the script debugger and from showing an error dialog
    ''' on every script error, by writing three string values.
    ''' </summary>
    Public Sub RuntimeErrors_Click(sender As Object, e As EventArgs)

        On Error Resume Next
        ' The values are the strings "yes" and "no", not DWORDs; the key is opened again for each
        ' write.
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Disable Script Debugger", "yes", RegistryValueKind.String)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DisableScriptDebuggerIE", "yes", RegistryValueKind.String)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Error Dlg Displayed On Every Error", "no", RegistryValueKind.String)
        Balloon()
    End Sub
    ''' <summary>
    ''' Raises the number of connections per server to 10, for both HTTP 1.0 servers and other
    ''' servers.
    ''' </summary>
    Public Sub OptimizeIE_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).SetValue("MaxConnectionsPer1_0Server", 10, RegistryValueKind.DWord)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).SetValue("MaxConnectionsPerServer", 10, RegistryValueKind.DWord)
        Balloon()
    End Sub
    Public Sub PlayingAudio_Click(sender As Object, e As EventArgs) Handles PlayingAudio.Click
        Try
            ' cmd expands %systemroot% before msdt runs; the -id value names the troubleshooter
            ' pack to open. Wait is False, so only a failure to start cmd reaches the Catch.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id AudioPlaybackDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub RecordingAudio_Click(sender As Object, e As EventArgs) Handles RecordingAudio.Click
        Try
            ' Same pattern as the playback troubleshooter, opening the audio recording pack
            ' instead.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id AudioRecordingDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub HardwareAndDevices_Click(sender As Object, e As EventArgs) Handles HardwareAndDevices.Click
        Try
            ' Opens the hardware and devices troubleshooter; msdt shows its own window even though
            ' cmd runs hidden.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id DeviceDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub InternetConnections_Click(sender As Object, e As EventArgs) Handles InternetConnections.Click
        Try
            ' Opens the network troubleshooter for web connections.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id NetworkDiagnosticsWeb", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub Power_Click(sender As Object, e As EventArgs) Handles Power.Click
        Try
            ' Opens the power troubleshooter; no Balloon is shown, because the troubleshooter
            ' itself reports its result.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id PowerDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub Printer_Click(sender As Object, e As EventArgs) Handles Printer.Click
        Try
            ' Opens the printer troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id PrinterDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub SharedFolders_Click(sender As Object, e As EventArgs) Handles SharedFolders.Click
        Try
            ' Opens the network troubleshooter for file shares.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id NetworkDiagnosticsFileShare", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub Homegroup_Click(sender As Object, e As EventArgs) Handles Homegroup.Click
        Try
            ' Opens the HomeGroup troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id HomeGroupDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub IEPerformance_Click(sender As Object, e As EventArgs) Handles IEPerformance.Click
        Try
            ' Opens the Internet Explorer browsing troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id IEBrowseWebDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub IESafety_Click(sender As Object, e As EventArgs) Handles IESafety.Click
        Try
            ' Opens the Internet Explorer security troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id IESecurityDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub WMPSettings_Click(sender As Object, e As EventArgs) Handles WMPSettings.Click
        Try
            ' Opens the Windows Media Player settings troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id WindowsMediaPlayerConfigurationDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub WMPLibrary_Click(sender As Object, e As EventArgs) Handles WMPLibrary.Click
        Try
            ' Opens the Windows Media Player library troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id WindowsMediaPlayerLibraryDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub ActionCenterAnd_Click(sender As Object, e As EventArgs) Handles ActionCenterAnd.Click
        Try
            ' Both services are stopped before the WMI repository is removed, and started again
            ' after; WMI builds a new repository when it starts.
            RunInCMD("net stop winmgmt", AppWinStyle.Hide, True)
            ' Each step waits, so the folder is deleted only after both stops have finished, and
            ' the services start in the reverse order of stopping.
            RunInCMD("net stop wscsvc", AppWinStyle.Hide, True)
            ' The doubled quotes in the VB string become one pair of quotes, so the path stays a
            ' single argument for rd even if %windir% contains spaces.
            RunInCMD("rd /s /q ""%windir%\System32\wbem\Repository""", AppWinStyle.Hide, True)
            RunInCMD("net start wscsvc", AppWinStyle.Hide, True)
            RunInCMD("net start winmgmt", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub ResetWindowsSecurity_Click(sender As Object, e As EventArgs) Handles ResetWindowsSecurity.Click
        Try
            ' defltbase.inf holds the default security settings; cmd expands %windir%.
            RunInCMD("secedit /configure /cfg %windir%\inf\defltbase.inf /db defltbase.sdb /verbose", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub recoveryimagecant_Click(sender As Object, e As EventArgs) Handles recoveryimagecant.Click
        On Error Resume Next
        ' Start 2 makes Volume Shadow Copy start automatically; it is started now as well.
        Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\VSS", True).SetValue("Start", 2, RegistryValueKind.DWord)
        ' A Resume Next failure, such as a missing key or no rights, is skipped, and the service
        ' is still started and Balloon still shown.
        Shell("net start vss", AppWinStyle.Hide, True)
        Balloon()
    End Sub

    Public Sub wmp_Click(sender As Object, e As EventArgs) Handles wmp.Click
        Try
            ' /s suppresses regsvr32's dialogs, and waiting keeps the two registrations in order
            ' before Balloon.
            Shell("regsvr32 /s jscript.dll", AppWinStyle.Hide, True)
            Shell("regsvr32 /s vbscript.dll", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub officedocsdonotopen_Click(sender As Object, e As EventArgs) Handles officedocsdonotopen.Click
        Try
            ' Grants read and execute on the Office folder to all app packages (S-1-15-2-1),
            ' inherited by its subfolders and files.
            RunInCMD("icacls ""%programfiles%\Microsoft Office 15"" /grant *S-1-15-2-1:(OI)(CI)RX", AppWinStyle.Hide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub WindowsScriptHost_Click(sender As Object, e As EventArgs) Handles WindowsScriptHost.Click
        On Error Resume Next
        ' Without the Enabled value, Windows Script Host is enabled again.
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows Script Host\Settings", True).DeleteValue("Enabled", False)
        Balloon()
    End Sub

    ''' <summary>
    ''' Removes the TaskbarNoNotification policy value for the current user; CreateSubKey makes the
    ''' Explorer key first if it is missing.
    ''' </summary>
    Public Sub balloontips_Click(sender As Object, e As EventArgs) Handles balloontips.Click
        On Error Resume Next
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer").DeleteValue("TaskbarNoNotification", False)
        Balloon()
    End Sub

    Public Sub TaskbarJumplist_Click(sender As Object, e As EventArgs) Handles TaskbarJumplist.Click
        Try
            ' Windows builds both jumplist folders again, empty, when they are gone.
            Dim recent As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Windows", "Recent")
            ' Both folders are handled in one loop; the Exists check means a folder that is
            ' already missing is skipped instead of throwing.
            For Each jumplistFolder As String In {"AutomaticDestinations", "CustomDestinations"}
                ' Recursive is True, so all jumplist files go with the folder; a file in use
                ' throws, and then Balloon is skipped and the Catch reports the error.
                If Directory.Exists(Path.Combine(recent, jumplistFolder)) Then Directory.Delete(Path.Combine(recent, jumplistFolder), True)
            Next
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub dism_Click(sender As Object, e As EventArgs) Handles dism.Click
        ' The same DISM repair as the Welcome page's Repair Windows System Image.
        CommandLink1_Click(sender, e)
    End Sub
    Public Sub IncomingConnections_Click(sender As Object, e As EventArgs) Handles IncomingConnections.Click
        Try
            ' Opens the network troubleshooter for incoming connections.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id NetworkDiagnosticsInbound", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub NetworkAdapter_Click(sender As Object, e As EventArgs) Handles NetworkAdapter.Click
        Try
            ' Opens the network adapter troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id NetworkDiagnosticsNetworkAdapter", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub SystemMaintenence_Click(sender As Object, e As EventArgs) Handles SystemMaintenence.Click
        Try
            ' Opens the system maintenance troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id MaintenanceDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub WMPDVD_Click(sender As Object, e As EventArgs) Handles WMPDVD.Click
        Try
            ' Opens the Windows Media Player DVD troubleshooter.
            Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id WindowsMediaPlayerDVDDiagnostic", AppWinStyle.Hide, False) 'Launchs an msdt Diagnostic
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Sample Software!", MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
