Public Class FixWinFormEventHandler

    ''' <summary>
    ''' Removes what the fixes leave behind, where it is there: Main_Form.ScriptFolder with the
    ''' scripts that SomethingHappened_Click writes in it, and WinDef.reg, which
    ''' RepairWindowsDefender_Click writes beside the executable. The paths are the writers' own.
    ''' </summary>
    Public Sub FixWinClosing()
        If IO.File.Exists(Application.StartupPath + "\WinDef.reg") Then IO.File.Delete(Application.StartupPath + "\WinDef.reg")
        If IO.Directory.Exists(Main_Form.ScriptFolder) Then IO.Directory.Delete(Main_Form.ScriptFolder, True)
    End Sub

End Class
