Imports System.IO
Imports MzShutdownScheduler

Friend Module Helpers

    Friend Const Key As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler"

    ''' <summary>Closes the program's windows; without keepSettings, its stored settings and the stand-ins' log go too.</summary>
    Friend Sub Reset(Optional ByVal keepSettings As Boolean = False)
        My.MyProject.Forms.Main = Nothing
        My.MyProject.Forms.CountDown = Nothing
        My.MyProject.Forms.Opts = Nothing
        My.MyProject.Forms.Add_Pro = Nothing
        My.MyProject.Forms.About = Nothing
        If keepSettings Then Return
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools", False)
        File.Delete(LogPath)
    End Sub

    ''' <summary>Starts the main window as the program does.</summary>
    Friend Function StartMain(Optional ByVal keepSettings As Boolean = False) As Main
        Reset(keepSettings)
        Dim main As Main = My.MyProject.Forms.Main
        main.Show()
        Return main
    End Function

    Friend Sub Tick(ByVal main As Main, Optional ByVal times As Integer = 1)
        For i As Integer = 1 To times
            Raise(main.Scheduler_Timer, "OnTick")
        Next
    End Sub

End Module
