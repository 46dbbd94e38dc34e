' Stand-in for WMI, the Windows service behind System.Management, whose Mono build throws
' NotImplementedException for any query. It holds only the members that FixWin calls and answers
' "SELECT * FROM <class>" for the classes FixWin asks for from this machine: /proc/cpuinfo,
' /sys/devices/system/cpu (cpufreq) and Environment.ProcessorCount for the processor,
' /proc/meminfo for memory, and the screens that WinForms reports for the display classes.
' A figure this machine does not report is Nothing, as WMI gives for an empty property.

Namespace System.Management

    Public Class ManagementException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ManagementPath
        Public Property Path As String

        Public Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class ManagementScope
        Public Property Path As ManagementPath

        Public Sub New(path As ManagementPath)
            Me.Path = path
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            Me.properties = New Dictionary(Of String, Object)(properties, StringComparer.OrdinalIgnoreCase)
        End Sub

        Public Function GetPropertyValue(propertyName As String) As Object
            If Not properties.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
            Return properties(propertyName)
        End Function

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return GetPropertyValue(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly objects As List(Of ManagementObject)

        Friend Sub New(objects As List(Of ManagementObject))
            Me.objects = objects
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return objects.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly query As String

        ''' <summary>
        ''' The real searcher runs its query in the namespace that Scope names; here Get never reads
        ''' Scope, so every query is answered from this machine whatever namespace is set.
        ''' </summary>
        Public Property Scope As ManagementScope

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            ' Only the bare form "SELECT * FROM class" with a single word for the class is
            ' accepted. The real searcher also takes property lists, WHERE clauses and other WQL;
            ' here any of these throws "Invalid query".
            Dim match = Text.RegularExpressions.Regex.Match(query, "^\s*SELECT\s+\*\s+FROM\s+(\w+)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not match.Success Then Throw New ManagementException("Invalid query")
            Select Case match.Groups(1).Value.ToLowerInvariant()
                Case "win32_processor"
                    Return Collect(Processor())
                Case "win32_physicalmemory"
                    Return Collect(Memory())
                Case "win32_videocontroller"
                    Return Collect(Screens(Function(s) New Dictionary(Of String, Object) From {{"MaxRefreshRate", Nothing}}))
                Case "win32_desktopmonitor", "win32_displaycontrollerconfiguration"
                    Return Collect(Screens(Function(s) New Dictionary(Of String, Object) From {{"Caption", Nothing}}))
                Case "cim_videocontrollerresolution"
                    Return Collect(Screens(AddressOf Resolution))
                Case Else
                    Throw New ManagementException("Invalid class")
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Shared Function Collect(instances As IEnumerable(Of Dictionary(Of String, Object))) As ManagementObjectCollection
            Return New ManagementObjectCollection(instances.Select(Function(p) New ManagementObject(p)).ToList())
        End Function

        ''' <summary>
        ''' One instance for the machine. Cores are the distinct (physical id, core id) pairs of
        ''' /proc/cpuinfo; clock speeds come from cpufreq in kHz, else the current one from
        ''' cpuinfo's "cpu MHz".
        ''' </summary>
        Private Shared Function Processor() As IEnumerable(Of Dictionary(Of String, Object))
            Dim blocks = File.ReadAllText("/proc/cpuinfo").Split(New String() {vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(b) b.Split(ChrW(10)).Where(Function(l) l.Contains(":")).
                    ToDictionary(Function(l) l.Split(":"c)(0).Trim(), Function(l) l.Substring(l.IndexOf(":"c) + 1).Trim())).ToList()
            Dim cores = blocks.Where(Function(b) b.ContainsKey("core id")).
                Select(Function(b) If(b.ContainsKey("physical id"), b("physical id"), "") & "/" & b("core id")).Distinct().Count()
            Dim currentSpeed As Object = Nothing
            Dim khz = CpuFreq("scaling_cur_freq")
            If khz IsNot Nothing Then
                currentSpeed = CUInt(khz / 1000)
            ElseIf blocks.Count > 0 AndAlso blocks(0).ContainsKey("cpu MHz") Then
                currentSpeed = CUInt(Math.Round(Val(blocks(0)("cpu MHz"))))
            End If
            Dim maxKhz = CpuFreq("cpuinfo_max_freq")
            Return {New Dictionary(Of String, Object) From {
                {"Name", blocks.Select(Function(b) If(b.ContainsKey("model name"), b("model name"), Nothing)).FirstOrDefault()},
                {"NumberOfCores", If(cores > 0, CObj(CUInt(cores)), Nothing)},
                {"CurrentClockSpeed", currentSpeed},
                {"MaxClockSpeed", If(maxKhz Is Nothing, Nothing, CObj(CUInt(maxKhz / 1000)))},
                {"ThreadCount", CUInt(Environment.ProcessorCount)},
                {"NumberOfLogicalProcessors", CUInt(Environment.ProcessorCount)}}}
        End Function

        Private Shared Function CpuFreq(name As String) As Long?
            Dim path = "/sys/devices/system/cpu/cpu0/cpufreq/" & name
            If Not File.Exists(path) Then Return Nothing
            Return CLng(File.ReadAllText(path).Trim())
        End Function

        ''' <summary>One instance holding all of MemTotal; /proc/meminfo has no speed.</summary>
        Private Shared Function Memory() As IEnumerable(Of Dictionary(Of String, Object))
            Dim total = File.ReadAllLines("/proc/meminfo").First(Function(l) l.StartsWith("MemTotal:"))
            Return {New Dictionary(Of String, Object) From {
                {"Capacity", CULng(Val(total.Substring(9))) * 1024UL},
                {"Speed", Nothing}}}
        End Function

        Private Shared Function Screens(properties As Func(Of Screen, Dictionary(Of String, Object))) As IEnumerable(Of Dictionary(Of String, Object))
            Return Screen.AllScreens.Select(properties)
        End Function

        Private Shared Function Resolution(display As Screen) As Dictionary(Of String, Object)
            Dim colors = CULng(2 ^ display.BitsPerPixel)
            Return New Dictionary(Of String, Object) From {
                {"HorizontalResolution", CUInt(display.Bounds.Width)},
                {"VerticalResolution", CUInt(display.Bounds.Height)},
                {"NumberOfColors", colors},
                {"SettingID", display.Bounds.Width & " by " & display.Bounds.Height & " pixels, " & colors & " colors"}}
        End Function
    End Class

End Namespace
