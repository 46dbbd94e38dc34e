Imports System.IO

Public Class FileHandler

    ''' <summary>
    ''' Writes text to a new .bat file in the temp folder, runs it through cmd.exe /c and waits for
    ''' it, then deletes the file.
    ''' </summary>
    Public Sub WriteToFileRunAndDelete(text As String)
        Dim batchFile As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".bat")
        File.WriteAllText(batchFile, text)
        Try
            Using batch As Process = Process.Start(New ProcessStartInfo("cmd.exe", "/c """ & batchFile & """") With {.UseShellExecute = False, .CreateNoWindow = True})
                batch.WaitForExit()
            End Using
        Finally
            File.Delete(batchFile)
        End Try
    End Sub

End Class
