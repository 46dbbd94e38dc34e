' Runs the main window of a Windows repair utility. A column of side links decides which tab pages
' are shown, the load handler fills the system-information labels, and each fix button either
' edits registry values or runs a system command. Every side-link handler bolds its own link, sets
' the others to regular, calls RemoveTab to clear the tab control, and then adds its own pages, so
' RemoveTab has to list every page that any handler can add. Hardware details arrive in two steps:
' Load creates the hardware-info object and asks it for data, and its OperationCompleted event
' fills the detailed labels. Fixes that need the shell reloaded call RestartExplorer before the
' shared Balloon confirmation, and each fix either catches exceptions into an error box or runs
' under On Error Resume Next.
Imports System.IO
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Reflection
Imports System.Management
Imports System.ComponentModel

Partial Public Class Main_Form
    Inherits Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on CHI_OperationCompleted is attached to
    ''' whatever object is assigned here; assigning a new instance in the load handler rewires that
    ''' handler automatically.
    ''' </summary>
    Private WithEvents CHI As ComputerHardwareInfo

    Dim eventHandler As FixWinFormEventHandler = New FixWinFormEventHandler()
    Dim paragraphBreak As String = System.Environment.NewLine + System.Environment.NewLine
    Private ReadOnly Locations As New Locations()
    Private ReadOnly batchFileProvider As BatchFileProvider = New BatchFileProvider()
    Private fileHandler As New FileHandler
    ''' <summary>
    ''' Supplies the list of screen sizes that the load handler puts into ListBox1 and the
    ''' resolution label.
    ''' </summary>
    Private ReadOnly SupportedScrnSizes As New SupportedScreenSizes

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Copies the first embedded resource whose full manifest name contains resourceName, compared
    ''' case-insensitively, into fileName. FileMode.Create overwrites an existing file. The loop
    ''' stops at the first match even when that resource's stream is Nothing, so a later match is
    ''' never tried. If no name matches, nothing is written.
    ''' </summary>
    Public Sub SaveToDisk(ByVal resourceName As String, ByVal fileName As String)
        Dim asm As Assembly = Assembly.GetExecutingAssembly()

        Dim names As String() = asm.GetManifestResourceNames()

        For Each curName As String In names

            If curName.ToLower().IndexOf(resourceName.ToLower()) <> -1 Then

                Using manifestResourceStream As Stream = asm.GetManifestResourceStream(curName)

                    If manifestResourceStream IsNot Nothing Then
                        Using rdr As BinaryReader = New BinaryReader(manifestResourceStream)
                            ' Reads the whole resource into memory in one call. CInt throws an
                            ' OverflowException for a stream longer than Integer.MaxValue bytes.
                            Dim binaryData As Byte() = rdr.ReadBytes(CInt(manifestResourceStream.Length))

                            Using sw As FileStream = New FileStream(fileName, FileMode.Create)
                                Using bw As BinaryWriter = New BinaryWriter(sw)
                                    bw.Write(binaryData)
                                End Using
                            End Using
                        End Using
                    End If

                End Using

                Exit For
            End If

        Next
    End Sub

    Public Sub PaintGradient1()

    End Sub

    ''' <summary>
    ''' Opens the System Protection page of System Properties, where the user creates the restore
    ''' point; the process is started without waiting for it to close.
    ''' </summary>
    Public Sub CreateSystemRestorePoint()
        System.Diagnostics.Process.Start("SystemPropertiesProtection")
    End Sub

    ''' <summary>
    ''' Ends every process named explorer and starts none itself. Callers run it right after
    ''' registry edits so that a fresh shell can read the changed values.
    ''' </summary>
    Public Sub RestartExplorer()
        Dim ps As Process() = Process.GetProcessesByName("EXPLORER")
        For Each p As Process In ps
            p.Kill()

            ' Pumps window messages while waiting for each killed process to exit, so the form
            ' keeps repainting instead of freezing.
            While Not p.HasExited
                Application.DoEvents()
            End While

        Next
    End Sub

    ''' <summary>
    ''' Shared success message shown after a fix finishes. It is a modal message box, so the calling
    ''' handler returns only after the user closes it.
    ''' </summary>
    Public Sub Balloon()
        MsgBox("You have successfully applied this fix! A reboot may be required to see changes.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, a failed download makes ReadAllText fail as well, leaving
    ''' updater_fix as Nothing. VB compares Nothing as equal to an empty string, so neither branch
    ''' prompts, and the later DeleteFile failure is skipped too.
    ''' </summary>
    Public Sub CheckForUpdates()
        On Error Resume Next
        If My.Computer.Network.IsAvailable = True Then
            ' The message box is modal, so the download begins only after the user dismisses it,
            ' and the download itself blocks the UI thread.
            MsgBox("You can continue using FixWin until we check for updates.", MsgBoxStyle.Information)
            My.Computer.Network.DownloadFile("http://www.fixhelp.example/downloads/Fixwin.txt", "C:\fw.txt")
            Dim updater_fix As String = My.Computer.FileSystem.ReadAllText("C:\fw.txt")
            If updater_fix = My.Application.Info.Version.ToString Then
                MsgBox("You're already on up-to-date version!", MsgBoxStyle.Information)
            ElseIf updater_fix <> "" Then
                If MsgBox("FixWin " + My.Computer.FileSystem.ReadAllText("C:\fw.txt") + " is available for download!" + System.Environment.NewLine + System.Environment.NewLine + "Do you want to update?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Process.Start("http://www.fixhelp.example/fixwin-download")
                End If

            End If
            ' Removes the temporary file from the root of drive C whichever branch ran.
            My.Computer.FileSystem.DeleteFile("C:\fw.txt")
        Else
            MsgBox("Internet connection is unavailable!", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Clears all eleven pages. Each side-link handler calls this before adding its own pages, so a
    ''' page missing from this list would remain visible after switching sections.
    ''' </summary>
    Public Sub RemoveTab()
        TabControlFixWin.TabPages.Remove(Welcome)
        TabControlFixWin.TabPages.Remove(FileExplorer)
        TabControlFixWin.TabPages.Remove(InternetConnectivity)
        TabControlFixWin.TabPages.Remove(Windows11)
        TabControlFixWin.TabPages.Remove(WindowsStore)
        TabControlFixWin.TabPages.Remove(SystemTools)
        TabControlFixWin.TabPages.Remove(QuickFixes)
        TabControlFixWin.TabPages.Remove(Troubleshooting)
        TabControlFixWin.TabPages.Remove(Additional)
        TabControlFixWin.TabPages.Remove(About)
        TabControlFixWin.TabPages.Remove(Evaluation)
    End Sub

    ''' <summary>
    ''' Asks WMI on the local machine for every CIM_VideoControllerResolution instance, then sorts
    ''' by horizontal resolution, then vertical, then colour count, so LastOrDefault picks the
    ''' largest mode. The result is shown in a message box and returned, or Nothing when the query
    ''' returns no rows.
    ''' </summary>
    Public Function GetMaximumResolution() As ManagementObject
        Dim className As String = "CIM_VideoControllerResolution"
        Dim ComputerName As String = "."

        Dim mgmtpath As ManagementPath = New ManagementPath("\\" & ComputerName & "\root\cimv2:" & className)
        Dim msc As ManagementScope = New ManagementScope(mgmtpath)

        Dim myManagementObjectCollection As ManagementObjectCollection
        Using myManagementObjectSearcher As ManagementObjectSearcher = New ManagementObjectSearcher("select * from " + className)
            myManagementObjectSearcher.Scope = msc

            myManagementObjectCollection = myManagementObjectSearcher.Get()
        End Using
        Dim result As List(Of ManagementObject) = New List(Of ManagementObject)()

        For Each mob In myManagementObjectCollection
            result.Add(CType(mob, ManagementObject))
        Next

        Dim largest = result.OrderBy(Function(vidSetting) vidSetting("HorizontalResolution")).ThenBy(Function(vidSetting) vidSetting("VerticalResolution")).ThenBy(Function(vidSetting) vidSetting("NumberOfColors")).LastOrDefault()
        MsgBox(largest?.ToString())
        Return largest
    End Function

    Public Sub Main_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        ' Checks for any of these substrings in the full OS name. A match shows the message and
        ' End stops the whole application before any control is filled.
        If My.Computer.Info.OSFullName.Contains("XP") Or My.Computer.Info.OSFullName.Contains("Vista") Or My.Computer.Info.OSFullName.Contains("7") Or My.Computer.Info.OSFullName.Contains("8") Then
            MsgBox("This program doesn't support this operating system! For Windows 7 and Vista, please use FixWin 1.2!", MsgBoxStyle.Critical)
            End
        Else
            ' From here to the end of the procedure, any failing statement is skipped. For
            ' example, a missing CPU registry key makes OpenSubKey return Nothing, GetValue then
            ' fails, and processor.Text keeps its designer text.
            On Error Resume Next
            processor.Text = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0").GetValue("ProcessorNameString")
            VersionAbout.Text = "FixWin " + My.Application.Info.Version.ToString
            If Environment.Is64BitOperatingSystem = True Then
                bit1.Text = "64-bit"
            Else
                bit1.Text = "32-bit"
            End If
            ' Two roundings of the same byte count. For example, 8589934592 bytes / 1048576 gives
            ' 8192 MB, and / 1048576000 gives 8.19, which rounds to 8 GB.
            ram.Text = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1048576.0, 0) & " MB/" & Math.Round(My.Computer.Info.TotalPhysicalMemory / 1048576000.0, 0) & " GB"
            Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
            ' Reaches the same start state as clicking the Welcome link: only the Welcome page
            ' shown and its side link bold.
            RemoveTab()
            TabControlFixWin.TabPages.Add(Welcome)

        End If

        os.Text = BrandingFormatString("%WINDOWS_LONG%")
        username.Text = Environment.UserName
        CHI = New ComputerHardwareInfo
        ' Starts the hardware query. The detailed labels are filled only when OperationCompleted
        ' fires and is handled below.
        CHI.GetHardwareInfo()
        ListBox1.Items.AddRange(SupportedScrnSizes.GetSizesAsStrings(""))
        Dim sizes As String() = SupportedScrnSizes.GetSizesAsStrings("")
        ' Shows the last size in the list as the display resolution. An empty list makes the index
        ' -1 fail, and On Error Resume Next skips that failure.
        display_resolution.Text = sizes(sizes.Length - 1)
    End Sub

    ''' <summary>
    ''' Copies the fields of the event arguments into the hardware labels. On Error Resume Next lets
    ''' one bad value, such as a clock speed that CDbl cannot convert, leave only its own label
    ''' unchanged.
    ''' </summary>
    Private Sub CHI_OperationCompleted(sender As Object, e As ComputerHardwareInfo.OperationCompletedEventArgs) Handles CHI.OperationCompleted
        On Error Resume Next
        processor_name.Text = e.ProcessorName
        processor_cores.Text = e.ProcessorCores
        ' Treats the clock speed as megahertz. For example, 3400 / 1000 gives 3.4, which is shown
        ' as "3.4 Ghz".
        processor_Currentclockspeed.Text = Math.Round((CDbl(e.ProcessorCurrentClockSpeed) / 1000.0), 1) & " Ghz"
        processor_Maxclockspeed.Text = Math.Round((CDbl(e.ProcessorMaxClockSpeed) / 1000.0), 1) & " Ghz"
        processor_Thread.Text = e.ProcessorThread
        processor_LogicalProcessors.Text = e.ProcessorLogicalProcessors
        ' Total and available memory come from My.Computer.Info, not from the event. For example,
        ' 17179869184 bytes / 1048576 gives 16384 MB.
        memory_totalram.Text = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1048576.0, 0) & " MB"
        memory_availableRAM.Text = Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1048576.0, 0) & " MB"
        memory_Speed.Text = e.SpeedOfRAM & " MHz"
        MaxRefreshRate.Text = e.MaxRefreshRate
        Display_monitortype.Text = e.MonitorType
        Display_Graphicscard.Text = e.GraphicsCard
    End Sub

    ''' <summary>
    ''' Every Side_ handler derives all link fonts from Side_Welcome.Font. The handlers that clear
    ''' Welcome first set it to regular, so the later links are built from a regular font.
    ''' </summary>
    Public Sub Side_Welcome_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_Welcome.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(Welcome)
    End Sub


    Public Sub Side_FileExplorer_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_FileExplorer.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(FileExplorer)
    End Sub

    Public Sub Side_Internet_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_Internet.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(InternetConnectivity)
    End Sub

    ''' <summary>
    ''' This section shows two pages, Windows11 followed by WindowsStore, in that tab order.
    ''' </summary>
    Public Sub Side_ModernUI_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_ModernUI.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(Windows11)
        TabControlFixWin.TabPages.Add(WindowsStore)
    End Sub

    ''' <summary>
    ''' Pairs the SystemTools page with the Evaluation page.
    ''' </summary>
    Public Sub Side_SystemTools_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_SystemTools.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(SystemTools)
        TabControlFixWin.TabPages.Add(Evaluation)
    End Sub

    Public Sub Side_Troubleshooting_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_Troubleshooting.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(Troubleshooting)
    End Sub

    ''' <summary>
    ''' Pairs the Additional page with the QuickFixes page.
    ''' </summary>
    Public Sub Side_Additional_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_Additional.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        RemoveTab()
        TabControlFixWin.TabPages.Add(Additional)
        TabControlFixWin.TabPages.Add(QuickFixes)
    End Sub

    Public Sub Side_About_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Side_About.LinkClicked
        Side_Welcome.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_FileExplorer.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Internet.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_ModernUI.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_SystemTools.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Troubleshooting.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_Additional.Font = New Font(Side_Welcome.Font, FontStyle.Regular)
        Side_About.Font = New Font(Side_Welcome.Font, FontStyle.Bold)
        RemoveTab()
        TabControlFixWin.TabPages.Add(About)
    End Sub

    ''' <summary>
    ''' Process.Start with a web address opens it in the default browser through the shell.
    ''' </summary>
    Public Sub SELREFEN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SELREFEN.Click
        Process.Start("Http://www.fixhelp.example")
    End Sub

    Public Sub CreateRestorePoint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateRestorePoint.Click
        CreateSystemRestorePoint()
    End Sub

    ''' <summary>
    ''' Shell is called without waiting, so sfc keeps running in its own window while the form stays
    ''' usable, as the message says.
    ''' </summary>
    Public Sub SystemFileChecker_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemFileChecker.Click
        MsgBox("The scan has started. It will take few minutes to complete. Until then you can continue using FixWin", MsgBoxStyle.Information)
        Shell("sfc /scannow", vbNormalFocus)
    End Sub

    ''' <summary>
    ''' Removes the same class-ID value from two places that hide desktop icons. CreateSubKey opens
    ''' or creates the key, so DeleteValue never runs on Nothing, and the False argument tolerates a
    ''' value that is already missing. A missing parent key makes OpenSubKey return Nothing, and the
    ''' resulting exception lands in the Catch.
    ''' </summary>
    Public Sub RecycleBinIconMissing_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RecycleBinIconMissing.Click
        Try
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("NonEnum").DeleteValue("{645FF040-5081-101B-9F08-00AA002F954E}", False)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("HideDesktopIcons\NewStartPanel").DeleteValue("{645FF040-5081-101B-9F08-00AA002F954E}", False)
            ' Restarts the shell so the desktop reloads the changed values before the success
            ' message appears.
            RestartExplorer()
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the Windows Memory Diagnostic scheduler and does not wait for it.
    ''' </summary>
    Public Sub WerMgrorWerFault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WerMgrorWerFault.Click
        Process.Start("mdsched")
    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, each of the four deletions runs on its own. For example, if
    ''' writing the HKLM key is refused, the HKCU deletions still take effect and the success
    ''' message still appears.
    ''' </summary>
    Public Sub FixFolderOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FixFolderOptions.Click
        On Error Resume Next
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer").DeleteValue("DisallowCpl", False)
        ' DisallowCpl is removed both as a value and as a subkey of the same name; the False
        ' argument makes each removal quiet when nothing is there.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer").DeleteSubKeyTree("DisallowCpl", False)
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer").DeleteValue("NoFolderOptions", False)
        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer").DeleteValue("NoFolderOptions", False)
        RestartExplorer()
        Balloon()
    End Sub

    ''' <summary>
    ''' Writes a per-user DefaultIcon override under the class-ID key. The default value and "full"
    ''' point at the same icon location, and "empty" points at a different one. No shell restart
    ''' follows here.
    ''' </summary>
    Public Sub FixRecycleBinIcon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FixRecycleBinIcon.Click
        Try
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID", True).CreateSubKey("{645FF040-5081-101B-9F08-00AA002F954E}").CreateSubKey("DefaultIcon").SetValue("", "C:\Windows\System32\imageres.dll,-54", RegistryValueKind.String)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID", True).CreateSubKey("{645FF040-5081-101B-9F08-00AA002F954E}").CreateSubKey("DefaultIcon").SetValue("empty", "C:\Windows\System32\imageres.dll,-55", RegistryValueKind.String)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID", True).CreateSubKey("{645FF040-5081-101B-9F08-00AA002F954E}").CreateSubKey("DefaultIcon").SetValue("full", "C:\Windows\System32\imageres.dll,-54", RegistryValueKind.String)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the shell program that Winlogon starts for the machine. On Error Resume Next means a
    ''' refused write still leads to the success message.
    ''' </summary>
    Public Sub ExplorerDoesNTStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExplorerDoesNTStart.Click
        On Error Resume Next
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", True).SetValue("Shell", "explorer.exe", RegistryValueKind.String)
        Balloon()
    End Sub

    Public Sub ThumbnailsNotShowing_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ThumbnailsNotShowing.Click

        On Error Resume Next
        ' IconsOnly set to 0 for the current user lets Explorer draw thumbnails instead of plain
        ' icons.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("IconsOnly", 0, RegistryValueKind.DWord)
        Balloon()
    End Sub

    Public Sub RightClickMenuIEDisabled_Click(ByVal sender As Object, ByVal e As EventArgs)

        On Error Resume Next
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft", True).CreateSubKey("Internet Explorer").CreateSubKey("Restrictions").DeleteValue("NoBrowserContextMenu", False)
        Balloon()
    End Sub

    Public Sub ResetInternetProtocol_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetInternetProtocol.Click
        Try
            ' Wait=True blocks until netsh exits, so the success message follows the reset. The
            ' Catch only sees failures to start the command.
            Shell("netsh int ip reset", vbHide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub FixDNSResolverCache_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FixDNSResolverCache.Click
        Try
            ' The three commands run in order and each waits for the previous one, so the DNS
            ' Client service is fully stopped before it is started again after the cache flush.
            Shell("ipconfig /flushdns", vbHide, True)
            Shell("net stop dnscache", vbHide, True)
            Shell("net start dnscache", vbHide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub ClassNotRegistred_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClassNotRegistred.Click
        Try
            ' Registers Explorer's frame again, whose missing registration gives "Class not
            ' registered". /s keeps regsvr32 from showing its result dialog.
            Shell("regsvr32 /s ExplorerFrame.dll", vbHide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub showhiddenfiles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles showhiddenfiles.Click
        On Error Resume Next
        ' CheckedValue 1 makes Folder Options show the option again.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL", True).SetValue("CheckedValue", 1, RegistryValueKind.DWord)
        Balloon()
    End Sub

    Public Sub winsock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles winsock.Click
        Try
            ' Waits for netsh to finish resetting the Winsock catalog before showing the message.
            Shell("netsh winsock reset", vbHide, True)
            Balloon()
        Catch ex As Exception
            MsgBox(ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace + Environment.NewLine + Environment.NewLine + "Please report this to Northwind Support!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub internetoptionsmissing_Click(ByVal sender As Object, ByVal e As EventArgs) Handles internetoptionsmissing.Click
        On Error Resume Next
        ' The AdvancedTab policy hides the settings of the Advanced tab, for the user and for the
        ' machine. False lets either value be missing.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True).DeleteValue("AdvancedTab", False)
        ' The machine-wide key is opened for writing, which needs access to HKLM. Without that
        ' access the failure is skipped and the message still appears.
        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True).DeleteValue("AdvancedTab", False)
        Balloon()
    End Sub

End Class
