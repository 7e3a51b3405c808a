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
    ' My.Settings.Language/Theme) and are kept out of the build; Main.4.vb holds this program's own.
#If False Then
    ''' <summary>
    ''' The enabled state is only updated while TextBox9 is empty. When it holds text, neither
    ''' branch runs and the menu item keeps whatever state it had before.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening() Handles ContextMenuStrip2.Opening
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
                ' Settings are saved before the log line is written, so the choice is kept even if
                ' the log write then fails.
                My.Settings.Language = "GR"
                My.Settings.Save()
                ' FileOpen with Append creates Log.mzschedulerlog if it is absent, but not the
                ' Logs folder, and file number 1 must not already be open elsewhere. WriteLine
                ' wraps the string in double quotes, so each entry is one quoted line.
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
        ' Shown after every click, including text that matched no case. The running window is not
        ' re-translated here; only the saved Language value changes.
        MessageBox.Show(My.Resources.RestartAppLan, My.Resources.MzShutdownScheduler, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Each theme is stored as an integer from 0 to 7 in My.Settings.Theme. It is applied to the
    ''' open window at once through KryptonManager1.
    ''' </summary>
    Private Sub Change_Theme(ByVal sender As ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ThemeToolStripMenuItem.DropDownItemClicked
    
        ' Cases 0, 5, 6 and 7 all set ProfessionalSystem, so they look the same. They differ only
        ' in the stored number and the log message.
        Select Case e.ClickedItem.Text

            Case Is = "Professional System"
                My.Settings.Theme = 0
                My.Settings.Save()
                Me.KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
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

    ''' <summary>
    ''' SelectTab(3) picks the fourth page by zero-based index, so reordering the pages of
    ''' TabControl1 changes which one opens.
    ''' </summary>
    Private Sub GlobalOptionsToolStripMenuItem_Click() Handles GlobalOptionsToolStripMenuItem.Click
        TabControl1.SelectTab(3)
    End Sub
#End If

    
End Class
End Namespace
Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' While this is Nothing, lookups use the current thread's CurrentUICulture.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built on first access and reused afterwards. The base name must
                ' match the embedded resource name "MzShutdownScheduler.Resources".
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MzShutdownScheduler.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Add_Item() As System.Drawing.Bitmap
            Get
                ' The lookup key keeps the space ("Add Item"), unlike the property name, so
                ' renaming the resource means changing this string too. GetObject returns Nothing
                ' for a name it cannot find, and the property then returns Nothing.
                Dim obj As Object = ResourceManager.GetObject("Add Item", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Battery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Battery", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Burn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Burn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Error2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Error2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Executeable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Executeable", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoLtrHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoLtrHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoLtrHS1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoLtrHS1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Remove_Item() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Remove Item", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Settings 2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shutdown_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shutdown 2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Technical_Support() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Technical Support", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Update() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Update", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Update1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Update1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Window_Style() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Window Style", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Windows_Theme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows Theme", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
Namespace My

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0")> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the one shared instance so that property reads and writes from
        ''' different threads are serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            ' Settings are written at shutdown only when SaveMySettingsOnExit is on. Otherwise
            ' only explicit Save calls, such as those in the menu handlers, persist changes.
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   ' This is a double-checked lock: the outer test avoids taking the lock on every
                   ' access. The inner test ensures the Shutdown handler is attached once even if
                   ' two threads pass the outer test together.
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                ' Every My.Settings access goes through Default, so the first access is also what
                ' attaches the auto-save handler.
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
