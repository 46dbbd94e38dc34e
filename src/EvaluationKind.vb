Imports System.Management

''' <summary>
''' WMI look-ups for the Advanced System Information page.
''' </summary>
Public Class EvaluationKind

    ''' <summary>
    ''' Returns the first non-empty value of the property named by data over the instances of the
    ''' WMI class named by w32; a property with no value counts as empty. With no such value, or
    ''' after a ManagementException is shown to the user, the result is an empty string.
    ''' </summary>
    Public Function GetGraphicsCardName(w32 As String, data As String) As String
        Dim r As String = String.Empty

        Try
            Using oMs As New ManagementObjectSearcher("SELECT * FROM " & w32)
                For Each oObject As ManagementObject In oMs.Get()
                    r = Convert.ToString(oObject.GetPropertyValue(data))
                    If Not String.IsNullOrEmpty(r) Then Exit For
                Next
            End Using
        Catch ex As ManagementException
            MessageBox.Show(ex.Message)
        End Try

        Return r
    End Function

End Class
