Namespace MzShutdownSceduler
''' <summary>
''' Edits the information-window options kept under one registry key: Load copies each stored value
''' into its control, Save writes every control back under the same value names, and closing by any
''' path resets the Form1 menu text.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Shows the stored choices of the information window, the values Form2_Load reads.
    ''' </summary>
    Private Sub Form3_Load() Handles Me.Load
        ' A missing value gives the default 0, and a missing key gives Nothing, which CInt also
        ' turns into 0. A stored index past the combo box's last item makes the SelectedIndex
        ' assignment throw.
        ComboBox1.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstTime", 0))
        ComboBox2.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstRam", 0))
        ComboBox3.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstCpu", 0))
        ComboBox4.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstProgs", 0))
        ' The network item has only a label: 0 shows it, 3 hides it.
        CheckBox1.Checked = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstNet", 0)) <> 3
        ' Only a stored 1 checks the box, so 0, a missing value or any other number leaves it
        ' unchecked.
        CheckBox2.Checked = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DayTime", 0)) = 1
        CheckBox3.Checked = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TopMost", 0)) = 1
        Dim nn As Integer = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Opacity", 0))
        ' Values under 20 become full opacity, including the 0 given when nothing is stored, and
        ' Math.Min caps the top: 0 gives 100, 150 gives 100, 45 stays 45.
        If nn < 20 Then nn = 100
        NumericUpDown1.Value = Math.Min(nn, 100)
        TextBox1.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TitleText", ""))
        ComboBox5.SelectedIndex = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "InfoLayout", 0))
        ' Keeps the Form1 menu item in step with the window being open.
        Form1.ShowInfoWindowOptionsToolStripMenuItem.Text = "Hide info. window options"
    End Sub

    Private Sub Save_Options() Handles Button1.Click
        ' Each option is written as a DWORD under the same name Form3_Load reads, so CInt turns it
        ' straight back into an index or flag.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstTime", ComboBox1.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstRam", ComboBox2.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstCpu", ComboBox3.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstProgs", ComboBox4.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        ' This reverses the load mapping: checked stores 0, unchecked stores 3.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstNet", If(CheckBox1.Checked, 0, 3), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DayTime", If(CheckBox2.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TopMost", If(CheckBox3.Checked, 1, 0), Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Opacity", NumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TitleText", TextBox1.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "InfoLayout", ComboBox5.SelectedIndex, Microsoft.Win32.RegistryValueKind.DWord)
        ' Closing here raises FormClosed, so ONCLOSE restores the Form1 menu text after a save as
        ' well.
        Me.Close()
    End Sub

    Private Sub Cancel_Options() Handles Button2.Click
        ' Nothing is written, so edits are dropped and the next load shows the stored values
        ' again.
        Me.Close()
    End Sub

    Private Sub ONCLOSE() Handles Me.FormClosed
        ' This runs for every way the window closes (Save, Cancel or the title bar) and undoes the
        ' text set during load.
        Form1.ShowInfoWindowOptionsToolStripMenuItem.Text = "Show info. window options"
    End Sub
End Class
End Namespace
