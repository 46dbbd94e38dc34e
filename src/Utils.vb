Imports System.IO

Public Module Utils

    ''' <summary>
    ''' Deletes IconCache.db in the user's local application data, and the iconcache_*.db and
    ''' thumbcache_*.db files in its Microsoft\Windows\Explorer folder. An error (a missing folder,
    ''' a file in use) goes to the caller.
    ''' </summary>
    Public Sub DeleteThumbnailAndIconCacheFiles()
        Dim localAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        File.Delete(Path.Combine(localAppData, "IconCache.db"))
        Dim explorerFolder As String = Path.Combine(localAppData, "Microsoft", "Windows", "Explorer")
        For Each cacheFile As String In Directory.GetFiles(explorerFolder, "iconcache_*.db").Concat(Directory.GetFiles(explorerFolder, "thumbcache_*.db"))
            File.Delete(cacheFile)
        Next
    End Sub

End Module
