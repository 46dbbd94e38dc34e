Imports System.Management

''' <summary>
''' WMI look-ups for the Advanced System Information page.
''' </summary>
Public Class WmiQuery

    ''' <summary>
    ''' Returns the first non-empty value of the property named by propertyName over the instances
    ''' of the WMI class named by wmiClass; a property with no value counts as empty. With no such
    ''' value, or after a ManagementException is shown to the user, the result is an empty string.
    ''' </summary>
    Public Function GetWmiValue(wmiClass As String, propertyName As String) As String
        Dim r As String = String.Empty

        Try
            Using oMs As New ManagementObjectSearcher("SELECT * FROM " & wmiClass)
                For Each oObject As ManagementObject In oMs.Get()
                    r = Convert.ToString(oObject.GetPropertyValue(propertyName))
                    If Not String.IsNullOrEmpty(r) Then Exit For
                Next
            End Using
        Catch ex As ManagementException
            MessageBox.Show(ex.Message)
        End Try

        Return r
    End Function

End Class
