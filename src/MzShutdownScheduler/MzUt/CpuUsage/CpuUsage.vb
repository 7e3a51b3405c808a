' Abstract CPU usage reader whose Create method builds one shared CpuUsageNt on first call and
' returns it.
Namespace MzShutdownScheduler.MzUt.CpuUsage
Public MustInherit Class CpuUsage

    Public MustOverride Function Query() As Integer

    Private Shared m_CpuUsage As CpuUsage = Nothing

    Protected Sub New()
    End Sub

    Public Shared Function Create() As CpuUsage
        ' Every later call returns that first instance.
        If m_CpuUsage Is Nothing Then
            m_CpuUsage = New CpuUsageNt()
        End If
        Return m_CpuUsage
    End Function

End Class
End Namespace
