''' <summary>
''' Jobs 4 to 7, 9 and 10: every fix of a page clicked as a user clicks it, with what its code
''' changes in the registry and what it starts, as the stand-ins record it.
''' </summary>
Public Class FixPageTests

    Private Const RecycleBin As String = "{645FF040-5081-101B-9F08-00AA002F954E}"
    Private Const Policies As String = "Software\Microsoft\Windows\CurrentVersion\Policies"
    Private Shared ReadOnly HKCU As RegistryKey = Registry.CurrentUser
    Private Shared ReadOnly HKLM As RegistryKey = Registry.LocalMachine

    ''' <summary>
    ''' Each command is waited for, up to the 30 seconds of Eventually, rather than read once,
    ''' because programs the fixes start may still be writing to the log after AsUser returns. The
    ''' log is only searched for the text, so neither order nor how often a command ran is checked.
    ''' </summary>
    Private Shared Sub AssertStarted(ParamArray commands As String())
        For Each command As String In commands
            Assert.True(Eventually(Function() Programs().Contains(command)), command & " was not started; recorded:" & Environment.NewLine & Programs())
        Next
    End Sub

    <Fact>
    Public Sub FileExplorerFixes()
        ' Each value is first set to the broken state that a fix repairs, so every assertion below
        ' can pass only if a fix changed it.
        SetValue(HKCU, Policies & "\NonEnum", RecycleBin, 1)
        SetValue(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", RecycleBin, 1)
        SetValue(HKLM, "SYSTEM\CurrentControlSet\Services\WerSvc", "Start", 3)
        SetValue(HKCU, Policies & "\Explorer", "NoFolderOptions", 1)
        SetValue(HKLM, Policies & "\Explorer", "NoFolderOptions", 1)
        ' Only the parent key is made here; the DefaultIcon subkey and its value, checked below,
        ' must come from a fix.
        HKCU.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID").Close()
        SetValue(HKLM, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "Shell", "other.exe")
        SetValue(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "IconsOnly", 1)
        SetValue(HKLM, "SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}", "UpperFilters", "x")
        SetValue(HKLM, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL", "CheckedValue", 0)
        SetValue(HKLM, Policies & "\NonEnum", RecycleBin, 1)
        ' AsUser shows File Explorer's page through its side link and clicks its buttons in page
        ' order. The Host timer answers every message box Yes, which lets the recycle bin
        ' confirmation go on to run rd.
        AsUser(Sub(form) form.Side_FileExplorer_LinkClicked(Nothing, Nothing), Sub(form) ClickEveryFix(form.FileExplorer))
        Assert.Null(ValueOf(HKCU, Policies & "\NonEnum", RecycleBin))
        Assert.Null(ValueOf(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", RecycleBin))
        ' Start goes from 3 to 4; in a Windows service key, 3 is a manual start and 4 is disabled.
        Assert.Equal(4, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Services\WerSvc", "Start"))
        Assert.Null(ValueOf(HKCU, Policies & "\Explorer", "NoFolderOptions"))
        Assert.Null(ValueOf(HKLM, Policies & "\Explorer", "NoFolderOptions"))
        Assert.Equal("C:\Windows\System32\imageres.dll,-55", ValueOf(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\" & RecycleBin & "\DefaultIcon", "empty"))
        Assert.Equal("explorer.exe", ValueOf(HKLM, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "Shell"))
        Assert.Equal(0, ValueOf(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "IconsOnly"))
        Assert.Null(ValueOf(HKLM, "SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}", "UpperFilters"))
        Assert.Equal(1, ValueOf(HKLM, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL", "CheckedValue"))
        ' The HKCU NonEnum value is deleted, but this HKLM one must remain, set to 0.
        Assert.Equal(0, ValueOf(HKLM, Policies & "\NonEnum", RecycleBin))
        AssertStarted("mdsched", "regsvr32 /s ExplorerFrame.dll", "cmd.exe /c rd /s /q /$RECYCLE.BIN")
        Assert.Contains("It will delete all your recycle bin items. Do you want to continue?", Messages)
        ' AsUser calls Forget first, which clears Messages, so this counts only the success
        ' messages of this run; exactly 11 are required.
        Assert.Equal(11, Messages.Where(Function(m) m = Balloon).Count())
    End Sub

    <Fact>
    Public Sub InternetAndConnectivityFixes()
        SetValue(HKCU, "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab", 1)
        SetValue(HKLM, "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab", 1)
        Const UpdateLog As String = "C:\Windows\SoftwareDistribution\DataStore\Logs\edb.log"
        ' The update log exists beforehand, so its absence afterwards shows that a fix deleted it.
        File.WriteAllText(UpdateLog, "log")
        AsUser(Sub(form) form.Side_Internet_LinkClicked(Nothing, Nothing), Sub(form) ClickEveryFix(form.InternetConnectivity))
        Assert.False(File.Exists(UpdateLog))
        Assert.Null(ValueOf(HKCU, "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab"))
        Assert.Null(ValueOf(HKLM, "Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab"))
        ' Stop and start pairs such as AeLookupSvc and dnscache only need to appear; their order
        ' is not checked here.
        AssertStarted("cmd.exe /k DISM /online /enable-feature /featurename:TelnetClient", "netsh winsock reset", "netsh advfirewall reset",
                      "net stop wuauserv", "net stop AeLookupSvc", "net start AeLookupSvc", "ipconfig /flushdns", "net stop dnscache", "net start dnscache", "netsh int ip reset")
        Assert.Equal(6, Messages.Where(Function(m) m = Balloon).Count())
    End Sub

    <Fact>
    Public Sub SystemFixesFirstPage()
        ' Only the Control key is made; the Power subkey and EnergyEstimationEnabled must be
        ' created by a fix.
        HKLM.CreateSubKey("SYSTEM\CurrentControlSet\Control").Close()
        SetValue(HKLM, "SOFTWARE\Policies\Microsoft\Windows\OneDrive", "DisableFileSync", 1)
        AsUser(Sub(form) form.Side_ModernUI_LinkClicked(Nothing, Nothing),
            Sub(form)
                ClickEveryFix(form.Windows11)
                ' The script is checked inside the steps, while the form is still open and before
                ' AsUser returns.
                Assert.True(File.Exists(Path.Combine(Scripts, "script1.ps1")))
            End Sub)
        Assert.Equal(1, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Control\Power", "EnergyEstimationEnabled"))
        Assert.Equal(0, ValueOf(HKLM, "SOFTWARE\Microsoft\WindowsUpdate\UX", "IsConvergedUpdateStackEnabled"))
        Assert.Equal(0, ValueOf(HKLM, "SOFTWARE\Microsoft\WindowsUpdate\UX\Settings", "UxOption"))
        Assert.Equal(0, ValueOf(Registry.ClassesRoot, "CLSID\{018D5C66-4533-4307-9B53-224DE2ED1FE6}", "System.IsPinnedToNameSpaceTree"))
        ' Revert comes before Fix on the page, so OneDrive ends disabled.
        Assert.Equal(1, ValueOf(HKLM, "SOFTWARE\Policies\Microsoft\Windows\OneDrive", "DisableFileSync"))
        ' Each entry is matched as an exact substring of the log, so the doubled "cmd.exe /c", the
        ' casing of Dism and the spacing must stay exactly as the fixes write them.
        AssertStarted("cmd.exe /k DISM /online /enable-feature /featurename:Microsoft-Windows-Subsystem-Linux",
                      "cmd.exe /c cmd.exe /c ren C:\Windows\SoftwareDistribution SoftwareDistribution.bck",
                      "cmd.exe /k DISM /online /enable-feature /featurename:Microsoft-Hyper-V-All",
                      "cmd.exe /c start /max /d %localappdata%\Microsoft\OneDrive onedrive.exe /reset",
                      "cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth", "net stop bits", "netcfg -v -u dni_dne",
                      "powershell -ExecutionPolicy Unrestricted Add-AppxPackage -DisableDevelopmentMode -Register $Env:SystemRoot\ImmersiveControlPanel\AppxManifest.xml")
    End Sub

    <Fact>
    Public Sub SystemFixesSecondPageRunsItsBatchFilesAndDeletesThem()
        ' .jfif is set so that the .jpg a fix writes can be told apart from the starting value.
        SetValue(Registry.ClassesRoot, "MIME\Database\Content Type\image/jpeg", "Extension", ".jfif")
        ' The temp folder's batch files are listed before the run so that leftovers can be found
        ' afterwards.
        Dim batchFilesBefore As String() = Directory.GetFiles(Path.GetTempPath(), "*.bat")
        ' Here net takes a second, as stopping a busy service does.
        Dim slow As String = Directory.CreateDirectory(Path.Combine(Scratch, "slow")).FullName
        ' This script sleeps one second and then appends "net" with its arguments to the file
        ' named by FIXWIN_STUB_LOG, which is the same record that Programs reads. A step that does
        ' not wait for net therefore gets its own command logged first.
        File.WriteAllText(Path.Combine(slow, "net"), "#!/bin/sh" & vbLf & "sleep 1" & vbLf & "echo ""net $*"" >> ""$FIXWIN_STUB_LOG""" & vbLf)
        ' WaitForExit makes sure the script is executable before PATH changes and the fixes run.
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(slow, "net")).WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' With this folder first on PATH, this slow net is found before any other.
        Environment.SetEnvironmentVariable("PATH", slow & ":" & searchPath)
        Try
            AsUser(Sub(form) form.Side_ModernUI_LinkClicked(Nothing, Nothing), Sub(form) ClickEveryFix(form.WindowsStore))
        Finally
            ' PATH is restored in Finally, so later tests get the ordinary net even when AsUser
            ' throws.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        ' The update service is stopped before its folder is renamed.
        Assert.InRange(Programs().IndexOf("net stop wuauserv"), 0, Programs().IndexOf("ren C:\Windows\SoftwareDistribution"))
        Assert.Equal(".jpg", ValueOf(Registry.ClassesRoot, "MIME\Database\Content Type\image/jpeg", "Extension"))
        Assert.Equal(1, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown"))
        ' "tokens.dat" and "tokens.bar" are fragments that match any logged line holding them. The
        ' regsvr32 loop is expected as two lines joined by NewLine.
        AssertStarted("sfc /scannow", "DEL /F /S /Q /A %LocalAppData%\Microsoft\Windows\Explorer\thumbcache_*.db",
                      "cd /d %windir%\System32" & Environment.NewLine & "for %%f in (*.dll) do regsvr32 /s %%f",
                      "net stop sppsvc", "tokens.dat", "tokens.bar", "cscript.exe %windir%\system32\slmgr.vbs /rilc", "WSReset.exe")
        ' The same list before and after, in GetFiles order, means every batch file the page wrote
        ' was deleted again. A leftover, or any other new .bat in the temp folder, fails this
        ' check.
        Assert.Equal(batchFilesBefore, Directory.GetFiles(Path.GetTempPath(), "*.bat"))
        Assert.Equal(4, Messages.Where(Function(m) m = Balloon).Count())
    End Sub

    <Fact>
    Public Sub SystemToolsFixes()
        ' PlugPlay and WSearch start at 3 and 4, so the value 2 that the fixes write can be seen.
        SetValue(HKLM, "SYSTEM\CurrentControlSet\Services\PlugPlay", "Start", 3)
        SetValue(HKLM, "SOFTWARE\Policies\Microsoft\Windows NT\SystemRestore", "DisableSR", 1)
        SetValue(HKLM, "SYSTEM\CurrentControlSet\Services\WSearch", "Start", 4)
        SetValue(HKLM, "SOFTWARE\Microsoft\Windows Search", "SetupCompletedSuccessfully", 1)
        SetValue(HKCU, "Software\Policies\Microsoft\MMC\{snap-in}", "Restrict_Run", 1)
        SetValue(HKCU, Policies & "\System", "DisableRegistryTools", 1)
        SetValue(HKCU, Policies & "\System", "DisableTaskMgr", 1)
        SetValue(HKCU, "Software\Policies\Microsoft\Windows\System", "DisableCMD", 1)
        AsUser(Sub(form) form.Side_SystemTools_LinkClicked(Nothing, Nothing),
            Sub(form)
                ClickEveryFix(form.SystemTools)
                ' WinDef.reg in the startup folder must hold exactly the TextFile1 resource.
                Assert.Equal(FixWin.My.Resources.TextFile1, File.ReadAllText(Application.StartupPath + "\WinDef.reg"))
            End Sub)
        Assert.Equal(2, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Services\PlugPlay", "Start"))
        Assert.Null(ValueOf(HKLM, "SOFTWARE\Policies\Microsoft\Windows NT\SystemRestore", "DisableSR"))
        Assert.Equal(2, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Services\WSearch", "Start"))
        Assert.Equal(0, ValueOf(HKLM, "SOFTWARE\Microsoft\Windows Search", "SetupCompletedSuccessfully"))
        ' The whole MMC policy key must be gone, not just the {snap-in} value under it.
        Assert.Null(HKCU.OpenSubKey("Software\Policies\Microsoft\MMC"))
        Assert.Null(ValueOf(HKCU, Policies & "\System", "DisableRegistryTools"))
        Assert.Null(ValueOf(HKCU, Policies & "\System", "DisableTaskMgr"))
        Assert.Null(ValueOf(HKCU, "Software\Policies\Microsoft\Windows\System", "DisableCMD"))
        AssertStarted("cmd.exe /c secedit /configure /cfg %windir%\inf\defltbase.inf /db defltbase.sdb /verbose",
                      "cmd.exe /c net stop winmgmt", "cmd.exe /c rd /s /q %windir%\System32\wbem\Repository", "cmd.exe /c net start winmgmt",
                      "regsvr32 wuaueng.dll", "regsvr32 mssip32.dll", "net Start PlugPlay", "net stop WSearch /Y", "net start WSearch")
    End Sub

    <Fact>
    Public Sub TroubleshootersStartTheirMsdtTroubleshooters()
        AsUser(Sub(form) form.Side_Troubleshooting_LinkClicked(Nothing, Nothing), Sub(form) ClickEveryFix(form.Troubleshooting))
        For Each id As String In {"SearchDiagnostic", "WindowsUpdateDiagnostic", "WindowsMediaPlayerDVDDiagnostic", "WindowsMediaPlayerLibraryDiagnostic",
                                  "WindowsMediaPlayerConfigurationDiagnostic", "PrinterDiagnostic", "PowerDiagnostic", "MaintenanceDiagnostic", "IESecurityDiagnostic",
                                  "IEBrowseWebDiagnostic", "NetworkDiagnosticsInbound", "NetworkDiagnosticsNetworkAdapter", "HomeGroupDiagnostic",
                                  "NetworkDiagnosticsFileShare", "NetworkDiagnosticsWeb", "DeviceDiagnostic", "AudioRecordingDiagnostic", "AudioPlaybackDiagnostic"}
            ' The trailing NewLine makes the id end the logged line, so a longer id with the same
            ' beginning cannot satisfy the check.
            AssertStarted("cmd.exe /c %systemroot%\system32\msdt.exe -id " & id & Environment.NewLine)
        Next
    End Sub

    <Fact>
    Public Sub AdditionalFixes()
        Dim localAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim explorer As String = Path.Combine(localAppData, "Microsoft", "Windows", "Explorer")
        Directory.CreateDirectory(explorer)
        ' Three cache files and one startup log are made; after the fixes only the log may remain.
        For Each cacheFile As String In {Path.Combine(localAppData, "IconCache.db"), Path.Combine(explorer, "iconcache_16.db"), Path.Combine(explorer, "thumbcache_32.db"), Path.Combine(explorer, "ExplorerStartupLog.etl")}
            File.WriteAllText(cacheFile, "cache")
        Next
        Dim recent As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Windows", "Recent")
        Directory.CreateDirectory(Path.Combine(recent, "AutomaticDestinations"))
        Directory.CreateDirectory(Path.Combine(recent, "CustomDestinations"))
        ' Only the Explorer key is made; FlyoutMenuSettings and ShowHibernateOption under it must
        ' come from a fix.
        HKLM.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer").Close()
        SetValue(HKLM, "SYSTEM\CurrentControlSet\Services\VSS", "Start", 3)
        SetValue(HKLM, "SOFTWARE\Microsoft\Windows Script Host\Settings", "Enabled", 0)
        SetValue(HKCU, Policies & "\Explorer", "TaskbarNoNotification", 1)
        SetValue(HKCU, "Control Panel\Desktop", "WindowArrangementActive", 0)
        SetValue(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisablePreviewDesktop", 1)
        AsUser(Sub(form) form.Side_Additional_LinkClicked(Nothing, Nothing), Sub(form) ClickEveryFix(form.Additional))
        ' Exactly one file must remain, so iconcache_16.db and thumbcache_32.db must both be gone.
        Assert.Equal({Path.Combine(explorer, "ExplorerStartupLog.etl")}, Directory.GetFiles(explorer))
        Assert.False(File.Exists(Path.Combine(localAppData, "IconCache.db")))
        ' Recent's AutomaticDestinations and CustomDestinations folders must both be removed, not
        ' merely emptied.
        Assert.Empty(Directory.GetDirectories(recent))
        Assert.Equal(2, ValueOf(HKLM, "SYSTEM\CurrentControlSet\Services\VSS", "Start"))
        Assert.Null(ValueOf(HKLM, "SOFTWARE\Microsoft\Windows Script Host\Settings", "Enabled"))
        Assert.Null(ValueOf(HKCU, Policies & "\Explorer", "TaskbarNoNotification"))
        Assert.Equal(1, ValueOf(HKCU, "Control Panel\Desktop", "WindowArrangementActive"))
        Assert.Null(ValueOf(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "DisablePreviewDesktop"))
        Assert.Equal(1, ValueOf(HKCU, "Software\Microsoft\Windows\CurrentVersion\Applets\StickyNotes", "PROMPT_ON_DELETE"))
        Assert.Equal(1, ValueOf(HKLM, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\FlyoutMenuSettings", "ShowHibernateOption"))
        AssertStarted("regsvr32 /s jscript.dll", "regsvr32 /s vbscript.dll", "net start vss",
                      "cmd.exe /c icacls %programfiles%\Microsoft Office 15 /grant *S-1-15-2-1:(OI)(CI)RX", "cmd.exe /c powercfg -h on")
        ' As on the other pages, this counts the success messages of this run only.
        Assert.Equal(10, Messages.Where(Function(m) m = Balloon).Count())
    End Sub

    <Fact>
    Public Sub AnIconCacheFixWithoutTheExplorerFolderReportsTheError()
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
        Dim explorer As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft", "Windows", "Explorer")
        ' The Explorer folder is removed with its contents, so the fix meets a missing folder
        ' whatever earlier tests created.
        If Directory.Exists(explorer) Then Directory.Delete(explorer, True)
        ' Only this one fix is clicked, so any success message or error can come only from it.
        AsUser(Sub(form) form.Side_Additional_LinkClicked(Nothing, Nothing), Sub(form) form.FixCorruptedDesktopIcons.PerformClick())
        Assert.DoesNotContain(Balloon, Messages)
        ' Instead of a success message, the fix must show an error whose text names the missing
        ' folder and ends with the report request.
        Assert.Contains(Messages, Function(m) m.Contains(explorer) AndAlso m.EndsWith("Please report this to Sample Software!"))
    End Sub

End Class
