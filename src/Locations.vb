Imports Microsoft.Win32

''' <summary>
''' Registry keys that the fixes write under.
''' </summary>
Public Class Locations

    ''' <summary>HKEY_CLASSES_ROOT\CLSID, opened writable.</summary>
    Public ReadOnly Property CLSID As RegistryKey
        Get
            Return Registry.ClassesRoot.CreateSubKey("CLSID")
        End Get
    End Property

End Class
