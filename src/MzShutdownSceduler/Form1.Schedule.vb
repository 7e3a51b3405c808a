' Saves the scheduler settings to the registry when the form closes, and runs the shutdown
' schedule from the start and stop buttons. Starting the schedule clears the shared flags and
' counters, and sets a "watch" flag for each chosen condition. Every condition that was not chosen
' gets its "met" flag set at once. Timer1_Tick then checks each watched condition on every tick
' and shows its status on Form2. When all six met flags are true, the tick stops the timer, plays
' the sound, runs the listed programs and shows the message, then calls shutdownmethod. That
' method runs shutdown.exe and resets the buttons through kryptonbutton3_StopSch.
Namespace MzShutdownSceduler
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub OnFormClose() Handles Me.FormClosing
        ' With no item selected, index 0 is stored in place of -1, so the saved value is always a
        ' valid list position.
        If ComboBox1.SelectedIndex < 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ComboSel", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ComboSel", ComboBox1.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' Each checkbox is stored as a DWord of 1 or 0, and each NumericUpDown value is written as
        ' a DWord next to its checkbox.
        If Kryptoncheckbox2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnCpuUsage", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnCpuUsage", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "CpuTime", NumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "CpuFor", NumericUpDown2.Value, Microsoft.Win32.RegistryValueKind.DWord)
        If Kryptoncheckbox3.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnFreeRam", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnFreeRam", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "FreeRamTime", NumericUpDown3.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "FreeRamFor", NumericUpDown4.Value, Microsoft.Win32.RegistryValueKind.DWord)
        If Kryptoncheckbox9.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnNetwork", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnNetwork", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "NetworkTime", NumericUpDown8.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "NetworkFor", NumericUpDown5.Value, Microsoft.Win32.RegistryValueKind.DWord)
        If Kryptoncheckbox5.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownOn", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownOn", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownIn", NumericUpDown6.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownPost", NumericUpDown7.Value, Microsoft.Win32.RegistryValueKind.DWord)
        If Kryptoncheckbox7.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownPostCheck", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownPostCheck", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If Kryptoncheckbox10.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ForceShutdown", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ForceShutdown", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' The sound path is written only while the beep option is on; otherwise an empty path is
        ' stored.
        If Kryptoncheckbox4.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Beep", 1, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "SoundFile", PlSound)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Beep", 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "SoundFile", "")
        End If

        ' When the message option is off, the fixed default title and text are written instead of
        ' the text box contents.
        If Kryptoncheckbox6.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DispMSG", 1, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGTitle", Kryptontextbox6.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGText", Kryptontextbox7.Text)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DispMSG", 0, Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGTitle", "Gartalin Shutdown Scheduler")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGText", "Your computer is shutting down. Please, save your work and then press OK button to shutdown.")
        End If

    End Sub
    ''' <summary>
    ''' The tray icon is hidden before exiting, so it does not linger in the notification area after
    ''' the process ends.
    ''' </summary>
    Private Sub eksodos() Handles Me.FormClosed
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub

    Private Sub kryptonbutton4_ShowInfo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        Form2.Show()
    End Sub

    Private Sub kryptonbutton5_ShowOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        Form3.Show()
    End Sub

    Private Sub kryptonbutton6_Minimize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        ' The window is removed from the taskbar and hidden, leaving only the tray icon.
        Me.ShowInTaskbar = False
        Me.Hide()
        ReduceMemory()
    End Sub

    ''' <summary>
    ''' Reverses the start button's state: the settings group can be edited again, the status window
    ''' is hidden and ticking stops. shutdownmethod also calls this after it issues its command.
    ''' </summary>
    Private Sub kryptonbutton3_StopSch() Handles KryptonButton3.Click
        KryptonButton3.Enabled = False
        KryptonButton2.Enabled = True
        GroupBox1.Enabled = True
        Form2.Hide()
        Timer1.Stop()
    End Sub
    Private Sub kryptonbutton2_StrtSch() Handles KryptonButton2.Click

        ' Six options can satisfy a run, and at least one must be checked; otherwise the run does
        ' not start.
        If Kryptoncheckbox1.Checked = False And Kryptoncheckbox2.Checked = False And Kryptoncheckbox3.Checked = False And Kryptoncheckbox9.Checked = False And Kryptoncheckbox5.Checked = False And KryptonCheckBox11.Checked = False Then
            MsgBox("Please, select at least one shutdown option")
        Else
            GroupBox1.Enabled = False
            ' The progress bar is scaled in minutes. Its maximum equals the chosen delay, and
            ' Timer1_Tick counts its value down from there.
            Form2.ToolStripProgressBar1.Maximum = Convert.ToInt32(NumericUpDown6.Value)
            Form2.ToolStripProgressBar1.Minimum = 0
            KryptonButton3.Enabled = True
            KryptonButton2.Enabled = False
            ' The met flags, their consecutive-tick counters and the elapsed time are cleared so a
            ' restart does not reuse state from an earlier run.
            ram1 = False
            giaram = 0
            cpu1 = False
            cpufor = 0
            progfor = False
            est = False
            net1 = False
            gianet = 0
            daytime1 = False
            count = 0

            ' A condition that is watched gets its watch flag set. A condition that is not watched
            ' is marked met right away, so the all-met test in Timer1_Tick never waits on it. The
            ' same pattern repeats for every condition below.
            If Kryptoncheckbox2.Checked = True Then
                processor = True
                BackgroundWorker1.RunWorkerAsync()
            Else
                processor = False
                cpu1 = True
            End If
            If Kryptoncheckbox3.Checked = True Then
                ram = True
            Else
                ram = False
                ram1 = True
            End If

            If Kryptoncheckbox1.Checked = True Then
                programs = True
            Else
                programs = False
                progfor = True
            End If
            If Kryptoncheckbox9.Checked = True Then
                network = True
                BackgroundWorker2.RunWorkerAsync()
            Else
                network = False
                net1 = True
            End If
            If Kryptoncheckbox5.Checked = True Then
                timeshut = True
            Else
                timeshut = False
                est = True
            End If
            If KryptonCheckBox11.Checked Then
                daytime = True
            Else
                daytime = False
                daytime1 = True
            End If

            ' If beep is checked but no sound file was chosen, the box is unchecked. The final
            ' step then skips playback, and the next close saves Beep as 0.
            If Kryptoncheckbox4.Checked = True And PlSound = "" Then
                Kryptoncheckbox4.Checked = False
            End If

            ' Timer1_Tick is also called directly so the first check and the status labels happen
            ' at once, without waiting a full interval.
            Timer1.Start()
            Timer1_Tick()
        End If
    End Sub
    ''' <summary>
    ''' Builds a shutdown.exe command line from two options. Kryptoncheckbox7 adds "-t" with the
    ''' NumericUpDown7 delay in place of "-t 0", and Kryptoncheckbox10 adds "-f". Hibernate never
    ''' gets a "-t" value in any branch. A combo text matching none of the four names runs no
    ''' command, but the schedule is still stopped at the end.
    ''' </summary>
    Private Sub shutdownmethod()
        Dim dir As String = Environment.SystemDirectory
        If Kryptoncheckbox7.Checked = True And Kryptoncheckbox10.Checked = True Then
            ' Example: with both boxes checked, a delay of 30 and "Restart" selected, the command
            ' is shutdown.exe -r -f -t 30.
            Dim delay As Integer = Convert.ToInt32(NumericUpDown7.Value)
            If ComboBox1.Text = "Shutdown" Then
                Shell(dir + "\shutdown.exe -s -f -t " & delay, AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Restart" Then
                Shell(dir + "\shutdown.exe -r -f -t " & delay, AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Hibernate" Then
                Shell(dir + "\shutdown.exe -h -f", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Log off" Then
                Shell(dir + "\shutdown.exe -l -f -t " & delay, AppWinStyle.Hide)
            End If
        ElseIf Kryptoncheckbox7.Checked = False And Kryptoncheckbox10.Checked = True Then
            If ComboBox1.Text = "Shutdown" Then
                Shell(dir + "\shutdown.exe -s -t 0 -f", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Restart" Then
                Shell(dir + "\shutdown.exe -r -t 0 -f", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Hibernate" Then
                Shell(dir + "\shutdown.exe -h -f", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Log off" Then
                Shell(dir + "\shutdown.exe -l -t 0 -f", AppWinStyle.Hide)
            End If
        ElseIf Kryptoncheckbox7.Checked = True And Kryptoncheckbox10.Checked = False Then
            Dim delay As Integer = Convert.ToInt32(NumericUpDown7.Value)
            If ComboBox1.Text = "Shutdown" Then
                Shell(dir + "\shutdown.exe -s -t " & delay, AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Restart" Then
                Shell(dir + "\shutdown.exe -r -t " & delay, AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Hibernate" Then
                Shell(dir + "\shutdown.exe -h", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Log off" Then
                Shell(dir + "\shutdown.exe -l -t " & delay, AppWinStyle.Hide)
            End If
        ElseIf Kryptoncheckbox7.Checked = False And Kryptoncheckbox10.Checked = False Then
            If ComboBox1.Text = "Shutdown" Then
                Shell(dir + "\shutdown.exe -s -t 0", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Restart" Then
                Shell(dir + "\shutdown.exe -r -t 0", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Hibernate" Then
                Shell(dir + "\shutdown.exe -h", AppWinStyle.Hide)
            ElseIf ComboBox1.Text = "Log off" Then
                Shell(dir + "\shutdown.exe -l -t 0", AppWinStyle.Hide)
            End If
        End If
        kryptonbutton3_StopSch()
    End Sub

    ''' <summary>
    ''' Runs once per tick and also once right at start. Each block checks one condition and sets
    ''' its met flag when that condition holds. The RAM, CPU and network blocks require the
    ''' condition to last for several ticks in a row.
    ''' </summary>
    Private Sub Timer1_Tick() Handles Timer1.Tick
        If timeshut = True Then
            If est = False Then
                ' The count is in milliseconds and grows by 1000 per tick. Dividing by 60000 gives
                ' minutes, rounded up, so with NumericUpDown6 = 5 and count = 120000 this shows 3 min.
                Form2.ToolStripLabel1.Text = "Estimated time: " & Math.Ceiling(NumericUpDown6.Value - (count / 60000)) & "min"
                ' Example: with a delay of 1 minute, the value stays 1 until count reaches 60000.
                ' That happens on the 61st tick, which gives ceil(1 - 1) = 0 and marks the
                ' countdown met.
                If Math.Ceiling(Form2.ToolStripProgressBar1.Maximum - (count / 60000)) <= 0 Then
                    Form2.ToolStripProgressBar1.Value = 0
                Else
                    Form2.ToolStripProgressBar1.Value = Math.Ceiling(Form2.ToolStripProgressBar1.Maximum - (count / 60000))
                End If
                ' Once the value reaches zero, count stops growing and the label is frozen at 0 in
                ' red.
                If Form2.ToolStripProgressBar1.Value <= 0 Then
                    est = True
                    Form2.ToolStripLabel1.ForeColor = Drawing.Color.Red
                    Form2.ToolStripLabel1.Text = "Estimated time: 0"
                    Form2.ToolStripProgressBar1.Value = 0
                Else
                    count += 1000
                End If
            End If
        End If
        If ram = True Then
            If ram1 = False Then
                ' Free memory is shown in whole megabytes, dividing bytes by 1048576 and
                ' truncating.
                Form2.ToolStripLabel2.Text = "Free Ram: " & Int(My.Computer.Info.AvailablePhysicalMemory / 1048576) & "MB"
                Form2.ToolStripProgressBar2.Value = Int(My.Computer.Info.AvailablePhysicalMemory / 1048576)
                ' A strict less-than is used here, so free memory exactly at the threshold does
                ' not count as low.
                If Int(My.Computer.Info.AvailablePhysicalMemory / 1048576) < Convert.ToDouble(NumericUpDown3.Value) Then
                    ' giaram counts ticks in a row below the threshold. With NumericUpDown4 = 3,
                    ' ticks 1 to 3 raise it to 3, and the fourth low tick passes the 3 >= 3 test
                    ' and sets ram1.
                    If giaram >= NumericUpDown4.Value Then
                        Form2.ToolStripLabel2.ForeColor = Drawing.Color.Red
                        Form2.ToolStripLabel2.Text = "Free Ram < " & NumericUpDown3.Value
                        ram1 = True
                    Else
                        giaram += 1
                    End If
                Else
                    ' Any tick at or above the threshold resets the run of low ticks, so only an
                    ' unbroken run counts.
                    If giaram > 0 Then
                        giaram = 0
                    End If
                End If
            End If
        End If
        If processor = True Then
            If cpu1 = False Then
                Dim perf As Single
                Dim perfshort As Int16
                ' The counter value is truncated to a whole percent. The progress bar then
                ' receives that same value, and the test below reads it back from the bar.
                perf = PerfCount.NextValue
                perfshort = Int(perf)
                Form2.ToolStripLabel3.Text = "Cpu Usage: " & perfshort & "%"
                Form2.ToolStripProgressBar3.Value = perfshort
                ' Uses less-than-or-equal, so a CPU reading equal to the threshold counts as low.
                ' cpufor then counts the same way as giaram above.
                If Form2.ToolStripProgressBar3.Value <= NumericUpDown1.Value Then
                    If cpufor >= NumericUpDown2.Value Then
                        Form2.ToolStripLabel3.Text = "Cpu Usage < " & NumericUpDown1.Value & "%"
                        Form2.ToolStripLabel3.ForeColor = Drawing.Color.Red
                        cpu1 = True
                    Else
                        cpufor += 1
                    End If
                Else
                    If cpufor > 0 Then
                        cpufor = 0
                    End If
                End If
            End If
        End If

        If programs = True Then
            If progfor = False Then
                Dim i1 As Integer = 0
                Dim processList As Process()
                Dim listviewst As String
                ' The textbox is rebuilt from scratch on each tick, giving a comma-separated list
                ' of the watched programs still running.
                Form2.ToolStripKryptontextbox1.Text = Nothing
                For Each listviewitem1 As ListViewItem In ListView1.Items
                    Try
                        ' A lookup that throws is caught and skipped for that list item only, so
                        ' the other names are still checked.
                        processList = Process.GetProcessesByName(listviewitem1.Text)
                        For Each thePro As Process In processList
                            listviewst = Form2.ToolStripKryptontextbox1.Text
                            ' Each running instance adds its name and raises i1. Two instances of
                            ' one program appear twice and count as 2.
                            If listviewitem1.Text = thePro.ProcessName Then
                                If listviewst = "" Then
                                    Form2.ToolStripKryptontextbox1.Text = listviewitem1.Text
                                Else
                                    Form2.ToolStripKryptontextbox1.Text = listviewst & "," & listviewitem1.Text
                                End If
                                i1 += 1
                            End If
                        Next
                    Catch
                    End Try
                Next
                Form2.ToolStripLabel4.Text = "Estimated progs: " & i1
                ' The program condition is met only on a tick where none of the listed process
                ' names has any running instance.
                If i1 = 0 Then
                    Form2.ToolStripLabel4.Text = "Estimated progs: 0"
                    Form2.ToolStripLabel4.ForeColor = Drawing.Color.Red
                    Form2.ToolStripKryptontextbox1.Text = "None"
                    progfor = True
                End If
            End If
        End If
        If network = True Then
            If net1 = False Then
                Dim perf As Single
                Dim perfshort2 As String
                ' The received-bytes reading is truncated and held as text. It is then compared as
                ' a number against NumericUpDown8, with gianet counting low ticks in a row like
                ' giaram.
                perf = perfCount2.NextValue
                perfshort2 = Int(perf)
                Form2.ToolStripLabel5.Text = "Bytes Received/sec: " & Int(perfshort2)
                If perfshort2 <= Convert.ToDouble(NumericUpDown8.Value) Then
                    If gianet >= NumericUpDown5.Value Then
                        Form2.ToolStripLabel5.Text = "Bytes Received/sec: " & NumericUpDown8.Value
                        Form2.ToolStripLabel5.ForeColor = Drawing.Color.Red
                        net1 = True
                    Else
                        gianet += 1
                    End If
                Else
                    If gianet > 0 Then
                        gianet = 0
                    End If
                End If
            End If
        End If

        If daytime = True Then
            Dim monthy As Int16
            monthy = DateTimePicker1.Value.Date.Month - System.DateTime.Now.Month
            ' The label estimates the days left as 30 per month of difference plus the difference
            ' in day of month. Hours and minutes are shown as separate differences, so either part
            ' can be negative while the total is positive.
            Form2.ToolStripLabel6.Text = "Days: " & (30 * monthy) + (DateTimePicker1.Value.Date.Day - System.DateTime.Now.Day) & ", Hours: " & (DateTimePicker2.Value.Hour - TimeOfDay.Hour) & "h " & (DateTimePicker2.Value.Minute - TimeOfDay.Minute) & "m"
            If daytime1 = False Then
                ' The target is reached only on a tick whose day, month, hour and minute all equal
                ' the pickers' values. The year is not compared, so a tick must fall inside that
                ' exact minute.
                If System.DateTime.Now.Day = DateTimePicker1.Value.Date.Day And System.DateTime.Now.Month = DateTimePicker1.Value.Date.Month Then
                    If DateTimePicker2.Value.Hour = TimeOfDay.Hour And DateTimePicker2.Value.Minute = TimeOfDay.Minute Then
                        daytime1 = True
                    End If
                End If
            End If
        End If

        ' A condition that is not watched had its met flag set at start, so this test waits only
        ' on the watched ones.
        If ram1 = True And cpu1 = True And progfor = True And est = True And net1 = True And daytime1 = True Then
            ' The timer stops first, so that this block runs once per start, also while the
            ' message below waits for the user.
            Timer1.Stop()
            If Kryptoncheckbox4.Checked = True Then
                Try
                    ' Playback errors, such as a missing or unreadable file, are swallowed so they
                    ' do not stop the shutdown.
                    My.Computer.Audio.Play(PlSound)
                Catch
                End Try
            End If

            If Kryptoncheckbox8.Checked = True Then
                For Each listviewitem As ListViewItem In ListView2.Items
                    ' Each listed command runs with wait set to True. The next command starts only
                    ' after the previous one exits, and the shutdown waits for all of them.
                    Shell(listviewitem.Text, AppWinStyle.NormalFocus, True)
                Next
            End If
            If Kryptoncheckbox6.Checked = True Then
                ' The message box is modal, so the shutdown command is issued only after the user
                ' closes it.
                MsgBox(Kryptontextbox7.Text, vbCritical, Kryptontextbox6.Text)
            End If
            shutdownmethod()
        End If
    End Sub


End Class
End Namespace
