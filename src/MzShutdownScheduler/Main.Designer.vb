Namespace MzShutdownScheduler
Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckBox10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonCheckBox11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonListBox2 = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonNumericUpDown8 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonDateTimePicker1 = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.KryptonDateTimePicker2 = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonNumericUpDown5 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonNumericUpDown1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonNumericUpDown2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonNumericUpDown6 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonNumericUpDown4 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonListBox1 = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonComboBox1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MzShutdownSchedulerOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowCountdownWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ShutdownNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShutdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StandByToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.AbortScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Scheduler_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GlobalOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.LaguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2007BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SparkleOrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparklePurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2003ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfessionalSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup3.Panel.SuspendLayout()
        Me.KryptonHeaderGroup3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        'KryptonPanel1
        Me.KryptonPanel1.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonBorderEdge2)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.KryptonPanel1.Size = New System.Drawing.Size(698, 50)
        Me.KryptonPanel1.TabIndex = 0
        'KryptonLinkLabel1
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(603, 8)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(77, 34)
        Me.KryptonLinkLabel1.TabIndex = 1
        Me.KryptonLinkLabel1.Values.Image = My.Resources.Resources.Technical_Support
        Me.KryptonLinkLabel1.Values.Text = "About"
        'KryptonLabel1
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(18, 4)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(387, 42)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.ExtraText = "Gartalin Ultimate Tools"
        Me.KryptonLabel1.Values.Image = My.Resources.Resources.Shutdown_2
        Me.KryptonLabel1.Values.Text = "Gartalin Shutdown Scheduler"
        'KryptonBorderEdge2
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(0, 49)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(698, 1)
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        'KryptonPanel2
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton10)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton9)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton8)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton7)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton6)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonPanel1)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonFormClose
        Me.KryptonPanel2.Size = New System.Drawing.Size(698, 439)
        Me.KryptonPanel2.TabIndex = 1
        'KryptonButton10
        Me.KryptonButton10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton10.Location = New System.Drawing.Point(131, 402)
        Me.KryptonButton10.Name = "KryptonButton10"
        Me.KryptonButton10.Size = New System.Drawing.Size(151, 29)
        Me.KryptonButton10.TabIndex = 11
        Me.KryptonButton10.Values.Image = My.Resources.Resources.Update
        Me.KryptonButton10.Values.Text = "Countdown Window"
        'KryptonButton9
        Me.KryptonButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton9.Location = New System.Drawing.Point(11, 402)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.Size = New System.Drawing.Size(114, 29)
        Me.KryptonButton9.TabIndex = 10
        Me.KryptonButton9.Values.Image = My.Resources.Resources.Settings_2
        Me.KryptonButton9.Values.Text = "Options"
        'KryptonButton8
        Me.KryptonButton8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton8.Location = New System.Drawing.Point(300, 402)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(132, 29)
        Me.KryptonButton8.TabIndex = 9
        Me.KryptonButton8.Values.Image = My.Resources.Resources.Remove_Item
        Me.KryptonButton8.Values.Text = "Send to Tray"
        'KryptonButton7
        Me.KryptonButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton7.Location = New System.Drawing.Point(449, 402)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(114, 30)
        Me.KryptonButton7.TabIndex = 8
        Me.KryptonButton7.Values.Image = My.Resources.Resources.Cancel
        Me.KryptonButton7.Values.Text = "Abort"
        'KryptonButton6
        Me.KryptonButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton6.Location = New System.Drawing.Point(569, 401)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(122, 32)
        Me.KryptonButton6.TabIndex = 7
        Me.KryptonButton6.Values.Image = My.Resources.Resources.Burn
        Me.KryptonButton6.Values.Text = "Create"
        'KryptonHeaderGroup3
        Me.KryptonHeaderGroup3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup3.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup3.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(397, 53)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        'KryptonHeaderGroup3.Panel
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonButton4)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonCheckBox10)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonButton5)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.TableLayoutPanel5)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonCheckBox11)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonListBox2)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.TableLayoutPanel4)
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(295, 343)
        Me.KryptonHeaderGroup3.TabIndex = 4
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "General Options:"
        Me.KryptonHeaderGroup3.ValuesPrimary.Image = My.Resources.Resources.Executeable
        'KryptonButton4
        Me.KryptonButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton4.Location = New System.Drawing.Point(257, 96)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(30, 25)
        Me.KryptonButton4.TabIndex = 10
        Me.KryptonButton4.Values.Image = My.Resources.Resources.Remove_Item
        Me.KryptonButton4.Values.Text = ""
        'KryptonCheckBox10
        Me.KryptonCheckBox10.Location = New System.Drawing.Point(7, 98)
        Me.KryptonCheckBox10.Name = "KryptonCheckBox10"
        Me.KryptonCheckBox10.Size = New System.Drawing.Size(195, 20)
        Me.KryptonCheckBox10.TabIndex = 4
        Me.KryptonCheckBox10.Values.Text = "Run Program Before Shutdown:"
        'KryptonButton5
        Me.KryptonButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton5.Location = New System.Drawing.Point(221, 96)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(30, 25)
        Me.KryptonButton5.TabIndex = 9
        Me.KryptonButton5.Values.Image = My.Resources.Resources.Add_Item
        Me.KryptonButton5.Values.Text = ""
        'TableLayoutPanel5
        Me.TableLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonLabel10, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonTextBox1, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(4, 213)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(285, 103)
        Me.TableLayoutPanel5.TabIndex = 3
        'KryptonLabel10
        Me.KryptonLabel10.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(61, 20)
        Me.KryptonLabel10.TabIndex = 3
        Me.KryptonLabel10.Values.Text = "Message:"
        'KryptonTextBox1
        Me.KryptonTextBox1.Location = New System.Drawing.Point(70, 3)
        Me.KryptonTextBox1.MaxLength = 127
        Me.KryptonTextBox1.Multiline = True
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(211, 97)
        Me.KryptonTextBox1.TabIndex = 4
        Me.KryptonTextBox1.Text = "Your computer is shutting down. Please, save your work and then press OK button t" & _
            "o shutdown."
        'KryptonCheckBox11
        Me.KryptonCheckBox11.Location = New System.Drawing.Point(7, 187)
        Me.KryptonCheckBox11.Name = "KryptonCheckBox11"
        Me.KryptonCheckBox11.Size = New System.Drawing.Size(214, 20)
        Me.KryptonCheckBox11.TabIndex = 2
        Me.KryptonCheckBox11.Values.Text = "Display Message Before Shutdown:"
        'KryptonListBox2
        Me.KryptonListBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonListBox2.HorizontalScrollbar = True
        Me.KryptonListBox2.Location = New System.Drawing.Point(4, 123)
        Me.KryptonListBox2.Name = "KryptonListBox2"
        Me.KryptonListBox2.Size = New System.Drawing.Size(284, 53)
        Me.KryptonListBox2.TabIndex = 1
        'TableLayoutPanel4
        Me.TableLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonCheckBox7, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonCheckBox8, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonCheckBox9, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonButton1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonNumericUpDown8, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(285, 86)
        Me.TableLayoutPanel4.TabIndex = 0
        'KryptonCheckBox7
        Me.KryptonCheckBox7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox7.Location = New System.Drawing.Point(3, 4)
        Me.KryptonCheckBox7.Name = "KryptonCheckBox7"
        Me.KryptonCheckBox7.Size = New System.Drawing.Size(177, 20)
        Me.KryptonCheckBox7.TabIndex = 1
        Me.KryptonCheckBox7.Values.Text = "Wait Before Shutdown (sec):"
        'KryptonCheckBox8
        Me.KryptonCheckBox8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox8.Location = New System.Drawing.Point(3, 32)
        Me.KryptonCheckBox8.Name = "KryptonCheckBox8"
        Me.KryptonCheckBox8.Size = New System.Drawing.Size(184, 20)
        Me.KryptonCheckBox8.TabIndex = 2
        Me.KryptonCheckBox8.Values.Text = "Play Sound Before Shutdown:"
        'KryptonCheckBox9
        Me.KryptonCheckBox9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox9.Location = New System.Drawing.Point(3, 61)
        Me.KryptonCheckBox9.Name = "KryptonCheckBox9"
        Me.KryptonCheckBox9.Size = New System.Drawing.Size(112, 20)
        Me.KryptonCheckBox9.TabIndex = 3
        Me.KryptonCheckBox9.Values.Text = "Force Shutdown"
        'KryptonButton1
        Me.KryptonButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonButton1.Location = New System.Drawing.Point(193, 31)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(35, 22)
        Me.KryptonButton1.TabIndex = 5
        Me.KryptonButton1.Values.Image = My.Resources.Resources.GoLtrHS
        Me.KryptonButton1.Values.Text = ""
        'KryptonNumericUpDown8
        Me.KryptonNumericUpDown8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown8.Location = New System.Drawing.Point(193, 3)
        Me.KryptonNumericUpDown8.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.KryptonNumericUpDown8.Name = "KryptonNumericUpDown8"
        Me.KryptonNumericUpDown8.Size = New System.Drawing.Size(58, 22)
        Me.KryptonNumericUpDown8.TabIndex = 6
        Me.KryptonNumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonHeaderGroup2
        Me.KryptonHeaderGroup2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup2.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(5, 131)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        'KryptonHeaderGroup2.Panel
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton3)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.TableLayoutPanel3)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.TableLayoutPanel2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonListBox1)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonCheckBox1)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(386, 265)
        Me.KryptonHeaderGroup2.TabIndex = 3
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Shutdown Options:"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = My.Resources.Resources.Burn
        'KryptonButton3
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(350, 5)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(30, 25)
        Me.KryptonButton3.TabIndex = 8
        Me.KryptonButton3.Values.Image = My.Resources.Resources.Remove_Item
        Me.KryptonButton3.Values.Text = ""
        'KryptonButton2
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.Location = New System.Drawing.Point(314, 5)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(30, 25)
        Me.KryptonButton2.TabIndex = 7
        Me.KryptonButton2.Values.Image = My.Resources.Resources.Add_Item
        Me.KryptonButton2.Values.Text = ""
        'TableLayoutPanel3
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonCheckBox6, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonDateTimePicker1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonDateTimePicker2, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 202)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(374, 36)
        Me.TableLayoutPanel3.TabIndex = 6
        'KryptonCheckBox6
        Me.KryptonCheckBox6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(3, 8)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(135, 20)
        Me.KryptonCheckBox6.TabIndex = 4
        Me.KryptonCheckBox6.Values.Text = "Specific Date - Time:"
        'KryptonDateTimePicker1
        Me.KryptonDateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonDateTimePicker1.CalendarTodayDate = New Date(2009, 10, 18, 0, 0, 0, 0)
        Me.KryptonDateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.KryptonDateTimePicker1.Location = New System.Drawing.Point(144, 7)
        Me.KryptonDateTimePicker1.Name = "KryptonDateTimePicker1"
        Me.KryptonDateTimePicker1.Size = New System.Drawing.Size(89, 21)
        Me.KryptonDateTimePicker1.TabIndex = 5
        'KryptonDateTimePicker2
        Me.KryptonDateTimePicker2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonDateTimePicker2.CalendarTodayDate = New Date(2009, 10, 18, 0, 0, 0, 0)
        Me.KryptonDateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.KryptonDateTimePicker2.Location = New System.Drawing.Point(239, 7)
        Me.KryptonDateTimePicker2.Name = "KryptonDateTimePicker2"
        Me.KryptonDateTimePicker2.ShowUpDown = True
        Me.KryptonDateTimePicker2.Size = New System.Drawing.Size(78, 21)
        Me.KryptonDateTimePicker2.TabIndex = 6
        'TableLayoutPanel2
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonCheckBox2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonCheckBox3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel4, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown6, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel6, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel7, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonCheckBox5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown4, 1, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 92)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(375, 108)
        Me.TableLayoutPanel2.TabIndex = 0
        'KryptonNumericUpDown5
        Me.KryptonNumericUpDown5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown5.Location = New System.Drawing.Point(250, 6)
        Me.KryptonNumericUpDown5.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.KryptonNumericUpDown5.Name = "KryptonNumericUpDown5"
        Me.KryptonNumericUpDown5.Size = New System.Drawing.Size(48, 22)
        Me.KryptonNumericUpDown5.TabIndex = 12
        Me.KryptonNumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonCheckBox2
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(3, 3)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(142, 20)
        Me.KryptonCheckBox2.TabIndex = 0
        Me.KryptonCheckBox2.Values.Text = "Cpu Usage Lower (%):"
        'KryptonCheckBox3
        Me.KryptonCheckBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(3, 42)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(144, 20)
        Me.KryptonCheckBox3.TabIndex = 1
        Me.KryptonCheckBox3.Values.Text = "Free RAM Lower (MB):"
        'KryptonNumericUpDown1
        Me.KryptonNumericUpDown1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown1.Location = New System.Drawing.Point(153, 6)
        Me.KryptonNumericUpDown1.Name = "KryptonNumericUpDown1"
        Me.KryptonNumericUpDown1.Size = New System.Drawing.Size(56, 22)
        Me.KryptonNumericUpDown1.TabIndex = 5
        Me.KryptonNumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonNumericUpDown2
        Me.KryptonNumericUpDown2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown2.Location = New System.Drawing.Point(153, 41)
        Me.KryptonNumericUpDown2.Name = "KryptonNumericUpDown2"
        Me.KryptonNumericUpDown2.Size = New System.Drawing.Size(56, 22)
        Me.KryptonNumericUpDown2.TabIndex = 6
        Me.KryptonNumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonLabel3
        Me.KryptonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel3.Location = New System.Drawing.Point(215, 7)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(29, 20)
        Me.KryptonLabel3.TabIndex = 9
        Me.KryptonLabel3.Values.Text = "for:"
        'KryptonLabel4
        Me.KryptonLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel4.Location = New System.Drawing.Point(215, 42)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(29, 20)
        Me.KryptonLabel4.TabIndex = 10
        Me.KryptonLabel4.Values.Text = "for:"
        'KryptonNumericUpDown6
        Me.KryptonNumericUpDown6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown6.Location = New System.Drawing.Point(250, 41)
        Me.KryptonNumericUpDown6.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.KryptonNumericUpDown6.Name = "KryptonNumericUpDown6"
        Me.KryptonNumericUpDown6.Size = New System.Drawing.Size(48, 22)
        Me.KryptonNumericUpDown6.TabIndex = 13
        Me.KryptonNumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonLabel6
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel6.Location = New System.Drawing.Point(304, 7)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(28, 20)
        Me.KryptonLabel6.TabIndex = 15
        Me.KryptonLabel6.Values.Text = "sec"
        'KryptonLabel7
        Me.KryptonLabel7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel7.Location = New System.Drawing.Point(304, 42)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(28, 20)
        Me.KryptonLabel7.TabIndex = 16
        Me.KryptonLabel7.Values.Text = "sec"
        'KryptonCheckBox5
        Me.KryptonCheckBox5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox5.Location = New System.Drawing.Point(3, 79)
        Me.KryptonCheckBox5.Name = "KryptonCheckBox5"
        Me.KryptonCheckBox5.Size = New System.Drawing.Size(107, 20)
        Me.KryptonCheckBox5.TabIndex = 3
        Me.KryptonCheckBox5.Values.Text = "After (minutes):"
        'KryptonNumericUpDown4
        Me.KryptonNumericUpDown4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown4.Location = New System.Drawing.Point(153, 78)
        Me.KryptonNumericUpDown4.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.KryptonNumericUpDown4.Name = "KryptonNumericUpDown4"
        Me.KryptonNumericUpDown4.Size = New System.Drawing.Size(56, 22)
        Me.KryptonNumericUpDown4.TabIndex = 8
        Me.KryptonNumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'KryptonListBox1
        Me.KryptonListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonListBox1.HorizontalScrollbar = True
        Me.KryptonListBox1.Location = New System.Drawing.Point(5, 32)
        Me.KryptonListBox1.Name = "KryptonListBox1"
        Me.KryptonListBox1.Size = New System.Drawing.Size(375, 56)
        Me.KryptonListBox1.Sorted = True
        Me.KryptonListBox1.TabIndex = 1
        'KryptonCheckBox1
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(13, 7)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(154, 20)
        Me.KryptonCheckBox1.TabIndex = 0
        Me.KryptonCheckBox1.Values.Text = "When Program(s) Close:"
        'KryptonHeaderGroup1
        Me.KryptonHeaderGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup1.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(5, 53)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        'KryptonHeaderGroup1.Panel
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.TableLayoutPanel1)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(386, 69)
        Me.KryptonHeaderGroup1.TabIndex = 2
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Shutdown Method:"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = My.Resources.Resources.Battery
        'TableLayoutPanel1
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonComboBox1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(376, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        'KryptonLabel2
        Me.KryptonLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 8)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(151, 20)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Values.Text = "Select Shutdown Method:"
        'KryptonComboBox1
        Me.KryptonComboBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox1.DropDownWidth = 153
        Me.KryptonComboBox1.Location = New System.Drawing.Point(160, 7)
        Me.KryptonComboBox1.Name = "KryptonComboBox1"
        Me.KryptonComboBox1.Size = New System.Drawing.Size(178, 21)
        Me.KryptonComboBox1.TabIndex = 1
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Gartalin Shutdown Scheduler"
        Me.NotifyIcon1.Visible = True
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MzShutdownSchedulerOptionsToolStripMenuItem, Me.ShowCountdownWindowToolStripMenuItem, Me.ToolStripSeparator5, Me.ShutdownNowToolStripMenuItem, Me.ToolStripSeparator6, Me.AbortScheduleToolStripMenuItem, Me.ToolStripSeparator7, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(217, 132)
        'MzShutdownSchedulerOptionsToolStripMenuItem
        Me.MzShutdownSchedulerOptionsToolStripMenuItem.Image = My.Resources.Resources.Shutdown_2
        Me.MzShutdownSchedulerOptionsToolStripMenuItem.Name = "MzShutdownSchedulerOptionsToolStripMenuItem"
        Me.MzShutdownSchedulerOptionsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.MzShutdownSchedulerOptionsToolStripMenuItem.Text = "Gartalin Shutdown Scheduler"
        'ShowCountdownWindowToolStripMenuItem
        Me.ShowCountdownWindowToolStripMenuItem.Image = My.Resources.Resources.Update
        Me.ShowCountdownWindowToolStripMenuItem.Name = "ShowCountdownWindowToolStripMenuItem"
        Me.ShowCountdownWindowToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ShowCountdownWindowToolStripMenuItem.Text = "Show Countdown Window"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(213, 6)
        'ShutdownNowToolStripMenuItem
        Me.ShutdownNowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShutdownToolStripMenuItem, Me.RestartToolStripMenuItem, Me.StandByToolStripMenuItem, Me.LogOffToolStripMenuItem})
        Me.ShutdownNowToolStripMenuItem.Image = My.Resources.Resources.Battery
        Me.ShutdownNowToolStripMenuItem.Name = "ShutdownNowToolStripMenuItem"
        Me.ShutdownNowToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ShutdownNowToolStripMenuItem.Text = "Shutdown now"
        'ShutdownToolStripMenuItem
        Me.ShutdownToolStripMenuItem.Name = "ShutdownToolStripMenuItem"
        Me.ShutdownToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ShutdownToolStripMenuItem.Text = "Shutdown"
        'RestartToolStripMenuItem
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        Me.RestartToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.RestartToolStripMenuItem.Text = "Restart"
        'StandByToolStripMenuItem
        Me.StandByToolStripMenuItem.Name = "StandByToolStripMenuItem"
        Me.StandByToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.StandByToolStripMenuItem.Text = "Hibernate"
        'LogOffToolStripMenuItem
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.LogOffToolStripMenuItem.Text = "Log off"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        'AbortScheduleToolStripMenuItem
        Me.AbortScheduleToolStripMenuItem.Image = My.Resources.Resources.Cancel
        Me.AbortScheduleToolStripMenuItem.Name = "AbortScheduleToolStripMenuItem"
        Me.AbortScheduleToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AbortScheduleToolStripMenuItem.Text = "Abort schedule"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(213, 6)
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.Error2
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        'Scheduler_Timer
        Me.Scheduler_Timer.Interval = 1000
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "Gartalin Shutdown Scheduler"
        Me.OpenFileDialog1.Filter = "Wav files (*.wav)|*.wav"
        'ContextMenuStrip2
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GlobalOptionsToolStripMenuItem, Me.ToolStripSeparator1, Me.LaguageToolStripMenuItem, Me.ThemeToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(171, 98)
        'GlobalOptionsToolStripMenuItem
        Me.GlobalOptionsToolStripMenuItem.Image = My.Resources.Resources.Executeable
        Me.GlobalOptionsToolStripMenuItem.Name = "GlobalOptionsToolStripMenuItem"
        Me.GlobalOptionsToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.GlobalOptionsToolStripMenuItem.Text = "Global Options"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        'LaguageToolStripMenuItem
        Me.LaguageToolStripMenuItem.Image = My.Resources.Resources.Windows_Theme
        Me.LaguageToolStripMenuItem.Name = "LaguageToolStripMenuItem"
        Me.LaguageToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.LaguageToolStripMenuItem.Text = "Laguage"
        'ThemeToolStripMenuItem
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Office2010BlueToolStripMenuItem, Me.Office2010BlackToolStripMenuItem, Me.Office2010SilverToolStripMenuItem, Me.ToolStripSeparator9, Me.Office2007BlueToolStripMenuItem, Me.Office2007BlackToolStripMenuItem, Me.Office2007SilverToolStripMenuItem, Me.ToolStripSeparator2, Me.SparkleOrangeToolStripMenuItem, Me.SparklePurpleToolStripMenuItem, Me.SparkleToolStripMenuItem, Me.ToolStripSeparator8, Me.Office2003ToolStripMenuItem, Me.ProfessionalSystemToolStripMenuItem})
        Me.ThemeToolStripMenuItem.Image = My.Resources.Resources.Window_Style
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ThemeToolStripMenuItem.Text = "Theme"
        'Office2010BlueToolStripMenuItem
        Me.Office2010BlueToolStripMenuItem.Name = "Office2010BlueToolStripMenuItem"
        Me.Office2010BlueToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2010BlueToolStripMenuItem.Text = "Office 2010 - Blue"
        'Office2010BlackToolStripMenuItem
        Me.Office2010BlackToolStripMenuItem.Name = "Office2010BlackToolStripMenuItem"
        Me.Office2010BlackToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2010BlackToolStripMenuItem.Text = "Office 2010 - Black"
        'Office2010SilverToolStripMenuItem
        Me.Office2010SilverToolStripMenuItem.Name = "Office2010SilverToolStripMenuItem"
        Me.Office2010SilverToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2010SilverToolStripMenuItem.Text = "Office 2010 - Silver"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(176, 6)
        'Office2007BlueToolStripMenuItem
        Me.Office2007BlueToolStripMenuItem.Name = "Office2007BlueToolStripMenuItem"
        Me.Office2007BlueToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2007BlueToolStripMenuItem.Text = "Office 2007 - Blue"
        'Office2007BlackToolStripMenuItem
        Me.Office2007BlackToolStripMenuItem.Name = "Office2007BlackToolStripMenuItem"
        Me.Office2007BlackToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2007BlackToolStripMenuItem.Text = "Office 2007 - Black"
        'Office2007SilverToolStripMenuItem
        Me.Office2007SilverToolStripMenuItem.Name = "Office2007SilverToolStripMenuItem"
        Me.Office2007SilverToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2007SilverToolStripMenuItem.Text = "Office 2007 - Silver"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        'SparkleOrangeToolStripMenuItem
        Me.SparkleOrangeToolStripMenuItem.Name = "SparkleOrangeToolStripMenuItem"
        Me.SparkleOrangeToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SparkleOrangeToolStripMenuItem.Text = "Sparkle - Orange"
        'SparklePurpleToolStripMenuItem
        Me.SparklePurpleToolStripMenuItem.Name = "SparklePurpleToolStripMenuItem"
        Me.SparklePurpleToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SparklePurpleToolStripMenuItem.Text = "Sparkle - Purple"
        'SparkleToolStripMenuItem
        Me.SparkleToolStripMenuItem.Name = "SparkleToolStripMenuItem"
        Me.SparkleToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SparkleToolStripMenuItem.Text = "Sparkle - Blue"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(176, 6)
        'Office2003ToolStripMenuItem
        Me.Office2003ToolStripMenuItem.Name = "Office2003ToolStripMenuItem"
        Me.Office2003ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.Office2003ToolStripMenuItem.Text = "Office 2003"
        'ProfessionalSystemToolStripMenuItem
        Me.ProfessionalSystemToolStripMenuItem.Name = "ProfessionalSystemToolStripMenuItem"
        Me.ProfessionalSystemToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ProfessionalSystemToolStripMenuItem.Text = "Professional System"
        'CheckForUpdatesToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem.Image = My.Resources.Resources.Update1
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300000
        'Main
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 439)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(714, 477)
        Me.Name = "Main"
        Me.Text = "Gartalin Shutdown Scheduler"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonComboBox1 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonListBox1 As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox3 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox5 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox6 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonNumericUpDown5 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonNumericUpDown1 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonNumericUpDown2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonNumericUpDown4 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonNumericUpDown6 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonDateTimePicker1 As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonDateTimePicker2 As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonCheckBox7 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox10 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox8 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox9 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonNumericUpDown8 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonListBox2 As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonCheckBox11 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents KryptonButton10 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MzShutdownSchedulerOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowCountdownWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShutdownNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShutdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandByToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AbortScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Scheduler_Timer As System.Windows.Forms.Timer
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
End Namespace
