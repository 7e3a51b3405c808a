' Sets up an information window whose toolbar items, topmost state, opacity, title and layout all
' come from values stored under one registry key. Condition checkboxes on Form1 can then hide any
' item whose condition is not selected. The setup routine runs on load and again each time the
' window becomes visible, so changed settings take effect on the next showing. A close by the user
' only hides the window. The Form1 menu item's text is kept in step with whether the window is
' shown.
Namespace MzShutdownSceduler
Public Class Form2
    ''' <summary>
    ''' Every value is read with a default of 0, so a missing value takes the final Else branch of
    ''' each block. Each block assigns both of its items in every branch, so a repeat call gives the
    ''' same result for the same inputs and can re-show items that an earlier call hid.
    ''' </summary>
    Public Sub Form2_Load() Handles Me.Load
        Dim nn As Integer = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstTime", 0))

        ' The codes map as follows: 1 shows the bar only, 2 shows the label and the bar, 3 shows
        ' neither, and anything else shows the label only. The same mapping is used for the next
        ' three pairs.
        If nn = 1 Then
            ToolStripLabel1.Visible = False
            ToolStripProgressBar1.Visible = True
        ElseIf nn = 2 Then
            ToolStripLabel1.Visible = True
            ToolStripProgressBar1.Visible = True
        ElseIf nn = 3 Then
            ToolStripLabel1.Visible = False
            ToolStripProgressBar1.Visible = False
        Else
            ToolStripLabel1.Visible = True
            ToolStripProgressBar1.Visible = False
        End If

        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstRam", 0))

        If nn = 1 Then
            ToolStripLabel2.Visible = False
            ToolStripProgressBar2.Visible = True
        ElseIf nn = 2 Then
            ToolStripLabel2.Visible = True
            ToolStripProgressBar2.Visible = True
        ElseIf nn = 3 Then
            ToolStripLabel2.Visible = False
            ToolStripProgressBar2.Visible = False
        Else
            ToolStripLabel2.Visible = True
            ToolStripProgressBar2.Visible = False
        End If

        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstCpu", 0))

        If nn = 1 Then
            ToolStripLabel3.Visible = False
            ToolStripProgressBar3.Visible = True
        ElseIf nn = 2 Then
            ToolStripLabel3.Visible = True
            ToolStripProgressBar3.Visible = True
        ElseIf nn = 3 Then
            ToolStripLabel3.Visible = False
            ToolStripProgressBar3.Visible = False
        Else
            ToolStripLabel3.Visible = True
            ToolStripProgressBar3.Visible = False
        End If

        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstProgs", 0))

        If nn = 1 Then
            ToolStripLabel4.Visible = False
            ToolStripKryptontextbox1.Visible = True
        ElseIf nn = 2 Then
            ToolStripLabel4.Visible = True
            ToolStripKryptontextbox1.Visible = True
        ElseIf nn = 3 Then
            ToolStripLabel4.Visible = False
            ToolStripKryptontextbox1.Visible = False
        Else
            ToolStripLabel4.Visible = True
            ToolStripKryptontextbox1.Visible = False
        End If

        ' This condition has a label but no bar, so codes 1 and 3 both hide it, and 2 and the
        ' default both show it.
        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "EstNet", 0))

        If nn = 1 Then
            ToolStripLabel5.Visible = False
        ElseIf nn = 2 Then
            ToolStripLabel5.Visible = True
        ElseIf nn = 3 Then
            ToolStripLabel5.Visible = False
        Else
            ToolStripLabel5.Visible = True
        End If

        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TopMost", 0))
        If nn = 1 Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

        Try
            ' The stored value is a percentage. For example, 50 gives an opacity of 0.5, while
            ' anything below 20, including a missing 0, becomes 100 (fully opaque). If the
            ' conversion fails, the exception is swallowed and the current opacity is left as it
            ' is.
            nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "Opacity", 0))
            If nn < 20 Then nn = 100
            Me.Opacity = nn / 100
        Catch
        End Try


        ' An empty or missing stored title falls back to the built-in title text.
        Dim mm As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "TitleText", ""))

        If Not mm = "" Then
            Me.Text = mm
        Else
            Me.Text = "Gartalin Shutdown Scheduler information window"
        End If

        ' The codes map as follows: 1 is horizontal, 2 is vertical, 3 is flow, and 0 or any other
        ' value gives the table layout.
        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "InfoLayout", 0))
        If nn = 1 Then
            ToolStrip1.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        ElseIf nn = 2 Then
            ToolStrip1.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
        ElseIf nn = 3 Then
            ToolStrip1.LayoutStyle = ToolStripLayoutStyle.Flow
        Else
            ToolStrip1.LayoutStyle = ToolStripLayoutStyle.Table
        End If

        nn = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzShutdownSch", "DayTime", 0))
        ' Only 1 shows this label; any other value hides it.
        ToolStripLabel6.Visible = (nn = 1)

        ' These checks must come after the registry blocks, because they only ever hide items. Run
        ' earlier, they would be overridden by the registry branches that show items. Checkbox 5
        ' governs the first pair, 3 the second, 2 the third, 1 the fourth, 9 the network label and
        ' 11 the sixth label.
        If Form1.Kryptoncheckbox1.Checked = False Then
            ToolStripLabel4.Visible = False
            ToolStripKryptontextbox1.Visible = False
        End If
        If Form1.Kryptoncheckbox2.Checked = False Then
            ToolStripLabel3.Visible = False
            ToolStripProgressBar3.Visible = False
        End If
        If Form1.Kryptoncheckbox3.Checked = False Then
            ToolStripLabel2.Visible = False
            ToolStripProgressBar2.Visible = False
        End If
        If Form1.Kryptoncheckbox9.Checked = False Then
            ToolStripLabel5.Visible = False
        End If
        If Form1.Kryptoncheckbox5.Checked = False Then
            ToolStripLabel1.Visible = False
            ToolStripProgressBar1.Visible = False
        End If

        If Form1.KryptonCheckBox11.Checked = False Then
            ToolStripLabel6.Visible = False
        End If

        ' Because this routine also runs whenever the window becomes visible, the menu item offers
        ' to hide the window while it is shown.
        Form1.ShowInformationWindowToolStripMenuItem.Text = "Hide information window"
    End Sub

    ''' <summary>
    ''' A close by the user, from the close box or the tray item, only hides the window, which keeps
    ''' the maxima Form1 gave its bars.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Other close reasons, such as a system shutdown or an application exit, are allowed to
        ' close the form, and the FormClosed handler then resets the menu text.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Each showing reads the stored choices and the checked conditions again, as a new window
    ''' does, and the Form1 menu item keeps in step with the window, however it is shown or hidden.
    ''' </summary>
    Private Sub Me_VisibleChanged() Handles Me.VisibleChanged
        If Me.Visible Then Form2_Load()
        Form1.ShowInformationWindowToolStripMenuItem.Text = If(Me.Visible, "Hide information window", "Show information window")
    End Sub

    Private Sub ONCLOSE() Handles Me.FormClosed
        ' After a real close, the menu item offers to show the window again.
        Form1.ShowInformationWindowToolStripMenuItem.Text = "Show information window"
    End Sub
End Class
End Namespace
