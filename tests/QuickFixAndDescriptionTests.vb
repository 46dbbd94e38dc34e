''' <summary>Jobs 11 and 12: the Quick Fixes page, and the "?" buttons' Description window.</summary>
Public Class QuickFixAndDescriptionTests

    <Fact>
    Public Sub EachQuickFixRunsTheFixOfItsMainButton()
        ' Creating the Notepad key first means the Null check after AsUser proves that running the
        ' quick fixes deletes the whole key, not merely that the key never existed.
        SetValue(Registry.CurrentUser, "Software\Microsoft\Notepad", "fWrap", 1)
        ' The first action opens the Additional page through its side link, and the second action
        ' runs with that page set showing.
        AsUser(Sub(form) form.Side_Additional_LinkClicked(Nothing, Nothing),
            Sub(form)
                ClickEveryFix(form.QuickFixes)
                ' The Quick Fixes tab is selected through its parent TabControl before Button74 is
                ' clicked. Its Description's cause text must name wuaueng.dll, which ties it to
                ' the regsvr32 command expected below.
                CType(form.QuickFixes.Parent, TabControl).SelectedTab = form.QuickFixes
                form.Button74.PerformClick()
                Assert.Contains("wuaueng.dll", Shown(Of Description)().CauseText.Text)
            End Sub)
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Notepad"))
        ' Programs() is a String, so Contains matches fragments. That is why entries such as
        ' ImmersiveControlPanel\AppxManifest.xml can stand for part of a longer command line.
        For Each command As String In {"cmd.exe /c rd /s /q /$RECYCLE.BIN", "netsh winsock reset", "WSReset.exe", "ipconfig /flushdns", "netsh int ip reset",
                                       "regsvr32 wuaueng.dll", "netsh advfirewall reset", "ImmersiveControlPanel\AppxManifest.xml", "net stop AeLookupSvc",
                                       "cmd.exe /c winmgmt /resetrepository", "cmd.exe /c takeown /F C:\Windows\System32\sru", "cmd.exe /c net stop cryptsvc", "cmd.exe /c gpupdate /force"}
            ' On failure the message names the missing command and appends everything Programs()
            ' recorded, so a changed command line is easy to spot.
            Assert.True(Eventually(Function() Programs().Contains(command)), command & " was not started; recorded:" & Environment.NewLine & Programs())
        Next
    End Sub

    <Fact>
    Public Sub EveryQuestionMarkButtonExplainsItsFix()
        ' Windows11 and WindowsStore both open through Side_ModernUI because that one link shows
        ' both pages. Each key is the TabPage name looked up below.
        Dim pages As New Dictionary(Of String, Action(Of Main_Form)) From {
            {"FileExplorer", Sub(form) form.Side_FileExplorer_LinkClicked(Nothing, Nothing)},
            {"InternetConnectivity", Sub(form) form.Side_Internet_LinkClicked(Nothing, Nothing)},
            {"Windows11", Sub(form) form.Side_ModernUI_LinkClicked(Nothing, Nothing)},
            {"WindowsStore", Sub(form) form.Side_ModernUI_LinkClicked(Nothing, Nothing)},
            {"SystemTools", Sub(form) form.Side_SystemTools_LinkClicked(Nothing, Nothing)},
            {"Additional", Sub(form) form.Side_Additional_LinkClicked(Nothing, Nothing)}}
        For Each page In pages
            AsUser(page.Value,
                Sub(form)
                    Dim tabPage As TabPage = form.TabControlFixWin.TabPages(page.Key)
                    form.TabControlFixWin.SelectedTab = tabPage
                    ' TabPage.Controls is not searched recursively, so only "?" buttons placed
                    ' directly on the page are checked; ones inside a container are not reached.
                    For Each questionMark As Button In tabPage.Controls.OfType(Of Button)().Where(Function(b) b.Text = "?")
                        Try
                            questionMark.PerformClick()
                        Catch ex As ComponentModel.Win32Exception
                            ' A "?" that opens its page on the web: this Mono opens no URL.
                            Continue For
                        End Try
                        Dim explanation As Description = Shown(Of Description)()
                        ' A Description counts as empty if either its description or its cause
                        ' text is blank.
                        Assert.False(explanation.DescriptionText.Text = "" OrElse explanation.CauseText.Text = "", questionMark.Name & " explains nothing")
                        ' Button12 is spot-checked for its exact cause text, so a reworded netsh
                        ' command fails here.
                        If questionMark Is form.Button12 Then Assert.Equal("Runs the command: netsh winsock reset", explanation.CauseText.Text)
                        ' Each Description is closed before the next "?" is clicked, so only one
                        ' is open when Shown looks for the next.
                        explanation.Close()
                    Next
                    ' Clicking all of a page's "?" buttons must record no message.
                    Assert.Empty(Messages)
                End Sub)
        Next
    End Sub

End Class
