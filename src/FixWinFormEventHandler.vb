Public Class FixWinFormEventHandler

    ''' <summary>
    ''' Removes what the fixes leave behind, where it is there: the scripts that
    ''' SomethingHappened_Click writes and their folder, Main_Form.ScriptFolder, and WinDef.reg, which
    ''' RepairWindowsDefender_Click writes beside the executable. The paths are the writers' own.
    ''' </summary>
    Public Sub FixWinClosing()
        For Each leftover As String In {IO.Path.Combine(Main_Form.ScriptFolder, "script.bat"), IO.Path.Combine(Main_Form.ScriptFolder, "script1.ps1"), Application.StartupPath + "\WinDef.reg"}
            If IO.File.Exists(leftover) Then IO.File.Delete(leftover)
        Next
        If IO.Directory.Exists(Main_Form.ScriptFolder) Then IO.Directory.Delete(Main_Form.ScriptFolder, True)
    End Sub

End Class
