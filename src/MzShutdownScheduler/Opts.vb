Imports ComponentFactory.Krypton.Toolkit

Namespace MzShutdownScheduler
Public Class Opts

    ''' <summary>
    ''' Reads the stored global options into the controls and applies them to the countdown window.
    ''' It runs at each showing as well, so options closed without saving come back as stored, and
    ''' for each new countdown window while this window is closed.
    ''' </summary>
    Public Sub Opts_Load() Handles Me.Shown
        KryptonCheckBox3.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzShutdownScheduler", Nothing) IsNot Nothing
        KryptonCheckBox2.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Create", "0") = "1"
        KryptonCheckBox4.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Tray", "0") = "1"
        KryptonCheckBox1.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_TopMost", "0") = "1"
        KryptonNumericUpDown1.Value = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Opacity", Nothing), 100)
        KryptonTextBox1.Text = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Title", Nothing), "Gartalin Shutdown Scheduler")
        ' 0 to 3 follow the radio buttons: horizontal, vertical, flow, table.
        Select Case CInt(If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Layout", Nothing), 3))
            Case 0 : KryptonRadioButton1.Checked = True
            Case 1 : KryptonRadioButton2.Checked = True
            Case 2 : KryptonRadioButton3.Checked = True
            Case Else : KryptonRadioButton4.Checked = True
        End Select
        Apply_CountDown()
    End Sub

    ''' <summary>
    ''' Applies the options these controls show to the countdown window; a new countdown window shown
    ''' from here takes them without their being read again.
    ''' </summary>
    Public Sub Apply_CountDown()
        CountDown.Opacity = KryptonNumericUpDown1.Value / 100
        CountDown.Text = KryptonTextBox1.Text
        CountDown.TopMost = KryptonCheckBox1.Checked
        If KryptonRadioButton1.Checked Then
            CountDown.ToolStrip1.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        ElseIf KryptonRadioButton2.Checked Then
            CountDown.ToolStrip1.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
        ElseIf KryptonRadioButton3.Checked Then
            CountDown.ToolStrip1.LayoutStyle = ToolStripLayoutStyle.Flow
        Else
            CountDown.ToolStrip1.LayoutStyle = ToolStripLayoutStyle.Table
        End If
    End Sub

    Private Sub Apply_Options() Handles KryptonButton1.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Create", If(KryptonCheckBox2.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Tray", If(KryptonCheckBox4.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_TopMost", If(KryptonCheckBox1.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Opacity", KryptonNumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Title", KryptonTextBox1.Text)
        Dim layout As Integer = 3
        If KryptonRadioButton1.Checked Then layout = 0
        If KryptonRadioButton2.Checked Then layout = 1
        If KryptonRadioButton3.Checked Then layout = 2
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownScheduler", "Opt_Layout", layout, Microsoft.Win32.RegistryValueKind.DWord)

        ' Start with Windows: the program's path stands in the current user's Run key, or not at all.
        If KryptonCheckBox3.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzShutdownScheduler", """" & Application.ExecutablePath & """")
        Else
            Try : My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("MzShutdownScheduler", False) : Catch : End Try
        End If

        Opts_Load()
        KryptonMessageBox.Show(Main.DoneOK, "Gartalin Shutdown Scheduler", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Cancel_Options() Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub Show_CountDown() Handles KryptonButton3.Click
        CountDown.Show()
        CountDown.Activate()
    End Sub
End Class
End Namespace
