Imports System.IO
Imports System.Reflection

''' <summary>Driving the windows of a program as a user does, shared by the test projects.</summary>
Friend Module Ui

    Friend ReadOnly LogPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "stand-ins.log")

    ''' <summary>Raises an event the way the control itself does, through its one-argument On... method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        Dim t As Type = target.GetType()
        Do
            Dim m As MethodInfo = t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).FirstOrDefault(Function(x) x.Name = method AndAlso x.GetParameters().Length = 1)
            If m IsNot Nothing Then m.Invoke(target, {If(e, EventArgs.Empty)}) : Return
            t = t.BaseType
        Loop
    End Sub

    ''' <summary>Runs an action that opens windows: each window it opens is handed to answer, then closed.</summary>
    Friend Sub WithDialogs(ByVal action As Action, ByVal answer As Action(Of Form))
        Dim busy As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Answered from the window's own loop, where the timer goes on ticking for the windows the answer opens.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso Not busy.Contains(x)).ToList()
                                           busy.Add(f)
                                           f.BeginInvoke(New MethodInvoker(Sub()
                                                                               answer(f)
                                                                               f.Close()
                                                                               busy.Remove(f)
                                                                           End Sub))
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>The text of a message box, or else the window's title.</summary>
    Friend Function Said(ByVal f As Form) As String
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(text Is Nothing, f.Text, CStr(text.GetValue(f)))
    End Function

    ''' <summary>Waits until the stand-ins' log holds count lines, and returns them.</summary>
    Friend Function LogLines(ByVal count As Integer) As String()
        Dim lines As String() = {}
        For i As Integer = 1 To 150
            If File.Exists(LogPath) Then lines = File.ReadAllLines(LogPath)
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
        Return lines
    End Function

    ''' <summary>A member the window keeps private, such as a Private WithEvents control.</summary>
    Friend Function Priv(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

End Module
