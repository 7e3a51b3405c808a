' Stand-in for Windows' shutdown.exe: it never powers anything off. It reads the arguments the
' scheduler passes ("/s /t:30 /f" or "-s -t 30 -f") and reports the action asked for, its delay and
' whether it is forced, on its output and as one line appended to $HOME/stand-ins.log.
Module Shutdown

    Function Main(ByVal args As String()) As Integer
        Dim action As String = "nothing"
        Dim delay As String = "0"
        Dim forced As Boolean = False
        For i As Integer = 0 To args.Length - 1
            Dim arg As String = args(i).ToLowerInvariant().TrimStart("/"c, "-"c)
            Select Case arg.Split(":"c)(0)
                Case "s" : action = "shut down"
                Case "r" : action = "restart"
                Case "h" : action = "hibernate"
                Case "l" : action = "log off"
                Case "f" : forced = True
                Case "t"
                    If arg.Contains(":") Then
                        delay = arg.Split(":"c)(1)
                    ElseIf i + 1 < args.Length Then
                        i += 1
                        delay = args(i)
                    End If
            End Select
        Next
        Dim line As String = "shutdown: " & action & ", delay " & delay & " s, " & If(forced, "forced", "not forced")
        Console.WriteLine(line)
        ' Copies started together take turns at the log, so that none writes over another's line.
        Using log As New IO.FileStream(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "stand-ins.log"), IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            Do
                Try
                    log.Lock(0, 1)
                    Exit Do
                Catch ex As IO.IOException
                    Threading.Thread.Sleep(10)
                End Try
            Loop
            log.Seek(0, IO.SeekOrigin.End)
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(line & vbLf)
            log.Write(bytes, 0, bytes.Length)
        End Using
        Return 0
    End Function

End Module
