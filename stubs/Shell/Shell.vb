' Stand-in for the Visual Basic run-time's Shell on this machine: Windows paths such as
' Environment.SystemDirectory & "\shutdown.exe /s" name files that Mono cannot find. Compiled into the
' program outside any namespace, it is found before Microsoft.VisualBasic's Shell by the files'
' unchanged calls. It calls the real Shell and, only where that cannot find the file, runs the same
' file name from the PATH.
Public Module ShellStandIn

    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        Try
            Return Interaction.Shell(PathName, Style, Wait, Timeout)
        Catch ex As IO.FileNotFoundException
            Dim ends As Integer = PathName.IndexOf(".exe", StringComparison.OrdinalIgnoreCase)
            If ends < 0 Then Throw
            ends += 4
            Dim name As String = PathName.Substring(0, ends).Split("\"c, "/"c).Last()
            For Each folder As String In Environment.GetEnvironmentVariable("PATH").Split(IO.Path.PathSeparator)
                If IO.File.Exists(IO.Path.Combine(folder, name)) Then
                    Return Interaction.Shell(IO.Path.Combine(folder, name) & PathName.Substring(ends), Style, Wait, Timeout)
                End If
            Next
            Throw
        End Try
    End Function

End Module
