''' <summary>Job 3: the Welcome page's tools.</summary>
Public Class WelcomeTests

    <Fact>
    Public Sub EachWelcomeToolStartsItsProgramOrWritesItsScript()
        AsUser(Sub(form) form.Side_Welcome_LinkClicked(Nothing, Nothing),
            Sub(form)
                ' Each tool is clicked once, in this order, before any of the results are checked.
                For Each tool As Button In {form.SystemFileChecker, form.CreateRestorePoint, form.CommandLink1, form.reregisterapps}
                    tool.PerformClick()
                Next
                ' Both scan commands are polled together, and the failure message is everything
                ' Programs() recorded.
                Assert.True(Eventually(Function() Programs().Contains("sfc /scannow") AndAlso Programs().Contains("cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth")), Programs())
                Assert.Contains("SystemPropertiesProtection", Programs())
                ' Inside a VB string, "" is one quote, so script.bat must pass the script1.ps1
                ' path wrapped in two quote characters on each side.
                Assert.Contains("-File """"" & Path.Combine(Scripts, "script1.ps1") & """""", File.ReadAllText(Path.Combine(Scripts, "script.bat")))
                ' The PowerShell script must begin with the command that re-registers every AppX
                ' package.
                Assert.StartsWith("Get-AppXPackage | Foreach {Add-AppxPackage -DisableDevelopmentMode -Register", File.ReadAllText(Path.Combine(Scripts, "script1.ps1")))
            End Sub)
        Assert.Contains("The scan has started. It will take few minutes to complete. Until then you can continue using FixWin", Messages)
    End Sub

    <Fact>
    Public Sub ACommandLinkShowsItsSupplementalExplanationUnderItsText()
        OnUiThread(
            Sub()
                Dim link As New ButtonExtended.CommandLink With {.Size = New Size(286, 74), .Text = "Create Restore Point"}
                Dim without As Bitmap = Painted(link)
                link.SupplementalExplaination = "Before you move on, we strongly recommend you to create a System Restore point."
                Dim withExplanation As Bitmap = Painted(link)
                ' The title row is the same; the rows under it differ only by the explanation.
                Assert.Equal(Row(without, 15), Row(withExplanation, 15))
                ' Row 45 must change once SupplementalExplaination is set, so the explanation is
                ' drawn below the title.
                Assert.NotEqual(Row(without, 45), Row(withExplanation, 45))
            End Sub)
    End Sub

    Private Shared Function Painted(link As Control) As Bitmap
        Dim picture As New Bitmap(link.Width, link.Height)
        ' DrawToBitmap renders the whole control at its own size, so both pictures share the same
        ' width for the row comparison.
        link.DrawToBitmap(picture, New Rectangle(Point.Empty, link.Size))
        Return picture
    End Function

    Private Shared Function Row(picture As Bitmap, y As Integer) As String
        ' Each pixel's ARGB value is joined with commas, so two rows compare as strings and any
        ' single differing pixel makes them unequal.
        Return String.Join(",", Enumerable.Range(0, picture.Width).Select(Function(x) picture.GetPixel(x, y).ToArgb()))
    End Function

End Class
