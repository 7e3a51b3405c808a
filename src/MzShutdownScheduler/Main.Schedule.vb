' Lets the user pick conditions (watched programs closing, CPU usage below a level, free RAM below
' a level, a countdown in minutes, or a chosen date and time), then polls them on Scheduler_Timer
' and runs shutdown.exe once every enabled condition has been met. Create_Schedule resets the
' per-condition Done flags and tick counters and starts the timer. Each tick runs the enabled
' engines, which latch their flag once satisfied, and treats disabled conditions as done. When all
' five flags are true, Run_Options_Before_Shutdown stops the timer, runs the chosen pre-shutdown
' options and calls ShutDown_NOW. Me_Closing saves every setting under one HKEY_CURRENT_USER key.
Imports MzShutdownScheduler.MzUt.CpuUsage

Namespace MzShutdownScheduler
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Gartalin CODE"

    Private Sub Me_Closing() Handles Me.FormClosing

        ' Runs on form closing and writes every setting to the current user's registry key.
        ' Checkboxes are stored as DWORD 1 or 0, and numeric fields as DWORDs.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Method", KryptonComboBox1.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)

        If KryptonCheckBox1.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "App_Close", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "App_Close", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox2.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_Close", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_Close", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox3.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_Close", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_Close", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox5.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Time_Close", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Time_Close", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox6.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Date_Close", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Date_Close", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_Level", KryptonNumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_For", KryptonNumericUpDown5.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_Level", KryptonNumericUpDown2.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_For", KryptonNumericUpDown6.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Time_Level", KryptonNumericUpDown4.Value, Microsoft.Win32.RegistryValueKind.DWord)
        ' With no value kind given, the TimeSpan is stored as text from its ToString form, for
        ' example 21:30:00, and only the time of day is kept, not the date.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Date_Time", KryptonDateTimePicker2.Value.TimeOfDay)

        If KryptonCheckBox7.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Wait", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Wait", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Wait_For", KryptonNumericUpDown8.Value, Microsoft.Win32.RegistryValueKind.DWord)

        If KryptonCheckBox8.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Sound", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Sound", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' SetValue rejects a Nothing value, so this Try lets closing continue when no sound file
        ' was ever chosen.
        Try : My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Sound_wav", Sound) : Catch : End Try

        If KryptonCheckBox9.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Force", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Force", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox10.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Apps", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Apps", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If KryptonCheckBox11.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Message", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Message", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Message_B", KryptonTextBox1.Text)

        ' Deleting both list subkeys before rewriting them keeps entries removed from the lists
        ' out of the registry. The False argument makes a missing subkey no error. These subkeys
        ' are separate from the S_Apps value written above.
        Try : My.Computer.Registry.CurrentUser.DeleteSubKey("Software\Gartalin Ultimate Tools\MzShutdownScheduler\AppsTo", False) : Catch : End Try
        Try : My.Computer.Registry.CurrentUser.DeleteSubKey("Software\Gartalin Ultimate Tools\MzShutdownScheduler\S_Apps", False) : Catch : End Try

        Try
            ' Each list entry becomes a value name with data "1", so two identical entries end up
            ' as a single value.
            For Each item As ComponentFactory.Krypton.Toolkit.KryptonListItem In KryptonListBox1.Items
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler\AppsTo", item.ShortText, "1")
            Next

            For Each item As ComponentFactory.Krypton.Toolkit.KryptonListItem In KryptonListBox2.Items
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler\S_Apps", item.ShortText, "1")
            Next
        Catch : End Try

        ' Hides the tray icon so it does not stay in the notification area after the form is gone.
        NotifyIcon1.Visible = False

    End Sub

    Private Sub Browse_Sound() Handles KryptonButton1.Click

        OpenFileDialog1.Title = Me.Text
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Wav files (*.wav)|*.wav"
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub Set_Sound_OR_Processes() Handles OpenFileDialog1.FileOk

        ' Both browse buttons share one dialog, so the filter string set by the button that opened
        ' it decides the target. The wav filter from Browse_Sound sets Sound, and the all-files
        ' filter from Browse_Process adds the path to KryptonListBox2. Both filter literals must
        ' stay in step with the ones in the browse methods.
        If OpenFileDialog1.Filter = "Wav files (*.wav)|*.wav" Then

            Sound = OpenFileDialog1.FileName

        Else

            Dim app_item As New ComponentFactory.Krypton.Toolkit.KryptonListItem
            app_item.ShortText = OpenFileDialog1.FileName
            KryptonListBox2.Items.Add(app_item)

        End If

    End Sub

    Private Sub Browse_Process() Handles KryptonButton5.Click

        OpenFileDialog1.Title = Me.Text
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub Remove_Process_Opts() Handles KryptonButton4.Click

        Try
            KryptonListBox2.Items.Remove(KryptonListBox2.SelectedItem)
        Catch
        End Try

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick() Handles NotifyIcon1.MouseDoubleClick

        Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
        Me.Show()

    End Sub

    Private Sub Show_Options() Handles KryptonButton9.Click

        ContextMenuStrip2.Show(KryptonButton9, 0, 0)

    End Sub

    Private Sub Add_On_Close() Handles KryptonButton2.Click

        Add_Pro.ShowDialog()

    End Sub

    Private Sub Remove_On_Close() Handles KryptonButton3.Click

        Try
            KryptonListBox1.Items.Remove(KryptonListBox1.SelectedItem)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Checking the countdown disables the date pickers and the date checkbox, and Date_Checked
    ''' does the reverse, so only one of the two time conditions can be switched on from the form.
    ''' </summary>
    Private Sub Time_Checked() Handles KryptonCheckBox5.CheckedChanged

        If KryptonCheckBox5.Checked Then

            KryptonDateTimePicker1.Enabled = False
            KryptonDateTimePicker2.Enabled = False
            KryptonCheckBox6.Enabled = False

        Else

            KryptonDateTimePicker1.Enabled = True
            KryptonDateTimePicker2.Enabled = True
            KryptonCheckBox6.Enabled = True

        End If

    End Sub

    Private Sub Date_Checked() Handles KryptonCheckBox6.CheckedChanged

        If KryptonCheckBox6.Checked Then

            KryptonCheckBox5.Enabled = False
            KryptonNumericUpDown4.Enabled = False
            KryptonCheckBox5.Enabled = False

        Else

            KryptonCheckBox5.Enabled = True
            KryptonNumericUpDown4.Enabled = True
            KryptonCheckBox5.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' At least one of the five condition checkboxes must be ticked, otherwise nothing starts. The
    ''' option checkboxes 7 to 11 do not count. All Done flags and tick counters are reset here
    ''' because Abort_Schedule leaves them as they were.
    ''' </summary>
    Private Sub Create_Schedule() Handles KryptonButton6.Click

        If KryptonCheckBox1.Checked = False And KryptonCheckBox2.Checked = False And KryptonCheckBox3.Checked = False And KryptonCheckBox5.Checked = False And KryptonCheckBox6.Checked = False Then
            Exit Sub
        End If

        Schedule_Started = True
        Programs_Done = False
        Cpu_Done = False
        Ram_Done = False
        Time_Done = False
        Date_Time_Done = False
        cpu_for = 0
        ram_for = 0
        time_passed = 0
        KryptonButton6.Enabled = False
        ' Disabling the settings group keeps the conditions from being edited while the timer
        ' reads them.
        KryptonHeaderGroup2.Enabled = False
        KryptonButton7.Enabled = True
        Scheduler_Timer.Start()

    End Sub

    Private Sub Abort_Schedule() Handles KryptonButton7.Click
        KryptonButton6.Enabled = True
        KryptonHeaderGroup2.Enabled = True
        KryptonButton7.Enabled = False
        Scheduler_Timer.Stop()
        Schedule_Started = False
    End Sub

    Private Sub Send_to_tray() Handles KryptonButton8.Click

        Me.ShowInTaskbar = False
        Me.Hide()
        EmptyWorkingSet(Process.GetCurrentProcess.Handle)

    End Sub

    ''' <summary>
    ''' The conditions are combined with AND: each enabled engine must latch its own flag, and each
    ''' disabled one is marked done at once. Because a flag is never cleared while the schedule
    ''' runs, a condition met once stays met even if it later stops holding.
    ''' </summary>
    Private Sub Scheduler_Timer_Tick() Handles Scheduler_Timer.Tick

        If KryptonCheckBox1.Checked Then
            Programs_Engine()
        Else
            Programs_Done = True
        End If

        If KryptonCheckBox2.Checked Then
            Cpu_Engine()
        Else
            Cpu_Done = True
        End If

        If KryptonCheckBox3.Checked Then
            Ram_Engine()
        Else
            Ram_Done = True
        End If

        If KryptonCheckBox5.Checked Then
            Time_Engine()
        Else
            Time_Done = True
        End If

        If KryptonCheckBox6.Checked Then
            Date_Engine()
        Else
            Date_Time_Done = True
        End If

        If Programs_Done And Cpu_Done And Ram_Done And Time_Done And Date_Time_Done Then
            Run_Options_Before_Shutdown()
        End If

    End Sub

    ''' <summary>
    ''' Every watched name is looked up among the running processes on each tick. Several instances
    ''' of one program each add to the count.
    ''' </summary>
    Private Sub Programs_Engine()

        ' The count restarts at zero on each tick and is taken from the processes running at that
        ' moment. The condition latches only on a tick where no watched process is running at all.
        If Programs_Done = False Then
            count_prcs = 0
            For Each item As ComponentFactory.Krypton.Toolkit.KryptonListItem In KryptonListBox1.Items
                For Each running As Process In Process.GetProcessesByName(item.ShortText)
                    If item.ShortText = running.ProcessName Then
                        count_prcs = count_prcs + 1
                    End If
                Next
            Next
            ' The label shows the CND(1) text with the current count, which is replaced by the
            ' CND(5) text once the count reaches zero.
            CountDown.ToolStripLabel1.Text = CND(1) & " " & count_prcs
            If count_prcs = 0 Then
                Programs_Done = True
                CountDown.ToolStripLabel1.Text = CND(1) & " " & CND(5)
            End If
        End If

    End Sub

    Private Sub Cpu_Engine()

        If Cpu_Done = False Then
            Cpu_Usage = CpuUsage.Create.Query
            CountDown.ToolStripLabel2.Text = CND(2) & " " & Cpu_Usage
            ' cpu_for is not reset when usage climbs back above the level, so the qualifying ticks
            ' need not be consecutive. With level 10 and 5 ticks, readings 5, 20, 5, 5, 5, 5 latch
            ' on the sixth tick. The comparison is strict, so a reading equal to the level does
            ' not count.
            If Cpu_Usage < KryptonNumericUpDown1.Value Then
                cpu_for = cpu_for + 1
                If cpu_for >= KryptonNumericUpDown5.Value Then
                    CountDown.ToolStripLabel2.Text = CND(2) & " " & CND(5)
                    Cpu_Done = True
                End If
            End If
        End If

    End Sub

    Private Sub Ram_Engine()

        If Ram_Done = False Then
            ' AvailablePhysicalMemory is in bytes, and dividing by 1048576 gives MiB, floored by
            ' Int. For example, 2,147,483,648 bytes gives 2048. Like the CPU counter, ram_for
            ' keeps counting across ticks where memory is back above the level.
            Ram_Free = Int(My.Computer.Info.AvailablePhysicalMemory / 1048576)
            CountDown.ToolStripLabel3.Text = CND(3) & " " & Ram_Free
            If Ram_Free < KryptonNumericUpDown2.Value Then
                ram_for = ram_for + 1
                If ram_for >= KryptonNumericUpDown6.Value Then
                    CountDown.ToolStripLabel3.Text = CND(3) & " " & CND(5)
                    Ram_Done = True
                End If
            End If
        End If

    End Sub

    Private Sub Time_Engine()

        If Time_Done = False Then
            ' Each tick counts as one second of the countdown. With 1 minute set, the label reads
            ' 59 after the first tick and 0 on tick 60. The flag latches on tick 61, because the
            ' test is strictly greater than 60.
            time_passed = time_passed + 1
            CountDown.ToolStripLabel5.Text = CND(4) & " " & Int(KryptonNumericUpDown4.Value * 60 - time_passed) & " " & secs
            If time_passed > KryptonNumericUpDown4.Value * 60 Then
                CountDown.ToolStripLabel5.Text = CND(4) & " " & CND(5)
                Time_Done = True
            End If
        End If

    End Sub

    Private Sub Date_Engine()

        If Date_Time_Done = False Then
            ' The time left until the date of KryptonDateTimePicker1 at the time of KryptonDateTimePicker2.
            dspan = KryptonDateTimePicker1.Value.Date + KryptonDateTimePicker2.Value.TimeOfDay - DateTime.Now
            ' Int(TotalHours) carries whole days into the hours, while minutes and seconds are not
            ' zero-padded. For example, 1 day 2 h 5 min 7 s left shows as 26:5:7.
            CountDown.ToolStripLabel5.Text = CND(4) & " " & Int(dspan.TotalHours) & ":" & dspan.Minutes & ":" & dspan.Seconds
            ' The flag can latch only while the picked date is today and the target time has been
            ' reached or passed. A target on any other date keeps the countdown running.
            If KryptonDateTimePicker1.Value.Date = Date.Today Then
                If dspan.Ticks <= 0 Then
                    CountDown.ToolStripLabel5.Text = CND(4) & " " & CND(5)
                    Date_Time_Done = True
                End If
            End If
        End If

    End Sub

    Private Sub Run_Options_Before_Shutdown()

        ' Stopping the timer first matters because every flag stays true. Otherwise a later tick,
        ' for example one raised while the message box below is open, would run these options and
        ' the shutdown command again.
        Scheduler_Timer.Stop()

        ' Background mode starts the sound without waiting for it, so the steps below follow at
        ' once. A missing or unplayable file is ignored.
        If KryptonCheckBox8.Checked Then : Try : My.Computer.Audio.Play(Sound, Microsoft.VisualBasic.AudioPlayMode.Background) : Catch : End Try : End If

        If KryptonCheckBox9.Checked Then
            force_shutdown = True
        Else
            force_shutdown = False
        End If

        If KryptonCheckBox10.Checked Then
            Try
                For Each item As ComponentFactory.Krypton.Toolkit.KryptonListItem In KryptonListBox2.Items
                    ' Wait True with timeout -1 waits without limit for each program to exit
                    ' before starting the next one and before shutting down. A failure stops
                    ' launching the remaining entries but does not stop the shutdown.
                    Shell(item.ShortText, AppWinStyle.NormalFocus, True, -1)
                Next
            Catch
            End Try
        End If

        ' The message box is modal, so the shutdown command is not issued until the user clicks
        ' OK.
        If KryptonCheckBox11.Checked Then : ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(KryptonTextBox1.Text, "Gartalin Shutdown Scheduler", MessageBoxButtons.OK, MessageBoxIcon.Information) : End If

        ShutDown_NOW()

    End Sub

    Private Sub ShutDown_NOW()

        ' shutdown.exe is run from the system directory by full path, and the switches are added
        ' to it as text.
        Dim shutdown_path As String = Environment.SystemDirectory

        Dim force_ As String
        Dim sleep_ As String

        If KryptonCheckBox7.Checked Then
            sleep_ = " /t:" & KryptonNumericUpDown8.Value
        Else
            sleep_ = ""
        End If

        If KryptonCheckBox9.Checked Then
            force_ = " /f"
        Else
            force_ = ""
        End If

        ' Combo index 0 to 3 selects /s, /r, /h or /l, and any other index runs no command. For
        ' example, index 1 with a 30 wait and force ticked runs shutdown.exe /r /t:30 /f. Shell is
        ' called without waiting, so the method returns as soon as the command starts.
        If KryptonComboBox1.SelectedIndex = 0 Then : Shell(shutdown_path & "\shutdown.exe /s" & sleep_ & force_, AppWinStyle.Hide, , -1) : End If
        If KryptonComboBox1.SelectedIndex = 1 Then : Shell(shutdown_path & "\shutdown.exe /r" & sleep_ & force_, AppWinStyle.Hide, , -1) : End If
        If KryptonComboBox1.SelectedIndex = 2 Then : Shell(shutdown_path & "\shutdown.exe /h" & sleep_ & force_, AppWinStyle.Hide, , -1) : End If
        If KryptonComboBox1.SelectedIndex = 3 Then : Shell(shutdown_path & "\shutdown.exe /l" & sleep_ & force_, AppWinStyle.Hide, , -1) : End If

    End Sub

#End Region

End Class
End Namespace
