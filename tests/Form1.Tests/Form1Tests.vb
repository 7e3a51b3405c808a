Imports System.ComponentModel
Imports System.IO
Imports MzShutdownSceduler

''' <summary>
''' xUnit tests that drive Form1 through its controls, the way a user would, and check what it
''' stores, shows and runs. A typical test starts Form1, sets its check boxes and numbers, and
''' clicks its private Start and Stop buttons by name. It can also step the form's timer with Tick.
''' Then it reads back the registry values under Key, the information window Form2, and the lines
''' that the shutdown program and the test scripts append to the log file. The tests share the
''' registry, the My.Forms default instances and that log, so Dispose closes every form after each
''' test.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of this class for each test and disposes it afterwards. Forms a
    ''' test leaves open therefore go away before the next test starts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' My.Forms keeps one default Form2 until it is disposed. Each read of Info is therefore the
    ''' same information window that Form1 fills in.
    ''' </summary>
    Private Shared ReadOnly Property Info As Form2
        Get
            Return My.MyProject.Forms.Form2
        End Get
    End Property

    <Fact>
    Public Sub Start_restores_every_stored_option_and_enables_by_check_box()
        ' The first start runs before the values below are written. The values are then in place
        ' for the next load.
        StartForm1().Dispose()
        ' Each option is stored as a DWORD in the tuple order that the asserts below follow.
        ' OnNetwork is 0 here, so its box must come back unchecked.
        For Each pair In {("ComboSel", 2), ("OnCpuUsage", 1), ("CpuTime", 30), ("CpuFor", 5), ("OnFreeRam", 1), ("FreeRamTime", 500), ("FreeRamFor", 6), ("OnNetwork", 0), ("NetworkTime", 1000), ("NetworkFor", 7), ("ShutdownOn", 1), ("ShutdownIn", 15), ("ShutdownPost", 20), ("ShutdownPostCheck", 1), ("ForceShutdown", 1), ("Beep", 1), ("DispMSG", 1)}
            My.Computer.Registry.SetValue(Key, pair.Item1, pair.Item2, Microsoft.Win32.RegistryValueKind.DWord)
        Next
        My.Computer.Registry.SetValue(Key, "SoundFile", "/tmp/bell.wav")
        My.Computer.Registry.SetValue(Key, "MSGTitle", "Title")
        My.Computer.Registry.SetValue(Key, "MSGText", "Text")
        ' Assigning Nothing to a My.Forms default instance disposes it. The next read builds a new
        ' Form1 whose load reads the values just written.
        My.MyProject.Forms.Form1 = Nothing
        Dim form As Form1 = My.MyProject.Forms.Form1
        form.Show()

        ' ComboSel 2 stands for the third entry of the method list.
        Assert.Equal("Hibernate", form.ComboBox1.Text)
        Assert.Equal({True, True, True, True, True, True, True}, {form.Kryptoncheckbox2.Checked, form.Kryptoncheckbox3.Checked, form.Kryptoncheckbox5.Checked, form.Kryptoncheckbox7.Checked, form.Kryptoncheckbox10.Checked, form.Kryptoncheckbox4.Checked, form.Kryptoncheckbox6.Checked})
        Assert.False(form.Kryptoncheckbox9.Checked Or form.KryptonCheckBox11.Checked)
        ' The numbers follow the tuple order. NetworkTime (1000) lands in NumericUpDown8 and
        ' NetworkFor (7) lands in NumericUpDown5, so the control names do not follow the option
        ' order.
        Assert.Equal({30D, 5D, 500D, 6D, 1000D, 7D, 15D, 20D}, {form.NumericUpDown1.Value, form.NumericUpDown2.Value, form.NumericUpDown3.Value, form.NumericUpDown4.Value, form.NumericUpDown8.Value, form.NumericUpDown5.Value, form.NumericUpDown6.Value, form.NumericUpDown7.Value})
        Assert.Equal({"Title", "Text"}, {form.Kryptontextbox6.Text, form.Kryptontextbox7.Text})
        ' Each field enabled here belongs to a box that the stored values checked. KryptonButton1
        ' belongs to Beep.
        Assert.Equal({True, True, True, True}, {form.NumericUpDown1.Enabled, form.NumericUpDown3.Enabled, form.NumericUpDown6.Enabled, form.KryptonButton1.Enabled})
        Assert.False(form.NumericUpDown8.Enabled Or form.KryptonCheckBox11.Enabled Or CType(Priv(form, "DateTimePicker1"), DateTimePicker).Enabled)
        ' Hibernate leaves no delay to set.
        Assert.False(form.NumericUpDown7.Enabled)
        ' Neither program-list box was stored as checked, so both lists stay off and hold only the
        ' hint row.
        For Each list As ListView In {form.ListView1, form.ListView2}
            Assert.False(list.Enabled)
            Assert.Equal({"Enable check box and then right click to add-remove an item"}, Texts(list))
        Next
    End Sub

    <Fact>
    Public Sub A_second_copy_says_it_is_running_and_ends_leaving_the_stored_options()
        StartForm1().Dispose()
        My.Computer.Registry.SetValue(Key, "ComboSel", 2, Microsoft.Win32.RegistryValueKind.DWord)
        ' The registry here lives in files under ~/.mono/registry, as the path read below shows.
        ' Flushing writes ComboSel to disk so that the separately started copies read it.
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzShutdownSch").Flush()
        ' The path climbs from the test's output folder to the repository's stubs folder. The
        ' five-second sleep gives the first copy time to start before the second copy looks for
        ' it.
        Dim first As Process = Process.Start("bash", "../../../../../stubs/run.sh MzShutdownScheduler.exe")
        Try
            Threading.Thread.Sleep(5000)
            ' The second copy, on a screen of its own, where its notice is answered with the Enter key.
            Dim second As Process = Process.Start("xvfb-run", "-a bash -c '../../../../../stubs/run.sh MzShutdownScheduler.exe & timeout 30 xdotool search --sync --onlyvisible --name ""^Gartalin Shutdown Scheduler$"" windowfocus --sync key Return; wait $!'")
            ' The screen of its own comes from xvfb-run -a. xdotool waits up to 30 s for the
            ' notice, focuses it and presses Enter. wait $! then makes the shell's exit code the
            ' second copy's own. So 40 s covers the whole run, and the exit code checks that the
            ' copy ended normally.
            Assert.True(second.WaitForExit(40000))
            Assert.Equal(0, second.ExitCode)
            ' Even after the second copy ends, ComboSel is still 2 on disk.
            Dim stored As XElement = XElement.Load(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono/registry/CurrentUser/software/gartalin ultimate tools/mzshutdownsch/values.xml"))
            Assert.Equal("2", stored.Elements("value").Single(Function(v) v.Attribute("name").Value = "ComboSel").Value)
        Finally
            first.Kill()
            ' A copy left running would make later starts behave as second copies, so every
            ' process of the program's name is ended.
            For Each copy As Process In Process.GetProcessesByName("MzShutdownScheduler")
                copy.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Close_saves_every_option_and_Exit_hides_the_tray_icon()
        Dim form As Form1 = StartForm1()
        form.ComboBox1.SelectedIndex = 3
        form.Kryptoncheckbox2.Checked = True
        form.NumericUpDown1.Value = 40
        form.Kryptoncheckbox9.Checked = True
        form.NumericUpDown8.Value = 900
        form.Kryptoncheckbox10.Checked = True
        form.Kryptoncheckbox7.Checked = True
        ' Play a sound, with no sound picked.
        form.Kryptoncheckbox4.Checked = True
        form.Kryptoncheckbox6.Checked = True
        form.Kryptontextbox6.Text = "Bye"
        form.Close()
        ' The default of -1 makes a value that was never written fail visibly. OnFreeRam is 0
        ' because its box was left unchecked.
        For Each pair In {("ComboSel", 3), ("OnCpuUsage", 1), ("CpuTime", 40), ("OnFreeRam", 0), ("OnNetwork", 1), ("NetworkTime", 900), ("ForceShutdown", 1), ("ShutdownPostCheck", 1), ("Beep", 1), ("DispMSG", 1)}
            Assert.Equal(pair.Item2, My.Computer.Registry.GetValue(Key, pair.Item1, -1))
        Next
        ' Beep is on but no file was picked, so SoundFile is stored as an empty string.
        Assert.Equal({"", "Bye"}, {My.Computer.Registry.GetValue(Key, "SoundFile", Nothing), My.Computer.Registry.GetValue(Key, "MSGTitle", "")})

        form = StartForm1()
        Dim icon As NotifyIcon = form.NotifyIcon1
        Assert.True(icon.Visible)
        form.ExitToolStripMenuItem.PerformClick()
        ' Exit disposes the form and hides the tray icon, so no icon is left behind in the tray.
        Assert.True(form.IsDisposed)
        Assert.False(icon.Visible)
    End Sub

    <Fact>
    Public Sub Start_schedule_needs_a_condition_then_locks_the_options()
        Dim form As Form1 = StartForm1()
        Dim notices As New List(Of String)
        ' Starting with no condition checked raises a notice instead of starting the timer. The
        ' notice is collected through WithDialogs.
        WithDialogs(Sub() Click(form, "KryptonButton2"), Sub(f) notices.Add(Said(f)))
        Assert.Equal({"Please, select at least one shutdown option"}, notices)
        Assert.False(CType(Priv(form, "Timer1"), Timer).Enabled)

        form.Kryptoncheckbox5.Checked = True
        form.NumericUpDown6.Value = 3
        Click(form, "KryptonButton2")
        ' Once started, Stop is enabled and both the options group and Start are locked.
        Assert.True(CType(Priv(form, "Timer1"), Timer).Enabled And CType(Priv(form, "KryptonButton3"), Button).Enabled)
        Assert.False(form.GroupBox1.Enabled Or CType(Priv(form, "KryptonButton2"), Button).Enabled)
        ' The minutes from NumericUpDown6 become the progress bar's maximum and the label's
        ' starting text: 3 gives a maximum of 3 and "3min".
        Assert.Equal(3, Info.ToolStripProgressBar1.Maximum)
        Assert.Equal("Estimated time: 3min", Info.ToolStripLabel1.Text)
    End Sub

    <Fact>
    Public Sub Programs_condition_picked_through_Dialog1_is_met_when_none_runs()
        Dim form As Form1 = StartForm1()
        ' The test's own process name is sure to be running while the test runs.
        Dim running As String = Process.GetCurrentProcess.ProcessName
        form.Kryptoncheckbox1.Checked = True
        form.AddProgramToolStripMenuItem.PerformClick()
        ' Dialog1 lists running programs by name, and the chosen name goes into ListView1.
        My.MyProject.Forms.Dialog1.ListBox1.SelectedItem = running
        My.MyProject.Forms.Dialog1.OK_Button.PerformClick()
        Assert.Equal({running}, Texts(form.ListView1))
        Click(form, "KryptonButton2")
        ' The name is running, so the count is 1 and the condition is not met. Stop then frees the
        ' options for the edit below.
        Assert.Equal("Estimated progs: 1", Info.ToolStripLabel4.Text)
        Assert.Equal(running, Info.ToolStripKryptontextbox1.Text)
        Click(form, "KryptonButton3")

        ' Renaming the only entry to a name that runs nowhere drops the count to 0. The condition
        ' is met at Start itself: one shutdown line is logged, with the first method's action, and
        ' the timer is off.
        form.ListView1.Items(0).Text = "no-such-program"
        Click(form, "KryptonButton2")
        Assert.Equal("Estimated progs: 0", Info.ToolStripLabel4.Text)
        Assert.Equal({"shutdown: shut down, delay 0 s, not forced"}, LogLines(1))
        Assert.False(CType(Priv(form, "Timer1"), Timer).Enabled)
    End Sub

    <Fact>
    Public Sub Cpu_ram_and_network_conditions_are_met_after_N_plus_one_low_ticks()
        Dim form As Form1 = StartForm1()
        form.Kryptoncheckbox2.Checked = True
        ' A limit of 100 with a hold of 1 means one low reading is not enough. The first tick
        ' counts one, and only the second tick meets the condition.
        form.NumericUpDown1.Value = 100
        form.NumericUpDown2.Value = 1
        form.Kryptoncheckbox3.Checked = True
        ' The RAM limit is set to the maximum, which the label below shows as 1000000, so free RAM
        ' is always below it.
        form.NumericUpDown3.Value = form.NumericUpDown3.Maximum
        form.NumericUpDown4.Value = 2
        ' The loopback instance of Windows reads 0 here.
        form.Kryptoncheckbox9.Checked = True
        form.NumericUpDown5.Value = 0
        Click(form, "KryptonButton2")
        ' The network reading is shown at Start, before any tick.
        Assert.Equal("Bytes Received/sec: 0", Info.ToolStripLabel5.Text)
        Assert.Matches("^Free Ram: \d+MB$", Info.ToolStripLabel2.Text)
        Tick(form)
        ' After one tick the processor line shows it is low, while RAM still shows its reading in
        ' MB because its hold of 2 is not yet reached.
        Assert.Equal("Cpu Usage < 100%", Info.ToolStripLabel3.Text)
        Assert.Matches("^Free Ram: \d+MB$", Info.ToolStripLabel2.Text)
        Assert.False(File.Exists(LogPath))
        Tick(form)
        ' After the second tick every condition is met: the RAM line switches to its limit and
        ' exactly one shutdown is logged.
        Assert.Equal("Free Ram < 1000000", Info.ToolStripLabel2.Text)
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub Time_conditions_count_down_the_minutes_and_meet_the_day_and_time()
        Dim form As Form1 = StartForm1()
        form.Kryptoncheckbox5.Checked = True
        form.NumericUpDown6.Value = 2
        Click(form, "KryptonButton2")
        ' The minutes left are rounded up, and met after two minutes.
        Tick(form)
        ' Two minutes, with one second gone, round up to 2.
        Assert.Equal("Estimated time: 2min", Info.ToolStripLabel1.Text)
        Assert.Equal(2, Info.ToolStripProgressBar1.Value)
        ' The 118 ticks are added to the first one, so 119 seconds have passed and the 1 second
        ' left still rounds up to 1 min.
        Tick(form, 118)
        Assert.Equal("Estimated time: 1min", Info.ToolStripLabel1.Text)
        Assert.False(File.Exists(LogPath))
        ' The 120th tick ends the two minutes, and the shutdown is logged once.
        Tick(form)
        Assert.Equal("Estimated time: 0", Info.ToolStripLabel1.Text)
        Assert.Single(LogLines(1))

        File.Delete(LogPath)
        ' The box is cleared before KryptonCheckBox11 is checked, so the day-and-time condition
        ' runs on its own.
        form.Kryptoncheckbox5.Checked = False
        form.KryptonCheckBox11.Checked = True
        CType(Priv(form, "DateTimePicker1"), DateTimePicker).Value = Date.Now
        ' With the time two minutes ahead, Start leaves the condition unmet and nothing is logged.
        CType(Priv(form, "DateTimePicker2"), DateTimePicker).Value = Date.Now.AddMinutes(2)
        Click(form, "KryptonButton2")
        Assert.False(File.Exists(LogPath))
        Click(form, "KryptonButton3")
        ' Set to now, the day and time are met at Start, without a tick.
        CType(Priv(form, "DateTimePicker2"), DateTimePicker).Value = Date.Now
        Click(form, "KryptonButton2")
        Assert.Single(LogLines(1))
    End Sub

    <Fact>
    Public Sub When_all_are_met_the_sound_programs_and_message_come_before_the_method()
        Dim form As Form1 = StartForm1()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim bell As String = Path.Combine(folder, "bell.wav")
        form.Kryptoncheckbox4.Checked = True
        File.WriteAllBytes(bell, New Byte() {82, 73, 70, 70, 36, 0, 0, 0, 87, 65, 86, 69, 102, 109, 116, 32, 16, 0, 0, 0, 1, 0, 1, 0, 64, 31, 0, 0, 64, 31, 0, 0, 1, 0, 8, 0, 100, 97, 116, 97, 0, 0, 0, 0})
        ' Picked in the dialog of Sound..., as a user does.
        WithDialogs(Sub() form.KryptonButton1.PerformClick(),
                    Sub(f)
                        ' The dialog's focused field takes the path and its accept button closes
                        ' the dialog, as typing a name and pressing OK would.
                        f.ActiveControl.Text = bell
                        CType(f.AcceptButton, Button).PerformClick()
                    End Sub)
        ' Stored under the program's key as soon as it is picked.
        Assert.Equal(bell, My.Computer.Registry.GetValue(Key, "SoundFile", ""))
        form.Kryptoncheckbox8.Checked = True
        For Each name As String In {"first", "second"}
            Dim program As String = Path.Combine(folder, name)
            ' Each script appends its own name to the log, so the order of the lines shows the
            ' order in which the programs ran.
            File.WriteAllText(program, "#!/bin/sh" & vbLf & "echo ""program " & name & """ >> """ & LogPath & """" & vbLf)
            Process.Start("chmod", "+x " & program).WaitForExit()
            ' The dialog is dismissed unanswered. The program is then added through the FileOk
            ' handler, raised by reflection with the file name already set.
            WithDialogs(Sub() form.AddProgramToolStripMenuItem1.PerformClick(), Sub(f) Return)
            form.OpenFileDialog1.FileName = program
            Raise(form.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        Next
        form.Kryptoncheckbox6.Checked = True
        ' Index 1 is the method that logs "restart".
        form.ComboBox1.SelectedIndex = 1
        form.Kryptoncheckbox7.Checked = True
        form.NumericUpDown7.Value = 30
        form.Kryptoncheckbox10.Checked = True
        form.Kryptoncheckbox5.Checked = True
        WithDialogs(Sub() Click(form, "KryptonButton2"),
                    Sub(f)
                        ' The message's text goes into the log when it appears. This places it
                        ' between the programs and the shutdown.
                        File.AppendAllText(LogPath, "message: " & Said(f) & vbLf)
                        ' The message stays open for a second and a half, as the program goes on.
                        For i As Integer = 1 To 15
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                        Next
                    End Sub)
        ' The expected order is programs first in the order they were added, then the message,
        ' then the method with its 30 s delay and force.
        Assert.Equal({"program first", "program second", "message: " & form.Kryptontextbox7.Text, "shutdown: restart, delay 30 s, forced"}, LogLines(4))
        Assert.True(form.Kryptoncheckbox4.Checked)
        ' The run does not uncheck the sound box, and Start is usable again afterwards.
        Assert.True(CType(Priv(form, "KryptonButton2"), Button).Enabled)
        form.Close()
        Assert.Equal(bell, My.Computer.Registry.GetValue(Key, "SoundFile", ""))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Stop_from_the_button_and_the_tray_item_whose_text_follows_the_state()
        Dim form As Form1 = StartForm1()
        form.Kryptoncheckbox5.Checked = True
        form.NumericUpDown6.Value = 2
        Click(form, "KryptonButton2")
        ' Stop comes 90 ticks into a two-minute wait.
        Tick(form, 90)
        Click(form, "KryptonButton3")
        Assert.False(CType(Priv(form, "Timer1"), Timer).Enabled Or Info.Visible)
        Assert.True(form.GroupBox1.Enabled)

        ' The menu item's text is set as the tray menu opens, so Opening is raised before the text
        ' is read.
        Raise(form.ContextMenuStrip1, "OnOpening", New CancelEventArgs())
        Assert.Equal("Create schedule", form.AbortScheduleToolStripMenuItem.Text)
        form.AbortScheduleToolStripMenuItem.PerformClick()
        ' Started again, the time condition starts from the beginning.
        Assert.Equal("Estimated time: 2min", Info.ToolStripLabel1.Text)
        Raise(form.ContextMenuStrip1, "OnOpening", New CancelEventArgs())
        Assert.Equal("Abort schedule", form.AbortScheduleToolStripMenuItem.Text)
        form.AbortScheduleToolStripMenuItem.PerformClick()
        Assert.False(CType(Priv(form, "Timer1"), Timer).Enabled)

        ' Started again after each Stop, the processor condition reads its counter each time.
        form.Kryptoncheckbox2.Checked = True
        ' Each pass starts and stops the schedule with the processor condition on. The short pause
        ' between passes lets queued events run.
        For i As Integer = 1 To 8
            Click(form, "KryptonButton2")
            Click(form, "KryptonButton3")
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub Information_window_shows_the_checked_conditions_as_stored()
        Dim form As Form1 = StartForm1()
        My.Computer.Registry.SetValue(Key, "EstCpu", 2, Microsoft.Win32.RegistryValueKind.DWord)
        ' The test expects InfoLayout 3 to give the Flow layout.
        My.Computer.Registry.SetValue(Key, "InfoLayout", 3, Microsoft.Win32.RegistryValueKind.DWord)
        form.Kryptoncheckbox2.Checked = True
        Click(form, "KryptonButton4")
        ' Only the processor condition is checked, so only its label and bar show.
        Assert.True(Info.Visible And Info.ToolStripLabel3.Visible And Info.ToolStripProgressBar3.Visible)
        Assert.False(Info.ToolStripLabel1.Visible Or Info.ToolStripLabel2.Visible Or Info.ToolStripLabel4.Visible Or Info.ToolStripLabel5.Visible Or Info.ToolStripLabel6.Visible)
        Assert.Equal(ToolStripLayoutStyle.Flow, CType(Priv(Info, "ToolStrip1"), ToolStrip).LayoutStyle)
        Assert.Equal("Hide information window", form.ShowInformationWindowToolStripMenuItem.Text)
        Dim window As Form2 = Info
        form.ShowInformationWindowToolStripMenuItem.PerformClick()
        Assert.Equal("Show information window", form.ShowInformationWindowToolStripMenuItem.Text)
        form.ShowInformationWindowToolStripMenuItem.PerformClick()
        Assert.True(Info.Visible)
        Assert.Equal("Hide information window", form.ShowInformationWindowToolStripMenuItem.Text)
        ' Its close box and Stop hide it too: the window stays, with the maxima Form1 gave its bars.
        Info.Close()
        Assert.Equal("Show information window", form.ShowInformationWindowToolStripMenuItem.Text)
        form.Kryptoncheckbox5.Checked = True
        form.NumericUpDown6.Value = 2
        Click(form, "KryptonButton2")
        Click(form, "KryptonButton4")
        ' Shown again, it shows the conditions checked now.
        Assert.True(Info.ToolStripLabel1.Visible)
        Click(form, "KryptonButton3")
        Assert.Equal("Show information window", form.ShowInformationWindowToolStripMenuItem.Text)
        Assert.Same(window, Info)
    End Sub

    <Fact>
    Public Sub Form3_stores_the_choices_that_Form2_reads()
        Dim form As Form1 = StartForm1()
        form.Kryptoncheckbox3.Checked = True
        form.KryptonCheckBox11.Checked = True
        ' Shown before the choices change, with DayTime not 1: no days label.
        Info.Show()
        Assert.True(Info.ToolStripLabel2.Visible)
        Assert.False(Info.ToolStripLabel6.Visible)
        Info.Close()
        Click(form, "KryptonButton5")
        Dim options As Form3 = My.MyProject.Forms.Form3
        Assert.Equal("Hide info. window options", form.ShowInfoWindowOptionsToolStripMenuItem.Text)
        ' The choices made here replace the RAM label with a bar, raise the window to the top and
        ' show the days label. They also set the opacity to 60 (read back as 0.6) and the title to
        ' "Left".
        options.ComboBox2.SelectedIndex = 1
        options.CheckBox3.Checked = True
        options.NumericUpDown1.Value = 60
        options.TextBox1.Text = "Left"
        options.ComboBox5.SelectedIndex = 2
        options.CheckBox2.Checked = True
        options.Button1.PerformClick()
        Assert.Equal("Show info. window options", form.ShowInfoWindowOptionsToolStripMenuItem.Text)

        form.ShowInfoWindowOptionsToolStripMenuItem.PerformClick()
        ' Reopened, Form3 shows the stored choice. Button2 then closes it without changing
        ' anything.
        Assert.Equal(1, My.MyProject.Forms.Form3.ComboBox2.SelectedIndex)
        My.MyProject.Forms.Form3.Button2.PerformClick()
        Info.Show()
        Assert.False(Info.ToolStripLabel2.Visible)
        Assert.True(Info.ToolStripProgressBar2.Visible And Info.TopMost And Info.ToolStripLabel6.Visible)
        Assert.Equal(0.6, Info.Opacity, 2)
        Assert.Equal("Left", Info.Text)
    End Sub

    <Fact>
    Public Sub Lists_add_and_remove_without_repeats_and_clear_on_toggle()
        Dim form As Form1 = StartForm1()
        form.Kryptoncheckbox1.Checked = True
        Assert.True(form.ListView1.Enabled)
        Assert.Empty(form.ListView1.Items)
        form.AddProgramToolStripMenuItem.PerformClick()
        My.MyProject.Forms.Dialog1.ListBox1.SelectedIndex = 0
        My.MyProject.Forms.Dialog1.OK_Button.PerformClick()
        form.ListView1.Items(0).Selected = True
        form.RemoveProgramToolStripMenuItem.PerformClick()
        Assert.Empty(form.ListView1.Items)

        form.Kryptoncheckbox8.Checked = True
        ' Adding the same file twice leaves a single entry.
        For i As Integer = 1 To 2
            form.OpenFileDialog1.FileName = "/bin/true"
            Raise(form.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        Next
        Assert.Equal({"/bin/true"}, Texts(form.ListView2))
        form.ListView2.Items(0).Selected = True
        form.RemoveProgramToolStripMenuItem1.PerformClick()
        Assert.Empty(form.ListView2.Items)

        ' Unchecking the box clears the list back to the hint row, and checking it again leaves
        ' the list empty, so the file added just before is gone.
        Raise(form.OpenFileDialog1, "OnFileOk", New CancelEventArgs())
        form.Kryptoncheckbox8.Checked = False
        Assert.Equal({"Enable check box and then right click to add-remove an item"}, Texts(form.ListView2))
        form.Kryptoncheckbox8.Checked = True
        Assert.Empty(form.ListView2.Items)
    End Sub

    <Fact>
    Public Sub Hibernate_disables_the_delay()
        Dim form As Form1 = StartForm1()
        ' Index 2 is Hibernate, which switches off the delay box, the delay field and its label.
        form.ComboBox1.SelectedIndex = 2
        Assert.False(form.Kryptoncheckbox7.Enabled Or form.NumericUpDown7.Enabled Or form.Label11.Enabled)
        form.ComboBox1.SelectedIndex = 1
        Assert.True(form.Kryptoncheckbox7.Enabled And form.NumericUpDown7.Enabled And form.Label11.Enabled)
    End Sub

    <Fact>
    Public Sub Tray_hides_brings_back_and_shuts_down_now()
        Dim form As Form1 = StartForm1()
        form.KryptonButton6.PerformClick()
        ' Hiding to the tray also takes the window off the taskbar.
        Assert.False(form.Visible Or form.ShowInTaskbar)
        Raise(form.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(form.Visible)
        ' The trip through the tray does not load the window again.
        Assert.Equal(4, form.ComboBox1.Items.Count)
        form.ShutdownToolStripMenuItem.PerformClick()
        form.RestartToolStripMenuItem.PerformClick()
        form.StandByToolStripMenuItem.PerformClick()
        form.LogOffToolStripMenuItem.PerformClick()
        ' The four items start shutdown copies that can finish in any order, so the lines are
        ' sorted before they are compared. Stand-by is logged as hibernate.
        Assert.Equal({"shutdown: hibernate, delay 0 s, not forced", "shutdown: log off, delay 0 s, not forced", "shutdown: restart, delay 0 s, not forced", "shutdown: shut down, delay 0 s, not forced"}, LogLines(4).OrderBy(Function(x) x))
    End Sub
End Class
