''' <summary>Jobs 1, 2, 8, 13, 14 and 15: the program's start, the side links, Advanced System Information, About, closing and the update check.</summary>
Public Class StartTests

    ''' <summary>Runs the program's own start and, once the Advanced System Information figures are in, reads the form and closes it.</summary>
    Private Shared Function StartProgram(read As Action(Of Main_Form)) As Main_Form
        Dim mainForm As Main_Form = Nothing
        OnUiThread(
            Sub()
                ' The timer is created before Main runs, so its Tick fires inside the message loop
                ' that Main starts, and it polls every 50 ms.
                Using watcher As New Windows.Forms.Timer With {.Interval = 50}
                    AddHandler watcher.Tick,
                        Sub()
                            mainForm = Application.OpenForms.OfType(Of Main_Form)().FirstOrDefault()
                            ' An empty processor_LogicalProcessors is taken as the sign that the
                            ' Advanced System Information figures are not in yet, so the tick
                            ' returns and waits for the next one.
                            If mainForm Is Nothing OrElse mainForm.processor_LogicalProcessors.Text = "" Then Return
                            watcher.Stop()
                            ' The form is read before it is closed; closing the main form lets
                            ' Main return and the Using block dispose of the timer.
                            read(mainForm)
                            mainForm.Close()
                        End Sub
                    watcher.Start()
                    FixWin.My.MyApplication.Main(New String() {})
                End Using
            End Sub)
        ' The returned form is already closed; callers take their values inside read instead.
        Return mainForm
    End Function

    <Fact>
    Public Sub TheProgramStartsOnWelcomeWithThisMachinesFigures()
        ' A made-up processor name in the registry shows that the Welcome figure comes from
        ' ProcessorNameString rather than from /proc/cpuinfo.
        SetValue(Registry.LocalMachine, "HARDWARE\DESCRIPTION\System\CentralProcessor\0", "ProcessorNameString", "Test Processor 3000")
        Dim pages As String() = Nothing, bold As String() = Nothing, processor As String = "", bits As String = "", ram As String = "", user As String = ""
        StartProgram(
            Sub(form)
                pages = form.TabControlFixWin.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name).ToArray()
                bold = form.MyPanel.Controls.OfType(Of LinkLabel)().Where(Function(l) l.Font.Bold).Select(Function(l) l.Name).ToArray()
                processor = form.processor.Text : bits = form.bit1.Text : ram = form.ram.Text : user = form.username.Text
            End Sub)
        ' At start only the Welcome page is in the TabControl, and only its side link is bold.
        Assert.Equal({"Welcome"}, pages)
        Assert.Equal({"Side_Welcome"}, bold)
        Assert.Equal("Test Processor 3000", processor)
        Assert.Equal(If(Environment.Is64BitOperatingSystem, "64-bit", "32-bit"), bits)
        Dim total = New Microsoft.VisualBasic.Devices.ComputerInfo().TotalPhysicalMemory
        ' MB divides by 1048576 but GB divides by 1048576000. For example, 8589934592 bytes gives
        ' 8192 MB and 8.192, which rounds to 8 GB, so the expected text is "8192 MB/8 GB".
        Assert.Equal(Math.Round(total / 1048576.0, 0) & " MB/" & Math.Round(total / 1048576000.0, 0) & " GB", ram)
        Assert.Equal(Environment.UserName, user)
    End Sub

    <Fact>
    Public Sub AdvancedSystemInformationHoldsThisMachinesFigures()
        Dim fields As New Dictionary(Of String, String)
        StartProgram(
            Sub(form)
                For Each field As TextBox In {form.processor_name, form.processor_LogicalProcessors, form.processor_Thread, form.processor_Currentclockspeed, form.memory_totalram, form.memory_Speed, form.display_resolution}
                    fields(field.Name) = field.Text
                Next
                ' The ListBox items are joined so they can be compared as one string; the last
                ' assertion expects exactly one entry, the current resolution.
                fields("sizes") = String.Join(",", form.ListBox1.Items.Cast(Of String)())
            End Sub)
        Dim cpuinfo As String() = File.ReadAllLines("/proc/cpuinfo")
        ' Only the first "model name" line, that of the first CPU, is taken, and the text after
        ' the colon is trimmed.
        Assert.Equal(cpuinfo.First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim(), fields("processor_name"))
        Assert.Equal(CStr(Environment.ProcessorCount), fields("processor_LogicalProcessors"))
        Assert.Equal(CStr(Environment.ProcessorCount), fields("processor_Thread"))
        Dim mhz As Double = Val(cpuinfo.First(Function(l) l.StartsWith("cpu MHz")).Split(":"c)(1))
        ' scaling_cur_freq is in kHz, so dividing by 1000 gives MHz, and when that file exists it
        ' overrides cpuinfo's figure.
        If File.Exists("/sys/devices/system/cpu/cpu0/cpufreq/scaling_cur_freq") Then mhz = Val(File.ReadAllText("/sys/devices/system/cpu/cpu0/cpufreq/scaling_cur_freq")) / 1000
        ' For example, 2893.4 MHz rounds to 2893, becomes 2.893 and then 2.9, giving "2.9 Ghz".
        Assert.Equal(Math.Round(Math.Round(mhz) / 1000.0, 1) & " Ghz", fields("processor_Currentclockspeed"))
        Assert.Equal(Math.Round(New Microsoft.VisualBasic.Devices.ComputerInfo().TotalPhysicalMemory / 1048576.0, 0) & " MB", fields("memory_totalram"))
        ' /proc/meminfo has no memory speed, so that figure is empty.
        Assert.Equal(" MHz", fields("memory_Speed"))
        Dim screenSize As Rectangle = Screen.PrimaryScreen.Bounds
        Assert.Equal(screenSize.Width & " x " & screenSize.Height, fields("display_resolution"))
        Assert.Equal(screenSize.Width & " x " & screenSize.Height, fields("sizes"))
    End Sub

    <Fact>
    Public Sub TheFormsOwnWmiLookUpsAndWorkerFillTheFigures()
        Dim figures As New Dictionary(Of String, String)
        ' As on Windows under a debugger, a control touched from another thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            AsUser(Sub(form) form.Side_SystemTools_LinkClicked(Nothing, Nothing),
                Sub(form)
                    ' The stand-in's refresh rate is empty, as WMI gives it for a basic display adapter.
                    Assert.Equal("", form.GetWmiValue("Win32_VideoController", "MaxRefreshRate"))
                    ' The width is cast to UInteger so it matches the type of the
                    ' HorizontalResolution value it is compared with.
                    Assert.Equal(CUInt(Screen.PrimaryScreen.Bounds.Width), form.GetMaximumResolution()("HorizontalResolution"))
                    ' With their page shown the fields have their windows, which the check guards.
                    form.TabControlFixWin.SelectedTab = form.Evaluation
                    ' Clearing both fields first means the values read afterwards were written by
                    ' the worker rather than left over from the start.
                    form.processor_name.Text = "" : form.memory_totalram.Text = ""
                    form.BackgroundWorker3.RunWorkerAsync()
                    ' RunWorkerAsync returns at once, so the test waits until the worker is no
                    ' longer busy before reading the fields.
                    Assert.True(Eventually(Function() Not form.BackgroundWorker3.IsBusy))
                    For Each field As TextBox In {form.processor_name, form.memory_totalram}
                        figures(field.Name) = field.Text
                    Next
                End Sub)
        Finally
            ' The check is reset in Finally, so later tests run without it even when an assertion
            ' above fails.
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
        Assert.Equal(File.ReadAllLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim(), figures("processor_name"))
        ' Substring(9) drops "MemTotal:", and Val skips the spaces and stops at " kB". For
        ' example, 16318464 kB / 1024 gives "15936 MB". The figure is not rounded, unlike the one
        ' checked in the earlier test.
        Assert.Equal(Val(File.ReadAllLines("/proc/meminfo").First(Function(l) l.StartsWith("MemTotal:")).Substring(9)) / 1024 & " MB", figures("memory_totalram"))
    End Sub

    <Fact>
    Public Sub EachSideLinkShowsOnlyItsOwnPagesInBold()
        Dim expected As New Dictionary(Of String, String()) From {
            {"Side_Welcome", {"Welcome"}}, {"Side_FileExplorer", {"FileExplorer"}}, {"Side_Internet", {"InternetConnectivity"}},
            {"Side_ModernUI", {"Windows11", "WindowsStore"}}, {"Side_SystemTools", {"SystemTools", "Evaluation"}},
            {"Side_Troubleshooting", {"Troubleshooting"}}, {"Side_Additional", {"Additional", "QuickFixes"}}, {"Side_About", {"About"}}}
        AsUser(Sub(form) form.Side_Welcome_LinkClicked(Nothing, Nothing),
            Sub(form)
                ' Walking the links in reverse starts at About and ends at Welcome, so each link
                ' is clicked while another link's pages are showing.
                For Each link In expected.Reverse()
                    ' Each handler is found by its name plus "_LinkClicked", so a renamed handler
                    ' fails here as a null method.
                    form.GetType().GetMethod(link.Key & "_LinkClicked").Invoke(form, {Nothing, Nothing})
                    ' The page names must match exactly and in order, so a page left over from the
                    ' previous link fails the test.
                    Assert.Equal(link.Value, form.TabControlFixWin.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name).ToArray())
                    Assert.Equal({link.Key}, form.MyPanel.Controls.OfType(Of LinkLabel)().Where(Function(l) l.Font.Bold).Select(Function(l) l.Name).ToArray())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndTheChangelogOpens()
        AsUser(Sub(form) form.Side_About_LinkClicked(Nothing, Nothing),
            Sub(form)
                ' The version is the entry program's: the test runner's here, and FixWin's own when it runs.
                Assert.Equal("FixWin " & Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString(), form.VersionAbout.Text)
                ' The library's own assembly version is fixed here, while VersionAbout shows the
                ' entry assembly's version.
                Assert.Equal("11.2.0.0", GetType(Main_Form).Assembly.GetName().Version.ToString())
                Assert.Contains("Quick Fixes", form.RichTextBox1.Text)
                ' OnLinkClicked is not public, so it is called through reflection with the first
                ' link, which raises LinkClicked as a real click would.
                form.Changelog.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.Changelog, {New LinkLabelLinkClickedEventArgs(form.Changelog.Links(0))})
                Dim changelog As Form = Shown(Of WhatNew)()
                Assert.Contains("Troubleshooters", changelog.Controls(0).Text)
                changelog.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingRemovesTheLeftoversOfTheFixes()
        Dim winDef As String = Application.StartupPath + "\WinDef.reg"
        AsUser(Sub(form) form.Side_ModernUI_LinkClicked(Nothing, Nothing),
            Sub(form)
                ' These two clicks write script1.ps1 under Scripts and WinDef.reg beside the
                ' program, so both exist before the form closes.
                form.SomethingHappened_Click(Nothing, Nothing)
                form.RepairWindowsDefender_Click(Nothing, Nothing)
                Assert.True(File.Exists(Path.Combine(Scripts, "script1.ps1")))
                Assert.True(File.Exists(winDef))
            End Sub)
        ' After AsUser returns, both the Scripts folder and WinDef.reg must be gone.
        Assert.False(Directory.Exists(Scripts))
        Assert.False(File.Exists(winDef))
    End Sub

    <Fact>
    Public Sub TheBackgroundUpdateCheckRunsCheckForUpdates()
        AsUser(Sub(form) form.Side_Welcome_LinkClicked(Nothing, Nothing),
            Sub(form)
                ' The update worker is started directly and awaited, and the message it leaves is
                ' checked after AsUser.
                form.BackgroundWorker2.RunWorkerAsync()
                Assert.True(Eventually(Function() Not form.BackgroundWorker2.IsBusy))
            End Sub)
        Assert.Contains("You can continue using FixWin until we check for updates.", Messages)
    End Sub

End Class
