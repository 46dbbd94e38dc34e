Imports System.Management

''' <summary>
''' The display's resolutions, from WMI's CIM_VideoControllerResolution.
''' </summary>
Public Class SupportedScreenSizes

    ''' <summary>
    ''' Returns each resolution whose SettingID holds filter ("" means all) once, as "W x H",
    ''' smallest first, so the last entry is the largest.
    ''' </summary>
    Public Function GetSizesAsStrings(filter As String) As String()
        Using searcher As New ManagementObjectSearcher("SELECT * FROM CIM_VideoControllerResolution")
            Return searcher.Get().Cast(Of ManagementObject)().
                Where(Function(setting) Convert.ToString(setting("SettingID")).Contains(filter)).
                Select(Function(setting) New Size(CInt(setting("HorizontalResolution")), CInt(setting("VerticalResolution")))).
                Distinct().
                OrderBy(Function(size) size.Width).ThenBy(Function(size) size.Height).
                Select(Function(size) size.Width & " x " & size.Height).
                ToArray()
        End Using
    End Function

End Class
