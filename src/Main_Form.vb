' Part of the partial Main_Form class that declares public form-wide fields and two native Windows
' functions, GetDeviceCaps from gdi32 and BrandingFormatString from winbrand, with no method
' bodies of its own.
Imports System.Runtime.InteropServices
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Main_Form
    Inherits System.Windows.Forms.Form

    '********************************************
    '* Common Variables & Objects for Main Form *
    '********************************************

#Region "Variables"

    Public Grad1, Grad2 As Color
    Public GradAngle As Integer
    Public UseGradient As Boolean

    Public xyz As List(Of String)

    <DllImport("gdi32.dll")>
    Private Shared Function GetDeviceCaps(ByVal hdc As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' The library is looked up only in System32, and strings are marshalled as Unicode in both
    ''' directions.
    ''' </summary>
    <DllImport("winbrand.dll", CharSet:=CharSet.Unicode)>
    <DefaultDllImportSearchPaths(DllImportSearchPath.System32)>
    Private Shared Function BrandingFormatString(ByVal format As String) As String
    End Function
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
