' Loads saved settings and system memory figures into the window at startup, saves display
' settings on close, and runs the memory and CPU optimization routines. Load reads values from the
' application's registry key and from system keys, falls back to defaults when a value is missing
' or will not convert, and sets up Timer1, Timer2 and Timer4. Timer3 samples free physical memory,
' feeds the graph and tray text, and starts OptimizeMemory when free memory drops below the stored
' threshold. Timer4 re-arms that trigger through the shared pauce1 flag. OptimizeMemory,
' RecoverMemory and SmartOptimize show the alert tray icon while they trim working sets or
' allocate and release large blocks, report the gain through HowMany, and then restore the normal
' icon.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer3_Min_Tick() Handles Timer3.Tick

        ' Bytes are converted to whole megabytes. For example, 3,221,225,472 available bytes /
        ' 1,048,576 gives 3072 MB.
        freemem = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2)
        ' This depends on totalmem being set by Form1_Load, because it is the divisor. With 3072
        ' MB free out of 8192 MB, 307200 / 8192 = 37.5, and Int truncates that to 37.
        Dim freePercent As Integer = Int((freemem * 100) / totalmem)

        TrackingControl1.AddValue(freePercent)
        NotifyIcon1.Text = globs(5) & " " & freemem & " MB (" & freePercent & " %)"

        Timer1.Stop()
        ' pauce1 is cleared as an automatic optimization starts and set again only by the Timer4 tick,
        ' so this runs at most once per Timer4 interval while free memory is below trykeep (MB).
        If pauce1 = True AndAlso freemem < trykeep Then
            If ramcpu = True Then
                ' The CPU threshold is read from the registry on every tick, so a saved change
                ' applies without a restart. The default is 20 when the value is absent.
                Dim CPUval As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpuVal", "20")
                ' Optimization goes ahead only when the counter's reading, truncated to an
                ' integer, is below the threshold. A reading of 19.8 becomes 19, which passes a
                ' threshold of 20.
                cputime = Int(perfcounter.NextValue())
                If cputime < CPUval Then
                    pauce1 = False
                    OptimizeMemory()
                End If
            Else
                ' Clearing the flag before OptimizeMemory keeps later ticks from starting another
                ' run until Timer4 sets it again.
                pauce1 = False
                OptimizeMemory()
            End If
        End If
        If RadioButton6.Checked = True Then
            NumIcon()
        End If
        freePercent = 0
    End Sub

    Private Sub Timer4_PauceBeetwen() Handles Timer4.Tick
        ' This re-arms automatic optimization for Timer3 and also trims this process's own working
        ' set.
        pauce1 = True
        ReduceMemory()
    End Sub

    Private Sub Form1_Close() Handles Me.FormClosing

        ' The font, colour, size and icon style chosen in the window are written to the
        ' application's key. Form1_Load reads them back under the same value names.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharFont", ComboBox1.SelectedIndex, RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharColor", ComboBox2.SelectedIndex, RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharSize", NumericUpDown12.Value, RegistryValueKind.DWord)
        If RadioButton4.Checked = True Then
            ' A value of 0 means RadioButton4 is the icon style and 1 means RadioButton6, which
            ' matches the check in Form1_Load.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Iconidio", "0", RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Iconidio", "1", RegistryValueKind.DWord)
        End If
        ' The tray icon is hidden before exit so it does not stay in the notification area after
        ' the form closes.
        NotifyIcon1.Visible = False
    End Sub

    Private Sub Form1_Load() Handles Me.Load


        BackgroundWorker1.RunWorkerAsync()


        System.Diagnostics.Process.GetCurrentProcess.PriorityBoostEnabled = True

        ' Every memory figure is kept in whole megabytes. The totals must be read before any
        ' percentage below is computed, since they are the divisors.
        vitmem = Int(My.Computer.Info.TotalVirtualMemory / 1024 ^ 2)
        Label5.Text = Rams(4) & "  " & vitmem & " MB"
        totalmem = Int(My.Computer.Info.TotalPhysicalMemory / 1024 ^ 2)
        Label1.Text = Rams(1) & "  " & totalmem & " MB"
        ' The spin box limits are tied to physical memory. With 8192 MB, the two boxes cap at 8142
        ' MB and NumericUpDown3 caps at Int(8192 - 1638.4) = 6553 MB.
        NumericUpDown4.Maximum = totalmem - 50.0
        NumericUpDown5.Maximum = totalmem - 50.0
        NumericUpDown3.Maximum = Int(totalmem - (0.2 * totalmem))
        freemem = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2)
        vitfree = Int(My.Computer.Info.AvailableVirtualMemory / 1024 ^ 2)
        Label3.Text = Rams(2) & "   " & freemem & " MB (" & Int((freemem * 100) / totalmem) & " %)"
        Label11.Text = Rams(3) & "  " & Int(totalmem - freemem) & " MB (" & Int(((totalmem - freemem) * 100) / totalmem) & " %)"
        Label7.Text = Rams(5) & "   " & vitfree & " MB (" & Int((vitfree * 100) / vitmem) & " %)"

        Me.Text = "Gartalin Ram Booster  [" & freemem & " MB " & globs(1) & "]"

        ' Unlike the labels, this result is rounded by the implicit conversion instead of
        ' truncated. A value of 37.5 can show as 38 on the bar while the label shows 37.
        ProgressBar1.Value = (freemem * 100) / totalmem
        ProgressBar2.Value = (vitfree * 100) / vitmem

        Dim langua As String
        Try
            ' If the key itself is missing, GetValue returns Nothing, and If() replaces that with
            ' English. Any exception thrown by Translation also falls back to English.
            langua = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            Translation(langua)
        Catch ex As Exception
            Translation("English")
        End Try

        ' The status thresholds are checked from the lowest band up. With 8192 MB total, free
        ' memory under 409.6 MB uses Status(3), under 819.2 MB uses Status(2), under 1228.8 MB
        ' uses Status(1), and anything else uses Status(4) in navy.
        If freemem < 0.05 * totalmem Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(3)

        ElseIf freemem < 0.1 * totalmem Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(2)

        ElseIf freemem < 0.15 * totalmem Then
            Label29.ForeColor = Color.Red
            Label29.Text = Status(1)
        Else
            Label29.ForeColor = Color.Navy
            Label29.Text = Status(4)
        End If

        Dim videp As String
        Try
            ' The update interval is stored in seconds, so a value of 1 becomes a 1000 ms Timer1
            ' interval. A value that will not convert, or that falls outside the spin box range,
            ' drops to the catch branch and its 1 second default.
            videp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdInt", "1")
            NumericUpDown6.Value = videp
            Timer1.Interval = videp * 1000
        Catch ex As Exception
            NumericUpDown6.Value = 1
            Timer1.Interval = 1000
        End Try

        Dim startup As String
        startup = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzRamBooster", "0")

        ' The checkbox reflects whether an autorun entry exists under the user's Run key. Both the
        ' "0" default and an empty value count as no entry.
        If startup = "0" Or startup = "" Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If
        startup = Nothing

        Try
            everytime = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdEve", "5")
            ' UpdEve is stored in milliseconds and divided down to minutes; e.g. 300000 / 60000 = 5.
            NumericUpDown1.Value = everytime / 60000
        Catch ex As Exception
            everytime = 30000
            NumericUpDown1.Value = 5
        End Try

        autoopti = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptAuto", "10")
        If autoopti = 1 Then
            ' Automatic optimization runs every N minutes; for example, 5 becomes 300000 ms for
            ' Timer2.
            Timer2.Interval = NumericUpDown1.Value * 60000
            Timer2.Start()
            CheckBox1.Checked = True
        End If

        Dim toram As Integer
        toram = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpu", "0")
        If toram = 1 Then
            ramcpu = True
            CheckBox4.Checked = True
        End If
        toram = Nothing
        Try
            Dim Pass As Integer
            ' These Try blocks with empty catches leave the spin box at its designer value when
            ' the stored number is out of range or not numeric.
            Pass = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Pass", "1")
            NumericUpDown10.Value = Pass
        Catch ex As Exception

        End Try
        Try
            Dim CpuOptValue As Integer
            CpuOptValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpuVal", "20")
            NumericUpDown2.Value = CpuOptValue
        Catch ex As Exception

        End Try

        Try
            ' trykeep is the free memory threshold, in megabytes, that Timer3 compares against.
            ' tryincrease sets how many blocks OptCode allocates.
            trykeep = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptAval", "200")
            NumericUpDown3.Value = trykeep
        Catch ex As Exception

        End Try

        Try
            tryincrease = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptUp", "200")
            NumericUpDown4.Value = tryincrease
        Catch ex As Exception

        End Try

        Try
            Dim KeepValMem As Integer
            KeepValMem = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptManRec", "200")
            NumericUpDown5.Value = KeepValMem
        Catch ex As Exception

        End Try
        Dim yesbp As Integer
        yesbp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptBeep", "0")

        If yesbp = 1 Then
            obeep = True
            CheckBox10.Checked = True
        End If
        yesbp = Nothing

        Dim yescpu As Integer
        yescpu = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpu", "1")

        If yescpu = 1 Then
            cpuon = True
            CheckBox4.Checked = True
        End If
        yescpu = Nothing
        If CheckBox1.Checked = True Then
            NumericUpDown1.Enabled = True
        Else : NumericUpDown1.Enabled = False
        End If

        If CheckBox4.Checked = True Then
            NumericUpDown2.Enabled = True
        Else : NumericUpDown2.Enabled = False
        End If
        Dim kiconia As Integer

        Try
            kiconia = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharFont", "0")
            ComboBox1.SelectedIndex = kiconia
        Catch ex As Exception
            ComboBox1.SelectedIndex = 0
        End Try

        Try
            kiconia = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharColor", "0")
            ComboBox2.SelectedIndex = kiconia
            ' Colour indexes above 10 are reset to the first entry. An index the combo box cannot
            ' hold throws, and the catch also selects 0.
            If kiconia > 10 Then
                ComboBox2.SelectedIndex = 0
            End If
        Catch ex As Exception
            ComboBox2.SelectedIndex = 0
        End Try

        Try
            kiconia = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharSize", "4")
            NumericUpDown12.Value = kiconia
        Catch ex As Exception
            NumericUpDown12.Value = 8
        End Try


        Try
            kiconia = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Iconidio", "0")
            If kiconia = 0 Then
                RadioButton4.Checked = True
            Else
                RadioButton6.Checked = True
            End If
        Catch ex As Exception
            RadioButton4.Checked = True
        End Try

        kiconia = Nothing
        Dim srt As String
        srt = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptSrt", "0")
        ' When enabled, an optimization runs during Load, before Timer4 has been started and
        ' before the window is shown.
        If srt = 1 Then
            Call OptimizeMemory()
            CheckBox3.Checked = True

        End If

        srt = Nothing
        Try
            Dim ValPau As Integer
            ValPau = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptPauce", "5")
            NumericUpDown13.Value = ValPau
        Catch ex As Exception

        End Try
        ' The pause between automatic optimizations is set in minutes. For example, 5 gives a
        ' Timer4 interval of 300000 ms.
        Timer4.Interval = Int(NumericUpDown13.Value * 60000)
        Timer4.Start()
        ToolStripStatusLabel1.PerformClick()

        Dim strtmini As String
        strtmini = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "SrtMini", "0")
        If strtmini = 1 Then
            CheckBox9.Checked = True
            ' Runs once the window is shown: hiding it inside Load does not last.
            Me.BeginInvoke(New MethodInvoker(AddressOf MinCode))
        End If
        strtmini = Nothing
    End Sub

    Private Sub form_Show() Handles Me.Shown

        ' A single Try covers every read in this block. A failure on one value, such as an access
        ' error on a local-machine key or a number outside a spin box range, skips the rest of the
        ' block.
        Try
            Dim xpvalue As String
            xpvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", "200")
            NumericUpDown7.Value = xpvalue

            Dim xpvalue1 As String
            xpvalue1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", "200")
            NumericUpDown8.Value = xpvalue1

            Dim xpvalue2 As String
            xpvalue2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", "200")
            NumericUpDown9.Value = xpvalue2

            Dim xpvalue3 As String
            xpvalue3 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", "0")
            If xpvalue3 = 1 Then
                CheckBox5.Checked = True
            End If

            Dim xpvalue4 As String
            xpvalue4 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", "0")
            If xpvalue4 = 1 Then
                CheckBox6.Checked = True
            End If

            Dim xpvalue5 As String
            xpvalue5 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", "0")
            If xpvalue5 = 1 Then
                CheckBox7.Checked = True
            End If

            Dim xpvalue6 As String
            xpvalue6 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL", "0")
            If xpvalue6 = 1 Then
                CheckBox8.Checked = True
            End If

            Dim xpvalue7 As String
            xpvalue7 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", "1")
            If xpvalue7 = 1 Then
                CheckBox11.Checked = True
            End If
        Catch ex As Exception

        End Try

        Try
            Dim xpvalue10 As String
            ' The range is widened before Value is assigned, so stored cache sizes up to 30720 are
            ' accepted.
            NumericUpDown11.Minimum = 0
            NumericUpDown11.Maximum = 30 * 1024
            xpvalue10 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", "0")
            NumericUpDown11.Value = xpvalue10
            Dim xpvalue11 As String
            xpvalue11 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", "0")
            ' Only these four stored values select a radio button. Any other value leaves all four
            ' unchecked.
            If xpvalue11 = 2 Then
                RadioButton1.Checked = True
            ElseIf xpvalue11 = 40 Then
                RadioButton2.Checked = True
            ElseIf xpvalue11 = 24 Then
                RadioButton3.Checked = True
            ElseIf xpvalue11 = 38 Then
                RadioButton5.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OptCode()
        ' Each process's working set is emptied in turn. Processes whose handle cannot be opened
        ' throw, and the exception is swallowed so the loop moves on. Disposing each Process
        ' object frees its handle.
        For Each p As System.Diagnostics.Process In Process.GetProcesses
            Try
                EmptyWorkingSet(p.Handle)

            Catch

            End Try
            p.Dispose()
        Next

        Dim files As New List(Of String)
        ' The loop bound is inclusive, so it runs tryincrease + 1 times. With 200, t goes from 0
        ' to 200, ending exactly at the progress bar maximum set by OptimizeMemory. Each string
        ' holds 2^20 chars, which is about 2 MB. Allocation stops early once less than 2 MB of
        ' physical memory is free. Exceptions are swallowed, so a failed allocation just moves on
        ' to the next t.
        For t As Integer = 0 To tryincrease
            Try
                files.Add(New String(Char.MinValue, 2 ^ 20))
                ToolStripProgressBar2.Value = t
                If My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2 < 2 Then
                    Exit For
                End If
            Catch

            End Try
        Next
        ' Releasing the list, forcing a collection and then trimming this process's working set
        ' returns the memory taken by the allocations.
        files.Clear()
        GC.Collect()
        ReduceMemory()
    End Sub

    Private Sub OptimizeMemory()

        NotifyIcon1.Icon = My.Resources.alert
        Timer1.Stop()
        ToolStripProgressBar2.Maximum = tryincrease
        ToolStripProgressBar2.Minimum = 0
        ' The free memory figure is captured before OptCode runs so HowMany can compare it with
        ' the amount freed afterwards.
        Dim oldfreemem As Long = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2)
        Me.Text = globs(4)
        Call OptCode()

        If obeep = True Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
        Call HowMany(oldfreemem)
        ' The display is refreshed by the Timer1 handler directly, and only then is the timer
        ' restarted, because it was stopped while the work ran.
        Call Timer1_Large_Tick()
        Timer1.Start()
        ToolStripProgressBar2.Value = 0
        oldfreemem = Nothing
        NotifyIcon1.Icon = My.Resources.mzram
    End Sub

    Private Sub RecoverMemory()
        NotifyIcon1.Icon = My.Resources.alert
        Dim oldfreemem As Long = My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2
        ' The number of passes and the megabytes per pass are read from the registry at call time,
        ' with defaults of 1 and 200.
        Dim Pass As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Pass", "1")
        Dim Keepmem As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptManRec", "200")

        Timer1.Stop()
        ToolStripProgressBar2.Maximum = Keepmem * Pass
        ToolStripProgressBar2.Minimum = 0
        ToolStripProgressBar2.Value = 0

        Dim files As New List(Of String)
        Me.Text = globs(4)
        ' The outer loop bound is inclusive, so Pass = 1 gives two passes. Exit For leaves only
        ' the inner loop, so the next pass still runs. Each pass frees its blocks and forces a
        ' collection before the next one starts.
        For r As Integer = 0 To Pass
            For t As Integer = 1 To Keepmem
                Try
                    files.Add(New String(Char.MinValue, 2 ^ 20))
                    If My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2 < 2 Then
                        Exit For
                    End If
                    ToolStripProgressBar2.Value = ToolStripProgressBar2.Value + 1

                Catch

                End Try
            Next
            files.Clear()
            GC.Collect()
        Next
        ReduceMemory()
        Call HowMany(oldfreemem)


        ToolStripProgressBar2.Value = 0
        Call Timer1_Large_Tick()
        Timer1.Start()
        Pass = Nothing
        Keepmem = Nothing
        oldfreemem = Nothing
        NotifyIcon1.Icon = My.Resources.mzram
    End Sub

    Private Sub CpuBooster()
        NotifyIcon1.Icon = My.Resources.alert
        Me.Text = globs(4)

        ' Windows' idle-task processing is launched through Rundll32 as a hidden process. Passing
        ' False means this method does not wait for it to finish before refreshing.
        Shell(System.Environment.SystemDirectory & "/Rundll32.exe advapi32.dll,ProcessIdleTasks", AppWinStyle.Hide, False)
        Call Timer1_Large_Tick()
        NotifyIcon1.Icon = My.Resources.mzram
    End Sub

    Private Sub ReduceMemory()

        ' Passing -1 for both sizes asks Windows to trim this process's working set.
        SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
    End Sub

    ''' <summary>
    ''' This is the light variant: it only empties every process's working set, with no allocation
    ''' loop, and then reports the change through HowMany.
    ''' </summary>
    Private Sub SmartOptimize()

        NotifyIcon1.Icon = My.Resources.alert
        Dim oldmem As Long = My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2
        Me.Text = globs(4)
        For Each p As System.Diagnostics.Process In Process.GetProcesses
            Try
                EmptyWorkingSet(p.Handle)

            Catch

            End Try
            p.Dispose()
        Next

        HowMany(oldmem)
        oldmem = Nothing
        NotifyIcon1.Icon = My.Resources.mzram

    End Sub
End Class
