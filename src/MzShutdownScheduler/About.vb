Namespace MzShutdownScheduler
Public Class About

    Private Sub About_Load() Handles Me.Load
        ' The version comes from the running assembly, not from designer text.
        KryptonLabel2.Text = "Version " & Application.ProductVersion
    End Sub
End Class
End Namespace
