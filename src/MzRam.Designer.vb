<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MzRam
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MzRam))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MzRAMBoosterOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoverRAMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CpuBoostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"),System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Gartalin RAM Booster"
        Me.NotifyIcon1.Visible = true
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MzRAMBoosterOptionsToolStripMenuItem,Me.ToolStripSeparator1,Me.OptimizeToolStripMenuItem,Me.RecoverRAMToolStripMenuItem,Me.CpuBoostToolStripMenuItem,Me.ToolStripSeparator2,Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(210, 126)
        '
        'MzRAMBoosterOptionsToolStripMenuItem
        '
        Me.MzRAMBoosterOptionsToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Settings_2
        Me.MzRAMBoosterOptionsToolStripMenuItem.Name = "MzRAMBoosterOptionsToolStripMenuItem"
        Me.MzRAMBoosterOptionsToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.MzRAMBoosterOptionsToolStripMenuItem.Text = "Gartalin RAM Booster Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(206, 6)
        '
        'OptimizeToolStripMenuItem
        '
        Me.OptimizeToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Vista_Disk_Defragmenter
        Me.OptimizeToolStripMenuItem.Name = "OptimizeToolStripMenuItem"
        Me.OptimizeToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.OptimizeToolStripMenuItem.Text = "Smart Optimize"
        '
        'RecoverRAMToolStripMenuItem
        '
        Me.RecoverRAMToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Hardware
        Me.RecoverRAMToolStripMenuItem.Name = "RecoverRAMToolStripMenuItem"
        Me.RecoverRAMToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.RecoverRAMToolStripMenuItem.Text = "Recover RAM"
        '
        'CpuBoostToolStripMenuItem
        '
        Me.CpuBoostToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources.Update
        Me.CpuBoostToolStripMenuItem.Name = "CpuBoostToolStripMenuItem"
        Me.CpuBoostToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.CpuBoostToolStripMenuItem.Text = "Cpu Boost"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(206, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.MzRAMBooster.My.Resources.Resources._Error
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Timer1
        '
        Me.Timer1.Enabled = true
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = true
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'MzRam
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CausesValidation = false
        Me.ClientSize = New System.Drawing.Size(27, 0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "MzRam"
        Me.Opacity = 0R
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notify Icon"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MzRAMBoosterOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecoverRAMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CpuBoostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

End Class
