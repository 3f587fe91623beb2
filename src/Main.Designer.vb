Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.SysInfo = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonNumericUpDown1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TrackingControl1 = New TrackingControl
        Me.SpeedUp = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonNumericUpDown4 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonNumericUpDown3 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonNumericUpDown2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.TrayOpts = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton5 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.KryptonColorButton1 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton
        Me.Optns = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonNumericUpDown8 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonNumericUpDown7 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonNumericUpDown6 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonNumericUpDown5 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonNumericUpDown10 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonNumericUpDown9 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckBox12 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2007BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SparkleOrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparklePurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2003ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfessionalSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.SysInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SysInfo.Panel.SuspendLayout()
        Me.SysInfo.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SpeedUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpeedUp.Panel.SuspendLayout()
        Me.SpeedUp.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.TrayOpts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayOpts.Panel.SuspendLayout()
        Me.TrayOpts.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Optns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Optns.Panel.SuspendLayout()
        Me.Optns.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.TableLayoutPanel9)
        Me.KryptonPanel1.Controls.Add(Me.KryptonButton4)
        Me.KryptonPanel1.Controls.Add(Me.KryptonButton3)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Controls.Add(Me.SysInfo)
        Me.KryptonPanel1.Controls.Add(Me.SpeedUp)
        Me.KryptonPanel1.Controls.Add(Me.TrayOpts)
        Me.KryptonPanel1.Controls.Add(Me.Optns)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = CType(41, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel1.Size = New System.Drawing.Size(709, 418)
        Me.KryptonPanel1.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.27273!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.26263!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.22222!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.24242!))
        Me.TableLayoutPanel9.Controls.Add(Me.KryptonCheckButton1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.KryptonCheckButton3, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.KryptonCheckButton2, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.KryptonCheckButton4, 3, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(8, 54)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(694, 38)
        Me.TableLayoutPanel9.TabIndex = 38
        '
        'KryptonCheckButton1
        '
        Me.KryptonCheckButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(183, 30)
        Me.KryptonCheckButton1.TabIndex = 1
        Me.KryptonCheckButton1.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Chart
        Me.KryptonCheckButton1.Values.Text = "System Information"
        '
        'KryptonCheckButton3
        '
        Me.KryptonCheckButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton3.Location = New System.Drawing.Point(192, 3)
        Me.KryptonCheckButton3.Name = "KryptonCheckButton3"
        Me.KryptonCheckButton3.Size = New System.Drawing.Size(176, 30)
        Me.KryptonCheckButton3.TabIndex = 3
        Me.KryptonCheckButton3.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Cache_1
        Me.KryptonCheckButton3.Values.Text = "System SpeedUp"
        '
        'KryptonCheckButton2
        '
        Me.KryptonCheckButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton2.Location = New System.Drawing.Point(374, 3)
        Me.KryptonCheckButton2.Name = "KryptonCheckButton2"
        Me.KryptonCheckButton2.Size = New System.Drawing.Size(148, 30)
        Me.KryptonCheckButton2.TabIndex = 2
        Me.KryptonCheckButton2.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Repair
        Me.KryptonCheckButton2.Values.Text = "Options"
        '
        'KryptonCheckButton4
        '
        Me.KryptonCheckButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton4.Location = New System.Drawing.Point(528, 3)
        Me.KryptonCheckButton4.Name = "KryptonCheckButton4"
        Me.KryptonCheckButton4.Size = New System.Drawing.Size(163, 30)
        Me.KryptonCheckButton4.TabIndex = 20
        Me.KryptonCheckButton4.Values.Image = Global.MzRAMBooster.My.Resources.Resources.DLL_File
        Me.KryptonCheckButton4.Values.Text = "Tray Icon Options"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton4.Location = New System.Drawing.Point(571, 343)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(130, 30)
        Me.KryptonButton4.TabIndex = 35
        Me.KryptonButton4.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Settings_2
        Me.KryptonButton4.Values.Text = "Settings"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(578, 379)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(119, 29)
        Me.KryptonButton3.TabIndex = 34
        Me.KryptonButton3.Values.Image = Global.MzRAMBooster.My.Resources.Resources._Error
        Me.KryptonButton3.Values.Text = "Exit"
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(568, 97)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.Panel1)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(136, 231)
        Me.KryptonHeaderGroup1.TabIndex = 15
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Tasks"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Global.MzRAMBooster.My.Resources.Resources.GoLtrHS
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 199)
        Me.Panel1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(134, 199)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.MzRAMBooster.My.Resources.Resources.Vista_Disk_Defragmenter
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(132, 51)
        Me.ToolStripButton1.Text = "Smart Optimize"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = Global.MzRAMBooster.My.Resources.Resources.Hardware
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(132, 51)
        Me.ToolStripButton2.Text = "Recover RAM"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = Global.MzRAMBooster.My.Resources.Resources.Update
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(132, 51)
        Me.ToolStripButton3.Text = "Cpu Boost"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonBorderEdge1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = CType(7, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel2.Size = New System.Drawing.Size(709, 50)
        Me.KryptonPanel2.TabIndex = 0
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(611, 8)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(77, 34)
        Me.KryptonLinkLabel1.TabIndex = 1
        Me.KryptonLinkLabel1.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Technical_Support
        Me.KryptonLinkLabel1.Values.Text = "About"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(0, 49)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(709, 1)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(15, 4)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(323, 42)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.ExtraText = "Gartalin Ultimate Tools"
        Me.KryptonLabel1.Values.Image = Global.MzRAMBooster.My.Resources.Resources.RAM
        Me.KryptonLabel1.Values.Text = "Gartalin RAM Booster"
        '
        'SysInfo
        '
        Me.SysInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SysInfo.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.SysInfo.HeaderVisiblePrimary = False
        Me.SysInfo.HeaderVisibleSecondary = False
        Me.SysInfo.Location = New System.Drawing.Point(6, 96)
        Me.SysInfo.Name = "SysInfo"
        '
        'SysInfo.Panel
        '
        Me.SysInfo.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.SysInfo.Panel.Controls.Add(Me.GroupBox13)
        Me.SysInfo.Panel.Controls.Add(Me.GroupBox12)
        Me.SysInfo.Panel.Controls.Add(Me.GroupBox2)
        Me.SysInfo.Panel.Controls.Add(Me.GroupBox1)
        Me.SysInfo.Size = New System.Drawing.Size(556, 316)
        Me.SysInfo.TabIndex = 32
        Me.SysInfo.ValuesPrimary.Heading = "System Information"
        Me.SysInfo.ValuesPrimary.Image = Nothing
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonGroupBox1.AutoSize = True
        Me.KryptonGroupBox1.GroupBackStyle = CType(28, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(282, 258)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.TableLayoutPanel2)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(208, 36)
        Me.KryptonGroupBox1.TabIndex = 12
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonNumericUpDown1, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 5)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(114, 20)
        Me.KryptonLabel2.TabIndex = 18
        Me.KryptonLabel2.Values.Image = Global.MzRAMBooster.My.Resources.Resources.GoLtrHS
        Me.KryptonLabel2.Values.Text = "Update Interval:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel3.Location = New System.Drawing.Point(173, 5)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(28, 20)
        Me.KryptonLabel3.TabIndex = 20
        Me.KryptonLabel3.Values.Text = "sec"
        '
        'KryptonNumericUpDown1
        '
        Me.KryptonNumericUpDown1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonNumericUpDown1.Location = New System.Drawing.Point(123, 4)
        Me.KryptonNumericUpDown1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.KryptonNumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown1.Name = "KryptonNumericUpDown1"
        Me.KryptonNumericUpDown1.Size = New System.Drawing.Size(44, 22)
        Me.KryptonNumericUpDown1.TabIndex = 19
        Me.KryptonNumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.ProgressBar3)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox13.Location = New System.Drawing.Point(10, 249)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(220, 56)
        Me.GroupBox13.TabIndex = 17
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Total Cpu Usage:"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar3.BackColor = System.Drawing.Color.Red
        Me.ProgressBar3.Location = New System.Drawing.Point(13, 26)
        Me.ProgressBar3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(153, 16)
        Me.ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar3.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(178, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "-- %"
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.Label14)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(10, 149)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(208, 93)
        Me.GroupBox12.TabIndex = 16
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "General Information:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(15, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(118, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Total MB Recovered: 0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(15, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(108, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Total Optimizations: 0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ProgressBar2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(228, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(316, 93)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Virtual Memory Information:"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar2.Location = New System.Drawing.Point(11, 72)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(294, 13)
        Me.ProgressBar2.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(18, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Total Memory: - MB"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(18, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Free Memory:  - MB"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TrackingControl1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(533, 129)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Physical Memory (RAM) Information:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(229, 104)
        Me.ProgressBar1.Maximum = 101
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(293, 16)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(231, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Total Memory: - MB"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(231, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Free Memory:  - MB"
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(231, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Used Memory: - MB"
        '
        'TrackingControl1
        '
        Me.TrackingControl1.BackColor = System.Drawing.Color.Black
        Me.TrackingControl1.Capacity = 100
        Me.TrackingControl1.KeepFromClearing = 0
        Me.TrackingControl1.Location = New System.Drawing.Point(11, 23)
        Me.TrackingControl1.Name = "TrackingControl1"
        Me.TrackingControl1.Size = New System.Drawing.Size(209, 91)
        Me.TrackingControl1.TabIndex = 11
        Me.TrackingControl1.Text = "TrackingControl1"
        '
        'SpeedUp
        '
        Me.SpeedUp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SpeedUp.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.SpeedUp.HeaderVisiblePrimary = False
        Me.SpeedUp.HeaderVisibleSecondary = False
        Me.SpeedUp.Location = New System.Drawing.Point(6, 96)
        Me.SpeedUp.Name = "SpeedUp"
        '
        'SpeedUp.Panel
        '
        Me.SpeedUp.Panel.Controls.Add(Me.KryptonButton2)
        Me.SpeedUp.Panel.Controls.Add(Me.KryptonButton1)
        Me.SpeedUp.Panel.Controls.Add(Me.GroupBox5)
        Me.SpeedUp.Panel.Controls.Add(Me.GroupBox4)
        Me.SpeedUp.Panel.Controls.Add(Me.GroupBox3)
        Me.SpeedUp.Size = New System.Drawing.Size(556, 316)
        Me.SpeedUp.TabIndex = 31
        Me.SpeedUp.ValuesPrimary.Heading = "System SpeedUp"
        Me.SpeedUp.ValuesPrimary.Image = Nothing
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.Location = New System.Drawing.Point(400, 259)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(131, 29)
        Me.KryptonButton2.TabIndex = 3
        Me.KryptonButton2.Values.Image = Global.MzRAMBooster.My.Resources.Resources.GoLtrHS
        Me.KryptonButton2.Values.Text = "Apply Values"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(387, 222)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(157, 28)
        Me.KryptonButton1.TabIndex = 2
        Me.KryptonButton1.Values.Text = "Recommended Values"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox5.Location = New System.Drawing.Point(304, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(242, 128)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cpu Priority Tweaks"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.KryptonRadioButton3, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.KryptonRadioButton1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.KryptonRadioButton2, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(7, 20)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(227, 101)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(3, 69)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(116, 20)
        Me.KryptonRadioButton3.TabIndex = 2
        Me.KryptonRadioButton3.Values.Text = "Windows Default"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(192, 20)
        Me.KryptonRadioButton1.TabIndex = 0
        Me.KryptonRadioButton1.Values.Text = "Boost Foreground Applications"
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(3, 36)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(155, 20)
        Me.KryptonRadioButton2.TabIndex = 1
        Me.KryptonRadioButton2.Values.Text = "Boost Background Tasks"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox4.Controls.Add(Me.KryptonCheckBox5)
        Me.GroupBox4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 167)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(366, 145)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Shutdown Tweaks"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonNumericUpDown4, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel9, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel8, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel7, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel4, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonNumericUpDown3, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel5, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonNumericUpDown2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.KryptonLabel6, 0, 2)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 43)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(355, 98)
        Me.TableLayoutPanel8.TabIndex = 4
        '
        'KryptonNumericUpDown4
        '
        Me.KryptonNumericUpDown4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonNumericUpDown4.Location = New System.Drawing.Point(198, 67)
        Me.KryptonNumericUpDown4.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.KryptonNumericUpDown4.Name = "KryptonNumericUpDown4"
        Me.KryptonNumericUpDown4.Size = New System.Drawing.Size(59, 22)
        Me.KryptonNumericUpDown4.TabIndex = 11
        Me.KryptonNumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel9.Location = New System.Drawing.Point(263, 71)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel9.TabIndex = 8
        Me.KryptonLabel9.Values.Text = "msec"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel8.Location = New System.Drawing.Point(263, 38)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel8.TabIndex = 7
        Me.KryptonLabel8.Values.Text = "msec"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel7.Location = New System.Drawing.Point(263, 6)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel7.TabIndex = 2
        Me.KryptonLabel7.Values.Text = "msec"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 6)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(157, 20)
        Me.KryptonLabel4.TabIndex = 4
        Me.KryptonLabel4.Values.Text = "Hung Application Timeout:"
        '
        'KryptonNumericUpDown3
        '
        Me.KryptonNumericUpDown3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonNumericUpDown3.Location = New System.Drawing.Point(198, 35)
        Me.KryptonNumericUpDown3.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.KryptonNumericUpDown3.Name = "KryptonNumericUpDown3"
        Me.KryptonNumericUpDown3.Size = New System.Drawing.Size(59, 22)
        Me.KryptonNumericUpDown3.TabIndex = 10
        Me.KryptonNumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 38)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(189, 20)
        Me.KryptonLabel5.TabIndex = 5
        Me.KryptonLabel5.Values.Text = "Wait To Kill Application Timeout:"
        '
        'KryptonNumericUpDown2
        '
        Me.KryptonNumericUpDown2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonNumericUpDown2.Location = New System.Drawing.Point(198, 3)
        Me.KryptonNumericUpDown2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.KryptonNumericUpDown2.Name = "KryptonNumericUpDown2"
        Me.KryptonNumericUpDown2.Size = New System.Drawing.Size(59, 22)
        Me.KryptonNumericUpDown2.TabIndex = 9
        Me.KryptonNumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel6.Location = New System.Drawing.Point(3, 71)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(165, 20)
        Me.KryptonLabel6.TabIndex = 6
        Me.KryptonLabel6.Values.Text = "Wait To Kill Service Timeout:"
        '
        'KryptonCheckBox5
        '
        Me.KryptonCheckBox5.Location = New System.Drawing.Point(13, 20)
        Me.KryptonCheckBox5.Name = "KryptonCheckBox5"
        Me.KryptonCheckBox5.Size = New System.Drawing.Size(185, 20)
        Me.KryptonCheckBox5.TabIndex = 0
        Me.KryptonCheckBox5.Values.Text = "Automatic End Running Tasks"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkOrange
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(290, 150)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "System Tweaks"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonCheckBox4, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonCheckBox3, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonCheckBox2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonCheckBox1, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(4, 17)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(276, 127)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'KryptonCheckBox4
        '
        Me.KryptonCheckBox4.Location = New System.Drawing.Point(3, 96)
        Me.KryptonCheckBox4.Name = "KryptonCheckBox4"
        Me.KryptonCheckBox4.Size = New System.Drawing.Size(196, 20)
        Me.KryptonCheckBox4.TabIndex = 3
        Me.KryptonCheckBox4.Values.Text = "Automatic Unload Unused DLLs"
        '
        'KryptonCheckBox3
        '
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(3, 65)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(245, 20)
        Me.KryptonCheckBox3.TabIndex = 2
        Me.KryptonCheckBox3.Values.Text = "Always keep Windows Kernel In Memory"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(3, 34)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(185, 20)
        Me.KryptonCheckBox2.TabIndex = 1
        Me.KryptonCheckBox2.Values.Text = "Disable 8.3 Filename Creation"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(247, 20)
        Me.KryptonCheckBox1.TabIndex = 0
        Me.KryptonCheckBox1.Values.Text = "Disable NTFS 'Last Access Update Stamp'"
        '
        'TrayOpts
        '
        Me.TrayOpts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrayOpts.HeaderVisiblePrimary = False
        Me.TrayOpts.HeaderVisibleSecondary = False
        Me.TrayOpts.Location = New System.Drawing.Point(6, 96)
        Me.TrayOpts.Name = "TrayOpts"
        '
        'TrayOpts.Panel
        '
        Me.TrayOpts.Panel.Controls.Add(Me.KryptonHeader1)
        Me.TrayOpts.Panel.Controls.Add(Me.GroupBox9)
        Me.TrayOpts.Size = New System.Drawing.Size(556, 316)
        Me.TrayOpts.TabIndex = 36
        Me.TrayOpts.ValuesPrimary.Image = CType(resources.GetObject("TrayOpts.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Location = New System.Drawing.Point(21, 20)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(271, 31)
        Me.KryptonHeader1.TabIndex = 0
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Numeric Tray Icon Options:"
        Me.KryptonHeader1.Values.Image = Global.MzRAMBooster.My.Resources.Resources.Window_Style
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox9.Location = New System.Drawing.Point(14, 26)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(526, 203)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonRadioButton4, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonRadioButton5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonColorButton1, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(43, 47)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(473, 124)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'KryptonRadioButton4
        '
        Me.KryptonRadioButton4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonRadioButton4.Location = New System.Drawing.Point(3, 83)
        Me.KryptonRadioButton4.Name = "KryptonRadioButton4"
        Me.KryptonRadioButton4.Size = New System.Drawing.Size(141, 20)
        Me.KryptonRadioButton4.TabIndex = 0
        Me.KryptonRadioButton4.Values.Text = "Gartalin RAM Booster Icon"
        '
        'KryptonRadioButton5
        '
        Me.KryptonRadioButton5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonRadioButton5.Checked = True
        Me.KryptonRadioButton5.Location = New System.Drawing.Point(3, 21)
        Me.KryptonRadioButton5.Name = "KryptonRadioButton5"
        Me.KryptonRadioButton5.Size = New System.Drawing.Size(109, 20)
        Me.KryptonRadioButton5.TabIndex = 1
        Me.KryptonRadioButton5.Values.Text = "Show Free RAM"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.MzRAMBooster.My.Resources.Resources.RAM
        Me.PictureBox1.Location = New System.Drawing.Point(150, 81)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'KryptonColorButton1
        '
        Me.KryptonColorButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonColorButton1.Location = New System.Drawing.Point(150, 18)
        Me.KryptonColorButton1.MaxRecentColors = 16
        Me.KryptonColorButton1.Name = "KryptonColorButton1"
        Me.KryptonColorButton1.SchemeStandard = ComponentFactory.Krypton.Toolkit.ColorScheme.OfficeStandard
        Me.KryptonColorButton1.SchemeThemes = ComponentFactory.Krypton.Toolkit.ColorScheme.None
        Me.KryptonColorButton1.Size = New System.Drawing.Size(191, 25)
        Me.KryptonColorButton1.Splitter = False
        Me.KryptonColorButton1.TabIndex = 3
        Me.KryptonColorButton1.Values.Image = CType(resources.GetObject("KryptonColorButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonColorButton1.Values.Text = "Numeric Tray Icon Color"
        Me.KryptonColorButton1.VisibleMoreColors = False
        Me.KryptonColorButton1.VisibleNoColor = False
        Me.KryptonColorButton1.VisibleRecent = False
        Me.KryptonColorButton1.VisibleThemes = False
        '
        'Optns
        '
        Me.Optns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Optns.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.Optns.HeaderVisiblePrimary = False
        Me.Optns.HeaderVisibleSecondary = False
        Me.Optns.Location = New System.Drawing.Point(6, 96)
        Me.Optns.Name = "Optns"
        '
        'Optns.Panel
        '
        Me.Optns.Panel.Controls.Add(Me.KryptonButton5)
        Me.Optns.Panel.Controls.Add(Me.KryptonButton6)
        Me.Optns.Panel.Controls.Add(Me.GroupBox8)
        Me.Optns.Panel.Controls.Add(Me.GroupBox7)
        Me.Optns.Panel.Controls.Add(Me.GroupBox6)
        Me.Optns.Size = New System.Drawing.Size(556, 316)
        Me.Optns.TabIndex = 33
        Me.Optns.ValuesPrimary.Heading = "Options"
        Me.Optns.ValuesPrimary.Image = Nothing
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton5.Location = New System.Drawing.Point(359, 275)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(138, 29)
        Me.KryptonButton5.TabIndex = 32
        Me.KryptonButton5.Values.Image = Global.MzRAMBooster.My.Resources.Resources.GoLtrHS
        Me.KryptonButton5.Values.Text = "Apply Values"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton6.Location = New System.Drawing.Point(346, 239)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(165, 29)
        Me.KryptonButton6.TabIndex = 31
        Me.KryptonButton6.Values.Text = "Recommended Values"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox8.ForeColor = System.Drawing.Color.OrangeRed
        Me.GroupBox8.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(534, 135)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Optimize Options"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonNumericUpDown8, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonNumericUpDown7, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonNumericUpDown6, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel10, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel12, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonCheckBox6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonCheckBox7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonNumericUpDown5, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(511, 112)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'KryptonNumericUpDown8
        '
        Me.KryptonNumericUpDown8.Location = New System.Drawing.Point(335, 87)
        Me.KryptonNumericUpDown8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.KryptonNumericUpDown8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown8.Name = "KryptonNumericUpDown8"
        Me.KryptonNumericUpDown8.Size = New System.Drawing.Size(60, 22)
        Me.KryptonNumericUpDown8.TabIndex = 9
        Me.KryptonNumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonNumericUpDown7
        '
        Me.KryptonNumericUpDown7.Location = New System.Drawing.Point(335, 59)
        Me.KryptonNumericUpDown7.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.KryptonNumericUpDown7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown7.Name = "KryptonNumericUpDown7"
        Me.KryptonNumericUpDown7.Size = New System.Drawing.Size(60, 22)
        Me.KryptonNumericUpDown7.TabIndex = 8
        Me.KryptonNumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonNumericUpDown6
        '
        Me.KryptonNumericUpDown6.Location = New System.Drawing.Point(335, 31)
        Me.KryptonNumericUpDown6.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.KryptonNumericUpDown6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown6.Name = "KryptonNumericUpDown6"
        Me.KryptonNumericUpDown6.Size = New System.Drawing.Size(60, 22)
        Me.KryptonNumericUpDown6.TabIndex = 7
        Me.KryptonNumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(264, 20)
        Me.KryptonLabel10.TabIndex = 1
        Me.KryptonLabel10.Values.Text = "Automatic optimize, if free RAM is below (MB):"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(3, 31)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(260, 20)
        Me.KryptonLabel12.TabIndex = 3
        Me.KryptonLabel12.Values.Text = "Pause between Auto-Optimizations (minutes):"
        '
        'KryptonCheckBox6
        '
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(3, 59)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(220, 20)
        Me.KryptonCheckBox6.TabIndex = 4
        Me.KryptonCheckBox6.Values.Text = "Automatic optimize every (minutes):"
        '
        'KryptonCheckBox7
        '
        Me.KryptonCheckBox7.Location = New System.Drawing.Point(3, 87)
        Me.KryptonCheckBox7.Name = "KryptonCheckBox7"
        Me.KryptonCheckBox7.Size = New System.Drawing.Size(264, 20)
        Me.KryptonCheckBox7.TabIndex = 5
        Me.KryptonCheckBox7.Values.Text = "Optimize when CPU usage is lower than (%):"
        '
        'KryptonNumericUpDown5
        '
        Me.KryptonNumericUpDown5.Location = New System.Drawing.Point(335, 3)
        Me.KryptonNumericUpDown5.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.KryptonNumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown5.Name = "KryptonNumericUpDown5"
        Me.KryptonNumericUpDown5.Size = New System.Drawing.Size(60, 22)
        Me.KryptonNumericUpDown5.TabIndex = 6
        Me.KryptonNumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox7.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox7.Location = New System.Drawing.Point(314, 149)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(228, 80)
        Me.GroupBox7.TabIndex = 29
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Recover Options"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonNumericUpDown10, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonNumericUpDown9, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel14, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel13, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(212, 61)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'KryptonNumericUpDown10
        '
        Me.KryptonNumericUpDown10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonNumericUpDown10.Location = New System.Drawing.Point(140, 34)
        Me.KryptonNumericUpDown10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown10.Name = "KryptonNumericUpDown10"
        Me.KryptonNumericUpDown10.Size = New System.Drawing.Size(55, 22)
        Me.KryptonNumericUpDown10.TabIndex = 8
        Me.KryptonNumericUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonNumericUpDown9
        '
        Me.KryptonNumericUpDown9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonNumericUpDown9.Location = New System.Drawing.Point(140, 4)
        Me.KryptonNumericUpDown9.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.KryptonNumericUpDown9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KryptonNumericUpDown9.Name = "KryptonNumericUpDown9"
        Me.KryptonNumericUpDown9.Size = New System.Drawing.Size(55, 22)
        Me.KryptonNumericUpDown9.TabIndex = 7
        Me.KryptonNumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel14.Location = New System.Drawing.Point(12, 35)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(99, 20)
        Me.KryptonLabel14.TabIndex = 1
        Me.KryptonLabel14.Values.Text = "Number of tries:"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 5)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(118, 20)
        Me.KryptonLabel13.TabIndex = 0
        Me.KryptonLabel13.Values.Text = "Try to recover (MB):"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox6.Location = New System.Drawing.Point(8, 147)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(301, 163)
        Me.GroupBox6.TabIndex = 28
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "General Options"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonCheckBox12, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonCheckBox8, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonCheckBox11, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonCheckBox9, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonCheckBox10, 0, 2)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(7, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(282, 142)
        Me.TableLayoutPanel5.TabIndex = 33
        '
        'KryptonCheckBox12
        '
        Me.KryptonCheckBox12.Location = New System.Drawing.Point(3, 115)
        Me.KryptonCheckBox12.Name = "KryptonCheckBox12"
        Me.KryptonCheckBox12.Size = New System.Drawing.Size(182, 20)
        Me.KryptonCheckBox12.TabIndex = 27
        Me.KryptonCheckBox12.Values.Text = "Check for updates on startup"
        '
        'KryptonCheckBox8
        '
        Me.KryptonCheckBox8.Location = New System.Drawing.Point(3, 3)
        Me.KryptonCheckBox8.Name = "KryptonCheckBox8"
        Me.KryptonCheckBox8.Size = New System.Drawing.Size(161, 20)
        Me.KryptonCheckBox8.TabIndex = 23
        Me.KryptonCheckBox8.Values.Text = "Load on windows startup"
        '
        'KryptonCheckBox11
        '
        Me.KryptonCheckBox11.Location = New System.Drawing.Point(3, 87)
        Me.KryptonCheckBox11.Name = "KryptonCheckBox11"
        Me.KryptonCheckBox11.Size = New System.Drawing.Size(145, 20)
        Me.KryptonCheckBox11.TabIndex = 26
        Me.KryptonCheckBox11.Values.Text = "Beep when optimizing"
        '
        'KryptonCheckBox9
        '
        Me.KryptonCheckBox9.Location = New System.Drawing.Point(3, 31)
        Me.KryptonCheckBox9.Name = "KryptonCheckBox9"
        Me.KryptonCheckBox9.Size = New System.Drawing.Size(132, 20)
        Me.KryptonCheckBox9.TabIndex = 24
        Me.KryptonCheckBox9.Values.Text = "Optimize on startup"
        '
        'KryptonCheckBox10
        '
        Me.KryptonCheckBox10.Location = New System.Drawing.Point(3, 59)
        Me.KryptonCheckBox10.Name = "KryptonCheckBox10"
        Me.KryptonCheckBox10.Size = New System.Drawing.Size(128, 20)
        Me.KryptonCheckBox10.TabIndex = 25
        Me.KryptonCheckBox10.Values.Text = "Start in system tray "
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanToolStripMenuItem, Me.GuageToolStripMenuItem, Me.ToolStripSeparator5, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(171, 98)
        '
        'LanToolStripMenuItem
        '
        Me.LanToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Update
        Me.LanToolStripMenuItem.Name = "LanToolStripMenuItem"
        Me.LanToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.LanToolStripMenuItem.Text = "Language"
        '
        'GuageToolStripMenuItem
        '
        Me.GuageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Office2010BlueToolStripMenuItem, Me.Office2010BlackToolStripMenuItem, Me.Office2010SilverToolStripMenuItem, Me.ToolStripSeparator9, Me.Office2007BlueToolStripMenuItem, Me.Office2007BlackToolStripMenuItem, Me.Office2007SilverToolStripMenuItem, Me.ToolStripSeparator7, Me.SparkleOrangeToolStripMenuItem, Me.SparklePurpleToolStripMenuItem, Me.SparkleToolStripMenuItem, Me.ToolStripSeparator8, Me.Office2003ToolStripMenuItem, Me.ProfessionalSystemToolStripMenuItem})
        Me.GuageToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Window_Style
        Me.GuageToolStripMenuItem.Name = "GuageToolStripMenuItem"
        Me.GuageToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.GuageToolStripMenuItem.Text = "Theme"
        '
        'Office2010BlueToolStripMenuItem
        '
        Me.Office2010BlueToolStripMenuItem.Name = "Office2010BlueToolStripMenuItem"
        Me.Office2010BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlueToolStripMenuItem.Text = "Office 2010 - Blue"
        '
        'Office2010BlackToolStripMenuItem
        '
        Me.Office2010BlackToolStripMenuItem.Name = "Office2010BlackToolStripMenuItem"
        Me.Office2010BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlackToolStripMenuItem.Text = "Office 2010 - Black"
        '
        'Office2010SilverToolStripMenuItem
        '
        Me.Office2010SilverToolStripMenuItem.Name = "Office2010SilverToolStripMenuItem"
        Me.Office2010SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010SilverToolStripMenuItem.Text = "Office 2010 - Silver"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(205, 6)
        '
        'Office2007BlueToolStripMenuItem
        '
        Me.Office2007BlueToolStripMenuItem.Name = "Office2007BlueToolStripMenuItem"
        Me.Office2007BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlueToolStripMenuItem.Text = "Office 2007 - Blue"
        '
        'Office2007BlackToolStripMenuItem
        '
        Me.Office2007BlackToolStripMenuItem.Name = "Office2007BlackToolStripMenuItem"
        Me.Office2007BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlackToolStripMenuItem.Text = "Office 2007 - Black"
        '
        'Office2007SilverToolStripMenuItem
        '
        Me.Office2007SilverToolStripMenuItem.Name = "Office2007SilverToolStripMenuItem"
        Me.Office2007SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007SilverToolStripMenuItem.Text = "Office 2007 - Silver"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(205, 6)
        '
        'SparkleOrangeToolStripMenuItem
        '
        Me.SparkleOrangeToolStripMenuItem.Name = "SparkleOrangeToolStripMenuItem"
        Me.SparkleOrangeToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleOrangeToolStripMenuItem.Text = "Sparkle - Orange"
        '
        'SparklePurpleToolStripMenuItem
        '
        Me.SparklePurpleToolStripMenuItem.Name = "SparklePurpleToolStripMenuItem"
        Me.SparklePurpleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparklePurpleToolStripMenuItem.Text = "Sparkle - Purple"
        '
        'SparkleToolStripMenuItem
        '
        Me.SparkleToolStripMenuItem.Name = "SparkleToolStripMenuItem"
        Me.SparkleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleToolStripMenuItem.Text = "Sparkle - Blue"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(205, 6)
        '
        'Office2003ToolStripMenuItem
        '
        Me.Office2003ToolStripMenuItem.Name = "Office2003ToolStripMenuItem"
        Me.Office2003ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2003ToolStripMenuItem.Text = "Professional - Office 2003"
        '
        'ProfessionalSystemToolStripMenuItem
        '
        Me.ProfessionalSystemToolStripMenuItem.Name = "ProfessionalSystemToolStripMenuItem"
        Me.ProfessionalSystemToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ProfessionalSystemToolStripMenuItem.Text = "Professional - System"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(167, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Update1
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Technical_Support
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(709, 418)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(725, 456)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin RAM Booster"
        Me.TopMost = True
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        Me.SysInfo.Panel.ResumeLayout(False)
        Me.SysInfo.Panel.PerformLayout()
        CType(Me.SysInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SysInfo.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SpeedUp.Panel.ResumeLayout(False)
        CType(Me.SpeedUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpeedUp.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TrayOpts.Panel.ResumeLayout(False)
        Me.TrayOpts.Panel.PerformLayout()
        CType(Me.TrayOpts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayOpts.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Optns.Panel.ResumeLayout(False)
        CType(Me.Optns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Optns.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
