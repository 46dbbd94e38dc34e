' Stand-in for one member of Mono's Visual Basic run-time, compiled into FixWin only off Windows.
' Mono's FileSystemProxy.DeleteFile(file, showUI, recycle) deletes a folder of that name instead of
' the file, and throws when there is none. My.Computer.FileSystem here hands every member that
' FixWin calls on to the run-time's own FileSystemProxy, but deletes the file in that one as
' DeleteFile(file) does; there is no recycle bin to send it to.

Imports System.Collections.ObjectModel
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As FileSystemOffWindows
            Get
                Return New FileSystemOffWindows(MyBase.FileSystem)
            End Get
        End Property
    End Class

    Friend Class FileSystemOffWindows
        Private ReadOnly proxy As Microsoft.VisualBasic.MyServices.FileSystemProxy

        Public Sub New(proxy As Microsoft.VisualBasic.MyServices.FileSystemProxy)
            Me.proxy = proxy
        End Sub

        Public ReadOnly Property Drives As ReadOnlyCollection(Of DriveInfo)
            Get
                Return proxy.Drives
            End Get
        End Property

        Public Sub CreateDirectory(directory As String)
            proxy.CreateDirectory(directory)
        End Sub

        Public Sub DeleteDirectory(directory As String, onDirectoryNotEmpty As DeleteDirectoryOption)
            proxy.DeleteDirectory(directory, onDirectoryNotEmpty)
        End Sub

        Public Sub DeleteFile(file As String)
            proxy.DeleteFile(file)
        End Sub

        Public Sub DeleteFile(file As String, showUI As UIOption, recycle As RecycleOption)
            proxy.DeleteFile(file)
        End Sub

        Public Function ReadAllText(file As String) As String
            Return proxy.ReadAllText(file)
        End Function

        Public Sub WriteAllText(file As String, text As String, append As Boolean)
            proxy.WriteAllText(file, text, append)
        End Sub
    End Class

End Namespace
