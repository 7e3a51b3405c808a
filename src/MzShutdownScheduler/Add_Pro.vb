Namespace MzShutdownScheduler
Public Class Add_Pro

    ''' <summary>
    ''' icon_index advances only after an icon is added, so it always equals that icon's index in
    ''' ImageList1.
    ''' </summary>
    Private Sub Me_Shown() Handles Me.Shown
        Me.ImageList1.Images.Clear()
        Me.ListView1.Items.Clear()
        Dim icon_index As Integer = 0

        For Each proces As Process In Diagnostics.Process.GetProcesses()
            Try
                ' The row stays listed even when reading the module below fails; it then has no
                ' image.
                Dim row As ListViewItem = Me.ListView1.Items.Add(proces.ProcessName)
                row.SubItems.Add(proces.MainModule.FileVersionInfo.FileDescription)
                ' The image list keeps a copy of the icon, so the extracted one is released here.
                Using ico As System.Drawing.Icon = System.Drawing.Icon.ExtractAssociatedIcon(proces.MainModule.FileVersionInfo.FileName)
                    Me.ImageList1.Images.Add(ico)
                End Using
                row.ImageIndex = icon_index
                icon_index += 1
            Catch
            End Try
        Next proces
    End Sub

    Private Sub Add_Prcs() Handles KryptonButton1.Click
        Try
            Dim lt As New ComponentFactory.Krypton.Toolkit.KryptonListItem
            lt.ShortText = Me.ListView1.SelectedItems(0).Text
            Main.KryptonListBox1.Items.Add(lt)
            MsgBox(Main.ADD_OK, MsgBoxStyle.Information, "Gartalin Shutdown Scheduler")

        Catch
        End Try
    End Sub
End Class
End Namespace
