Namespace MzShutdownSceduler
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Kryptoncheckbox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Kryptoncheckbox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Kryptoncheckbox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Kryptoncheckbox9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Kryptoncheckbox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.KryptonCheckBox11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Kryptoncheckbox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Kryptoncheckbox10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.Kryptoncheckbox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Kryptoncheckbox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Kryptontextbox6 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Kryptontextbox7 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Kryptoncheckbox8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowInformationWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInfoWindowOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShutdownNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AbortScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddProgramToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveProgramToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShutdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandByToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.PictureBox4)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel2.Controls.Add(Me.Label15)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(640, 64)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel2.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabStop = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(64, 8)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.Text = "Gartalin Shutdown Scheduler"
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel1.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(66, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Shuts the computer down when its conditions are met"
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.TabIndex = 2
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(540, 24)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Values.Text = "Home page"
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.TabIndex = 3
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton3)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton4)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton5)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton6)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(640, 48)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel3.TabIndex = 1
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(8, 8)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(110, 30)
        Me.KryptonButton2.Values.Text = "Start schedule"
        Me.KryptonButton2.TabIndex = 0
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(124, 8)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(110, 30)
        Me.KryptonButton3.Values.Text = "Stop schedule"
        Me.KryptonButton3.TabIndex = 1
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(240, 8)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(130, 30)
        Me.KryptonButton4.Values.Text = "Information window"
        Me.KryptonButton4.TabIndex = 2
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(376, 8)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(140, 30)
        Me.KryptonButton5.Values.Text = "Info. window options"
        Me.KryptonButton5.TabIndex = 3
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(522, 8)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(110, 30)
        Me.KryptonButton6.Values.Text = "To tray"
        Me.KryptonButton6.TabIndex = 4
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.Label1)
        Me.KryptonPanel1.Controls.Add(Me.ComboBox1)
        Me.KryptonPanel1.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel1.Controls.Add(Me.GroupBox1)
        Me.KryptonPanel1.Controls.Add(Me.GroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.GroupBox3)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(640, 508)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Shutdown method:"
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(130, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(600, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Kryptoncheckbox1)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Controls.Add(Me.Kryptoncheckbox2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Kryptoncheckbox3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Kryptoncheckbox9)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Kryptoncheckbox5)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.KryptonCheckBox11)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 205)
        Me.GroupBox1.Text = "Shut down when"
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.TabIndex = 3
        '
        'Kryptoncheckbox1
        '
        Me.Kryptoncheckbox1.Location = New System.Drawing.Point(10, 20)
        Me.Kryptoncheckbox1.Name = "Kryptoncheckbox1"
        Me.Kryptoncheckbox1.Values.Text = "All these programs have closed:"
        Me.Kryptoncheckbox1.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(10, 44)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(290, 150)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView1.FullRowSelect = True
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.TabIndex = 1
        '
        'Kryptoncheckbox2
        '
        Me.Kryptoncheckbox2.Location = New System.Drawing.Point(310, 20)
        Me.Kryptoncheckbox2.Name = "Kryptoncheckbox2"
        Me.Kryptoncheckbox2.Values.Text = "CPU usage below"
        Me.Kryptoncheckbox2.TabIndex = 2
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(430, 18)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(492, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "%"
        Me.Label2.AutoSize = True
        Me.Label2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(522, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "for"
        Me.Label3.AutoSize = True
        Me.Label3.TabIndex = 5
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(545, 18)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown2.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(597, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "sec"
        Me.Label4.AutoSize = True
        Me.Label4.TabIndex = 7
        '
        'Kryptoncheckbox3
        '
        Me.Kryptoncheckbox3.Location = New System.Drawing.Point(310, 50)
        Me.Kryptoncheckbox3.Name = "Kryptoncheckbox3"
        Me.Kryptoncheckbox3.Values.Text = "Free RAM below"
        Me.Kryptoncheckbox3.TabIndex = 8
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(430, 48)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown3.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(492, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "MB"
        Me.Label5.AutoSize = True
        Me.Label5.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(522, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "for"
        Me.Label7.AutoSize = True
        Me.Label7.TabIndex = 11
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(545, 48)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown4.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(597, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "sec"
        Me.Label8.AutoSize = True
        Me.Label8.TabIndex = 13
        '
        'Kryptoncheckbox9
        '
        Me.Kryptoncheckbox9.Location = New System.Drawing.Point(310, 80)
        Me.Kryptoncheckbox9.Name = "Kryptoncheckbox9"
        Me.Kryptoncheckbox9.Values.Text = "Received below"
        Me.Kryptoncheckbox9.TabIndex = 14
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(430, 78)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.NumericUpDown8.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(492, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "B/s"
        Me.Label12.AutoSize = True
        Me.Label12.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(522, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "for"
        Me.Label13.AutoSize = True
        Me.Label13.TabIndex = 17
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(545, 78)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown5.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(597, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "sec"
        Me.Label14.AutoSize = True
        Me.Label14.TabIndex = 19
        '
        'Kryptoncheckbox5
        '
        Me.Kryptoncheckbox5.Location = New System.Drawing.Point(310, 110)
        Me.Kryptoncheckbox5.Name = "Kryptoncheckbox5"
        Me.Kryptoncheckbox5.Values.Text = "After"
        Me.Kryptoncheckbox5.TabIndex = 20
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(430, 108)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown6.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(492, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "min"
        Me.Label6.AutoSize = True
        Me.Label6.TabIndex = 22
        '
        'KryptonCheckBox11
        '
        Me.KryptonCheckBox11.Location = New System.Drawing.Point(310, 140)
        Me.KryptonCheckBox11.Name = "KryptonCheckBox11"
        Me.KryptonCheckBox11.Values.Text = "On day and time:"
        Me.KryptonCheckBox11.TabIndex = 23
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(430, 138)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.TabIndex = 24
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(535, 138)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.TabIndex = 25
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Kryptoncheckbox7)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Kryptoncheckbox10)
        Me.GroupBox2.Controls.Add(Me.Kryptoncheckbox4)
        Me.GroupBox2.Controls.Add(Me.KryptonButton1)
        Me.GroupBox2.Controls.Add(Me.Kryptoncheckbox6)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Kryptontextbox6)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Kryptontextbox7)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 180)
        Me.GroupBox2.Text = "Before shutdown"
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.TabIndex = 4
        '
        'Kryptoncheckbox7
        '
        Me.Kryptoncheckbox7.Location = New System.Drawing.Point(10, 20)
        Me.Kryptoncheckbox7.Name = "Kryptoncheckbox7"
        Me.Kryptoncheckbox7.Values.Text = "Delay:"
        Me.Kryptoncheckbox7.TabIndex = 0
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(150, 18)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.NumericUpDown7.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(215, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "seconds"
        Me.Label11.AutoSize = True
        Me.Label11.TabIndex = 2
        '
        'Kryptoncheckbox10
        '
        Me.Kryptoncheckbox10.Location = New System.Drawing.Point(10, 46)
        Me.Kryptoncheckbox10.Name = "Kryptoncheckbox10"
        Me.Kryptoncheckbox10.Values.Text = "Force programs to close"
        Me.Kryptoncheckbox10.TabIndex = 3
        '
        'Kryptoncheckbox4
        '
        Me.Kryptoncheckbox4.Location = New System.Drawing.Point(10, 72)
        Me.Kryptoncheckbox4.Name = "Kryptoncheckbox4"
        Me.Kryptoncheckbox4.Values.Text = "Play a sound"
        Me.Kryptoncheckbox4.TabIndex = 4
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(150, 68)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(90, 24)
        Me.KryptonButton1.Values.Text = "Sound..."
        Me.KryptonButton1.TabIndex = 5
        '
        'Kryptoncheckbox6
        '
        Me.Kryptoncheckbox6.Location = New System.Drawing.Point(10, 100)
        Me.Kryptoncheckbox6.Name = "Kryptoncheckbox6"
        Me.Kryptoncheckbox6.Values.Text = "Show a message"
        Me.Kryptoncheckbox6.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Title:"
        Me.Label9.AutoSize = True
        Me.Label9.TabIndex = 7
        '
        'Kryptontextbox6
        '
        Me.Kryptontextbox6.Location = New System.Drawing.Point(60, 122)
        Me.Kryptontextbox6.Name = "Kryptontextbox6"
        Me.Kryptontextbox6.Size = New System.Drawing.Size(240, 20)
        Me.Kryptontextbox6.Text = "Gartalin Shutdown Scheduler"
        Me.Kryptontextbox6.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Text:"
        Me.Label10.AutoSize = True
        Me.Label10.TabIndex = 9
        '
        'Kryptontextbox7
        '
        Me.Kryptontextbox7.Location = New System.Drawing.Point(60, 148)
        Me.Kryptontextbox7.Name = "Kryptontextbox7"
        Me.Kryptontextbox7.Size = New System.Drawing.Size(240, 20)
        Me.Kryptontextbox7.Text = "Your computer is shutting down. Please, save your work and then press OK button to shutdown."
        Me.Kryptontextbox7.TabIndex = 10
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(276, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Kryptoncheckbox8)
        Me.GroupBox3.Controls.Add(Me.ListView2)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(324, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(308, 180)
        Me.GroupBox3.Text = "Run first"
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.TabIndex = 5
        '
        'Kryptoncheckbox8
        '
        Me.Kryptoncheckbox8.Location = New System.Drawing.Point(10, 20)
        Me.Kryptoncheckbox8.Name = "Kryptoncheckbox8"
        Me.Kryptoncheckbox8.Values.Text = "Run these programs first:"
        Me.Kryptoncheckbox8.TabIndex = 0
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(10, 44)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(288, 126)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ListView2.FullRowSelect = True
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.TabIndex = 1
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(274, 14)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.TabStop = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Program"
        Me.ColumnHeader1.Width = 260
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Program"
        Me.ColumnHeader3.Width = 260
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowInformationWindowToolStripMenuItem, Me.ShowInfoWindowOptionsToolStripMenuItem, Me.ToolStripSeparator5, Me.ShutdownNowToolStripMenuItem, Me.ToolStripSeparator6, Me.AbortScheduleToolStripMenuItem, Me.ToolStripSeparator7, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ShowInformationWindowToolStripMenuItem
        '
        Me.ShowInformationWindowToolStripMenuItem.Name = "ShowInformationWindowToolStripMenuItem"
        Me.ShowInformationWindowToolStripMenuItem.Text = "Show information window"
        '
        'ShowInfoWindowOptionsToolStripMenuItem
        '
        Me.ShowInfoWindowOptionsToolStripMenuItem.Name = "ShowInfoWindowOptionsToolStripMenuItem"
        Me.ShowInfoWindowOptionsToolStripMenuItem.Text = "Show info. window options"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ShutdownNowToolStripMenuItem
        '
        Me.ShutdownNowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShutdownToolStripMenuItem, Me.RestartToolStripMenuItem, Me.StandByToolStripMenuItem, Me.LogOffToolStripMenuItem})
        Me.ShutdownNowToolStripMenuItem.Name = "ShutdownNowToolStripMenuItem"
        Me.ShutdownNowToolStripMenuItem.Text = "Shutdown now"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'AbortScheduleToolStripMenuItem
        '
        Me.AbortScheduleToolStripMenuItem.Name = "AbortScheduleToolStripMenuItem"
        Me.AbortScheduleToolStripMenuItem.Text = "Create schedule"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ShutdownToolStripMenuItem
        '
        Me.ShutdownToolStripMenuItem.Name = "ShutdownToolStripMenuItem"
        Me.ShutdownToolStripMenuItem.Text = "Shutdown"
        '
        'RestartToolStripMenuItem
        '
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        Me.RestartToolStripMenuItem.Text = "Restart"
        '
        'StandByToolStripMenuItem
        '
        Me.StandByToolStripMenuItem.Name = "StandByToolStripMenuItem"
        Me.StandByToolStripMenuItem.Text = "Stand by"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Text = "Log off"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddProgramToolStripMenuItem, Me.RemoveProgramToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'AddProgramToolStripMenuItem
        '
        Me.AddProgramToolStripMenuItem.Name = "AddProgramToolStripMenuItem"
        Me.AddProgramToolStripMenuItem.Text = "Add program"
        '
        'RemoveProgramToolStripMenuItem
        '
        Me.RemoveProgramToolStripMenuItem.Name = "RemoveProgramToolStripMenuItem"
        Me.RemoveProgramToolStripMenuItem.Text = "Remove program"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddProgramToolStripMenuItem1, Me.RemoveProgramToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        '
        'AddProgramToolStripMenuItem1
        '
        Me.AddProgramToolStripMenuItem1.Name = "AddProgramToolStripMenuItem1"
        Me.AddProgramToolStripMenuItem1.Text = "Add program"
        '
        'RemoveProgramToolStripMenuItem1
        '
        Me.RemoveProgramToolStripMenuItem1.Name = "RemoveProgramToolStripMenuItem1"
        Me.RemoveProgramToolStripMenuItem1.Text = "Remove program"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "Gartalin Shutdown Scheduler"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 620)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin Shutdown Scheduler"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Kryptoncheckbox4 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Kryptoncheckbox3 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Kryptoncheckbox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Kryptoncheckbox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Kryptoncheckbox5 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Kryptoncheckbox7 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Kryptontextbox7 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Kryptontextbox6 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Kryptoncheckbox6 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Kryptoncheckbox8 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowInformationWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowInfoWindowOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShutdownNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbortScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShutdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandByToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddProgramToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveProgramToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
