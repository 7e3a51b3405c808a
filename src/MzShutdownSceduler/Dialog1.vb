Namespace MzShutdownSceduler
Public Class Dialog1

    ''' <summary>
    ''' Lists the running processes by ProcessName, the names Timer1_Tick compares.
    ''' </summary>
    Private Sub Dialog1_Load() Handles Me.Load
        ListBox1.Items.Clear()
        Dim names As New SortedSet(Of String)
        For Each running As Process In Process.GetProcesses()
            ' A process that ends while the list is read has no name to give; it is skipped.
            Try
                names.Add(running.ProcessName)
            Catch
            End Try
        Next
        For Each name As String In names
            ListBox1.Items.Add(name)
        Next
    End Sub

    Private Sub OK_Button_Click() Handles OK_Button.Click
        If ListBox1.SelectedItem IsNot Nothing Then Form1.ListView1.Items.Add(CStr(ListBox1.SelectedItem))
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click() Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
