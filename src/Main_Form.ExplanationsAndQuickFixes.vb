Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports ButtonExtended
Imports System.Management

Partial Public Class Main_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' These description handlers only fill the explanation window. The commands listed in
    ''' CauseText are display text and are not run.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Description is the form's default instance, so every "?" button reuses one window. Show
        ' leaves an open window in place, and the two assignments overwrite whatever the previous
        ' button wrote.
        Description.Show()
        Description.DescriptionText.Text = "Sometimes Windows may not detect the antivirus that currently has been installed. This is because after uninstallation of a previous antivirus, some traces leave. Due to them, Windows may fail to recognise the currently installed antivirus."
        ' The numbered steps are in the order they would run: both services are stopped, the
        ' repository is removed, and the services are started again in reverse order.
        Description.CauseText.Text = "1. net stop winmgmt" + Environment.NewLine + "2. net stop wscsvc" + Environment.NewLine + "3. Rd /s /q ""%windir%\System32\wbem\Repository""" + Environment.NewLine + "4. net start wscsvc" + Environment.NewLine + "5. net start winmgmt"
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Description.Show()
        Description.DescriptionText.Text = "This fix will completely reset your Windows Security Settings to defaults."
        ' This handler shows the command as text only. Nothing here starts secedit.
        Description.CauseText.Text = "Runs the command: secedit /configure /cfg %windir%\inf\defltbase.inf /db defltbase.sdb /verbose"
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        Description.Show()
        Description.DescriptionText.Text = "In list of options for Shutdown, Restart, Sleep, if Hibernate is missing, this fix will probably help you."
        ' Each doubled quote inside the literal shows as a single quote mark in the window.
        Description.CauseText.Text = "1. Runs the CMD command: powercfg -h on" + Environment.NewLine + "2. Sets the value ""ShowHibernateOption"" to 1: HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\FlyoutMenuSettings"
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Description.Show()
        Description.DescriptionText.Text = "Ever used Sticky Notes? When you click ""Close"" button, you get a confirmation. If you check a box there to never prompt you again but now wants that confirmation dialog back, this fix is for you."
        ' Only the explanation changes between the "?" handlers. The window's layout and headings
        ' come from Description itself.
        Description.CauseText.Text = "Sets the value ""PROMPT_ON_DELETE"" to 1: HKCU\Software\Microsoft\Windows\CurrentVersion\Applets\StickyNotes"
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        Description.Show()
        Description.DescriptionText.Text = "There could be some modifications done in Registry to disable them."
        Description.CauseText.Text = "1. Sets the value ""WindowArrangementActive"" to 1: HKCU\Control Panel\Desktop" + Environment.NewLine + "2. Deletes the value ""DisablePreviewDesktop"": HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        Description.Show()
        Description.DescriptionText.Text = "If some desktop icons are blank page icons instead Of what they should show, they might have been corrupted. Rebuild them now!"
        ' <Username> is shown literally. The text is not filled in with the current user's name.
        Description.CauseText.Text = "Deletes the file ""C:\Users\<Username>\AppData\Local\IconCache.db""."
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        Description.Show()
        Description.DescriptionText.Text = "If taskbar jumplist is not shown or doesn't store ""Recent"" list, you should act now!"
        ' The folder path is display text, so no environment variable in it is expanded.
        Description.CauseText.Text = "Delete the folders ""AutomaticDestinations"" and ""CustomDestinations"" from ""C:\Users\<Username>\AppData\Roaming\Microsoft\Windows\Recent"""
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Description.Show()
        Description.DescriptionText.Text = "Notifications are those little messages like ""Your antivirus definitions are outdated"" or ""New Windows Updates Available..."". If you have disabled them, this fix will enable them for you."
        Description.CauseText.Text = "Deletes the value ""TaskbarNoNotification"": HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Script Host is responsible for running batch files with extension .bat. If you're getting the error message while running batch files, use this fix."
        ' DescriptionText and CauseText are read-only, multiline boxes, so long text like this
        ' wraps and scrolls rather than being cut off.
        Description.CauseText.Text = "Delete the value ""Enabled"": HKLM\SOFTWARE\Microsoft\Windows Script Host\Settings"
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Description.Show()
        Description.DescriptionText.Text = "Office documents may give errors upon opening such as:" + paragraphBreak + "- Word experienced an error trying to open the file" + Environment.NewLine + "- This Excel file is corrupt and cannot be opened"
        ' The icacls line is shown exactly as written, including the quoted folder path, so the
        ' user could copy it.
        Description.CauseText.Text = "Runs the following command:" + paragraphBreak + "icacls ""%programfiles%\Microsoft Office 15"" /grant *S-1-15-2-1:(OI)(CI)RX"
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        Description.Show()
        Description.DescriptionText.Text = "If you face this error while creating system image, there could be some problem in Volume Shadow Copy service. This fix comes to rescue!"
        Description.CauseText.Text = "1. Set the value ""Start"" to ""2"": HKLM\SYSTEM\CurrentControlSet\Services\VSS." + paragraphBreak + "2. Run the following CMD command: net start vss."
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Media Player may be suffering from DLL problems. Re-register them now!"
        Description.CauseText.Text = "1. Run the following CMD command: regsvr32 /s jscript.dll." + paragraphBreak + "2. Run the following CMD command: regsvr32 /s vbscript.dll."
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Description.Show()
        Description.DescriptionText.Text = "The Recycle Bin icon is missing from the Desktop, because it has been hidden through the registry."
        ' Lines are separated by Environment.NewLine, which the multiline TextBox shows as line
        ' breaks.
        Description.CauseText.Text = "1. Deletes the value ""{645FF040-5081-101B-9F08-00AA002F954E}"": HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\NonEnum" + Environment.NewLine + "2. Deletes the value ""{645FF040-5081-101B-9F08-00AA002F954E}"": HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel" + Environment.NewLine + "3. Restarts File Explorer."
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Description.Show()
        Description.DescriptionText.Text = "WerMgr.exe or WerFault.exe give an application error: the instruction at the referenced memory could not be read."
        Description.CauseText.Text = "Fix 1: Starts Windows Memory Diagnostic (mdsched) to check the memory." + Environment.NewLine + "Fix 2: Sets the value ""Start"" to 4: HKLM\System\CurrentControlSet\Services\WerSvc"
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Description.Show()
        Description.DescriptionText.Text = "File Explorer Options is missing from Control Panel, or has been disabled by an administrator or malware."
        Description.CauseText.Text = "1. Deletes the value and the key ""DisallowCpl"" and the value ""NoFolderOptions"": HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer" + Environment.NewLine + "2. Deletes the value ""NoFolderOptions"": HKLM\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer" + Environment.NewLine + "3. Restarts File Explorer."
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Description.Show()
        Description.DescriptionText.Text = "The Recycle Bin icon does not change when the Recycle Bin is emptied or filled."
        ' The three lines list each named value of the DefaultIcon key and the icon resource it is
        ' set to.
        Description.CauseText.Text = "Sets the icons of the Recycle Bin: HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon" + Environment.NewLine + "(Default) and ""full"" to C:\Windows\System32\imageres.dll,-54" + Environment.NewLine + """empty"" to C:\Windows\System32\imageres.dll,-55"
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Description.Show()
        Description.DescriptionText.Text = "File Explorer does not start when Windows starts, because another program has been set as the shell."
        Description.CauseText.Text = "Sets the value ""Shell"" to ""explorer.exe"": HKLM\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Description.Show()
        Description.DescriptionText.Text = "File Explorer shows icons instead of thumbnails of pictures and videos."
        Description.CauseText.Text = "Sets the value ""IconsOnly"" to 0: HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Description.Show()
        Description.DescriptionText.Text = "The Recycle Bin is corrupted and does not work properly."
        ' <drive> is placeholder text for the reader, not a value that is filled in.
        Description.CauseText.Text = "After you confirm, deletes every item in the Recycle Bin: runs the CMD command ""rd /s /q <drive>\$RECYCLE.BIN"" for every drive."
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Description.Show()
        Description.DescriptionText.Text = "The CD or DVD drive is not recognised by Windows or other programs."
        Description.CauseText.Text = "Deletes the values ""UpperFilters"" and ""LowerFilters"": HKLM\SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}"
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Description.Show()
        Description.DescriptionText.Text = "File Explorer or Internet Explorer gives the error ""Class not registered""."
        Description.CauseText.Text = "Runs the command: regsvr32 /s ExplorerFrame.dll"
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Description.Show()
        Description.DescriptionText.Text = "The ""Show hidden files, folders and drives"" option is not shown in Folder Options."
        Description.CauseText.Text = "Sets the value ""CheckedValue"" to 1: HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL"
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Description.Show()
        Description.DescriptionText.Text = "You have difficulty connecting to the internet; the Winsock catalog may be corrupted."
        Description.CauseText.Text = "Runs the command: netsh winsock reset"
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Description.Show()
        Description.DescriptionText.Text = "The settings under the ""Advanced"" tab of the ""Internet Options"" dialog box are missing."
        Description.CauseText.Text = "Deletes the value ""AdvancedTab"": HKCU\Software\Policies\Microsoft\Internet Explorer\Control Panel and HKLM\Software\Policies\Microsoft\Internet Explorer\Control Panel"
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Description.Show()
        Description.DescriptionText.Text = "Something is wrong with the Windows Firewall settings."
        Description.CauseText.Text = "Resets the Windows Firewall configuration with the command: netsh advfirewall reset"
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Update shows a long list of failed and installed updates."
        ' This lists the steps in order: both services stop before the log file is deleted and
        ' start again afterwards.
        Description.CauseText.Text = "1. net stop wuauserv" + Environment.NewLine + "2. net stop AeLookupSvc" + Environment.NewLine + "3. Deletes the file C:\Windows\SoftwareDistribution\DataStore\Logs\edb.log" + Environment.NewLine + "4. net start wuauserv" + Environment.NewLine + "5. net start AeLookupSvc"
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Description.Show()
        Description.DescriptionText.Text = "Web sites do not open because their names are not resolved; the DNS resolver cache may hold wrong entries."
        Description.CauseText.Text = "1. ipconfig /flushdns" + Environment.NewLine + "2. net stop dnscache" + Environment.NewLine + "3. net start dnscache"
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Description.Show()
        Description.DescriptionText.Text = "You cannot connect to the internet because of a problem with the Internet Protocol (TCP/IP)."
        Description.CauseText.Text = "Runs the command: netsh int ip reset"
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Defender does not work properly, or has been switched off through policies. This resets its settings to the defaults."
        ' The text names WinDef.reg beside the executable, the same file that
        ' FixWinFormEventHandler.FixWinClosing removes from Application.StartupPath.
        Description.CauseText.Text = "1. Registers again with regsvr32: wuaueng.dll, wucltui.dll, softpub.dll, wintrust.dll, initpki.dll, wups.dll, wuweb.dll, atl.dll and mssip32.dll" + Environment.NewLine + "2. Writes WinDef.reg beside FixWin and opens it, to delete the values ""DisableAntiSpyware"" and ""DisableAntiVirus"": HKLM\SOFTWARE\Policies\Microsoft\Windows Defender, and the ""Disable..."" values of its ""Real-Time Protection"" key"
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Description.Show()
        Description.DescriptionText.Text = "Device Manager is not working properly and does not show any devices."
        Description.CauseText.Text = "1. Runs the command: net start PlugPlay" + Environment.NewLine + "2. Sets the value ""Start"" to 2: HKLM\SYSTEM\CurrentControlSet\Services\PlugPlay"
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Description.Show()
        Description.DescriptionText.Text = """System Restore has been disabled by your administrator. Please contact your system administrator."""
        Description.CauseText.Text = "Deletes the values ""DisableConfig"" and ""DisableSR"": HKLM\SOFTWARE\Policies\Microsoft\Windows NT\SystemRestore"
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Search does not work properly. This resets it to the defaults."
        ' The /Y in the first step answers yes to net stop's prompt to stop any dependent services
        ' as well.
        Description.CauseText.Text = "1. net stop WSearch /Y" + Environment.NewLine + "2. Sets the value ""Start"" to 2: HKLM\SYSTEM\CurrentControlSet\Services\WSearch" + Environment.NewLine + "3. Sets the value ""SetupCompletedSuccessfully"" to 0: HKLM\SOFTWARE\Microsoft\Windows Search" + Environment.NewLine + "4. net start WSearch"
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Description.Show()
        Description.DescriptionText.Text = "Some viruses disable the MMC snap-ins, which stops Group Policy (gpedit.msc) and similar tools from running."
        Description.CauseText.Text = "Deletes the key with its values and subkeys: HKCU\Software\Policies\Microsoft\MMC"
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Description.Show()
        Description.DescriptionText.Text = """Registry Editor has been disabled by your administrator."""
        Description.CauseText.Text = "Deletes the value ""DisableRegistryTools"": HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\System"
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        Description.Show()
        Description.DescriptionText.Text = """Command Prompt has been disabled by your administrator"", and no cmd or batch file runs."
        Description.CauseText.Text = "Deletes the value ""DisableCMD"": HKCU\Software\Policies\Microsoft\Windows\System"
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Description.Show()
        Description.DescriptionText.Text = """Task Manager has been disabled by your administrator"", or the Task Manager option is disabled."
        Description.CauseText.Text = "Deletes the value ""DisableTaskMgr"": HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\System"
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        Description.Show()
        Description.DescriptionText.Text = "The Start Menu doesn't open or doesn't work in Windows 11."
        ' Button47_Click shows this same text, because both fixes are described as running the
        ' same re-registration script.
        Description.CauseText.Text = "1. Writes script1.ps1 in %LOCALAPPDATA%\UWT, which registers every installed app again:" + Environment.NewLine + "Get-AppXPackage | Foreach {Add-AppxPackage -DisableDevelopmentMode -Register ""$($_.InstallLocation)\AppXManifest.xml""}" + Environment.NewLine + "2. Writes script.bat there, which runs that script in PowerShell with administrator rights, and starts it."
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        Description.Show()
        Description.DescriptionText.Text = "OneDrive runs in the background and may sync a large amount of files. Disable it, or revert that."
        Description.CauseText.Text = "Disable: Sets the value ""DisableFileSync"" to 1: HKLM\SOFTWARE\Policies\Microsoft\Windows\OneDrive" + Environment.NewLine + "Revert: Deletes that value."
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        Description.Show()
        Description.DescriptionText.Text = "The Settings app doesn't launch or exits with an error."
        Description.CauseText.Text = "Registers the Settings app again with the command: powershell -ExecutionPolicy Unrestricted Add-AppxPackage -DisableDevelopmentMode -Register $Env:SystemRoot\ImmersiveControlPanel\AppxManifest.xml"
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Description.Show()
        Description.DescriptionText.Text = "The Windows component store is corrupt."
        Description.CauseText.Text = "Repairs it with the command: Dism /Online /Cleanup-Image /RestoreHealth"
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        Description.Show()
        Description.DescriptionText.Text = "Windows Store apps don't open."
        Description.CauseText.Text = "1. Writes script1.ps1 in %LOCALAPPDATA%\UWT, which registers every installed app again:" + Environment.NewLine + "Get-AppXPackage | Foreach {Add-AppxPackage -DisableDevelopmentMode -Register ""$($_.InstallLocation)\AppXManifest.xml""}" + Environment.NewLine + "2. Writes script.bat there, which runs that script in PowerShell with administrator rights, and starts it."
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        Description.Show()
        Description.DescriptionText.Text = """The application wasn't installed"" from Windows Store, with error code 0x8024001e."
        ' This is the rename that ResetSoftwareDistribution_Click carries out. The service is
        ' stopped before the rename and started after it.
        Description.CauseText.Text = "1. net stop wuauserv" + Environment.NewLine + "2. Renames C:\Windows\SoftwareDistribution to SoftwareDistribution.bck" + Environment.NewLine + "3. net start wuauserv"
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Description.Show()
        Description.DescriptionText.Text = "Apps cannot be downloaded from the Store."
        Description.CauseText.Text = "Clears and resets the Store cache with WSReset.exe."
    End Sub

    ''' <summary>
    ''' Shell without Wait returns as soon as cmd has started, so the troubleshooter runs on its own
    ''' while the form stays usable.
    ''' </summary>
    Private Sub SearchTroubleshoo_Click(sender As Object, e As EventArgs) Handles SearchTroubleshoo.Click
        ' The command runs through cmd.exe /c so that %systemroot% is expanded. msdt -id opens the
        ' named troubleshooter.
        Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id SearchDiagnostic", AppWinStyle.Hide)
    End Sub

    ''' <summary>
    ''' Same pattern as SearchTroubleshoo_Click, with a different troubleshooter id. No Balloon is
    ''' shown, because nothing here is changed by the program itself.
    ''' </summary>
    Private Sub WinUpdTro_Click(sender As Object, e As EventArgs) Handles WinUpdTro.Click
        Shell("cmd.exe /c %systemroot%\system32\msdt.exe -id WindowsUpdateDiagnostic", AppWinStyle.Hide)
    End Sub

    ''' <summary>
    ''' In a service key, Start = 4 is the disabled start type, so the Windows Error Reporting
    ''' service no longer starts. Writing under HKLM needs administrator rights.
    ''' </summary>
    Private Sub WerMgrorWerFault2_Click(sender As Object, e As EventArgs) Handles WerMgrorWerFault2.Click
        ' If the WerSvc key is missing, OpenSubKey returns Nothing and the resulting error is
        ' skipped, so Balloon is still shown.
        On Error Resume Next
        ' Restore Faulty Feature (WerMgr.exe or WerFault.exe) Related Settings
        My.Computer.Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Services\WerSvc", True).SetValue("Start", 4)
        Balloon()
    End Sub

    Private Sub Wifidoesntwork_Click(sender As Object, e As EventArgs) Handles Wifidoesntwork.Click
        ' Shell raises an error if the process cannot be started. Here that error is skipped, so
        ' Balloon is still shown.
        On Error Resume Next
        ' Restore Faulty Feature (Wifi Related Settings)
        Shell("cmd.exe /c reg delete HKCR\CLSID\{988248f3-a1ad-49bf-9170-676cbbc36ba3} /va /f", AppWinStyle.Hide)
        ' Neither Shell call waits, so netcfg may start while reg delete is still running, and
        ' Balloon appears before either of them has finished.
        Shell("cmd.exe /c netcfg -v -u dni_dne", AppWinStyle.Hide)
        Balloon()
    End Sub

    Private Sub WinUpdatesStuck_Click(sender As Object, e As EventArgs) Handles WinUpdatesStuck.Click
        ' Every failure below is skipped, so the services are restarted and Balloon is shown even
        ' if the stop or the delete failed.
        On Error Resume Next

        ' Both services are stopped, and each stop is waited for, before the folder is touched,
        ' because the running services hold files inside it.
        Shell("net stop wuauserv", AppWinStyle.Hide, True)
        Shell("net stop bits", AppWinStyle.Hide, True)
        ' This gives the Windows folder path plus "\SoftwareDistribution", for example
        ' C:\Windows\SoftwareDistribution. It is quoted below so that a path with spaces stays a
        ' single argument.
        Dim wudirectory = String.Concat(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "\SoftwareDistribution")
        ' takeown and icacls give administrators ownership and full control so the delete is not
        ' refused by the folder's permissions. The && runs icacls only if takeown succeeded.
        Shell("cmd.exe /c takeown /f " & """" & wudirectory & """" & " &&icacls " & """" & wudirectory & """" & " /grant administrators:F", AppWinStyle.Hide, True)
        ' DeleteAllContents removes the whole tree. A missing folder or a locked file raises an
        ' error here, which On Error Resume Next skips.
        My.Computer.FileSystem.DeleteDirectory("C:\Windows\SoftwareDistribution", FileIO.DeleteDirectoryOption.DeleteAllContents)
        ' The services are started in the same order they were stopped, and each start is waited
        ' for. This happens whether or not the delete worked.
        Shell("net start wuauserv", AppWinStyle.Hide, True)
        Shell("net start bits", AppWinStyle.Hide, True)
        Balloon()
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' Process.Start with a web address opens it through the shell in the default browser.
        ' Nothing here waits for the browser or uses its result.
        Process.Start("http://www.fixguide.example/windows-10-mail-calendar-freezes-windows-10")

    End Sub

    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Process.Start("http://www.fixguide.example/windows-10-settings-app-does-not-launch")

    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Process.Start("http://www.fixguide.example/windows-10-printer-problems-troubleshooter")

    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Process.Start("http://www.fixguide.example/windows-store-apps-troubleshooter-for-windows-10")

    End Sub

    ''' <summary>
    ''' This refreshes only two figures, synchronously on the form's thread, so the WMI query holds
    ''' the form until it returns.
    ''' </summary>
    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

        Dim wmi As New WmiQuery()
        ' Unlike BackgroundWorker3_DoWork, this has no On Error Resume Next. An empty result from
        ' GetWmiValue cannot be converted for the division, so the error propagates out of this
        ' handler.
        processor_Currentclockspeed.Text = (wmi.GetWmiValue("Win32_Processor", "CurrentClockSpeed") / 1000) & " " & "GHz"
        ' Because this runs on the form's own thread, the labels are set directly and need no
        ' Invoke.
        memory_availableRAM.Text = Math.Round((My.Computer.Info.AvailablePhysicalMemory / 1048576), 0) & " " & "MB"

    End Sub

    Private Sub CommandLink1_Click(sender As Object, e As EventArgs) Handles CommandLink1.Click
        ' /k keeps the console open so DISM's output stays readable. Nothing waits on it, so the
        ' form stays responsive.
        Shell("cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth", AppWinStyle.NormalFocus)
    End Sub
    Sub Info()
        Exit Sub
    End Sub
    ''' <summary>
    ''' The form's own figures come from the same look-up as ComputerHardwareInfo's: see
    ''' WmiQuery.GetWmiValue.
    ''' </summary>
    Function GetWmiValue(wmiClass As String, propertyName As String) As String
        ' A fresh WmiQuery is made for every look-up, so calls from the worker thread share no
        ' query object with anything else.
        Return New WmiQuery().GetWmiValue(wmiClass, propertyName)
    End Function
    ''' <summary>
    ''' Sets the control's text on the thread that created the form, as the worker thread may not
    ''' touch the form's controls itself. Invoke waits until the text is set.
    ''' </summary>
    Private Sub ShowOnFormThread(target As Control, text As String)
        ' Invoke throws if the form's handle has not been created yet or has already been
        ' destroyed. In BackgroundWorker3_DoWork such an error is skipped like any other failed
        ' figure.
        Invoke(Sub() target.Text = text)
    End Sub
    ''' <summary>
    ''' Figures appear one at a time in the order below, because each ShowOnFormThread blocks the
    ''' worker until the form thread has set that label.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        ' A figure that fails is skipped, so the rest are still filled.
        On Error Resume Next
        ' The WMI look-up runs on the worker, and only the text assignment is sent to the form
        ' thread, so the slow query never holds up the form.
        ShowOnFormThread(processor_name, GetWmiValue("Win32_Processor", "Name"))
        ShowOnFormThread(processor_cores, GetWmiValue("Win32_Processor", "NumberOfCores"))
        ' CurrentClockSpeed is in MHz. The string is converted to Double for the division, so
        ' "3600" / 1000 gives "3.6 GHz". An empty result cannot be converted and makes the
        ' division throw, and that figure is skipped.
        ShowOnFormThread(processor_Currentclockspeed, (GetWmiValue("Win32_Processor", "CurrentClockSpeed") / 1000) & " " & "GHz")
        ' Same conversion as the current clock speed. For example, a MaxClockSpeed of "4200" shows
        ' as "4.2 GHz".
        ShowOnFormThread(processor_Maxclockspeed, (GetWmiValue("Win32_Processor", "MaxClockSpeed") / 1000) & " " & "GHz")
        ' ThreadCount and NumberOfLogicalProcessors are shown as plain counts, without a unit.
        ShowOnFormThread(processor_Thread, GetWmiValue("Win32_Processor", "ThreadCount"))
        ShowOnFormThread(processor_LogicalProcessors, GetWmiValue("Win32_Processor", "NumberOfLogicalProcessors"))
        ' Capacity is in bytes for each memory module, so the modules' capacities are added up.
        ' 1048576 is 1024 * 1024 bytes per MB. For example, two modules of 8589934592 bytes give
        ' 16384 MB.
        ShowOnFormThread(memory_totalram, (New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMemory").Get().Cast(Of ManagementObject)().Sum(Function(m) CDbl(m("Capacity"))) / 1048576) & " " & "MB")
        ' Speed is joined to " MHz" as text with no conversion. An empty result therefore shows as
        ' " MHz" rather than being skipped, because concatenation does not throw.
        ShowOnFormThread(memory_Speed, GetWmiValue("Win32_PhysicalMemory", "Speed") & " " & "MHz")
        ' AvailablePhysicalMemory is in bytes and is rounded to whole MB. For example, 4294967296
        ' bytes shows as 4096 MB.
        ShowOnFormThread(memory_availableRAM, Math.Round((My.Computer.Info.AvailablePhysicalMemory / 1048576), 0) & " " & "MB")
        ' The graphics card and the monitor are both taken from the Caption property of their WMI
        ' classes, as GetWmiValue returns it.
        ShowOnFormThread(Display_Graphicscard, GetWmiValue("Win32_DisplayControllerConfiguration", "Caption"))
        ShowOnFormThread(Display_monitortype, GetWmiValue("Win32_DesktopMonitor", "Caption"))
        ' MaxRefreshRate is shown without a unit, unlike the clock and memory figures above.
        ShowOnFormThread(MaxRefreshRate, GetWmiValue("Win32_VideoController", "MaxRefreshRate"))
    End Sub
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' CheckForUpdates runs on BackgroundWorker2's thread, so anything it does to the form's
        ' controls has to be passed to the form thread, as ShowOnFormThread does.
        CheckForUpdates()
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        Description.Show()
        Description.DescriptionText.Text = "Upgrade to Windows 11 may mess up with some Wi-fi related drivers and system files. This fix will fix Wi-fi problems with Windows 10."
        ' These are the two commands that Wifidoesntwork_Click runs, shown here as text only.
        Description.CauseText.Text = "Run the following CMD commands:" + paragraphBreak + "reg delete HKCR\CLSID\{988248f3-a1ad-49bf-9170-676cbbc36ba3} /va /f" + paragraphBreak + "netcfg -v -u dni_dne"
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        Description.Show()
        Description.DescriptionText.Text = "If Windows Update is stuck on ""Checking for Updates"", this is the fix you should try."
        ' This lists the steps of WinUpdatesStuck_Click in the same order: stop both services,
        ' delete the folder, then start both again.
        Description.CauseText.Text = "1. Run the following commands:" + Environment.NewLine + "net stop wuauserv" + Environment.NewLine + "net stop bits" + Environment.NewLine + "2. Delete the directory: C:\Windows\SoftwareDistribution" + Environment.NewLine + "3. Run following commands:" + Environment.NewLine + "net start wuauserv" + Environment.NewLine + "net start bits"
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("http://www.fixguide.example/search-results")
    End Sub

    Private Sub Changelog_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Changelog.LinkClicked
        ' WhatNew is also a default form instance, so repeated clicks bring up the same window
        ' rather than opening new ones.
        WhatNew.Show()
    End Sub

    ''' <summary>
    ''' The "cmd.exe /c" prefix lets shell built-ins such as ren, rd and start work, and it expands
    ''' %variables%, which Shell alone does not. Wait is Shell's own: True blocks the form until
    ''' cmd exits.
    ''' </summary>
    Private Sub RunInCMD(Command As String, Style As AppWinStyle, Wait As Boolean)
        ' Command is appended after one space, and any quoting inside it is left to the caller.
        ' RunInCMD("winmgmt /resetrepository", ...) runs "cmd.exe /c winmgmt /resetrepository".
        Shell("cmd.exe /c " + Command, Style, Wait)
    End Sub

    Private Sub MultipleEntriesFix1_Click(sender As Object, e As EventArgs) Handles MultipleEntriesFix1.Click
        ' /d sets the working directory to the OneDrive folder. Waiting covers only cmd, which
        ' returns as soon as start has launched onedrive.exe, not when the reset is finished.
        RunInCMD("start /max /d ""%localappdata%\Microsoft\OneDrive"" onedrive.exe /reset", AppWinStyle.Hide, True)
        Balloon()
    End Sub

    ''' <summary>
    ''' SetValue with an Integer stores a REG_DWORD, so System.IsPinnedToNameSpaceTree becomes DWORD
    ''' 0 under the HKEY_CLASSES_ROOT\CLSID subkey.
    ''' </summary>
    Private Sub MultipleEntriesFix2_Click(sender As Object, e As EventArgs) Handles MultipleEntriesFix2.Click
        ' CreateSubKey creates the CLSID subkey if it is absent, so the value is written either
        ' way.
        Locations.CLSID.CreateSubKey("{018D5C66-4533-4307-9B53-224DE2ED1FE6}").SetValue("System.IsPinnedToNameSpaceTree", 0)
        Balloon()
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        Description.Show()
        Description.DescriptionText.Text = "Sometimes multiple OneDrive entries might become visible in the Navigation pane of File Explorer. This will fix this issue."
        ' Describes both MultipleEntriesFix handlers: Fix 1 is the OneDrive reset and Fix 2 is the
        ' registry value under CLSID.
        Description.CauseText.Text = "Fix 1: Runs the CMD command:" + paragraphBreak + "%localappdata%\Microsoft\OneDrive\onedrive.exe /reset" + paragraphBreak + "Fix 2: Sets the registry value ""System.IsPinnedToNameSpaceTree"" to 0" + paragraphBreak + "HKEY_CLASSES_ROOT\CLSID\{018D5C66-4533-4307-9B53-224DE2ED1FE6}"
    End Sub

#Region "Reset Group Policy settings to default"
    Private Sub ResetGroupPolicy_Click(sender As Object, e As EventArgs) Handles ResetGroupPolicy.Click
        ' Both policy folders are removed, each with a wait, before gpupdate runs, so /force
        ' reapplies policy without the removed local settings.
        RunInCMD("RD /S /Q ""%WinDir%\System32\GroupPolicyUsers""", AppWinStyle.NormalFocus, True)
        ' Each RD opens a visible console with NormalFocus, and the next step starts only after it
        ' has closed.
        RunInCMD("RD /S /Q ""%WinDir%\System32\GroupPolicy""", AppWinStyle.NormalFocus, True)
        ' gpupdate is waited for as well, so the form stays blocked and Balloon appears only after
        ' policy has been reapplied.
        RunInCMD("gpupdate /force", AppWinStyle.NormalFocus, True)
        Balloon()
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        Process.Start("https://www.fixguide.example/reset-all-group-policy-settings-to-default")
    End Sub
#End Region

#Region "Reset Catroot2 folder on Windows"
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        Process.Start("https://www.fixguide.example/catroot-catroot2-folder-reset-windows")
    End Sub

    Private Sub ResetCatroot2Folder_Click(sender As Object, e As EventArgs) Handles ResetCatroot2Folder.Click
        ' cryptsvc is stopped first and waited for, so the rename is not blocked by the service.
        RunInCMD("net stop cryptsvc", AppWinStyle.NormalFocus, True)
        ' The old folder is kept as oldcatroot2 rather than deleted. If oldcatroot2 already
        ' exists, ren fails and Catroot2 stays as it is.
        RunInCMD("ren %systemroot%\System32\Catroot2 oldcatroot2", AppWinStyle.NormalFocus, True)
        ' cryptsvc is started again even if the rename failed, because RunInCMD returns no exit
        ' code for the handler to check.
        RunInCMD("net start cryptsvc", AppWinStyle.NormalFocus, True)
        Balloon()
    End Sub
#End Region

#Region "Reset the Notepad settings to default values"
    ''' <summary>
    ''' Software\Microsoft is opened writable under HKEY_CURRENT_USER, so only the current user's
    ''' Notepad settings are removed, together with all their values and subkeys.
    ''' </summary>
    Private Sub ResetNotepad_Click(sender As Object, e As EventArgs) Handles ResetNotepad.Click
        ' False means a missing Notepad key is not an error, so running this fix twice does
        ' nothing the second time.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft", True).DeleteSubKeyTree("Notepad", False)
        ' No On Error Resume Next here: if the delete throws, the exception leaves the handler
        ' before Balloon is shown.
        Balloon()
    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        Process.Start("https://www.fixguide.example/reset-notepad-to-default-settings")

    End Sub
#End Region

#Region "Reset Touchpad settings to default values"
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        ' This and the link handlers below open a page only and change nothing on the machine, so
        ' none of them shows Balloon.
        Process.Start("https://www.fixguide.example/reset-touchpad-settings-default-windows-10")
    End Sub

#End Region

#Region "Reset forgotten Windows 10 login password"
    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        Process.Start("https://www.fixguide.example/how-to-recover-lost-or-forgotton-windows-login-password")
    End Sub

#End Region

#Region "Reset Keyboard settings to default"
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        Process.Start("https://www.fixguide.example/reset-keyboard-settings-default-windows")
    End Sub

#End Region

#Region "Reset Microsoft Edge browser to default"
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        Process.Start("https://www.fixguide.example/reset-microsoft-edge-browser-to-default-settings-in-windows-10")
    End Sub

#End Region

#Region "Reset WinHTTP Proxy Settings in Windows"
    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        Process.Start("https://www.fixguide.example/reset-winhttp-proxy-settings-windows")
    End Sub
#End Region

#Region "Clear Data Usage in Windows 10"
    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        Process.Start("https://www.fixguide.example/clear-data-usage-in-windows-10")
    End Sub

    Private Sub ResetDataUsage_Click(sender As Object, e As EventArgs) Handles ResetDataUsage.Click
        ' takeown on the folder comes before the rename, which would otherwise be refused.
        RunInCMD("takeown /F C:\Windows\System32\sru", AppWinStyle.Hide, True)
        ' If sru.old already exists, ren fails and sru is left as it is.
        RunInCMD("ren C:\Windows\System32\sru sru.old", AppWinStyle.Hide, True)
        ' Both steps are waited for, so Balloon appears only after the rename has returned,
        ' whether or not it succeeded.
        Balloon()
    End Sub
#End Region

#Region "Reset the WMI Repository in Windows 10"
    Private Sub ResetWMIRepository_Click(sender As Object, e As EventArgs) Handles ResetWMIRepository.Click
        ' The wait keeps Balloon from showing until winmgmt has returned.
        RunInCMD("winmgmt /resetrepository", AppWinStyle.Hide, True)
        Balloon()
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        Process.Start("https://www.fixguide.example/how-to-repair-or-rebuild-the-wmi-repository-on-windows-10")
    End Sub
#End Region

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        Process.Start("https://www.fixguide.example/rebuild-font-cache-in-windows")
    End Sub

    Private Sub MyPanel_Paint(sender As Object, e As PaintEventArgs) Handles MyPanel.Paint
        ' Both gradient stops are the same color, so the fill is uniform.
        Dim beginColor As Color = ColorTranslator.FromHtml("#e8eff5")
        Dim endColor As Color = ColorTranslator.FromHtml("#e8eff5")
        ' ClientRectangle here is the form's, because this handler is a member of Main_Form.
        ' Painting is clipped to the panel, and with a single color the gradient direction has no
        ' visible effect. Using disposes the brush after the fill.
        Using linGrBrush As New Drawing2D.LinearGradientBrush(ClientRectangle, beginColor, endColor, LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(linGrBrush, ClientRectangle)
        End Using
    End Sub

    Private Sub ResetRBQF_Click(sender As Object, e As EventArgs) Handles ResetRBQF.Click
        ' The quick-fix buttons below call the main buttons' handlers directly: PerformClick would
        ' do nothing, as the main buttons' pages are not shown with Quick Fixes.
        ResetRecycleBin_Click(sender, e)
    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        Process.Start("https://www.fixguide.example/recycle-bin-is-corrupted-windows")
    End Sub

    Private Sub ResetWinsockQF_Click(sender As Object, e As EventArgs) Handles ResetWinsockQF.Click
        ' The same sender and e are passed on, so the main handler runs exactly as if its own
        ' button had been clicked.
        winsock_Click(sender, e)
    End Sub

    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click
        Process.Start("https://www.fixguide.example/reset-winsock-in-windows-10")
    End Sub

    Private Sub ResetStoreCache_Click(sender As Object, e As EventArgs) Handles ResetStoreCache.Click
        ClearStoreCache_Click(sender, e)
    End Sub

    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        Process.Start("https://www.fixguide.example/reset-windows-store-apps-windows-10")
    End Sub

    Private Sub ResetDNSQF_Click(sender As Object, e As EventArgs) Handles ResetDNSQF.Click
        FixDNSResolverCache_Click(sender, e)
    End Sub

    Private Sub ResetTCPQF_Click(sender As Object, e As EventArgs) Handles ResetTCPQF.Click
        ResetInternetProtocol_Click(sender, e)
    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        Process.Start("https://www.fixguide.example/flush-windows-dns-cache")
    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        Process.Start("https://www.fixguide.example/reset-tcp-ip-internet-protocol")
    End Sub

    Private Sub ResetDefenderQF_Click(sender As Object, e As EventArgs) Handles ResetDefenderQF.Click
        ' Forwards to the main Defender repair, so the quick fix and the main button share a
        ' single implementation.
        RepairWindowsDefender_Click(sender, e)
    End Sub

    Private Sub Button74_Click(sender As Object, e As EventArgs) Handles Button74.Click
        ' Forwards to Button24_Click, so this "?" fills the explanation window with the same
        ' Defender text.
        Button24_Click(sender, e)
    End Sub

    Private Sub ResetFirewallQF_Click(sender As Object, e As EventArgs) Handles ResetFirewallQF.Click
        ResetWindowsFirewall_Click(sender, e)
    End Sub

    Private Sub Button72_Click(sender As Object, e As EventArgs) Handles Button72.Click
        Process.Start("https://www.fixguide.example/reset-windows-firewall-settings")
    End Sub

    Private Sub ResetSettingsQF_Click(sender As Object, e As EventArgs) Handles ResetSettingsQF.Click
        ResetPCSettings_Click(sender, e)
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        ' Forwards to Button44_Click, the Settings app description, rather than repeating its text
        ' here.
        Button44_Click(sender, e)
    End Sub

    Private Sub ResetWinUpdateQF_Click(sender As Object, e As EventArgs) Handles ResetWinUpdateQF.Click
        ClearWindowsUpdateHistory_Click(sender, e)
    End Sub

    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        ' Forwards to Button18_Click, the Windows Update history description, so both "?" buttons
        ' show identical text.
        Button18_Click(sender, e)
    End Sub

    Private Sub WindowsSandboxFailedToStart_Click(sender As Object, e As EventArgs) Handles WindowsSandboxFailedToStart.Click
        ' MsgBoxStyle.YesNo offers only Yes and No. Any answer other than Yes does nothing, and no
        ' Balloon is shown on either path.
        If MsgBox("To fix this, there are 4 options:" + paragraphBreak + "- Make sure latest Windows Updates are installed" + Environment.NewLine + "- Virtualization is enabled in BIOS" + Environment.NewLine + "- Hyper-V is enabled" + Environment.NewLine + "- CPU supports SLAT" + paragraphBreak + "Out of these, only enabling Hyper-V is an automatic fix. Do you want to enable Hyper-V?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' With /k and Wait set to True, the form stays blocked until the user closes the
            ' console window.
            Shell("cmd.exe /k DISM /online /enable-feature /featurename:Microsoft-Hyper-V-All", AppWinStyle.NormalFocus, True)
        End If
    End Sub

    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        Process.Start("https://www.fixguide.example/windows-sandbox-error-0x8007005")
    End Sub

    Private Sub WindowsUpdateSpecialError_Click(sender As Object, e As EventArgs) Handles WindowsUpdateSpecialError.Click
        ' CreateSubKey opens the key if it exists and creates it otherwise. Writing under HKLM
        ' needs administrator rights.
        Dim WUSubKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\WindowsUpdate\UX")
        ' Both values are written as REG_DWORD 0 before the rename handler runs, in the order
        ' Button70_Click lists them.
        WUSubKey.SetValue("IsConvergedUpdateStackEnabled", 0)
        WUSubKey.CreateSubKey("Settings").SetValue("UxOption", 0)

        ' Passes Nothing for sender and e, so that handler must not depend on either.
        TheApplicationsWasNotInstalled_Click(Nothing, Nothing)
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        Description.Show()
        Description.DescriptionText.Text = "This is one of the most common Windows Update error 0x80070057."
        Description.CauseText.Text = "1. Sets the registry value ""IsConvergedUpdateStackEnabled"" to 0:" + paragraphBreak + "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\WindowsUpdate\UX" + paragraphBreak + "2. Sets the registry value ""UxOption"" to 0:" + paragraphBreak + "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\WindowsUpdate\UX\Settings" + paragraphBreak + "3. Rename ""%SystemRoot%\SoftwareDistribution"" to ""SoftwareDistribution.bck"""
    End Sub

    Private Sub TelnetIsNotRecognised_Click(sender As Object, e As EventArgs) Handles TelnetIsNotRecognised.Click
        ' Shell without Wait returns at once. The /k console stays open showing DISM's progress
        ' while the form remains usable.
        Shell("cmd.exe /k DISM /online /enable-feature /featurename:TelnetClient", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click
        Description.Show()
        Description.DescriptionText.Text = "Telnet (short for teletype network) is a protocol meant for internet or LAN communication. It is primarily used to control other computers easily."
        Description.CauseText.Text = "Enables Telnet Client from Windows Features option and is equivalent to running the CMD command:" + paragraphBreak + "dism /online /Enable-Feature /FeatureName:TelnetClient"
    End Sub

    Private Sub WslRegisterDistributionFailed_Click(sender As Object, e As EventArgs) Handles WslRegisterDistributionFailed.Click
        ' Same as TelnetIsNotRecognised_Click, but it enables the Linux subsystem feature instead.
        Shell("cmd.exe /k DISM /online /enable-feature /featurename:Microsoft-Windows-Subsystem-Linux", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        Description.Show()
        Description.DescriptionText.Text = "WSL or Windows Subsystem for Linux for Windows 11 is an excellent tool for the developers. But sometimes on the command line’s startup, it throws an error code 0x8007019e or 0x8000000d."
        Description.CauseText.Text = "Enables Windows Subsystem Linux from Windows Features option and is equivalent to running the CMD command:" + paragraphBreak + "dism /online /Enable-Feature /FeatureName:Microsoft-Windows-Subsystem-Linux"
    End Sub

    Private Sub ResetSoftwareDistribution_Click(sender As Object, e As EventArgs) Handles ResetSoftwareDistribution.Click
        ' MinimizedFocus opens the console minimized. Wait set to True means the rename below
        ' starts only after net stop has exited.
        Shell("net stop wuauserv", AppWinStyle.MinimizedFocus, True)
        ' RunInCMD adds its own "cmd.exe /c", so this runs a nested cmd. The rename runs only
        ' after net stop has exited. If SoftwareDistribution.bck already exists, ren fails and the
        ' folder stays in place.
        RunInCMD("cmd.exe /c ren C:\Windows\SoftwareDistribution SoftwareDistribution.bck", AppWinStyle.Hide, True)
        ' This start is not waited for, so Balloon can appear before wuauserv is running again.
        Shell("net start wuauserv", AppWinStyle.MinimizedFocus)
        ' Balloon is shown straight after the unwaited net start, with no check that either the
        ' rename or the start succeeded.
        Balloon()
    End Sub

    Private Sub Button76_Click(sender As Object, e As EventArgs) Handles Button76.Click
        Process.Start("https://www.fixguide.example/software-distribution-folder-in-windows")
    End Sub

    Private Sub RecycleBinIsGreyedOut_Click(sender As Object, e As EventArgs) Handles RecycleBinIsGreyedOut.Click
        ' The NonEnum key must already exist. OpenSubKey returns Nothing when it does not, and
        ' SetValue then throws.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\NonEnum", True).SetValue("{645FF040-5081-101B-9F08-00AA002F954E}", 0)
        ' Shown only if SetValue succeeded, since this handler has no On Error Resume Next.
        Balloon()
    End Sub

    Private Sub Button77_Click(sender As Object, e As EventArgs) Handles Button77.Click
        Description.Show()
        Description.DescriptionText.Text = "If the Recycle Bin option is greyed out in the Desktop Icon Settings window in Windows 11, you can use this to fix the issue. It will help you get back the Recycle Bin option in the Desktop Icon Settings panel so that you can show or hide Recycle Bin on Desktop."
        Description.CauseText.Text = "1. Navigate to: ""HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\NonEnum""" + Environment.NewLine + Environment.NewLine + "2. Set value {645FF040-5081-101B-9F08-00AA002F954E} to 0"
    End Sub

    Private Sub BatteryRemainingTime_Click(sender As Object, e As EventArgs) Handles BatteryRemainingTime.Click
        ' Control is opened writable so that CreateSubKey can create Power if it is missing. If
        ' Power exists, it is opened.
        Dim PowerKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control", True).CreateSubKey("Power")
        ' Each value is written as REG_DWORD, because SetValue stores an Integer that way.
        ' Existing values are overwritten.
        PowerKey.SetValue("EnergyEstimationEnabled", 1)
        PowerKey.SetValue("EnergyEstimationDisabled", 0)
        PowerKey.SetValue("UserBatteryDischargeEstimator", 0)
        ' Balloon runs only after all three writes. If any earlier step throws, the exception
        ' leaves the handler first.
        Balloon()
    End Sub

End Class
