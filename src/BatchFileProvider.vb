''' <summary>
''' The batch files that FileHandler runs for the fixes whose "?" buttons (Button80, Button81,
''' Button82) name these commands.
''' </summary>
Public Class BatchFileProvider

    Public Function GetThumbnailClearFile() As String
        Return "@echo off" & Environment.NewLine &
            "DEL /F /S /Q /A %LocalAppData%\Microsoft\Windows\Explorer\thumbcache_*.db"
    End Function

    ''' <summary>The loop runs inside System32, so *.dll matches the system's DLLs.</summary>
    Public Function GetResetDllFile() As String
        Return "@echo off" & Environment.NewLine &
            "cd /d %windir%\System32" & Environment.NewLine &
            "for %%f in (*.dll) do regsvr32 /s %%f"
    End Function

    Public Function GetRebuildTokensFile() As String
        Return "@echo off" & Environment.NewLine &
            "net stop sppsvc" & Environment.NewLine &
            "del /f /q %windir%\System32\spp\store\2.0\tokens.dat" & Environment.NewLine &
            "del /f /q %windir%\System32\spp\store\2.0\tokens.bar" & Environment.NewLine &
            "cscript.exe %windir%\system32\slmgr.vbs /rilc"
    End Function

End Class
