' Partial form class whose buttons come in pairs: help buttons fill the shared Description window
' with an explanation and the steps taken, and action buttons carry out a repair. Repairs work in
' three ways: a batch script from batchFileProvider passed to fileHandler, a registry value
' written directly and followed by Balloon, or system repair tools started with Shell. The
' Description window is shown first and its two text boxes are then overwritten, so it only ever
' holds the text of the last help button pressed. Closing the form hands off to eventHandler, and
' Dispose frees the designer components.
Partial Public Class Main_Form
    Inherits System.Windows.Forms.Form

    Private Sub Button78_Click(sender As Object, e As EventArgs) Handles Button78.Click
        Description.Show()
        Description.DescriptionText.Text = "If you are using a Windows 11 laptop and you want to know how long you can continue to use your computer on battery backup, before you have to charge it, you can use FixWin and make Windows 10 show the remaining battery time"

        Description.CauseText.Text =
            "1. Navigate to: ""HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Power""" & Environment.NewLine & Environment.NewLine &
            "2. Set values: EnergyEstimationEnabled to 1, EnergyEstimationDisabled to 0, UserBatteryDischargeEstimator to 0."
    End Sub

    Private Sub Button80_Click(sender As Object, e As EventArgs) Handles Button80.Click
        Description.Show()
        Description.DescriptionText.Text = "Sometimes due to loading a tons of images and random issues, the thumbnail cache gets corrupted. This can result in improper loading of thumbnails or not loading at all"

        ' The command shown here is fixed text and is not read from batchFileProvider, so if that
        ' script changes, this text must be updated by hand to stay accurate.
        Description.CauseText.Text = "Runs the following batch command: " & Environment.NewLine & "DEL /F /S /Q /A %LocalAppData%\Microsoft\Windows\Explorer\thumbcache_*.db"
    End Sub
    Private Sub ResetThumbnailCache_Click(sender As Object, e As EventArgs) Handles ResetThumbnailCache.Click
        ' Every batch-based fix follows the same two steps: the provider builds the script content
        ' and fileHandler.WriteToFileRunAndDelete receives it whole.
        fileHandler.WriteToFileRunAndDelete(batchFileProvider.GetThumbnailClearFile())
    End Sub
    Private Sub Button81_Click(sender As Object, e As EventArgs) Handles Button81.Click
        Description.Show()
        Description.DescriptionText.Text = "If some programs are giving errors like corrupted DLL files and can't open the application, re-registering the system DLL files can help."

        ' The doubled %% is the form a FOR loop variable must take inside a batch file, which is
        ' how the command is run, not as a line typed at a prompt.
        Description.CauseText.Text = "Runs the following batch command: " & Environment.NewLine & "for %%f in (*.dll) do regsvr32 /s %%f"
    End Sub
    Private Sub ReRegisterAllDLLFiles_Click(sender As Object, e As EventArgs) Handles ReRegisterAllDLLFiles.Click
        fileHandler.WriteToFileRunAndDelete(batchFileProvider.GetResetDllFile())
    End Sub
    Private Sub IssuesWithWindowsActivation_Click(sender As Object, e As EventArgs) Handles IssuesWithWindowsActivation.Click
        ' The help text for this fix is in Button82_Click.
        fileHandler.WriteToFileRunAndDelete(batchFileProvider.GetRebuildTokensFile())
    End Sub

    Private Sub Button82_Click(sender As Object, e As EventArgs) Handles Button82.Click
        Description.Show()
        Description.DescriptionText.Text = "Sometimes the Tokens.dat file may get corrupted as a result of which Windows Activation may not take place successfully."

        Description.CauseText.Text = "Removes tokens.dat and tokens.bar files. Then runs the following batch command: " & Environment.NewLine & "cscript.exe %windir%\system32\slmgr.vbs /rilc"
    End Sub

    Private Sub Main_Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The close is never cancelled here; eventHandler is the only work done on closing.
        eventHandler.FixWinClosing()
    End Sub
    Private Sub WindowsSavingJPGsDownloadedAsJFIFs_Click(sender As Object, e As EventArgs) Handles WindowsSavingJPGsDownloadedAsJFIFs.Click
        ' OpenSubKey with writable True needs the key to already exist and the process to have
        ' write access to HKEY_CLASSES_ROOT; unlike CreateSubKey, it does not create a missing
        ' key.
        Using jpeg As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("MIME\Database\Content Type\image/jpeg", True)
            ' A String argument is stored as a REG_SZ value.
            jpeg.SetValue("Extension", ".jpg")
        End Using
        ' Balloon runs after the Using block has closed the key, so the write is finished before
        ' the user is told.
        Balloon()
    End Sub

    Private Sub Button83_Click(sender As Object, e As EventArgs) Handles Button83.Click
        Description.Show()
        Description.DescriptionText.Text = "If you notice Windows is saving your JPG or JPEG files as JFIF files, it is because of incorrect file association."

        Description.CauseText.Text =
            "In the following registry location:" & Environment.NewLine & Environment.NewLine &
            "HKEY_CLASSES_ROOT\MIME\Database\Content Type\image/jpeg" & Environment.NewLine & Environment.NewLine &
            "Set ""Extension"" key value to "".jpg""."
    End Sub
    Private Sub ResetVirtualMemoryOrPageFile_Click(sender As Object, e As EventArgs) Handles ResetVirtualMemoryOrPageFile.Click
        ' CreateSubKey opens the key, or creates it if missing, with write access; writing under
        ' HKEY_LOCAL_MACHINE needs administrator rights.
        Using memoryManagement As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management")
            ' An Integer argument is stored as REG_DWORD, so the value is 1 rather than the string
            ' "1".
            memoryManagement.SetValue("ClearPageFileAtShutdown", 1)
        End Using
        Balloon()
    End Sub
    Private Sub Button84_Click(sender As Object, e As EventArgs) Handles Button84.Click
        Description.Show()
        Description.DescriptionText.Text = "Virtual Memory or Page File is a type of memory that allows Windows to use a part of the storage space a RAM. We can reset this memory to enhance performance."

        Description.CauseText.Text =
            "In the following registry location:" & Environment.NewLine & Environment.NewLine &
            "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management" & Environment.NewLine & Environment.NewLine &
            "Set ""ClearPageFileAtShutdown"" key value to ""1""."
    End Sub
    Private Sub WindowsCantFindRegedit_Click(sender As Object, e As EventArgs) Handles WindowsCantFindRegedit.Click
        ' Shell returns without waiting by default, so SFC and DISM start at the same time in
        ' separate windows.
        Shell("sfc /scannow", AppWinStyle.NormalFocus)
        ' The cmd /k wrapper keeps the DISM window open after it finishes so its output can be
        ' read, while the sfc window closes when it ends.
        Shell("cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button85_Click(sender As Object, e As EventArgs) Handles Button85.Click
        Description.Show()
        Description.DescriptionText.Text = "While running Registry Editor, you may encounter an error mentioning regedit.exe can't be found."

        Description.CauseText.Text =
            "Run the following commands to repair system files:" & Environment.NewLine & Environment.NewLine &
            "sfc /scannow" & Environment.NewLine &
            "Dism /Online /Cleanup-Image /RestoreHealth"
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container holds designer-created components; it is only disposed on
            ' an explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base Form cleanup still runs if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
