Public Class FixWinFormEventHandler

    ''' <summary>
    ''' Removes what the fixes leave behind, where it is there: the scripts that
    ''' SomethingHappened_Click writes and their C:\UWT folder, and WinDef.reg, which
    ''' RepairWindowsDefender_Click writes beside the executable. The paths are the writers' own.
    ''' </summary>
    Public Sub FixWinClosing()
        For Each leftover As String In {"C:\UWT\script.bat", "C:\UWT\script1.ps1", Application.StartupPath + "\WinDef.reg"}
            If IO.File.Exists(leftover) Then IO.File.Delete(leftover)
        Next
        If IO.Directory.Exists("C:\UWT") Then IO.Directory.Delete("C:\UWT", True)
    End Sub

End Class
