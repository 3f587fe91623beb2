' A form that polls CPU load and physical and virtual memory, shows them in labels, progress bars,
' a history graph and the window title, and can start a memory free. Each Timer1 tick reads the
' performance counter and My.Computer.Info, converts bytes to whole megabytes and colours a status
' label by how little RAM is free. On that tick it may then call OptimizeMemory once, when free
' RAM falls below trykeep, optionally gated by CPU load. Timer2 calls OptimizeMemory on every
' tick. totalmem and vitmem are divisors on each tick, and the Rams, globs and Status text arrays
' are read there, so all of them must be set before Timer1 starts.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Timer2 As System.Windows.Forms.Timer
    Private WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Private WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents Timer3 As System.Windows.Forms.Timer
    Private WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Private WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents ToolStripProgressBar2 As System.Windows.Forms.ToolStripProgressBar
    Private WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TrackingControl1 As MzRamBooster.TrackingControl
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Private WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Whole-percent CPU load, refreshed on each Timer1 tick and reused later in the same tick by
    ''' the CPU gate.
    ''' </summary>
    Private cputime As Integer
    ''' <summary>
    ''' freemem, totalmem, vitfree and vitmem hold megabytes, matching the units of trykeep and the
    ''' label text.
    ''' </summary>
    Private freemem As Long
    Private totalmem As Long
    Private vitfree As Long
    Private vitmem As Long
    Private HowManyRam As Long
    Private NoOptimizations As Integer
    Private trykeep As Integer
    Private tryincrease As Integer
    Private everytime As Integer
    Private autoopti As Integer
    ''' <summary>
    ''' Starts True, so the automatic free is armed as soon as the form exists.
    ''' </summary>
    Private pauce1 As Boolean = True
    Private ramcpu As Boolean
    Private cpuon As Boolean
    Private obeep As Boolean
    Private Rams(5) As String
    Private globs(5) As String
    Private Status(4) As String
    Private xmlDoc As New System.Xml.XmlDocument
    ''' <summary>
    ''' Source of the CPU percentage read at the top of each Timer1 tick.
    ''' </summary>
    Private perfcounter As New ReopenablePerformanceCounter
    Private fontN As String = "Arial"
    Private megethos As Single = 8
    Private vourtsa As Brush = Brushes.Black
    ''' <summary>
    ''' EmptyWorkingSet trims a process's working set, and SetProcessWorkingSetSize sets its minimum
    ''' and maximum working set sizes.
    ''' </summary>
    Private Declare Function EmptyWorkingSet Lib "psapi.dll" (ByVal hProcess As IntPtr) As Integer
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32" (ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As IntPtr, ByVal dwMaximumWorkingSetSize As IntPtr) As Integer
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Integer

    Private Sub Timer1_Large_Tick() Handles Timer1.Tick

        ' Int truncates the counter reading, so 37.8 is shown and stored as 37.
        cputime = Int(perfcounter.NextValue())
        Label6.Text = cputime & " %"
        ProgressBar3.Value = cputime
        ' Bytes divided by 1048576 give megabytes, so 3,221,225,472 bytes of free RAM becomes
        ' 3072.
        freemem = Int(My.Computer.Info.AvailablePhysicalMemory / 1048576)
        Label3.Text = Rams(2) & "   " & freemem & " MB (" & Int(((freemem * 100) / totalmem)) & " %)"
        Label11.Text = Rams(3) & "  " & Int((totalmem - freemem)) & " MB (" & Int((((totalmem - freemem) * 100) / totalmem)) & " %)"
        ' The label above truncates with Int, but this Double is rounded when it is converted to
        ' the bar's Integer value. With 2050 MB free of 8000, the label shows 25 % while the bar
        ' shows 26.
        ProgressBar1.Value = (freemem * 100) / totalmem
        vitfree = Int(My.Computer.Info.AvailableVirtualMemory / 1048576)
        Label7.Text = Rams(2) & "   " & vitfree & " MB (" & Int((((vitfree * 100)) / vitmem)) & " %)"
        ProgressBar2.Value = (((vitfree * 100)) / vitmem)
        Me.Text = "Gartalin Ram Booster  [" & freemem & " MB " & globs(1) & "]"
        ' Adds the free-RAM percentage as the newest point in the history graph.
        TrackingControl1.AddValue(freemem * 100 / totalmem)
        ' Only the first matching threshold applies. With 8000 MB total, the cut-offs are 400, 800
        ' and 1200 MB, so 700 MB free selects Status(2) in red, and 1200 MB or more selects
        ' Status(4) in navy.
        If freemem < totalmem * (5 / 100) Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(3)
        ElseIf freemem < totalmem * (10 / 100) Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(2)
        ElseIf freemem < totalmem * (15 / 100) Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(1)
        Else
            Label29.ForeColor = Color.Navy
            Label29.Text = Status(4)
        End If
        ' pauce1 arms a one-shot automatic free. It is cleared here before OptimizeMemory runs,
        ' which calls this tick again, so it will not fire again on that or later ticks.
        If pauce1 = True Then


            ' trykeep is compared directly with freemem, so it is in megabytes.
            If freemem < trykeep Then
                If ramcpu = True Then
                    ' Falls back to "20" when the OptCpuVal value is absent. The result is then
                    ' converted to Integer. cputime is the reading taken at the top of this tick.
                    Dim CPUval As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpuVal", "20")
                    ' With CPUval 20, a reading of 12 frees memory now. A reading of 35 skips the
                    ' free, and pauce1 stays True so a later tick can retry.
                    If cputime < CPUval Then
                        pauce1 = False
                        Call OptimizeMemory()

                    End If
                Else

                    pauce1 = False
                    Call OptimizeMemory()
                End If

            End If
        End If
    End Sub
    Private Sub Timer2_Tick() Handles Timer2.Tick
        ' Runs on every tick regardless of free memory, CPU load or pauce1.
        Call OptimizeMemory()

    End Sub

End Class
