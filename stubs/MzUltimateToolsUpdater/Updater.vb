' Stand-in for the update checker MzUltimateToolsUpdater.exe: it reports the product, version and
' language it was asked about ("-MzShutdownScheduler -1.0.0.0 -English"), on its output and as one
' line appended to $HOME/stand-ins.log, says there is no update server here, and exits.
Module Updater

    Sub Main(ByVal args As String())
        Dim asked As String() = Array.ConvertAll(args, Function(arg) arg.TrimStart("-"c))
        Dim line As String = "updater: " & String.Join(" ", asked) & ": no update server here"
        Console.WriteLine(line)
        IO.File.AppendAllText(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "stand-ins.log"), line & vbLf)
    End Sub

End Module
