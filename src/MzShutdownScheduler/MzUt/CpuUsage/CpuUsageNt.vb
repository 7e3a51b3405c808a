Namespace MzShutdownScheduler.MzUt.CpuUsage
Public Class CpuUsageNt
    Inherits CpuUsage

    ' The counter is kept between queries: each reading is the processor use since the last one.
    Private ReadOnly m_Counter As New PerformanceCounter("Processor", "% Processor Time", "_Total")

    ''' <summary>
    ''' The machine's total processor use in percent, all processors together.
    ''' </summary>
    Public Overrides Function Query() As Integer
        Return CInt(m_Counter.NextValue())
    End Function

End Class
End Namespace
