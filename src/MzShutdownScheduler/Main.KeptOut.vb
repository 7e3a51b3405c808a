' Handlers for a main window's menus. One enables a show-logs item by whether the log file exists.
' Two store a language or theme picked from a dropdown and append a timestamped line to that log.
' One switches to a tab. Language and theme live in My.Settings and are saved as soon as they are
' picked, so they hold for later runs.
Imports System.Security.Principal
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports MzShutdownScheduler.Main
Imports MzShutdownScheduler.Constants
Imports ComponentFactory.Krypton.Toolkit



Namespace MzShutdownScheduler
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ' These four methods come from another version of Main (TabControl1, TextBox9, a log file,
    ' My.Settings.Language/Theme) and are kept out of the build; Main.Menus.vb holds this program's own.
#If False Then
    Private Sub ContextMenuStrip2_Opening() Handles ContextMenuStrip2.Opening
        ' Both branches require TextBox9 to be empty; when it holds text, neither runs and the
        ' item keeps whatever Enabled state it already had.
        If File.Exists(ApplicationPath & "\Logs\Log.mzschedulerlog") AndAlso TextBox9.Text = "" Then
            ShowLogsToolStripMenuItem.Enabled = True
        ElseIf Not File.Exists(ApplicationPath & "\Logs\Log.mzschedulerlog") AndAlso TextBox9.Text = "" Then
            ShowLogsToolStripMenuItem.Enabled = False
        End If

    End Sub

    Private Sub LanToolStripMenuItem_Click(ByVal sender As ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LaguageToolStripMenuItem.DropDownItemClicked

        ' The match against the case labels below is on the clicked item's exact text, so renaming
        ' a menu item stops its case from running.
        Select Case e.ClickedItem.Text
            Case Is = "Greek"
                ' The stored value is the two-letter code, GR or EN, not the item's text.
                My.Settings.Language = "GR"
                My.Settings.Save()
                ' WriteLine from the Visual Basic run-time encloses a string in quotation marks,
                ' so each log entry is written as one quoted line.
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.LanguageChangedtoGreek)
                FileClose(1)
            Case Is = "English"
                My.Settings.Language = "EN"
                My.Settings.Save()
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.LanguageChangedtoEnglish)
                FileClose(1)
        End Select
        ' The restart notice shows for every click on the dropdown, including text that matched no
        ' case.
        MessageBox.Show(My.Resources.RestartAppLan, My.Resources.MzShutdownScheduler, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Change_Theme(ByVal sender As ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ThemeToolStripMenuItem.DropDownItemClicked
    
        Select Case e.ClickedItem.Text

            Case Is = "Professional System"
                ' Theme stores the clicked item's position, 0 to 7 in the order of these cases.
                ' Positions 0, 5, 6 and 7 all set ProfessionalSystem, so only the stored number
                ' tells those choices apart.
                My.Settings.Theme = 0
                ' The choice is saved before the palette is applied and before the log is written,
                ' so a failure in either of those leaves the setting already stored.
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
                ' Every case uses file number 1 and closes it before leaving. Without that
                ' FileClose, the next FileOpen on number 1 in any of these handlers would fail
                ' because the number is still in use.
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoPROF)
                FileClose(1)

            Case Is = "Blue"
                My.Settings.Theme = 1
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoBLUE)
                FileClose(1)

            Case Is = "Silver"
                My.Settings.Theme = 2
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Silver
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoSILVER)
                FileClose(1)

            Case Is = "Black"
                My.Settings.Theme = 3
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoBLACK)
                FileClose(1)

            Case Is = "Windows 7 Professional"
                My.Settings.Theme = 4
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoWIN7)
                FileClose(1)

            Case Is = "Windows XP Tablet Blue"
                My.Settings.Theme = 5
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, GetDateTime() & vbTab & My.Resources.ThemeChangedtoWINXPTABLETBLUE)
                FileClose(1)

            Case Is = "Windows XP Tablet Silver"
                My.Settings.Theme = 6
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, (GetDateTime() & vbTab & My.Resources.ThemeChangedtoWINXPTABLETSILVER))
                FileClose(1)

            Case Is = "Windows XP Tablet Olive"
                My.Settings.Theme = 7
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
                FileOpen(1, ApplicationPath & "\Logs\Log.mzschedulerlog", OpenMode.Append)
                WriteLine(1, (GetDateTime() & vbTab & My.Resources.ThemeChangedtoWINXPTABLETOLIVE))
                FileClose(1)
        End Select
    End Sub

    Private Sub GlobalOptionsToolStripMenuItem_Click() Handles GlobalOptionsToolStripMenuItem.Click
        ' SelectTab takes a zero-based index, so 3 is the fourth tab; with fewer than four tabs it
        ' throws ArgumentOutOfRangeException.
        TabControl1.SelectTab(3)
    End Sub
#End If

    
End Class
End Namespace
