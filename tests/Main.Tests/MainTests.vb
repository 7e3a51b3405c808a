Imports System.ComponentModel
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports MzShutdownScheduler

''' <summary>
''' Tests the scheduler's main window through its controls, its stored settings and the lines
''' written to the file at LogPath. xUnit makes a new instance for each test and disposes it
''' afterwards, so each test starts from StartMain, which clears the stored settings and log unless
''' keepSettings is passed, and Dispose closes every window but keeps both. Most schedule tests
''' follow one order: check a condition, click KryptonButton6 (Create), fire the scheduler timer
''' with Tick, read the CountDown labels or the log, then click KryptonButton7 to end the schedule
''' before the next run. Restarts with keepSettings:=True check what a closed window stored.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after every test. Settings are kept here because the next test's StartMain clears them
    ''' anyway, unless that test reads them on purpose.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reset(keepSettings:=True)
    End Sub

    ''' <summary>
    ''' Builds a list entry with only ShortText set, the same property the tests read back from both
    ''' list boxes.
    ''' </summary>
    Private Shared Function Item(ByVal text As String) As KryptonListItem
        Return New KryptonListItem With {.ShortText = text}
    End Function

    <Fact>
    Public Sub Main_loads_with_English_texts()
        ' Settings were just cleared, so every text comes from the default English language.
        Dim main As Main = StartMain()
        Assert.Equal("Create", main.KryptonButton6.Text)
        ' The order matters to later tests, which pick methods by index: 0 shut down, 1 restart, 2
        ' hibernate, 3 log off.
        Assert.Equal({"Shutdown", "Restart", "Hibernate", "Log off"}, main.KryptonComboBox1.Items.Cast(Of String)())
        Assert.Equal("Hibernate", main.StandByToolStripMenuItem.Text)
        Assert.NotNull(main.NotifyIcon1.Icon)
    End Sub

    <Fact>
    Public Sub A_second_copy_closes_at_once_and_leaves_the_stored_options()
        ' Clears everything, then stores two DWORD options for both copies to find.
        Reset()
        My.Computer.Registry.SetValue(Key, "S_Method", 2, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue(Key, "Cpu_Level", 42, Microsoft.Win32.RegistryValueKind.DWord)
        ' Flush writes the values to Mono's registry file before any separate process reads it.
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzShutdownScheduler").Flush()
        ' Started as the README starts it, through stubs/run.sh.
        Dim start As New ProcessStartInfo("bash", "../../../../../stubs/run.sh MzShutdownScheduler.exe") With {.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False}
        ' The first copy is started as a separate process, so it has its own registry state and
        ' single-instance check.
        Dim first As Process = Process.Start(start)
        Dim second As Process = Nothing
        Try
            ' Gives the first copy time to start up before the second copy is launched.
            Threading.Thread.Sleep(5000)
            second = Process.Start(start)
            ' The second copy must exit within 30 seconds, while the first keeps running.
            Assert.True(second.WaitForExit(30000))
            Assert.False(first.HasExited)
            ' What the copies stored, read from Mono's registry file.
            Dim stored As XElement = XElement.Load(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono/registry/CurrentUser/software/gartalin ultimate tools/mzshutdownscheduler/values.xml"))
            ' Both values still read back as "2" and "42", so neither copy overwrote the stored
            ' options on start or exit.
            Assert.Equal({"2", "42"}, {"S_Method", "Cpu_Level"}.Select(Function(name) stored.Elements("value").Single(Function(v) v.Attribute("name").Value = name).Value))
        Finally
            ' Kills the first copy in every case; the second is killed only if it is still
            ' running, for example after the wait timed out.
            first.Kill()
            If second IsNot Nothing AndAlso Not second.HasExited Then second.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Start_restores_language_options_theme_and_global_options()
        Reset()
        ' The theme is stored under the shared parent key, as a value whose name starts with the
        ' program's name.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Sparkle - Orange")
        ' Time_Close 1 and Time_Level 5 come back as KryptonCheckBox5 checked and
        ' KryptonNumericUpDown4 set to 5.
        My.Computer.Registry.SetValue(Key, "Time_Close", 1, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue(Key, "Time_Level", 5, Microsoft.Win32.RegistryValueKind.DWord)
        ' Opt_Create starts the schedule at load and Opt_Tray starts the window hidden in the
        ' tray.
        My.Computer.Registry.SetValue(Key, "Opt_Create", 1, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue(Key, "Opt_Tray", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Dim main As Main = StartMain(keepSettings:=True)
        ' Lets queued window messages from loading and showing run before the state is checked.
        Application.DoEvents()
        Assert.True(main.KryptonCheckBox5.Checked)
        Assert.Equal(5D, main.KryptonNumericUpDown4.Value)
        Assert.Equal(PaletteModeManager.SparkleOrange, main.KryptonManager1.GlobalPaletteMode)
        Assert.True(main.Schedule_Started)
        Assert.True(main.Scheduler_Timer.Enabled)
        Assert.False(main.Visible)
        Assert.False(main.ShowInTaskbar)
        ' Brought back from the tray, it stays.
        Raise(main.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Application.DoEvents()
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub Close_saves_every_option_and_the_next_start_shows_them()
        ' Sets a value other than its default on each option, so a value that is not saved shows
        ' up as a default on the restart.
        Dim main As Main = StartMain()
        main.KryptonComboBox1.SelectedIndex = 2
        main.KryptonCheckBox1.Checked = True
        main.KryptonCheckBox2.Checked = True
        main.KryptonCheckBox3.Checked = True
        main.KryptonCheckBox6.Checked = True
        main.KryptonNumericUpDown1.Value = 40
        main.KryptonNumericUpDown5.Value = 7
        main.KryptonNumericUpDown2.Value = 300
        main.KryptonNumericUpDown6.Value = 8
        ' Half past two in the afternoon today, compared exactly after the restart.
        main.KryptonDateTimePicker2.Value = Date.Today.AddHours(14.5)
        main.KryptonCheckBox7.Checked = True
        main.KryptonNumericUpDown8.Value = 30
        main.KryptonCheckBox8.Checked = True
        main.KryptonCheckBox9.Checked = True
        main.KryptonCheckBox10.Checked = True
        main.KryptonCheckBox11.Checked = True
        main.KryptonTextBox1.Text = "Bye"
        ' No program to wait for: the run-before list must come back all the same.
        main.KryptonListBox2.Items.Add(Item("/bin/true"))
        ' Closing the window is what saves the options.
        main.Close()

        ' keepSettings:=True keeps the registry values just saved, so the new window loads them.
        main = StartMain(keepSettings:=True)
        Assert.Equal(2, main.KryptonComboBox1.SelectedIndex)
        Assert.True(main.KryptonCheckBox1.Checked And main.KryptonCheckBox2.Checked And main.KryptonCheckBox3.Checked And main.KryptonCheckBox6.Checked)
        ' Checking KryptonCheckBox6 disables KryptonCheckBox5, as the date-condition test shows,
        ' so it comes back unchecked.
        Assert.False(main.KryptonCheckBox5.Checked)
        Assert.Equal({40D, 7D, 300D, 8D, 30D}, {main.KryptonNumericUpDown1.Value, main.KryptonNumericUpDown5.Value, main.KryptonNumericUpDown2.Value, main.KryptonNumericUpDown6.Value, main.KryptonNumericUpDown8.Value})
        Assert.Equal(Date.Today.AddHours(14.5), main.KryptonDateTimePicker2.Value)
        Assert.True(main.KryptonCheckBox7.Checked And main.KryptonCheckBox8.Checked And main.KryptonCheckBox9.Checked And main.KryptonCheckBox10.Checked And main.KryptonCheckBox11.Checked)
        Assert.Equal("Bye", main.KryptonTextBox1.Text)
        ' Nothing was added to the programs list, so none must appear after the restart.
        Assert.Empty(main.KryptonListBox1.Items)
        Assert.Equal({"/bin/true"}, main.KryptonListBox2.Items.Cast(Of KryptonListItem).Select(Function(x) x.ShortText))
    End Sub

    <Fact>
    Public Sub Each_shutdown_method_runs_with_its_wait_and_force_options()
        Dim main As Main = StartMain()
        ' The after-N-minutes condition is checked, so Create starts a schedule that the single
        ' tick below completes.
        main.KryptonCheckBox5.Checked = True
        For method As Integer = 0 To 3
            main.KryptonComboBox1.SelectedIndex = method
            ' Even indices turn on the delay (KryptonCheckBox7) and forcing (KryptonCheckBox9);
            ' for example method 2, hibernate, logs "delay 30 s, forced", while method 1, restart,
            ' logs "delay 0 s, not forced".
            main.KryptonCheckBox7.Checked = (method Mod 2 = 0)
            ' The delay is set to 30 every round, so the odd rounds show it is ignored while
            ' KryptonCheckBox7 is off.
            main.KryptonNumericUpDown8.Value = 30
            main.KryptonCheckBox9.Checked = (method Mod 2 = 0)
            main.KryptonButton6.PerformClick()
            Tick(main)
            ' Called with the number of log lines expected after this round, one per method so
            ' far.
            LogLines(method + 1)
            ' Ends the schedule so the next Create starts a fresh one.
            main.KryptonButton7.PerformClick()
        Next
        Assert.Equal({"shutdown: shut down, delay 30 s, forced", "shutdown: restart, delay 0 s, not forced", "shutdown: hibernate, delay 30 s, forced", "shutdown: log off, delay 0 s, not forced"}, LogLines(4))
    End Sub

    <Fact>
    Public Sub Programs_condition_waits_for_the_listed_programs_to_close()
        Dim main As Main = StartMain()
        ' The test's own process name, which is sure to be running while the test runs.
        Dim running As String = Process.GetCurrentProcess.ProcessName
        Dim notices As New List(Of String)
        ' In the second callback, the process picker gets the row selected and KryptonButton1
        ' clicked, and any other window shown is taken as a notice whose text is kept.
        WithDialogs(Sub() main.KryptonButton2.PerformClick(),
                    Sub(f)
                        If f Is My.MyProject.Forms.Add_Pro Then
                            My.MyProject.Forms.Add_Pro.ListView1.Items.Cast(Of ListViewItem).First(Function(row) row.Text = running).Selected = True
                            My.MyProject.Forms.Add_Pro.KryptonButton1.PerformClick()
                        Else
                            notices.Add(Said(f))
                        End If
                    End Sub)
        Assert.Equal({"The process has been added to the list."}, notices)
        Assert.Equal({running}, main.KryptonListBox1.Items.Cast(Of KryptonListItem).Select(Function(x) x.ShortText))
        ' Opened again, it lists each process once.
        Dim rows As Integer
        ' The picker is opened again just to count the rows that carry this process's name.
        WithDialogs(Sub() main.KryptonButton2.PerformClick(), Sub(f) rows = My.MyProject.Forms.Add_Pro.ListView1.Items.Cast(Of ListViewItem).Count(Function(row) row.Text = running))
        ' One row for each running process of that name, so opening the picker a second time added
        ' no rows.
        Assert.Equal(Process.GetProcessesByName(running).Length, rows)

        main.KryptonCheckBox1.Checked = True
        main.KryptonButton6.PerformClick()
        Tick(main)
        ' The test process is still running, so one listed program remains.
        Assert.Equal("Programs Remaining: 1", My.MyProject.Forms.CountDown.ToolStripLabel1.Text)
        main.KryptonButton7.PerformClick()

        ' KryptonButton3 removes the selected entry from the list.
        main.KryptonListBox1.SelectedIndex = 0
        main.KryptonButton3.PerformClick()
        Assert.Empty(main.KryptonListBox1.Items)
        ' A name no process has counts as closed, so the first tick marks the condition Ready and
        ' one shutdown is logged.
        main.KryptonListBox1.Items.Add(Item("no-such-program"))
        main.KryptonButton6.PerformClick()
        Tick(main)
        Assert.Equal("Programs Remaining: Ready", My.MyProject.Forms.CountDown.ToolStripLabel1.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub Cpu_condition_shows_each_reading_and_is_met_after_N_low_ticks()
        Dim main As Main = StartMain()
        main.KryptonCheckBox2.Checked = True
        main.KryptonButton6.PerformClick()
        Tick(main)
        ' Level 0: never low, yet every reading is shown.
        Assert.Matches("^Cpu Usage \(%\): \d+$", My.MyProject.Forms.CountDown.ToolStripLabel2.Text)
        main.KryptonButton7.PerformClick()

        ' A level of 100% with a count of 2, so two readings below 100 meet the condition.
        main.KryptonNumericUpDown1.Value = 100
        main.KryptonNumericUpDown5.Value = 2
        main.KryptonButton6.PerformClick()
        Tick(main)
        Assert.Matches("^Cpu Usage \(%\): \d+$", My.MyProject.Forms.CountDown.ToolStripLabel2.Text)
        ' The second tick below 100% meets it; a machine busy with other work may take more ticks.
        For i As Integer = 1 To 20
            ' Each round waits a second before the next tick and stops at the first Ready, so at
            ' most 20 more readings are taken.
            Threading.Thread.Sleep(1000)
            Tick(main)
            If My.MyProject.Forms.CountDown.ToolStripLabel2.Text.EndsWith("Ready") Then Exit For
        Next
        Assert.Equal("Cpu Usage (%): Ready", My.MyProject.Forms.CountDown.ToolStripLabel2.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub Ram_condition_shows_free_memory_and_is_met_after_N_low_ticks()
        Dim main As Main = StartMain()
        main.KryptonCheckBox3.Checked = True
        ' The highest possible free-memory threshold, so each reading counts as low.
        main.KryptonNumericUpDown2.Value = main.KryptonNumericUpDown2.Maximum
        ' With a count of 2, the first tick shows the reading and the second marks the condition
        ' Ready.
        main.KryptonNumericUpDown6.Value = 2
        main.KryptonButton6.PerformClick()
        Tick(main)
        Assert.Matches("^Free Ram \(MB\): \d+$", My.MyProject.Forms.CountDown.ToolStripLabel3.Text)
        Tick(main)
        Assert.Equal("Free Ram (MB): Ready", My.MyProject.Forms.CountDown.ToolStripLabel3.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub After_N_minutes_counts_down_and_excludes_the_date_condition()
        Dim main As Main = StartMain()
        main.KryptonCheckBox5.Checked = True
        ' The minutes condition turns off the date pickers and the date checkbox, and the date
        ' checkbox turns off the minutes controls. Unchecking gives them back.
        Assert.False(main.KryptonDateTimePicker1.Enabled Or main.KryptonDateTimePicker2.Enabled Or main.KryptonCheckBox6.Enabled)
        main.KryptonCheckBox5.Checked = False
        main.KryptonCheckBox6.Checked = True
        Assert.False(main.KryptonCheckBox5.Enabled Or main.KryptonNumericUpDown4.Enabled)
        main.KryptonCheckBox6.Checked = False
        Assert.True(main.KryptonCheckBox5.Enabled And main.KryptonDateTimePicker1.Enabled)

        main.KryptonCheckBox5.Checked = True
        ' One minute is 60 seconds: the first tick shows 59, 59 more ticks bring it to 0, and tick
        ' 61 marks it Ready.
        main.KryptonNumericUpDown4.Value = 1
        main.KryptonButton6.PerformClick()
        Tick(main)
        Assert.Equal("Remaining Time: 59 sec", My.MyProject.Forms.CountDown.ToolStripLabel5.Text)
        Tick(main, 59)
        Assert.Equal("Remaining Time: 0 sec", My.MyProject.Forms.CountDown.ToolStripLabel5.Text)
        Tick(main)
        Assert.Equal("Remaining Time: Ready", My.MyProject.Forms.CountDown.ToolStripLabel5.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub Date_condition_fires_at_the_picked_time_of_the_picked_date()
        Dim main As Main = StartMain()
        main.KryptonCheckBox6.Checked = True
        ' Today's date with a time later today, so the condition has not been met yet.
        main.KryptonDateTimePicker1.Value = Date.Today
        ' Halfway between now and midnight: later today.
        Dim later As Date = Date.Now.AddTicks((Date.Today.AddDays(1) - Date.Now).Ticks \ 2)
        main.KryptonDateTimePicker2.Value = later
        main.KryptonButton6.PerformClick()
        Tick(main)
        Dim left As TimeSpan = later - Date.Now
        ' The expected text is built from whole hours, then minutes and seconds without zero
        ' padding, for example 5:7:3.
        Assert.Equal("Remaining Time: " & Int(left.TotalHours) & ":" & left.Minutes & ":" & left.Seconds, My.MyProject.Forms.CountDown.ToolStripLabel5.Text)
        ' No shutdown ran, so nothing was written to the log.
        Assert.False(File.Exists(LogPath))
        main.KryptonButton7.PerformClick()

        ' Passed earlier today, with more minutes and seconds than now, as 10:50:30 is at 11:10:00.
        main.KryptonDateTimePicker2.Value = Date.Today.AddSeconds(Math.Max(0, Date.Now.Hour * 3600 - 1))
        main.KryptonButton6.PerformClick()
        Tick(main)
        Assert.Equal("Remaining Time: Ready", My.MyProject.Forms.CountDown.ToolStripLabel5.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub Create_needs_a_condition_and_Abort_stops_and_unlocks()
        Dim main As Main = StartMain()
        ' No condition is checked, so Create starts nothing and Abort stays disabled.
        main.KryptonButton6.PerformClick()
        Assert.False(main.Schedule_Started Or main.Scheduler_Timer.Enabled Or main.KryptonButton7.Enabled)

        main.KryptonCheckBox2.Checked = True
        main.KryptonButton6.PerformClick()
        ' The menu sets the Enabled state of its items when it opens, so opening is raised before
        ' they are read.
        Raise(main.ContextMenuStrip1, "OnOpening", New CancelEventArgs())
        Assert.True(main.Schedule_Started And main.Scheduler_Timer.Enabled And main.KryptonButton7.Enabled And main.AbortScheduleToolStripMenuItem.Enabled)
        ' While a schedule runs, Create and the conditions group are locked.
        Assert.False(main.KryptonButton6.Enabled Or main.KryptonHeaderGroup2.Enabled)

        main.AbortScheduleToolStripMenuItem.PerformClick()
        Raise(main.ContextMenuStrip1, "OnOpening", New CancelEventArgs())
        Assert.False(main.Schedule_Started Or main.Scheduler_Timer.Enabled Or main.KryptonButton7.Enabled Or main.AbortScheduleToolStripMenuItem.Enabled)
        Assert.True(main.KryptonButton6.Enabled And main.KryptonHeaderGroup2.Enabled)
    End Sub

    <Fact>
    Public Sub Before_shutdown_the_sound_programs_and_message_come_in_order()
        Dim main As Main = StartMain()
        ' A new folder under the temp path, so the files cannot clash with other runs. It is
        ' deleted at the end.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim wav As String = Path.Combine(folder, "bell.wav")
        File.WriteAllBytes(wav, New Byte() {82, 73, 70, 70, 36, 0, 0, 0, 87, 65, 86, 69, 102, 109, 116, 32, 16, 0, 0, 0, 1, 0, 1, 0, 64, 31, 0, 0, 64, 31, 0, 0, 1, 0, 8, 0, 100, 97, 116, 97, 0, 0, 0, 0})
        Dim programs As New List(Of String)
        For Each name As String In {"first", "second"}
            programs.Add(Path.Combine(folder, name))
            ' Each script appends "program <name>" to the log, so its run is ordered among the
            ' message and shutdown lines.
            File.WriteAllText(programs.Last, "#!/bin/sh" & vbLf & "echo ""program " & name & """ >> """ & LogPath & """" & vbLf)
            ' The scripts must be executable for the program to start them.
            Process.Start("chmod", "+x " & programs.Last).WaitForExit()
        Next

        ' Clicking the button opens the file dialog, which the callback leaves alone. The file is
        ' then picked by setting FileName and raising FileOk.
        WithDialogs(Sub() main.KryptonButton1.PerformClick(), Sub(f) Return)
        main.OpenFileDialog1.FileName = wav
        Raise(main.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        For Each program As String In programs
            WithDialogs(Sub() main.KryptonButton5.PerformClick(), Sub(f) Return)
            main.OpenFileDialog1.FileName = program
            Raise(main.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        Next
        main.KryptonListBox2.SelectedIndex = 0
        ' KryptonButton4 removes the selected first program, so only "second" is expected to run.
        main.KryptonButton4.PerformClick()

        main.KryptonCheckBox5.Checked = True
        main.KryptonCheckBox7.Checked = True
        main.KryptonNumericUpDown8.Value = 10
        main.KryptonCheckBox8.Checked = True
        main.KryptonCheckBox9.Checked = True
        main.KryptonCheckBox10.Checked = True
        main.KryptonCheckBox11.Checked = True
        ' Index 1 is restart, so the log ends with "restart, delay 10 s, forced".
        main.KryptonComboBox1.SelectedIndex = 1
        main.KryptonButton6.PerformClick()
        ' Every message shown during the tick adds its text to the log, placing it between the
        ' program line and the shutdown line.
        WithDialogs(Sub() Tick(main), Sub(f) File.AppendAllText(LogPath, "message: " & Said(f) & vbLf))
        ' The program runs first, then the message, then the shutdown.
        Assert.Equal({"program second", "message: " & main.KryptonTextBox1.Text, "shutdown: restart, delay 10 s, forced"}, LogLines(3))
        main.Close()
        ' The chosen sound file's path is saved on close as S_Sound_wav.
        Assert.Equal(wav, My.Computer.Registry.GetValue(Key, "S_Sound_wav", ""))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Countdown_window_shows_the_labels_of_the_checked_conditions()
        Dim main As Main = StartMain()
        ' Shown with no schedule running, every label is visible and the CPU label holds only a
        ' dash.
        main.KryptonButton10.PerformClick()
        Assert.True(My.MyProject.Forms.CountDown.Visible)
        Assert.Equal("Cpu Usage (%): -", My.MyProject.Forms.CountDown.ToolStripLabel2.Text)
        Assert.True(My.MyProject.Forms.CountDown.ToolStripLabel1.Visible And My.MyProject.Forms.CountDown.ToolStripLabel3.Visible And My.MyProject.Forms.CountDown.ToolStripLabel5.Visible)
        ' Drops the window so the next show creates a fresh one.
        My.MyProject.Forms.CountDown = Nothing

        main.KryptonCheckBox2.Checked = True
        main.KryptonButton6.PerformClick()
        main.ShowCountdownWindowToolStripMenuItem.PerformClick()
        ' With only the CPU condition running, only the CPU label is visible.
        Assert.True(My.MyProject.Forms.CountDown.Visible And My.MyProject.Forms.CountDown.ToolStripLabel2.Visible)
        Assert.False(My.MyProject.Forms.CountDown.ToolStripLabel1.Visible Or My.MyProject.Forms.CountDown.ToolStripLabel3.Visible Or My.MyProject.Forms.CountDown.ToolStripLabel5.Visible)
    End Sub

    <Fact>
    Public Sub Tray_hides_brings_back_shuts_down_now_and_exits()
        Reset()
        ' One stored entry under the AppsTo subkey, which loading puts into KryptonListBox1.
        My.Computer.Registry.SetValue(Key & "\AppsTo", "alpha", "")
        Dim main As Main = StartMain(keepSettings:=True)
        ' A change not saved yet comes back from the tray, and the stored list is not read again.
        main.KryptonComboBox1.SelectedIndex = 2
        ' KryptonButton8 hides the window to the tray and removes it from the taskbar.
        main.KryptonButton8.PerformClick()
        Assert.False(main.Visible Or main.ShowInTaskbar)
        Raise(main.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(main.Visible And main.ShowInTaskbar)
        Assert.Equal(2, main.KryptonComboBox1.SelectedIndex)
        ' Still one item, so bringing the window back did not load the stored list again.
        Assert.Single(main.KryptonListBox1.Items)
        main.KryptonButton8.PerformClick()
        ' The options item of the tray menu also brings the hidden window back.
        main.MzShutdownSchedulerOptionsToolStripMenuItem.PerformClick()
        Assert.True(main.Visible)

        ' Each tray command shuts down at once, with no delay and without forcing. Sorting the
        ' lines keeps the check independent of the order they are written.
        main.ShutdownToolStripMenuItem.PerformClick()
        main.RestartToolStripMenuItem.PerformClick()
        main.StandByToolStripMenuItem.PerformClick()
        main.LogOffToolStripMenuItem.PerformClick()
        Assert.Equal({"shutdown: hibernate, delay 0 s, not forced", "shutdown: log off, delay 0 s, not forced", "shutdown: restart, delay 0 s, not forced", "shutdown: shut down, delay 0 s, not forced"}, LogLines(4).OrderBy(Function(x) x))

        ' The icon is kept before Exit, because the window is disposed after Exit.
        Dim icon As NotifyIcon = main.NotifyIcon1
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
        ' The tray icon is hidden, so none is left behind after the program exits.
        Assert.False(icon.Visible)
    End Sub

    <Fact>
    Public Sub Global_options_apply_to_the_countdown_window()
        Dim main As Main = StartMain()
        ' KryptonButton9 opens the second context menu, which holds the global options, language
        ' and theme items.
        main.KryptonButton9.PerformClick()
        Assert.True(main.ContextMenuStrip2.Visible)
        main.ContextMenuStrip2.Close()
        Dim notices As New List(Of String)
        WithDialogs(Sub() main.GlobalOptionsToolStripMenuItem.PerformClick(),
                    Sub(f)
                        If f Is My.MyProject.Forms.Opts Then
                            ' Opacity 50 becomes 0.5 and the text becomes the countdown window's
                            ' title.
                            My.MyProject.Forms.Opts.KryptonNumericUpDown1.Value = 50
                            My.MyProject.Forms.Opts.KryptonTextBox1.Text = "Left"
                            ' This radio button gives the Flow layout, and the two checkboxes lead
                            ' to TopMost and the Run entry checked below.
                            My.MyProject.Forms.Opts.KryptonRadioButton3.Checked = True
                            My.MyProject.Forms.Opts.KryptonCheckBox1.Checked = True
                            My.MyProject.Forms.Opts.KryptonCheckBox3.Checked = True
                            ' KryptonButton1 saves the options and shows a notice, which the
                            ' callback collects.
                            My.MyProject.Forms.Opts.KryptonButton1.PerformClick()
                        Else
                            notices.Add(Said(f))
                        End If
                    End Sub)
        Assert.Equal({"The options have been saved."}, notices)
        ' Round 1 checks the window as the options left it. Round 2 checks one closed and then
        ' shown again from the menu.
        For round As Integer = 1 To 2
            Assert.Equal(0.5, My.MyProject.Forms.CountDown.Opacity, 2)
            Assert.Equal("Left", My.MyProject.Forms.CountDown.Text)
            Assert.Equal(ToolStripLayoutStyle.Flow, My.MyProject.Forms.CountDown.ToolStrip1.LayoutStyle)
            Assert.True(My.MyProject.Forms.CountDown.TopMost)
            ' Closed with its close box, the countdown window opened again shows them as well.
            main.KryptonButton10.PerformClick()
            My.MyProject.Forms.CountDown.Close()
            main.ShowCountdownWindowToolStripMenuItem.PerformClick()
        Next
        ' A new countdown window shown from the options window leaves the changes not saved yet.
        My.MyProject.Forms.CountDown.Close()
        Dim opacity As Decimal
        WithDialogs(Sub() main.GlobalOptionsToolStripMenuItem.PerformClick(),
                    Sub(f)
                        If f Is My.MyProject.Forms.Opts Then
                            My.MyProject.Forms.Opts.KryptonNumericUpDown1.Value = 30
                            My.MyProject.Forms.Opts.KryptonButton3.PerformClick()
                            opacity = My.MyProject.Forms.Opts.KryptonNumericUpDown1.Value
                        End If
                    End Sub)
        Assert.Equal(30D, opacity)
        ' The stored opacity is still the 50 saved earlier.
        Assert.Equal(50, My.Computer.Registry.GetValue(Key, "Opt_Opacity", 0))
        ' The Run entry holds the quoted path of the executable.
        Assert.Equal("""" & Application.ExecutablePath & """", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzShutdownScheduler", ""))
    End Sub

    <Fact>
    Public Sub Language_menu_lists_switches_remembers_and_falls_back_to_English()
        Dim languages As String = Path.Combine(Application.StartupPath, "Languages")
        ' Test.xml is a copy of English with one text changed, so switching to it shows "Go".
        File.WriteAllText(Path.Combine(languages, "Test.xml"), File.ReadAllText(Path.Combine(languages, "English.xml")).Replace("<crt>Create</crt>", "<crt>Go</crt>"))
        ' Broken.xml has the program's element with a single entry. Other.xml lacks that element,
        ' so only Broken joins the menu.
        File.WriteAllText(Path.Combine(languages, "Broken.xml"), "<MzUltimateTools><MzShutdownScheduler><hdr1>X</hdr1></MzShutdownScheduler></MzUltimateTools>")
        File.WriteAllText(Path.Combine(languages, "Other.xml"), "<MzUltimateTools><Other/></MzUltimateTools>")
        Try
            Dim main As Main = StartMain()
            Raise(main.ContextMenuStrip2, "OnOpening", New CancelEventArgs())
            Dim items As List(Of ToolStripMenuItem) = main.LaguageToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).ToList()
            ' Sorted, because the menu's order does not matter here.
            Assert.Equal({"Broken", "English", "Test"}, items.Select(Function(x) x.Text).OrderBy(Function(x) x))
            Assert.True(items.First(Function(x) x.Text = "English").Checked)

            Raise(main.LaguageToolStripMenuItem, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(items.First(Function(x) x.Text = "Test")))
            Assert.Equal("Go", main.KryptonButton6.Text)
            ' The chosen language is stored under the shared parent key.
            Assert.Equal("Test", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Language", ""))
            main = StartMain(keepSettings:=True)
            Assert.Equal("Go", main.KryptonButton6.Text)
            Raise(main.ContextMenuStrip2, "OnOpening", New CancelEventArgs())
            items = main.LaguageToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).ToList()

            Dim notices As New List(Of String)
            ' Switching to Broken shows exactly one error notice, and the texts fall back to
            ' English.
            WithDialogs(Sub() Raise(main.LaguageToolStripMenuItem, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(items.First(Function(x) x.Text = "Broken"))), Sub(f) notices.Add(Said(f)))
            Assert.Single(notices)
            Assert.StartsWith("An error has occurred", notices(0))
            Assert.Equal("Create", main.KryptonButton6.Text)
        Finally
            ' The language files are deleted even when an assertion fails, so other tests'
            ' language menus stay as shipped.
            File.Delete(Path.Combine(languages, "Test.xml"))
            File.Delete(Path.Combine(languages, "Broken.xml"))
            File.Delete(Path.Combine(languages, "Other.xml"))
        End Try
    End Sub

    <Fact>
    Public Sub Each_theme_recolours_is_remembered_and_shows_checked()
        Dim main As Main = StartMain()
        Dim themes As ToolStripMenuItem() = main.ThemeToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).ToArray()
        Dim colours As New HashSet(Of Drawing.Color)
        For i As Integer = 0 To themes.Length - 1
            Dim theme As ToolStripMenuItem = themes(i)
            theme.PerformClick()
            Raise(main.ContextMenuStrip2, "OnOpening", New CancelEventArgs())
            ' Exactly one theme is checked after the menu opens: the one just clicked.
            Assert.Equal({theme}, themes.Where(Function(x) x.Checked))
            colours.Add(main.BackColor)
            main.Close()
            ' The theme is read back from a new window, so the menu items are taken from that
            ' window again.
            main = StartMain(keepSettings:=True)
            Raise(main.ContextMenuStrip2, "OnOpening", New CancelEventArgs())
            themes = main.ThemeToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).ToArray()
            Assert.True(themes(i).Checked)
        Next
        ' Eleven distinct back colours were seen across the themes.
        Assert.Equal(11, colours.Count)
    End Sub

    <Fact>
    Public Sub Check_for_updates_asks_the_updater_about_this_language()
        Dim main As Main = StartMain()
        main.CheckForUpdatesToolStripMenuItem.PerformClick()
        ' The update check writes one log line that ends with the current language.
        Assert.EndsWith(" English: no update server here", LogLines(1).Single())
    End Sub

    <Fact>
    Public Sub The_link_opens_the_About_box()
        Dim main As Main = StartMain()
        Dim shown As New List(Of Form)
        ' Clicking the link shows the About box and no other window.
        WithDialogs(Sub() Raise(main.KryptonLinkLabel1, "OnClick"), Sub(f) shown.Add(f))
        Assert.Equal({CType(My.MyProject.Forms.About, Form)}, shown)
        Assert.StartsWith("Version 1.0.0", My.MyProject.Forms.About.KryptonLabel2.Text)
    End Sub
End Class
