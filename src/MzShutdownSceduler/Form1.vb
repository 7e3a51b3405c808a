' Restores a shutdown scheduler's saved options into the main window when it loads. The load
' handler first ends a second copy of the program, then fills the action list and reads each
' option from one per-user registry key. A stored zero counts as "not set", so the designer's
' default stays on that control. It then sets up the tray icon, Form2's memory and 0 to 100
' progress bars, the two lists and the earliest date. Last, it calls the checkbox routines, so
' they act on the loaded state. A Win32 import is declared for trimming the process working set.
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Security.Principal

Namespace MzShutdownSceduler
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Kryptoncheckbox9 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Kryptoncheckbox10 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Private WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonCheckBox11 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Private WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Win32 SetProcessWorkingSetSize from kernel32, declared with Integer sizes so that -1 can be
    ''' passed directly.
    ''' </summary>
    <DllImport("kernel32.dll")> _
    Private Shared Function SetProcessWorkingSetSize(ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As Integer, ByVal dwMaximumWorkingSetSize As Integer) As Integer
    End Function

    ''' <summary>
    ''' Passing -1 for both the minimum and the maximum asks Windows to remove as many pages as it
    ''' can from this process's working set. Memory is paged out rather than freed.
    ''' </summary>
    Private Sub ReduceMemory()
        SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess.Handle, -1, -1)
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The letter names are reused for different settings. CheckMemA holds ComboSel first, then
        ' CpuTime, then Beep, so a read placed between them must not rely on an earlier value.
        Dim CheckMemA As Integer
        Dim CheckMemB As Integer
        Dim CheckMemC As Integer
        Dim CheckMemD As Integer
        Dim CheckMemE As String
        Dim CheckMemF As Boolean
        Dim CheckMemG As String
        Dim CheckMemH As Integer
        Dim CheckMemI As Integer
        Dim CheckMemJ As Integer
        Dim CheckMemK As Integer
        Dim CheckMemL As Integer
        Dim CheckMemM As Integer
        Dim CheckMemN As Integer
        Dim CheckMemO As Integer
        Dim CheckMemP As String
        Dim CheckMemDateCheck As Integer
        Dim CheckMemPost As Integer
        ' Counts the processes with this name found so far, this one included.
        Dim Counter As Integer = 0
        ' GetProcessesByName already filters by name, so every process returned also passes the
        ' check below. The new copy, which is in the list too, stops when the second match is
        ' reached, whichever process comes first.
        For Each running As Process In Process.GetProcessesByName("MzShutdownScheduler")
            If running.ProcessName = "MzShutdownScheduler" Then
                ' True only once Counter is already 1, which is the second process with this name.
                ' End stops this copy after its notice, before a closing could store the empty
                ' window's values over the options of the copy that runs. End disposes nothing, so
                ' the window goes first, with the notice it owns.
                If Counter + 1 > 1 Then
                    MsgBox("Gartalin Shutdown Scheduler is currently running.", MsgBoxStyle.Information, "Gartalin Shutdown Scheduler")
                    Me.Dispose()
                    End
                End If
                Counter = Counter + 1
            End If
        Next
        ' The insertion order fixes the index saved as ComboSel: 0 Shutdown, 1 Restart, 2
        ' Hibernate, 3 Log off.
        ComboBox1.Items.Add("Shutdown")
        ComboBox1.Items.Add("Restart")
        ComboBox1.Items.Add("Hibernate")
        ComboBox1.Items.Add("Log off")
        ' GetValue returns Nothing when the key is missing and the default 0 when only the value
        ' is missing. Both convert to 0 for an Integer. A stored 2 selects Hibernate, while 0 or a
        ' negative value falls back to Shutdown.
        CheckMemA = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ComboSel", 0)
        If CheckMemA > 0 Then
            ComboBox1.SelectedIndex = CheckMemA
        Else
            ComboBox1.SelectedIndex = 0
        End If
        'On Cpu Usage
        CheckMemD = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnCpuUsage", 0)
        'CPU TIME
        CheckMemA = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "CpuTime", 0)
        'CPU FOR
        CheckMemB = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "CpuFor", 0)
        ' This option counts as on only when it equals exactly 1, while the other options below
        ' treat any nonzero value as on.
        If CheckMemD = 1 Then
            Kryptoncheckbox2.Checked = True
        End If
        ' A saved value must lie within the control's Minimum and Maximum, because setting Value
        ' outside that range raises ArgumentOutOfRangeException.
        If Not CheckMemA = 0 Then
            NumericUpDown1.Value = CheckMemA
        End If
        If Not CheckMemB = 0 Then
            NumericUpDown2.Value = CheckMemB
        End If
        'On Free Ram
        CheckMemO = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnFreeRam", 0)
        'Free Ram Time
        CheckMemC = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "FreeRamTime", 0)
        'Free Ram For
        CheckMemN = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "FreeRamFor", 0)
        If Not CheckMemO = 0 Then
            Kryptoncheckbox3.Checked = True
        End If
        If Not CheckMemC = 0 Then
            NumericUpDown3.Value = CheckMemC
        End If
        If Not CheckMemN = 0 Then
            NumericUpDown4.Value = CheckMemN
        End If
        'OnNetwork
        CheckMemJ = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "OnNetwork", 0)
        'NetTime
        CheckMemL = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "NetworkTime", 0)
        'NetFor
        CheckMemK = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "NetworkFor", 0)
        If Not CheckMemJ = 0 Then
            Kryptoncheckbox9.Checked = True
        End If
        If Not CheckMemL = 0 Then
            NumericUpDown8.Value = CheckMemL
        End If
        If Not CheckMemK = 0 Then
            NumericUpDown5.Value = CheckMemK
        End If
        'Shut Down in & on
        CheckMemM = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownIn", 0)
        ' ShutdownOn drives the checkbox and ShutdownIn the number. They are tested separately, so
        ' a stored number is restored even while the option is off.
        CheckMemI = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownOn", 0)
        If Not CheckMemI = 0 Then
            Kryptoncheckbox5.Checked = True
        End If
        If Not CheckMemM = 0 Then
            NumericUpDown6.Value = CheckMemM
        End If

        'Shutdown At & Time Check
        CheckMemPost = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownPost", 0)
        CheckMemDateCheck = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ShutdownPostCheck", 0)
        CheckMemH = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "ForceShutdown", 0)
        CheckMemA = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Beep", 0)
        ' The stored number is converted to Boolean, so any nonzero value turns the message on.
        CheckMemF = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DispMSG", 0)
        ' If the value is missing, the default 0 becomes the text "0". These two strings only
        ' reach the text boxes when DispMSG is on.
        CheckMemG = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGTitle", 0)
        CheckMemE = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "MSGText", 0)
        CheckMemP = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "SoundFile", 0)
        If Not CheckMemDateCheck = 0 Then
            Kryptoncheckbox7.Checked = True
        End If
        If Not CheckMemPost = 0 Then
            NumericUpDown7.Value = CheckMemPost
        End If
        If Not CheckMemH = 0 Then
            Kryptoncheckbox10.Checked = True
        End If
        If Not CheckMemA = 0 Then
            Kryptoncheckbox4.Checked = True
            ' PlSound is assigned only when Beep is nonzero. With the sound off, a stored file
            ' path is not loaded.
            PlSound = CheckMemP
        End If
        If CheckMemF = True Then
            Kryptoncheckbox6.Checked = True
            Kryptontextbox6.Text = CheckMemG
            Kryptontextbox7.Text = CheckMemE
        End If
        NotifyIcon1.Visible = True
        NotifyIcon1.Icon = Me.Icon
        ' Total physical memory in MiB, rounded down by Int. For example, 8589934592 bytes divided
        ' by 1048576 gives 8192.
        Form2.ToolStripProgressBar2.Maximum = Int(My.Computer.Info.TotalPhysicalMemory / (1024 ^ 2))
        Form2.ToolStripProgressBar2.Minimum = 0
        Form2.ToolStripProgressBar3.Maximum = 100
        Form2.ToolStripProgressBar3.Minimum = 0
        ' Disabled at load, so it cannot be pressed before any schedule exists.
        KryptonButton3.Enabled = False
        If Kryptoncheckbox1.Checked = True Then
            ListView1.Enabled = True
        Else
            ListView1.Enabled = False
            ' When the list is disabled, a hint row is added as an ordinary item. It therefore
            ' sits among the list's items until it is removed.
            ListView1.Items.Add("Enable check box and then right click to add-remove an item")
        End If
        If Kryptoncheckbox8.Checked = True Then
            ListView2.Enabled = True
        Else
            ListView2.Enabled = False
            ListView2.Items.Add("Enable check box and then right click to add-remove an item")
        End If
        ' Taken once at load, so any date earlier than the moment the window opened cannot be
        ' picked.
        DateTimePicker1.MinDate = Date.Now
        ' Called after every saved value is applied, so these routines act on the restored check
        ' states and numbers rather than the designer's defaults.
        KryptonCheckBox11_DayTimeCheck()
        Kryptoncheckbox4_SoundDialog()
        Kryptoncheckbox2_CpuUsage()
        Kryptoncheckbox3_CheckedChanged()
        Kryptoncheckbox9_CheckedChanged()
        Kryptoncheckbox5_CheckedChanged()
    End Sub

End Class
End Namespace
