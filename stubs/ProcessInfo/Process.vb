' Stand-in for the members of System.Diagnostics.Process that 046 ProcessInfo reads, compiled into
' that part: its code resolves Process to this class before the imported one. Mono on Linux
' throws a Win32Exception for MaxWorkingSet and MinWorkingSet, so these are answered from
' Linux's own figures: the soft "Max resident set" limit in /proc/self/limits (unlimited reads
' as the largest value), and 0, as Linux keeps no minimum. Every other member is the real one's.
Public Class Process
    Private ReadOnly Real As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()

    Public Shared Function GetCurrentProcess() As Process
        Return New Process
    End Function

    Public ReadOnly Property MaxWorkingSet As IntPtr
        Get
            Dim limit = IO.File.ReadLines("/proc/self/limits").First(Function(l) l.StartsWith("Max resident set")).Substring(26).Split(" "c).First()
            Return If(limit = "unlimited", New IntPtr(Long.MaxValue), New IntPtr(CLng(limit)))
        End Get
    End Property

    Public ReadOnly Property MinWorkingSet As IntPtr = IntPtr.Zero

    Public ReadOnly Property BasePriority As Integer = Real.BasePriority
    Public ReadOnly Property HandleCount As Integer = Real.HandleCount
    Public ReadOnly Property Id As Integer = Real.Id
    Public ReadOnly Property MachineName As String = Real.MachineName
    Public ReadOnly Property MainModule As System.Diagnostics.ProcessModule = Real.MainModule
    Public ReadOnly Property MainWindowTitle As String = Real.MainWindowTitle
    Public ReadOnly Property Modules As System.Diagnostics.ProcessModuleCollection = Real.Modules
    Public ReadOnly Property NonpagedSystemMemorySize As Integer = Real.NonpagedSystemMemorySize
    Public ReadOnly Property PagedMemorySize As Integer = Real.PagedMemorySize
    Public ReadOnly Property PagedSystemMemorySize As Integer = Real.PagedSystemMemorySize
    Public ReadOnly Property PeakPagedMemorySize As Integer = Real.PeakPagedMemorySize
    Public ReadOnly Property PeakVirtualMemorySize As Integer = Real.PeakVirtualMemorySize
    Public ReadOnly Property PeakWorkingSet As Integer = Real.PeakWorkingSet
    Public ReadOnly Property PriorityBoostEnabled As Boolean = Real.PriorityBoostEnabled
    Public ReadOnly Property PriorityClass As System.Diagnostics.ProcessPriorityClass = Real.PriorityClass
    Public ReadOnly Property PrivateMemorySize As Integer = Real.PrivateMemorySize
    Public ReadOnly Property PrivilegedProcessorTime As TimeSpan = Real.PrivilegedProcessorTime
    Public ReadOnly Property ProcessName As String = Real.ProcessName
    Public ReadOnly Property ProcessorAffinity As IntPtr = Real.ProcessorAffinity
    Public ReadOnly Property StartTime As Date = Real.StartTime
    Public ReadOnly Property TotalProcessorTime As TimeSpan = Real.TotalProcessorTime
    Public ReadOnly Property UserProcessorTime As TimeSpan = Real.UserProcessorTime
    Public ReadOnly Property VirtualMemorySize As Integer = Real.VirtualMemorySize
    Public ReadOnly Property WorkingSet As Integer = Real.WorkingSet
End Class
