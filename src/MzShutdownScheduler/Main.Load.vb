Imports ComponentFactory.Krypton.Toolkit

Namespace MzShutdownScheduler
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


#Region " Option "

    ''' <summary>
    ''' Startup order matters: the language loads first, control limits are set before stored values
    ''' are applied, and global options load before they are checked.
    ''' </summary>
    Private Sub Main_Load() Handles Me.Load

        ' High Priority
        Process.GetCurrentProcess.PriorityBoostEnabled = True

        ' Cek apakah program sudah berjalan
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            ' The count includes this process, so more than one means another copy is already
            ' running. End stops this copy at once, before a closing could store the empty window's
            ' values over the options of the copy that runs; its tray icon is hidden first, as at Exit.
            NotifyIcon1.Visible = False
            End
        End If

        ' Load Language
        _Language_ = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Language", "English"), "English")

        ' GetValue returns "English" when no language has been stored, and Nothing when the key
        ' itself is missing, as on the first run; If turns that into "English" as well.
        Load_Translation(_Language_)

        ' Lock another button
        KryptonButton7.Enabled = False

        ' Cek total RAM di PC, Jumlah RAM yang bisa dipakai
        KryptonNumericUpDown2.Maximum = Int(My.Computer.Info.TotalPhysicalMemory / 1048576)

        ' Min Date
        KryptonDateTimePicker1.MinDate = DateTime.Today

        Me.NotifyIcon1.Visible = True

        ' This runs after the RAM maximum and the minimum date are set, so stored values must fall
        ' inside those limits. The RAM maximum is total memory in MiB, e.g. 8 GiB gives 8192.
        Load_Options()

        ' Load global opttion
        Opts.Opts_Load()

        Load_Theme()

        ' Cek global option iniziolaze shutdown
        If Opts.KryptonCheckBox2.Checked = True Then
            ' Opts_Load must have run first so that this checkbox shows the stored state. The
            ' schedule uses the values just restored by Load_Options.
            Create_Schedule()
        End If

        If Opts.KryptonCheckBox4.Checked = True Then
            ' Deferred until the window is shown: one hidden during its own Load is shown after it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Send_to_tray))
        End If

    End Sub

    Private Sub Load_Options()

        ' The path is a subkey of the one used for the language. GetValue returns the default "0"
        ' when the value is missing and Nothing when the key is missing.
        Dim tmp As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Method", "0")
        ' Indexes 1 to 3 are used as given; 0 or anything above 3 selects the first method.
        If tmp = "" Or tmp = "0" Or tmp Is Nothing Or tmp > 3 Then
            KryptonComboBox1.SelectedIndex = 0
        Else
            KryptonComboBox1.SelectedIndex = tmp
        End If
        tmp = Nothing

        '=========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "App_Close", "0") = "1" Then
            ' Only the exact string "1" checks a box; any other value leaves the designer state
            ' unchanged.
            KryptonCheckBox1.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_Close", "0") = "1" Then
            KryptonCheckBox2.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_Close", "0") = "1" Then
            KryptonCheckBox3.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Time_Close", "0") = "1" Then
            KryptonCheckBox5.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Date_Close", "0") = "1" Then
            KryptonCheckBox6.Checked = True
        End If

        '========================================================
        KryptonNumericUpDown1.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_Level", "0")
        '========================================================
        KryptonNumericUpDown5.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Cpu_For", "0")
        '========================================================
        KryptonNumericUpDown2.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_Level", "0")
        '========================================================
        KryptonNumericUpDown6.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Ram_For", "0")
        '========================================================
        KryptonNumericUpDown4.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Time_Level", "0")
        '========================================================

        ' KryptonDateTimePicker2 Date time
        KryptonDateTimePicker2.Value = KryptonDateTimePicker1.Value

        ' Picker 2 has already taken picker 1's value, so a missing or "0" Date_Time keeps that
        ' value.
        tmp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Date_Time", "0")
        If Not (tmp = "" Or tmp = "0" Or tmp Is Nothing) Then
            ' The stored time of day ("14:30:00") is put on the picker's own date.
            KryptonDateTimePicker2.Value = KryptonDateTimePicker2.Value.Date + TimeSpan.Parse(tmp)
        End If
        tmp = Nothing
        '========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Wait", "0") = "1" Then
            KryptonCheckBox7.Checked = True
        End If
        '========================================================
        KryptonNumericUpDown8.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Wait_For", "0")
        '========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Sound", "0") = "1" Then
            KryptonCheckBox8.Checked = True
        End If

        ' Sound holds the raw S_Sound_wav value and is "0" when nothing is stored.
        Sound = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Sound_wav", "0")
        '========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Force", "0") = "1" Then
            KryptonCheckBox9.Checked = True
        End If
        '========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Apps", "0") = "1" Then
            KryptonCheckBox10.Checked = True
        End If
        '========================================================
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Message", "0") = "1" Then
            KryptonCheckBox11.Checked = True
        End If
        '========================================================

        tmp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "S_Message_B", "0")
        If Not (tmp = "" Or tmp = "0" Or tmp Is Nothing) Then
            ' Otherwise the text box keeps its designer text.
            KryptonTextBox1.Text = tmp
        End If
        tmp = Nothing

        ' add item to list if any
        Dim AppsTo As String

        ' OpenSubKey returns Nothing for a missing key, and the empty Catch absorbs the resulting
        ' exception. Each list has its own Try, so a missing AppsTo key leaves the S_Apps list filled.
        Try
            ' Program names are stored as value names, not value data, and the key is opened
            ' read-only.
            Using AppsKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzShutdownScheduler\AppsTo", False)
                For Each AppsTo In AppsKey.GetValueNames

                    Dim app_item As New KryptonListItem
                    app_item.ShortText = AppsTo
                    KryptonListBox1.Items.Add(app_item)

                Next
            End Using

        Catch
        End Try

        Try
            ' This S_Apps is a subkey, separate from the S_Apps flag value read above.
            Using AppsKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzShutdownScheduler\S_Apps", False)
                For Each AppsTo In AppsKey.GetValueNames

                    Dim app_item As New KryptonListItem
                    app_item.ShortText = AppsTo
                    KryptonListBox2.Items.Add(app_item)
                Next
            End Using

        Catch
        End Try

    End Sub

#End Region


End Class
End Namespace
