' Partial of the main Krypton form that handles translation, the two context menus, theme choice
' and a few small form events. Load_Translation reads a language XML file from the Languages
' folder beside the executable and copies its strings onto this form, the Add_Pro and Opts forms,
' the menu items and several string fields. If loading fails it falls back to English. Choosing a
' language or theme in the second menu writes it under HKEY_CURRENT_USER and then reapplies it
' through Load_Translation or Load_Theme. Opening that menu rebuilds the language list and calls
' Check_Theme to mark the active palette. The action items pass a switch to shutdown.exe in the
' system directory.
Imports System.Xml
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit.KryptonCommand
Imports ComponentFactory.Krypton.Toolkit
Namespace MzShutdownScheduler
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Loads one language file and fills every translated text from its
    ''' MzUltimateTools/MzShutdownScheduler node(s). Controls are updated one by one, so an error
    ''' part way through leaves some texts changed. The English retry then overwrites them.
    ''' </summary>
    Public Sub Load_Translation(ByVal Language As String)
        ' Counts failed attempts across GoTo Retry. 0 means the requested language, 1 means the
        ' English fallback, and 2 means both failed.
        Dim failed_loads As Integer = 0
Retry:
        Try
            ' Example: "German" fails, so the count becomes 1 and English is tried. If English
            ' also fails the count becomes 2, and this check shows the fatal box and closes the
            ' form instead of looping forever.
            If failed_loads = 2 Then
                KryptonMessageBox.Show("Fatal error while loading language file (" & Language & ")", "Gartalin Shutdown Scheduler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' An empty or Nothing language is treated as English before the path is built.
            If Language = "" Or Language Is Nothing Then Language = "English"
            ' Files are found by name only. Language "French" resolves to
            ' <StartupPath>\Languages\French.xml.
            Dim sFile As String = Application.StartupPath & "\Languages\" & Language & ".xml"
            xmlDoc.Load(sFile)
            ' If the file parses but has no matching node, the loop body never runs: no text
            ' changes, no exception is raised, and there is no fallback. With several matching
            ' nodes the last one wins. A missing child element such as hbrnt makes MainNode(...)
            ' return Nothing, so .InnerText throws and the Catch runs.
            For Each MainNode As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzShutdownScheduler")
                'MzShutdownScheduler
                'Main
                KryptonHeaderGroup1.ValuesPrimary.Heading = MainNode("hdr1").InnerText
                KryptonLabel2.Text = MainNode("shtm").InnerText
                KryptonLinkLabel1.Text = MainNode("about").InnerText
                ' The list is rebuilt rather than relabelled. The four entries keep the order
                ' shutdown, restart, hbrnt and logoff.
                KryptonComboBox1.Items.Clear()
                KryptonComboBox1.Items.Add(MainNode("shtdwn").InnerText)
                KryptonComboBox1.Items.Add(MainNode("restrt").InnerText)
                KryptonComboBox1.Items.Add(MainNode("hbrnt").InnerText)
                KryptonComboBox1.Items.Add(MainNode("logoff").InnerText)
                ' Selecting index 0 after the rebuild means a language change always resets the
                ' chosen action to the first entry.
                KryptonComboBox1.SelectedIndex = 0
                KryptonHeaderGroup2.ValuesPrimary.Heading = MainNode("shop").InnerText
                KryptonCheckBox1.Text = MainNode("pcls").InnerText
                KryptonCheckBox2.Text = MainNode("cpu").InnerText
                KryptonCheckBox3.Text = MainNode("ram").InnerText
                KryptonCheckBox5.Text = MainNode("aftr").InnerText
                KryptonCheckBox6.Text = MainNode("dtim").InnerText
                ' The two "for" labels and the two "sec" labels share one translation key each.
                KryptonLabel3.Text = MainNode("for").InnerText
                KryptonLabel4.Text = MainNode("for").InnerText
                KryptonLabel6.Text = MainNode("sec").InnerText
                KryptonLabel7.Text = MainNode("sec").InnerText
                ' Stored as a plain string rather than on a control, so it only takes effect where
                ' the field is read later. The same holds for ADD_OK, DoneOK and the CND entries
                ' below.
                secs = MainNode("sec").InnerText
                KryptonHeaderGroup3.ValuesPrimary.Heading = MainNode("geno").InnerText
                KryptonCheckBox7.Text = MainNode("wait").InnerText
                KryptonCheckBox8.Text = MainNode("snd").InnerText
                KryptonCheckBox9.Text = MainNode("forc").InnerText
                KryptonCheckBox10.Text = MainNode("pbs").InnerText
                KryptonCheckBox11.Text = MainNode("sms").InnerText
                KryptonLabel10.Text = MainNode("msg").InnerText
                KryptonButton9.Text = MainNode("shwo").InnerText
                KryptonButton10.Text = MainNode("cntd").InnerText
                KryptonButton8.Text = MainNode("stry").InnerText
                KryptonButton7.Text = MainNode("abrt").InnerText
                KryptonButton6.Text = MainNode("crt").InnerText

                'ADD_Pro
                Add_Pro.Text = MainNode("addp").InnerText
                ' The column headers are addressed by position, so ListView1 must already have at
                ' least two columns.
                Add_Pro.ListView1.Columns(0).Text = MainNode("col0").InnerText
                Add_Pro.ListView1.Columns(1).Text = MainNode("col1").InnerText
                Add_Pro.KryptonButton1.Text = MainNode("apbt").InnerText
                ADD_OK = MainNode("pads").InnerText

                'Opts
                With Opts
                    .Text = MainNode("cdot").InnerText
                    .KryptonHeaderGroup1.ValuesPrimary.Heading = MainNode("ngop").InnerText
                    .KryptonCheckBox3.Text = MainNode("lost").InnerText
                    .KryptonCheckBox2.Text = MainNode("sact").InnerText
                    .KryptonCheckBox4.Text = MainNode("smin").InnerText
                    .KryptonCheckBox1.Text = MainNode("cdao").InnerText
                    .KryptonLabel1.Text = MainNode("opac").InnerText
                    .KryptonLabel2.Text = MainNode("ttl").InnerText
                    .GroupBox1.Text = MainNode("grpx").InnerText
                    .KryptonRadioButton1.Text = MainNode("horz").InnerText
                    .KryptonRadioButton2.Text = MainNode("vert").InnerText
                    .KryptonRadioButton3.Text = MainNode("flow").InnerText
                    .KryptonRadioButton4.Text = MainNode("tabl").InnerText
                    .KryptonButton3.Text = MainNode("shcd").InnerText
                    .KryptonButton2.Text = MainNode("cnls").InnerText
                    .KryptonButton1.Text = MainNode("appy").InnerText
                    DoneOK = MainNode("done").InnerText
                End With

                'CountDown
                CND(1) = MainNode("prmn").InnerText
                CND(2) = MainNode("cpus").InnerText
                CND(3) = MainNode("ramu").InnerText
                CND(4) = MainNode("remtm").InnerText
                CND(5) = MainNode("ready").InnerText

                'Context Menu
                ShowCountdownWindowToolStripMenuItem.Text = MainNode("shcd").InnerText
                ShutdownNowToolStripMenuItem.Text = MainNode("snow").InnerText
                AbortScheduleToolStripMenuItem.Text = MainNode("abrt").InnerText
                ExitToolStripMenuItem.Text = MainNode("exit").InnerText
                GlobalOptionsToolStripMenuItem.Text = MainNode("ngop").InnerText
                LaguageToolStripMenuItem.Text = MainNode("lang").InnerText
                ThemeToolStripMenuItem.Text = MainNode("thm").InnerText
                CheckForUpdatesToolStripMenuItem.Text = MainNode("upd").InnerText
                ' The four actions keep their own items, which their Click handlers are joined to.
                ShutdownToolStripMenuItem.Text = MainNode("shtdwn").InnerText
                RestartToolStripMenuItem.Text = MainNode("restrt").InnerText
                StandByToolStripMenuItem.Text = MainNode("hbrnt").InnerText
                LogOffToolStripMenuItem.Text = MainNode("logoff").InnerText
            Next
        Catch
            ' The warning box appears only on the first failure. The fallback attempt does not
            ' show it again.
            If failed_loads = 0 Then
                KryptonMessageBox.Show("An error has occurred, while loading the language file. The default language file (English) will be loaded.", "Gartalin Shutdown Scheduler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Language is ByVal, so this changes only the local copy used by the retry, not the
            ' caller's value.
            Language = "English"
            failed_loads += 1
            GoTo Retry
        End Try
    End Sub
    ''' <summary>
    ''' Abort is only enabled while Schedule_Started is True, so it cannot be chosen before a
    ''' schedule exists.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening() Handles ContextMenuStrip1.Opening
        If Schedule_Started = True Then
            AbortScheduleToolStripMenuItem.Enabled = True
        Else
            AbortScheduleToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub MzShutdownSchedulerOptionsToolStripMenuItem_Click() Handles MzShutdownSchedulerOptionsToolStripMenuItem.Click
        NotifyIcon1_MouseDoubleClick()
    End Sub
    Private Sub ShowCountdownWindowToolStripMenuItem_Click() Handles ShowCountdownWindowToolStripMenuItem.Click
        ' A visible window is just raised and the method returns, so Show is called only when the
        ' window is hidden.
        If CountDown.Visible = True Then CountDown.BringToFront() : Return
        CountDown.Show()
    End Sub
    Private Sub AbortScheduleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AbortScheduleToolStripMenuItem.Click
        Abort_Schedule()
    End Sub
    Private Sub ExitToolStripMenuItem_Click() Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ShutdownToolStripMenuItem_Click() Handles ShutdownToolStripMenuItem.Click
        ' Shell starts the process hidden and does not wait. The menu returns at once, and any
        ' error from shutdown.exe is not seen here.
        Shell(Environment.SystemDirectory & "\shutdown.exe /s", AppWinStyle.Hide)
    End Sub
    Private Sub RestartToolStripMenuItem_Click() Handles RestartToolStripMenuItem.Click
        Shell(Environment.SystemDirectory & "\shutdown.exe /r", AppWinStyle.Hide)
    End Sub
    ''' <summary>
    ''' This item sends /h, the hibernate switch, which matches the hbrnt text it is given in
    ''' Load_Translation.
    ''' </summary>
    Private Sub StandByToolStripMenuItem_Click() Handles StandByToolStripMenuItem.Click
        Shell(Environment.SystemDirectory & "\shutdown.exe /h", AppWinStyle.Hide)
    End Sub
    Private Sub LogOffToolStripMenuItem_Click() Handles LogOffToolStripMenuItem.Click
        Shell(Environment.SystemDirectory & "\shutdown.exe /l", AppWinStyle.Hide)
    End Sub
    Private Sub GlobalOptionsToolStripMenuItem_Click() Handles GlobalOptionsToolStripMenuItem.Click
        Opts.ShowDialog()
    End Sub
    ''' <summary>
    ''' Rebuilds the language submenu on every opening, so files added to or removed from the
    ''' Languages folder appear without a restart. It then refreshes the theme checks and ticks the
    ''' current language.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening() Handles ContextMenuStrip2.Opening
        'Fill Laguage Combo List
        LaguageToolStripMenuItem.DropDownItems.Clear()
        Try
            ' Only the top level of Languages is scanned, and only *.xml files. If the folder is
            ' missing, the outer Catch leaves the submenu empty.
            For Each LanFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Languages", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
                ' This reuses the shared xmlDoc, so afterwards it holds the last scanned file, not
                ' the active language. A file that cannot be read is left out, and the rest listed.
                Try
                    xmlDoc.Load(LanFile)
                    ' A file is listed only when it has exactly one
                    ' MzUltimateTools/MzShutdownScheduler node. The item text is the file name
                    ' without ".xml", so Dutch.xml becomes "Dutch", the same string
                    ' Load_Translation turns back into a path.
                    If xmlDoc.SelectNodes("MzUltimateTools/MzShutdownScheduler").Count = 1 Then LaguageToolStripMenuItem.DropDownItems.Add(My.Computer.FileSystem.GetFileInfo(LanFile).Name.Replace(".xml", ""))
                Catch
                End Try
            Next
        Catch
        End Try
        ' Failures while marking the theme are ignored so the menu still opens.
        Try : Check_Theme() : Catch : End Try
        'Select Current Language
        Try
            ' Items are cast to ToolStripMenuItem to reach Checked. Any failure is swallowed and
            ' simply leaves nothing ticked. The loop stops at the first item whose text equals
            ' _Language_, so only one item is ticked.
            For Each Item As ToolStripMenuItem In LaguageToolStripMenuItem.DropDownItems
                If Item.Text = _Language_ Then Item.Checked = True : Exit For
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Handles DropDownItemClicked on the submenu instead of each item, because the items are
    ''' created at run time in ContextMenuStrip2_Opening.
    ''' </summary>
    Private Sub LanToolStripMenuItem_Click(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LaguageToolStripMenuItem.DropDownItemClicked
        ' The choice is kept in _Language_ and saved to the registry before loading. If the load
        ' then falls back to English, both still hold the clicked name.
        _Language_ = e.ClickedItem.Text
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Language", e.ClickedItem.Text)
        Load_Translation(e.ClickedItem.Text)
    End Sub
    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' Passes three dash-prefixed arguments: product name, product version and current
        ' language, e.g. "-<name> -<version> -English". Wait is True, so the form is blocked until
        ' the updater process exits.
        Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_, AppWinStyle.Hide, True)
    End Sub
    Private Sub Office2007BlueToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2007BlueToolStripMenuItem.Click
        ' Each theme item writes its display name and then calls Load_Theme, which reads the same
        ' value back. The string must match a Case in Load_Theme exactly, or the Office 2010 blue
        ' palette is used.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2007 - Blue")
        Load_Theme()
    End Sub
    Private Sub Office2007BlackToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2007BlackToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2007 - Black")
        Load_Theme()
    End Sub
    Private Sub Office2007SilverToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2007SilverToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2007 - Silver")
        Load_Theme()
    End Sub
    Private Sub Office2010BlueToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2010BlueToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2010 - Blue")
        Load_Theme()
    End Sub
    Private Sub Office2010BlackToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2010BlackToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2010 - Black")
        Load_Theme()
    End Sub
    Private Sub Office2010SilverToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2010SilverToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2010 - Silver")
        Load_Theme()
    End Sub
    Private Sub SparkleOrangeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SparkleOrangeToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Sparkle - Orange")
        Load_Theme()
    End Sub
    Private Sub SparklePurpleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SparklePurpleToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Sparkle - Purple")
        Load_Theme()
    End Sub
    Private Sub SparkleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SparkleToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Sparkle - Blue")
        Load_Theme()
    End Sub
    Private Sub Office2003ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Office2003ToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Professional - Office 2003")
        Load_Theme()
    End Sub
    Private Sub ProfessionalSystemToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProfessionalSystemToolStripMenuItem.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Professional - System")
        Load_Theme()
    End Sub
    ''' <summary>
    ''' Maps the saved theme name to a Krypton palette through KryptonManager1, which applies it
    ''' globally. The default argument covers a missing value. If the key itself is missing,
    ''' GetValue returns Nothing, which matches no Case and also ends in Office2010Blue.
    ''' </summary>
    Private Sub Load_Theme()
        Dim _Theme As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownScheduler_Theme", "Office 2010 - Blue"))
        Select Case _Theme
            Case "Office 2007 - Blue"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue
            Case "Office 2007 - Silver"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Silver
            Case "Office 2007 - Black"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Black
            Case "Office 2010 - Blue"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue
            Case "Office 2010 - Silver"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Silver
            Case "Office 2010 - Black"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black
            Case "Sparkle - Blue"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleBlue
            Case "Sparkle - Orange"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleOrange
            Case "Sparkle - Purple"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparklePurple
            Case "Professional - Office 2003"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003
            Case "Professional - System"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
            Case Else
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue
        End Select
    End Sub
    ''' <summary>
    ''' Clears all eleven theme items and then ticks the one matching the active palette. A palette
    ''' mode not listed here leaves every item unticked. It reads KryptonManager1 rather than the
    ''' registry, so it shows what is actually applied.
    ''' </summary>
    Private Sub Check_Theme()
        Office2010BlueToolStripMenuItem.Checked = False
        Office2010BlackToolStripMenuItem.Checked = False
        Office2010SilverToolStripMenuItem.Checked = False
        Office2007BlueToolStripMenuItem.Checked = False
        Office2007BlackToolStripMenuItem.Checked = False
        Office2007SilverToolStripMenuItem.Checked = False
        SparkleToolStripMenuItem.Checked = False
        SparkleOrangeToolStripMenuItem.Checked = False
        SparklePurpleToolStripMenuItem.Checked = False
        Office2003ToolStripMenuItem.Checked = False
        ProfessionalSystemToolStripMenuItem.Checked = False
        If KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue Then
            Office2010BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black Then
            Office2010BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Silver Then
            Office2010SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue Then
            Office2007BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Black Then
            Office2007BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Silver Then
            Office2007SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleBlue Then
            SparkleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleOrange Then
            SparkleOrangeToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparklePurple Then
            SparklePurpleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003 Then
            Office2003ToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem Then
            ProfessionalSystemToolStripMenuItem.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the clicked item's text as the theme name and reapplies it. The text only selects a
    ''' palette if it equals one of the Case strings in Load_Theme.
    ''' </summary>
    Private Sub Change_Theme(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzShutdownscheduler_Theme", e.ClickedItem.Text)
        Load_Theme()
    End Sub
    ''' <summary>
    ''' ShowDialog makes About modal, so this form waits until it is closed.
    ''' </summary>
    Private Sub Show_About() Handles KryptonLinkLabel1.LinkClicked
        About.ShowDialog()
    End Sub
    ''' <summary>
    ''' Unlike the menu item above, this always calls Show and then Activate to give the countdown
    ''' window focus.
    ''' </summary>
    Private Sub Show_CountDown() Handles KryptonButton10.Click
        CountDown.Show()
        CountDown.Activate()
    End Sub
    Private Sub KryptonDateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles KryptonDateTimePicker1.ValueChanged
        ' Keeps the second picker equal to the first on every change. Edits to the second picker
        ' are not copied back.
        KryptonDateTimePicker2.Value = KryptonDateTimePicker1.Value
    End Sub
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The Using block disposes the Process object after each tick, so the repeated
        ' GetCurrentProcess calls do not pile up handles.
        Using this_process As Process = Process.GetCurrentProcess
            EmptyWorkingSet(this_process.Handle)
        End Using
    End Sub

End Class
End Namespace
