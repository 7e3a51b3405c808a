' Handles the scheduler window's controls and tray menu. Option check boxes enable or disable
' their related inputs, and two check boxes keep each other exclusive. Two list views collect
' program paths: one filled through Dialog1, the other through a file dialog. The chosen sound
' path goes into PlSound and the registry, and tray items run the system's shutdown.exe or start
' and stop the schedule. Two background workers set up the CPU and network counters, then dispose
' themselves and call ReduceMemory.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Math
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Security.Permissions

Namespace MzShutdownSceduler
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Path of the chosen .wav file; it stays empty until OpenFileDialog2 confirms a file.
    ''' </summary>
    Private PlSound As String = ""
    ''' <summary>
    ''' Samples total processor time across all CPUs. It is created with the form, before
    ''' BackgroundWorker1 runs.
    ''' </summary>
    Private PerfCount As New System.Diagnostics.PerformanceCounter("Processor", "% Processor Time", "_Total")
    ''' <summary>
    ''' Reads received bytes per second on the loopback interface instance, which BackgroundWorker2
    ''' sets again.
    ''' </summary>
    Private perfCount2 As New System.Diagnostics.PerformanceCounter("Network Interface", "Bytes Received/sec", "MS TCP Loopback interface")
    ' Each condition has an enable flag and a met flag; the counters count consecutive low ticks,
    ' and count the milliseconds since the start.
    Private ram, ram1, cpu1, progfor, est, net1, daytime, daytime1, processor, programs, network, timeshut As Boolean
    Private giaram, cpufor, gianet, count As Integer

    ''' <summary>
    ''' Runs off the UI thread and sets the same category, counter and instance the field was built
    ''' with. Any failure is caught and reported in a message box, so the worker always completes
    ''' normally.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork() Handles BackgroundWorker1.DoWork
        Try
            PerfCount.CategoryName = "Processor"
            PerfCount.CounterName = "% Processor Time"
            PerfCount.InstanceName = "_Total"
        Catch
            MsgBox("Cpu error. Please, email to me to help you!")
        End Try
    End Sub

    ''' <summary>
    ''' Fires once DoWork returns, including after a caught failure. It disposes the worker and then
    ''' calls ReduceMemory.
    ''' </summary>
    Private Sub BackgroundWorker1_EndWork() Handles BackgroundWorker1.RunWorkerCompleted
        BackgroundWorker1.Dispose()
        ReduceMemory()
    End Sub

    Private Sub BackgroundWorker2_DoWork() Handles BackgroundWorker2.DoWork
        Try
            perfCount2.CategoryName = "Network Interface"
            perfCount2.CounterName = "Bytes Received/sec"
            perfCount2.InstanceName = "MS TCP Loopback interface"
        Catch
            MsgBox("Network error. Please, email to me to help you!")
        End Try
    End Sub

    ''' <summary>
    ''' Same completion steps as BackgroundWorker1: dispose the worker, then call ReduceMemory.
    ''' </summary>
    Private Sub BackgroundWorker2_EndWork() Handles BackgroundWorker2.RunWorkerCompleted
        BackgroundWorker2.Dispose()
        ReduceMemory()
    End Sub

    Private Sub AddProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddProgramToolStripMenuItem.Click
        ' Show is modeless, so the main form stays usable while Dialog1 is open.
        Dialog1.Show()
    End Sub
    ''' <summary>
    ''' Removes only the first selected row of ListView1. With nothing selected, Item(0) throws and
    ''' the empty Catch swallows it, so the click does nothing. A row with empty text is never
    ''' removed.
    ''' </summary>
    Private Sub RemoveProgramToolStripMenuItem_Remove1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveProgramToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Item(0).Text <> "" Then
                ListView1.SelectedItems.Item(0).Remove()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only prepares and opens the dialog; the chosen path is added in OpenFileDialog1_FileOk, so
    ''' the ShowDialog result is not checked here.
    ''' </summary>
    Private Sub AddProgramToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddProgramToolStripMenuItem1.Click
        OpenFileDialog1.Title = "Select file..."
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = "MzShutdownScheduler.exe"
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Raised only when the user confirms a file. It adds the path to ListView2 unless a row with
    ''' identical text already exists, so repeated picks of one file leave a single row.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        Dim File As String

        File = OpenFileDialog1.FileName

        Dim item As ListViewItem
        For Each item In ListView2.Items

            If item.Text = File Then
                Exit Sub
            End If
        Next

        ListView2.Items.Add(File)

    End Sub

    Private Sub RemoveProgramToolStripMenuItem1_Remove2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveProgramToolStripMenuItem1.Click
        Try
            If ListView2.SelectedItems.Item(0).Text <> "" Then
                ListView2.SelectedItems.Item(0).Remove()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the path in PlSound and writes it as the SoundFile value under the current user's key;
    ''' SetValue creates the key if it is missing.
    ''' </summary>
    Private Sub OpenFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk

        PlSound = OpenFileDialog2.FileName

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "SoundFile", PlSound)

    End Sub

    Private Sub kryptonbutton1_SelectSound(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        Dim dir As String

        dir = Environment.SystemDirectory
        ' Keeps the first 11 characters of the system directory. For C:\Windows\System32 that is
        ' C:\Windows\, so the dialog starts in C:\Windows\media. A shorter one is kept whole.
        dir = Strings.Left(dir, 11)
        ' Appended with no separator, so the 11 kept characters must already end in a backslash.
        dir &= "media"
        OpenFileDialog2.Title = "Select sound file..."
        OpenFileDialog2.InitialDirectory = dir
        OpenFileDialog2.Multiselect = False
        OpenFileDialog2.FileName = ""
        ' Restricts the choice to .wav files, and the cleared FileName leaves no preset name.
        OpenFileDialog2.Filter = "Sound files (*.wav)|*.wav"
        OpenFileDialog2.ShowDialog()

    End Sub

    Private Sub Kryptoncheckbox1_IfProgs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kryptoncheckbox1.CheckedChanged

        ' Clearing comes first, so every toggle drops the programs already listed, whether the box
        ' is being checked or unchecked.
        ListView1.Items.Clear()

        If Kryptoncheckbox1.Checked = True Then
            ListView1.Enabled = True
        Else
            ListView1.Enabled = False
            ' While disabled, the list holds only this hint row.
            ListView1.Items.Add("Enable check box and then right click to add-remove an item")
        End If

    End Sub

    Private Sub Kryptoncheckbox8_RunAfterProgs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kryptoncheckbox8.CheckedChanged

        ' Same pattern as ListView1: every toggle empties ListView2, and unchecking leaves just
        ' the hint row.
        ListView2.Items.Clear()

        If Kryptoncheckbox8.Checked = True Then
            ListView2.Enabled = True
        Else
            ListView2.Enabled = False
            ListView2.Items.Add("Enable check box and then right click to add-remove an item")
        End If

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Brings the form back from the tray.
        Me.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Exit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ShowInformationWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInformationWindowToolStripMenuItem.Click
        ' The caption decides the action: this exact text opens Form2 modeless, and any other
        ' caption closes it.
        If ShowInformationWindowToolStripMenuItem.Text = "Show information window" Then
            Form2.Show()
        Else
            Form2.Close()
        End If
    End Sub

    Private Sub ShowInfoWindowOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInfoWindowOptionsToolStripMenuItem.Click
        ' Same caption test for Form3.
        If ShowInfoWindowOptionsToolStripMenuItem.Text = "Show info. window options" Then
            Form3.Show()
        Else
            Form3.Close()
        End If
    End Sub

    Private Sub AbortScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbortScheduleToolStripMenuItem.Click
        ' iconepiloges sets this caption each time the menu opens. While KryptonButton2 is enabled
        ' the caption reads "Create schedule" and this calls the start handler; otherwise it stops
        ' the schedule.
        If AbortScheduleToolStripMenuItem.Text = "Abort schedule" Then
            kryptonbutton3_StopSch()
        Else
            kryptonbutton2_StrtSch()
        End If
    End Sub
    Private Sub iconepiloges() Handles ContextMenuStrip1.Opening
        If KryptonButton2.Enabled = True Then
            AbortScheduleToolStripMenuItem.Text = "Create schedule"
        Else
            AbortScheduleToolStripMenuItem.Text = "Abort schedule"
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' The match is on the exact text "Hibernate", which disables Kryptoncheckbox7,
        ' NumericUpDown7 and Label11; any other choice re-enables them.
        If ComboBox1.Text = "Hibernate" Then
            Kryptoncheckbox7.Enabled = False
            NumericUpDown7.Enabled = False
            Label11.Enabled = False
        Else
            Kryptoncheckbox7.Enabled = True
            NumericUpDown7.Enabled = True
            Label11.Enabled = True
        End If

    End Sub

    Private Sub ShutdownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShutdownToolStripMenuItem.Click
        ' -s -t 0 shuts down with no delay, and AppWinStyle.Hide keeps the console window hidden.
        Shell(Environment.SystemDirectory & "\shutdown.exe -s -t 0", AppWinStyle.Hide)
    End Sub
    Private Sub RestartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartToolStripMenuItem.Click
        ' -r -t 0 restarts at once.
        Shell(Environment.SystemDirectory & "\shutdown.exe -r -t 0", AppWinStyle.Hide)
    End Sub
    Private Sub StandByToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandByToolStripMenuItem.Click
        ' Stand-by hibernates, as the method list does.
        Shell(Environment.SystemDirectory & "\shutdown.exe -h", AppWinStyle.Hide)
    End Sub
    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click
        ' -l logs the current user off.
        Shell(Environment.SystemDirectory & "\shutdown.exe -l -t 0", AppWinStyle.Hide)
    End Sub

    Private Sub Kryptoncheckbox4_SoundDialog() Handles Kryptoncheckbox4.CheckedChanged
        ' The sound picker button is usable only while this box is checked.
        If Kryptoncheckbox4.Checked = True Then
            KryptonButton1.Enabled = True
        Else
            KryptonButton1.Enabled = False
        End If
    End Sub

    Private Sub Kryptoncheckbox2_CpuUsage() Handles Kryptoncheckbox2.CheckedChanged
        ' Enables the CPU settings group (NumericUpDown1, NumericUpDown2 and their labels) only
        ' while checked.
        If Kryptoncheckbox2.Checked = True Then
            NumericUpDown1.Enabled = True
            NumericUpDown2.Enabled = True
            Label2.Enabled = True
            Label3.Enabled = True
            Label4.Enabled = True
        Else
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            Label2.Enabled = False
            Label3.Enabled = False
            Label4.Enabled = False
        End If
    End Sub

    Private Sub Kryptoncheckbox3_CheckedChanged() Handles Kryptoncheckbox3.CheckedChanged
        ' Same pattern for NumericUpDown3, NumericUpDown4 and their labels.
        If Kryptoncheckbox3.Checked = True Then
            NumericUpDown3.Enabled = True
            NumericUpDown4.Enabled = True
            Label5.Enabled = True
            Label7.Enabled = True
            Label8.Enabled = True
        Else
            NumericUpDown3.Enabled = False
            NumericUpDown4.Enabled = False
            Label5.Enabled = False
            Label7.Enabled = False
            Label8.Enabled = False
        End If
    End Sub

    Private Sub Kryptoncheckbox9_CheckedChanged() Handles Kryptoncheckbox9.CheckedChanged
        ' Same pattern for NumericUpDown8, NumericUpDown5 and their labels.
        If Kryptoncheckbox9.Checked = True Then
            NumericUpDown8.Enabled = True
            NumericUpDown5.Enabled = True
            Label12.Enabled = True
            Label13.Enabled = True
            Label14.Enabled = True
        Else
            NumericUpDown8.Enabled = False
            NumericUpDown5.Enabled = False
            Label12.Enabled = False
            Label13.Enabled = False
            Label14.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Kryptoncheckbox5 and KryptonCheckBox11 exclude each other: whichever is checked clears and
    ''' disables the other. KryptonCheckBox11 is unchecked before it is disabled, and unchecking
    ''' Kryptoncheckbox5 re-enables it unchecked.
    ''' </summary>
    Private Sub Kryptoncheckbox5_CheckedChanged() Handles Kryptoncheckbox5.CheckedChanged
        If Kryptoncheckbox5.Checked = True Then
            NumericUpDown6.Enabled = True
            Label6.Enabled = True
            KryptonCheckBox11.Checked = False
            KryptonCheckBox11.Enabled = False
        Else
            NumericUpDown6.Enabled = False
            Label6.Enabled = False
            KryptonCheckBox11.Checked = False
            KryptonCheckBox11.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' When checked, this clears Kryptoncheckbox5. That box is already unchecked here, because this
    ''' box is disabled while it is checked, so no handler loop starts.
    ''' </summary>
    Private Sub KryptonCheckBox11_DayTimeCheck() Handles KryptonCheckBox11.CheckedChanged
        If KryptonCheckBox11.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            Kryptoncheckbox5.Checked = False
            Kryptoncheckbox5.Enabled = False
        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            ' Kryptoncheckbox5 keeps its state, so Form1_Load's call here leaves the stored ShutdownOn.
            Kryptoncheckbox5.Enabled = True
        End If
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked() Handles KryptonLinkLabel1.LinkClicked
        ' Opens the address through the shell, so the default browser handles it.
        System.Diagnostics.Process.Start("http://www.scheduler-home.example")
    End Sub
End Class
End Namespace
