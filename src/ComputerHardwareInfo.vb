Imports System.ComponentModel

''' <summary>
''' Gathers the Advanced System Information figures from WMI in the background and raises
''' OperationCompleted with them on the thread that called GetHardwareInfo.
''' </summary>
Public Class ComputerHardwareInfo

    ''' <summary>
    ''' Handlers get all ten figures together in one args object, and none arrives on its own.
    ''' </summary>
    Public Event OperationCompleted(sender As Object, e As OperationCompletedEventArgs)

    ''' <summary>
    ''' One worker per instance. RunWorkerAsync throws InvalidOperationException while the worker is
    ''' busy, so GetHardwareInfo must not be called again until OperationCompleted has been raised.
    ''' </summary>
    Private WithEvents Worker As New BackgroundWorker()

    Public Sub GetHardwareInfo()
        Worker.RunWorkerAsync()
    End Sub

    Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs) Handles Worker.DoWork
        ' The WmiQuery is created and used only on the worker thread. The ten look-ups run one
        ' after another, and that wait is what this keeps off the caller's thread.
        Dim wmi As New WmiQuery()
        ' The args object is built entirely on the worker and handed back only through e.Result,
        ' so the two threads share no other state.
        e.Result = New OperationCompletedEventArgs With {
            .ProcessorName = wmi.GetWmiValue("Win32_Processor", "Name"),
            .ProcessorCores = wmi.GetWmiValue("Win32_Processor", "NumberOfCores"),
            .ProcessorCurrentClockSpeed = wmi.GetWmiValue("Win32_Processor", "CurrentClockSpeed"),
            .ProcessorMaxClockSpeed = wmi.GetWmiValue("Win32_Processor", "MaxClockSpeed"),
            .ProcessorThread = wmi.GetWmiValue("Win32_Processor", "ThreadCount"),
            .ProcessorLogicalProcessors = wmi.GetWmiValue("Win32_Processor", "NumberOfLogicalProcessors"),
            .SpeedOfRAM = wmi.GetWmiValue("Win32_PhysicalMemory", "Speed"),
            .MaxRefreshRate = wmi.GetWmiValue("Win32_VideoController", "MaxRefreshRate"),
            .MonitorType = wmi.GetWmiValue("Win32_DesktopMonitor", "Caption"),
            .GraphicsCard = wmi.GetWmiValue("Win32_DisplayControllerConfiguration", "Caption")}
    End Sub

    Private Sub Worker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted
        ' If DoWork threw, reading e.Result raises an exception here instead of returning a value,
        ' so OperationCompleted is not raised for a failed run.
        RaiseEvent OperationCompleted(Me, CType(e.Result, OperationCompletedEventArgs))
    End Sub

    ''' <summary>The figures as WMI gives them; clock speeds are in MHz.</summary>
    Public Class OperationCompletedEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Every figure is kept as the string GetWmiValue returns, with no unit conversion, so a
        ''' consumer that needs numbers must convert them itself.
        ''' </summary>
        Public Property ProcessorName As String
        Public Property ProcessorCores As String
        Public Property ProcessorCurrentClockSpeed As String
        Public Property ProcessorMaxClockSpeed As String
        Public Property ProcessorThread As String
        Public Property ProcessorLogicalProcessors As String
        Public Property SpeedOfRAM As String
        Public Property MaxRefreshRate As String
        Public Property MonitorType As String
        Public Property GraphicsCard As String
    End Class

End Class
