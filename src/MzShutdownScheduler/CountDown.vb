' Sets up the countdown window when it loads. It first refreshes the global options, then decides
' which of four toolbar labels to show. While Main reports a running schedule, each label follows
' one of Main's check boxes. Otherwise all four labels are shown and captioned from Main.CND.
Namespace MzShutdownScheduler
Public Class CountDown

    Private Sub Me_Loading() Handles MyBase.Load
        ' The global options, as stored, or as the options window open at the time shows them.
        If Opts.Visible Then Opts.Apply_CountDown() Else Opts.Opts_Load()

        If Main.Schedule_Started Then
            If Main.KryptonCheckBox1.Checked Then
                ToolStripLabel1.Visible = True
            Else
                ToolStripLabel1.Visible = False
            End If

            If Main.KryptonCheckBox2.Checked Then
                ToolStripLabel2.Visible = True
            Else
                ToolStripLabel2.Visible = False
            End If

            If Main.KryptonCheckBox3.Checked Then
                ToolStripLabel3.Visible = True
            Else
                ToolStripLabel3.Visible = False
            End If

            ' Label 5 shows only when exactly one of check boxes 5 and 6 is ticked: 5 on and 6 off
            ' shows it, while both on or both off hides it.
            If (Main.KryptonCheckBox5.Checked = True And Main.KryptonCheckBox6.Checked = False) Or (Main.KryptonCheckBox5.Checked = False And Main.KryptonCheckBox6.Checked = True) Then
                ToolStripLabel5.Visible = True
            Else
                ToolStripLabel5.Visible = False
            End If
        Else
            ToolStripLabel1.Visible = True
            ToolStripLabel2.Visible = True
            ToolStripLabel3.Visible = True
            ToolStripLabel5.Visible = True

            ' Captions are set only in this branch, so during a schedule the labels keep their
            ' current text.
            ToolStripLabel1.Text = Main.CND(1) & " -"
            ToolStripLabel2.Text = Main.CND(2) & " -"
            ToolStripLabel3.Text = Main.CND(3) & " -"
            ToolStripLabel5.Text = Main.CND(4) & " -"
        End If
    End Sub
End Class
End Namespace
