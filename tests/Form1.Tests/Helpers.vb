Imports System.IO
Imports MzShutdownSceduler

Friend Module Helpers

    Friend Const Key As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch"

    ''' <summary>Starts the window as the program does, without the windows and settings of earlier tests.</summary>
    Friend Function StartForm1() As Form1
        CloseAll()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools", False)
        File.Delete(LogPath)
        Dim form As Form1 = My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>Disposes the program's windows, so that none is left to Mono's finalizers.</summary>
    Friend Sub CloseAll()
        My.MyProject.Forms.Form1 = Nothing
        My.MyProject.Forms.Form2 = Nothing
        My.MyProject.Forms.Form3 = Nothing
        My.MyProject.Forms.Dialog1 = Nothing
    End Sub

    Friend Sub Tick(ByVal form As Form1, Optional ByVal times As Integer = 1)
        For i As Integer = 1 To times
            Raise(Priv(form, "Timer1"), "OnTick")
        Next
    End Sub

    Friend Sub Click(ByVal form As Form1, ByVal button As String)
        CType(Priv(form, button), Button).PerformClick()
    End Sub

    Friend Function Texts(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(x) x.Text).ToArray()
    End Function

End Module
