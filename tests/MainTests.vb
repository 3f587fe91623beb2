Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32
Imports Project = MzRAMBooster.My.MyProject

''' <summary>Jobs 14-20: MzRam, Main and About, through the default instances they use to call one
''' another. Each test disposes them at its end, so the next one gets new ones.</summary>
Public Class MainTests
    ''' <summary>
    ''' Parent key of the program's own settings key: one test deletes its whole tree, and the theme
    ''' and language values are read and written here directly rather than under Ui.Key, the default
    ''' key of Save and Saved.
    ''' </summary>
    Private Const Tools As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools"
    ''' <summary>
    ''' Options' Apply writes the executable's path under the value name MzRAMBooster here when
    ''' start-up is on and deletes that value when it is off.
    ''' </summary>
    Private Const RunKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' Fs, Mm and Prio are built from Ctl by constant concatenation, so each is a full path that
    ''' Registry.GetValue and SetValue accept as it stands; all four keys belong to the SpeedUp
    ''' panel.
    ''' </summary>
    Private Const Desktop As String = "HKEY_CURRENT_USER\Control Panel\Desktop"
    Private Const Ctl As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control"
    Private Const Fs As String = Ctl & "\FileSystem"
    Private Const Mm As String = Ctl & "\Session Manager\Memory Management"
    Private Const Prio As String = Ctl & "\PriorityControl"
    Private Const Explorer As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer"
    ''' <summary>
    ''' Expected title of the dialogs raised by Apply and by the language fallback; Main's window
    ''' title also starts with it.
    ''' </summary>
    Private Const Caption As String = "Gartalin RAM Booster"
    ' The four DWORD tweaks behind SpeedUp's KryptonCheckBox1-4: key and value name.
    Private Shared ReadOnly Switches()() As String = {New String() {Fs, "NtfsDisableLastAccessUpdate"},
        New String() {Fs, "NtfsDisable8dot3NameCreation"}, New String() {Mm, "DisablePagingExecutive"}, New String() {Explorer, "AlwaysUnloadDLL"}}

    ''' <summary>
    ''' Reads the My.Forms default instance, which is built on first access and again after Run sets
    ''' it to Nothing, so within one test each call returns the same form; test bodies write MzRam.X
    ''' and omit the parentheses.
    ''' </summary>
    Private Shared Function MzRam() As MzRam
        Return Project.Forms.MzRam
    End Function

    Private Shared Function Main() As Main
        Return Project.Forms.Main
    End Function

    ''' <summary>Ui.Run, then disposes the forms and undoes Main_Closing's thread priority.</summary>
    Private Shared Sub Run(ByVal body As Action)
        Ui.Run(Sub()
                   Try
                       body()
                   Finally
                       ' Assigning Nothing to a My.Forms default instance disposes the form. About
                       ' is included because the CheckForUpdates test opens it.
                       Project.Forms.About = Nothing
                       Project.Forms.Main = Nothing
                       Project.Forms.MzRam = Nothing
                       Thread.CurrentThread.Priority = ThreadPriority.Normal
                   End Try
               End Sub)
    End Sub

    ''' <summary>Starts the newer program the way it starts: MzRam.Show, which shows Main.</summary>
    Private Shared Sub Start()
        ' The 300 ms pump gives both forms' Load and Shown handlers, and any queued messages, time
        ' to run before a test reads their state.
        MzRam().Show()
        Ui.Pump(300)
    End Sub

    ''' <summary>Runs the message loop until done holds, for at most 5 s.</summary>
    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        ' done is tested before each 50 ms pump, so a condition already true costs no pumping; on
        ' timeout it returns quietly and the caller's next assertion reports the failure.
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse clock.ElapsedMilliseconds > 5000
            Ui.Pump(50)
        Loop
    End Sub

    ''' <summary>
    ''' GetValue returns Nothing for a missing value or key, so Saved(Nothing, ...) asserts absence.
    ''' DWORDs come back as Integer and strings as String, so Saved(1, ...) and Saved("1", ...) are
    ''' different checks.
    ''' </summary>
    Private Shared Sub Saved(ByVal expected As Object, ByVal name As String, Optional ByVal key As String = Ui.Key)
        Assert.Equal(expected, Registry.GetValue(key, name, Nothing))
    End Sub

    ''' <summary>
    ''' Integers are forced to DWORD; every other value keeps SetValue's inference, so strings such
    ''' as "0" become REG_SZ, which is how the Desktop values are stored. SetValue creates missing
    ''' keys.
    ''' </summary>
    Private Shared Sub Save(ByVal name As String, ByVal value As Object, Optional ByVal key As String = Ui.Key)
        If TypeOf value Is Integer Then
            Registry.SetValue(key, name, value, RegistryValueKind.DWord)
        Else
            Registry.SetValue(key, name, value)
        End If
    End Sub

    ''' <summary>A user's click on a control without PerformClick (KryptonCheckButton is a CheckBox).</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is virtual, so invoking it through reflection runs the control's most derived
        ' override, as a real mouse click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Non-public members are reached by name. A property of that name wins and is read (args
    ''' ignored); otherwise the method is invoked with args. Designer fields declared WithEvents are
    ''' properties in VB, which is how Timer1 and Timer2 are found.
    ''' </summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p As PropertyInfo = o.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType().GetMethod(name, flags).Invoke(o, args)
    End Function

    ''' <summary>
    ''' Main's refresh timer; tests compare its Interval with MzRam's Timer1 to show that a setting
    ''' reaches both forms.
    ''' </summary>
    Private Shared Function RefreshTimer() As Windows.Forms.Timer
        Return CType(Member(Main(), "Timer1"), Windows.Forms.Timer)
    End Function

    ''' <summary>
    ''' Bytes to whole megabytes: / gives a Double and Int floors it, so 8,589,934,592 bytes becomes
    ''' 8192.
    ''' </summary>
    Private Shared Function TotalMB() As Integer
        Return Int(New Microsoft.VisualBasic.Devices.ComputerInfo().TotalPhysicalMemory / 1048576)
    End Function

    ''' <summary>
    ''' Available memory moves between readings, so callers only check a loose range around it.
    ''' </summary>
    Private Shared Function FreeMB() As Integer
        Return Int(New Microsoft.VisualBasic.Devices.ComputerInfo().AvailablePhysicalMemory / 1048576)
    End Function

    ''' <summary>
    ''' Language files sit under Languages beside the executable; tests add their own files here and
    ''' delete them in Finally.
    ''' </summary>
    Private Shared Function Languages(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, "Languages", name & ".xml")
    End Function

    ''' <summary>
    ''' Text of the shipped English file, used as the base that tests alter by string replacement.
    ''' </summary>
    Private Shared Function English() As String
        Return File.ReadAllText(Languages("English"))
    End Function

    ''' <summary>
    ''' C library calls on file descriptors: dup copies one, dup2 makes the second number refer to
    ''' the first one's file, close frees one, and creat creates or truncates a file for writing.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Ansi Function creat Lib "libc" (ByVal path As String, ByVal mode As Integer) As Integer

    ''' <summary>Runs body with this process's standard output (which the helper programs inherit)
    ''' sent to a file, waits up to 5 s for the awaited text, and gives back what was written; the
    ''' text is echoed afterwards.</summary>
    Private Shared Function Captured(ByVal body As Action, Optional ByVal awaited As String = "") As String
        ' GetTempFileName creates the file, so ReadAllText works even before anything has been
        ' written to it.
        Dim file As String = Path.GetTempFileName()
        ' Text that Console.Out has already buffered is flushed first, so it does not land in the
        ' capture file.
        Console.Out.Flush()
        ' Descriptor 1 is standard output; the duplicate keeps the real output reachable so it can
        ' be restored.
        Dim saved As Integer = dup(1)
        ' &O644 is the octal permission mode rw-r--r--; creat truncates the empty file made above.
        Dim fd As Integer = creat(file, &O644)
        ' From here descriptor 1 refers to the file, and processes started by body inherit it; fd
        ' is closed because descriptor 1 now holds the file.
        dup2(fd, 1)
        close(fd)
        Try
            body()
            ' With the default awaited of "", Contains is true at once, so the wait only matters
            ' when a caller names text from a process that keeps running after body returns.
            PumpUntil(Function() IO.File.ReadAllText(file).Contains(awaited))
        Finally
            ' This process's own pending writes are flushed into the file before descriptor 1
            ' points back at the saved copy, which is then closed.
            Console.Out.Flush()
            dup2(saved, 1)
            close(saved)
        End Try
        Dim text As String = IO.File.ReadAllText(file)
        IO.File.Delete(file)
        ' Echoed to the restored output so the captured text still appears in the test log.
        Console.Write(text)
        Return text
    End Function

    ' ---- Job 14: MzRam start ----

    <Fact>
    Public Sub StartLoadsTheSavedSettingsAndShowsMain()
        Run(Sub()
            ' UpdateInt is in seconds: 3 becomes 3000 ms on MzRam's Timer1 and on Main's refresh
            ' timer, and shows as 3 in the spinner.
            Save("UpdateInt", 3)
            Save("Icon_Color", "Blue")
            ' Icon = 1 selects the program icon: MzIcon becomes true and radio button 4 is
            ' checked.
            Save("Icon", 1)
            Save("AutoEvery", 1)
            ' AutoEvery_Value is in minutes: 2 × 60,000 ms gives Timer3's interval of 120000, and
            ' AutoEvery = 1 enables Timer3.
            Save("AutoEvery_Value", 2)
            Save("AutoWhenRAM", 700)
            ' The theme is stored as display text under the shared key and mapped to the Krypton
            ' palette mode SparklePurple.
            Save("MzRAMBooster_Theme", "Sparkle - Purple", Tools)
            Start()
            Assert.True(Main.Visible)
            Assert.Equal(3000, MzRam.Timer1.Interval)
            Assert.Equal(3000, RefreshTimer.Interval)
            Assert.Equal(3D, Main.KryptonNumericUpDown1.Value)
            Assert.Equal(Color.Blue, MzRam.Icon_Color)
            Assert.True(MzRam.MzIcon)
            Assert.True(Main.KryptonRadioButton4.Checked)
            Assert.True(MzRam.Timer3.Enabled)
            Assert.Equal(120000, MzRam.Timer3.Interval)
            Assert.Equal(700, MzRam.Ram_Below)
            Assert.Equal(PaletteModeManager.SparklePurple, Main.KryptonManager1.GlobalPaletteMode)
        End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutASettingsKeyCreatesItAndUsesTheDefaults()
        Run(Sub()
            ' Removes the shared key with everything beneath it, the program's own key included,
            ' so Start finds no saved settings.
            Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools")
            Start()
            Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzRAMBooster"))
            Assert.True(Main.Visible)
            ' Defaults traced: 1000 ms refresh, red icon text, no program icon, Timer3 off, limit
            ' 50, pause 30, no optimizations yet, English.
            Assert.Equal(1000, MzRam.Timer1.Interval)
            Assert.Equal(Color.Red, MzRam.Icon_Color)
            Assert.False(MzRam.MzIcon)
            Assert.False(MzRam.Timer3.Enabled)
            Assert.Equal(50, MzRam.Ram_Below)
            Assert.Equal(30, MzRam.Optimization_Pause)
            Assert.Equal(0, MzRam.Optimized_Tries)
            Assert.Equal("English", MzRam.Language)
        End Sub)
    End Sub

    <Fact>
    Public Sub StartInTheTrayOptimizesAndKeepsMainHiddenUntilTheIconIsDoubleClicked()
        Run(Sub()
            ' OpenSystemTray keeps Main hidden, and OnStartUp runs one optimization during start,
            ' hence Optimized_Tries of 1.
            Save("OpenSystemTray", 1)
            Save("OnStartUp", 1)
            ' UpdateInt stored as the string "0" still yields 1000 ms, the same as when no value
            ' is saved.
            Save("UpdateInt", "0")
            Start()
            Assert.False(Main.Visible)
            Assert.Equal(1, MzRam.Optimized_Tries)
            Assert.Equal(1000, MzRam.Timer1.Interval)
            ' The menu text shows that the English file was loaded even though Main stays hidden.
            Assert.Equal("CPU Boost", MzRam.CpuBoostToolStripMenuItem.Text)
            ' NotifyIcon is a component, not a Control, so its protected OnMouseDoubleClick is
            ' reached through Member to raise MouseDoubleClick.
            Member(MzRam.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Ui.Pump(200)
            Assert.True(Main.Visible)
        End Sub)
    End Sub

    ' ---- Job 15: readings and panels ----

    <Fact>
    Public Sub MainsTimerRefreshesTheReadings()
        Run(Sub()
            Start()
            ' The counters are set directly, then the test waits for Main's timer to copy them
            ' into the labels; the first label changing proves that a tick has happened since.
            MzRam.Optimized_Tries = 7
            MzRam.Optimized_so_FAR = 12
            PumpUntil(Function() Main.Label25.Text = "Optimizations run: 7")
            Assert.Equal("Optimizations run: 7", Main.Label25.Text)
            Assert.Equal("Memory freed (MB): 12", Main.Label14.Text)
            Assert.Matches("^\d+ %$", Main.Label6.Text)
            Dim m As Match = Regex.Match(Main.Label3.Text, "^Free: (\d+) MB \((\d+)%\)$")
            Assert.True(m.Success, Main.Label3.Text)
            ' Free memory changes between the form's reading and this one, so only a factor-of-two
            ' range is checked.
            Assert.InRange(CInt(m.Groups(1).Value), FreeMB() \ 2, FreeMB() * 2)
            ' The percentage must follow from the MB shown: Int(free × 100 / total), so 4096 free
            ' of 8192 gives 50.
            Assert.Equal(Int(CInt(m.Groups(1).Value) * 100 / TotalMB()), CInt(m.Groups(2).Value))
            ' The window title carries the same MB figure as the label.
            Assert.Equal("Gartalin RAM Booster [Free RAM: " & m.Groups(1).Value & "]", Main.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub PanelButtonsShowOnePanelAtATime()
        Run(Sub()
            Start()
            ' Panels and buttons pair by index: button 3 goes with SpeedUp and button 2 with
            ' Options.
            Dim panels() As Control = {Main.SysInfo, Main.SpeedUp, Main.Optns, Main.TrayOpts}
            Dim buttons() As CheckBox = {Main.KryptonCheckButton1, Main.KryptonCheckButton3, Main.KryptonCheckButton2, Main.KryptonCheckButton4}
            Dim shows = Sub(i As Integer)
                For j As Integer = 0 To 3
                    Assert.Equal(i = j, panels(j).Visible)
                    Assert.Equal(i = j, buttons(j).Checked)
                Next
            End Sub
            shows(0)
            ' Going 1, 2, 3 and back to 0 checks that each button shows its own panel and hides
            ' the one that was showing before.
            For Each i As Integer In {1, 2, 3, 0}
                Click(buttons(i))
                shows(i)
            Next
            ' The tray menu's Settings entry opens Main on Options.
            MzRam.MzRAMBoosterOptionsToolStripMenuItem.PerformClick()
            shows(2)
        End Sub)
    End Sub

    ' ---- Job 16: Smart Optimize, Recover RAM, Cpu Boost ----

    <Fact>
    Public Sub ToolbarAndTrayMenuOptimizeAndRecoverCountATryEach()
        Run(Sub()
            Start()
            ' Toolbar buttons 1 and 2 and both tray entries each add exactly one to
            ' Optimized_Tries.
            Main.ToolStripButton1.PerformClick()
            Assert.Equal(1, MzRam.Optimized_Tries)
            Main.ToolStripButton2.PerformClick()
            Assert.Equal(2, MzRam.Optimized_Tries)
            MzRam.OptimizeToolStripMenuItem.PerformClick()
            Assert.Equal(3, MzRam.Optimized_Tries)
            MzRam.RecoverRAMToolStripMenuItem.PerformClick()
            Assert.Equal(4, MzRam.Optimized_Tries)
            ' Once the work returns, all three timers are enabled again, so the periodic refresh
            ' and the automatic checks keep running.
            Assert.True(MzRam.Timer1.Enabled AndAlso CType(Member(MzRam, "Timer2"), Windows.Forms.Timer).Enabled AndAlso RefreshTimer.Enabled)
            PumpUntil(Function() Main.Label25.Text = "Optimizations run: 4")
            Assert.Equal("Optimizations run: 4", Main.Label25.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub CpuBoostRunsTheHelperAndWaitsForIt()
        Run(Sub()
            Start()
            ' Each launch is expected to write one line, "MzCPUBoost.exe -now", to the inherited
            ' standard output that Captured collects.
            Dim out As String = Captured(Sub()
                Main.ToolStripButton3.PerformClick()
                MzRam.CpuBoostToolStripMenuItem.PerformClick()
            End Sub)
            ' Multiline anchors with an optional \r count whole lines under either line-ending
            ' convention; 2 means one run for each click.
            Assert.Equal(2, Regex.Matches(out, "^MzCPUBoost\.exe -now\r?$", RegexOptions.Multiline).Count)
            ' Once the clicks return, the wait cursor is gone, the timers are back on, and a CPU
            ' boost does not count as an optimization.
            Assert.False(Main.UseWaitCursor)
            Assert.True(MzRam.Timer1.Enabled AndAlso CType(Member(MzRam, "Timer2"), Windows.Forms.Timer).Enabled)
            Assert.Equal(0, MzRam.Optimized_Tries)
        End Sub)
    End Sub

    ' ---- Job 17: SpeedUp and Options ----

    <Fact>
    Public Sub SpeedUpReadsTheTweaksAndRecommendedApplyWritesThemBack()
        Run(Sub()
            ' All four switches start at 0 and the priority at 2, so every value that Recommended
            ' sets differs from its starting value.
            For Each v As String() In Switches
                Save(v(1), 0, v(0))
            Next
            Save("Win32PrioritySeparation", 2, Prio)
            ' These Desktop values are stored as strings, so Saved later expects strings back.
            Save("AutoEndTasks", "0", Desktop)
            Save("HungAppTimeout", "100", Desktop)
            Save("WaitToKillAppTimeout", "200", Desktop)
            Save("WaitToKillServiceTimeout", "300", Ctl)
            Start()
            Click(Main.KryptonCheckButton3)
            ' Opening SpeedUp shows the three timeouts read from the registry: hang and kill from
            ' Desktop, service from Control.
            Assert.Equal({100D, 200D, 300D}, {Main.KryptonNumericUpDown2.Value, Main.KryptonNumericUpDown3.Value, Main.KryptonNumericUpDown4.Value})
            ' A saved priority of 2 shows as radio button 3.
            Assert.True(Main.KryptonRadioButton3.Checked)
            ' Recommended is KryptonButton1 and Apply is KryptonButton2; the registry checks below
            ' come after Apply.
            Main.KryptonButton1.PerformClick()
            Assert.Equal({Caption}, Ui.Answering(Sub() Main.KryptonButton2.PerformClick()))
            For Each v As String() In Switches
                Saved(1, v(1), v(0))
            Next
            ' Recommended values traced: 24 for priority, "1" for AutoEndTasks, "3000" for the
            ' hang and kill timeouts and "4000" for the service timeout.
            Saved(24, "Win32PrioritySeparation", Prio)
            Saved("1", "AutoEndTasks", Desktop)
            Saved("3000", "HungAppTimeout", Desktop)
            Saved("3000", "WaitToKillAppTimeout", Desktop)
            Saved("4000", "WaitToKillServiceTimeout", Ctl)
            ' A new Main reads back what was written.
            Project.Forms.Main = Nothing
            ' The tray's Settings entry shows a new Main whose controls are filled from the
            ' registry, not from the disposed form.
            MzRam.MzRAMBoosterOptionsToolStripMenuItem.PerformClick()
            Ui.Pump(200)
            Click(Main.KryptonCheckButton3)
            For Each c As CheckBox In {Main.KryptonCheckBox1, Main.KryptonCheckBox2, Main.KryptonCheckBox3, Main.KryptonCheckBox4, Main.KryptonCheckBox5}
                Assert.True(c.Checked, c.Name)
            Next
            ' A priority of 24 shows as radio button 1.
            Assert.True(Main.KryptonRadioButton1.Checked)
            Assert.Equal({3000D, 3000D, 4000D}, {Main.KryptonNumericUpDown2.Value, Main.KryptonNumericUpDown3.Value, Main.KryptonNumericUpDown4.Value})
        End Sub)
    End Sub

    <Fact>
    Public Sub TweaksTurnedOffAreWrittenAsZeroAndWindowsDefaultAsTwo()
        Run(Sub()
            For Each v As String() In Switches
                Save(v(1), 1, v(0))
            Next
            ' A priority of 40 shows as radio button 2.
            Save("Win32PrioritySeparation", 40, Prio)
            Save("AutoEndTasks", "1", Desktop)
            Start()
            Click(Main.KryptonCheckButton3)
            Assert.True(Main.KryptonRadioButton2.Checked)
            For Each c As CheckBox In {Main.KryptonCheckBox1, Main.KryptonCheckBox2, Main.KryptonCheckBox3, Main.KryptonCheckBox4, Main.KryptonCheckBox5}
                Assert.True(c.Checked, c.Name)
                ' All five boxes are cleared; Apply then writes 0 for each switch and "0" for
                ' AutoEndTasks.
                c.Checked = False
            Next
            ' Radio button 3 writes 2, the value the test name calls the Windows default.
            Main.KryptonRadioButton3.PerformClick()
            Ui.Answering(Sub() Main.KryptonButton2.PerformClick())
            For Each v As String() In Switches
                Saved(0, v(1), v(0))
            Next
            Saved(2, "Win32PrioritySeparation", Prio)
            Saved("0", "AutoEndTasks", Desktop)
        End Sub)
    End Sub

    <Fact>
    Public Sub OptionsRecommendedAndApplySaveEverythingAndStartTimer3()
        Run(Sub()
            Start()
            ' Options is opened; Recommended is button 6 and Apply is button 5.
            Click(Main.KryptonCheckButton2)
            Main.KryptonButton6.PerformClick()
            Assert.Equal({Caption}, Ui.Answering(Sub() Main.KryptonButton5.PerformClick()))
            ' The recommended limit is 8.8% of total memory, floored: for 8192 MB, Int(720.896) =
            ' 720.
            Dim below As Integer = Int(TotalMB() * 0.088)
            Saved(below, "AutoWhenRAM")
            Saved(30, "Pause")
            Saved(120, "AutoEvery_Value")
            Saved(30, "AutoWhenCPU_Value")
            For Each name As String In {"AutoEvery", "AutoWhenCPU", "OnStartUp", "OpenSystemTray", "CheckForUpdates"}
                Saved(1, name)
            Next
            Saved(0, "Beep")
            ' TryRecover is 56% of total memory, floored: 8192 MB gives 4587.
            Saved(CInt(Int(TotalMB() * 0.56)), "TryRecover")
            Saved(2, "RecoverTries")
            ' The Run entry joins StartupPath and the file name with a backslash, so the expected
            ' text is built the same way.
            Saved(Application.StartupPath & "\MzRAMBooster.exe", "MzRAMBooster", RunKey)
            Assert.True(MzRam.Timer3.Enabled)
            ' AutoEvery_Value of 120 minutes × 60,000 ms gives 7,200,000.
            Assert.Equal(7200000, MzRam.Timer3.Interval)
            Assert.Equal(below, MzRam.Ram_Below)
            Assert.True(MzRam.Optimize_Cpu_Boolean)
            Assert.Equal(30, MzRam.Optimize_Cpu)
            Assert.Equal(30, MzRam.Optimization_Pause)
        End Sub)
    End Sub

    <Fact>
    Public Sub OptionsLoadTheSavedValuesAndApplyWithBoxesOffRemovesTheRunEntryAndStopsTimer3()
        Run(Sub()
            Save("AutoWhenRAM", 700)
            Save("Pause", 5)
            Save("AutoEvery_Value", 90)
            Save("AutoWhenCPU_Value", 40)
            Save("TryRecover", 3)
            Save("RecoverTries", 4)
            For Each name As String In {"AutoEvery", "AutoWhenCPU", "OnStartUp", "OpenSystemTray", "Beep", "CheckForUpdates"}
                Save(name, 1)
            Next
            ' A stale Run entry, so the test can see Apply delete it once start-up is turned off.
            Save("MzRAMBooster", "elsewhere", RunKey)
            Start() ' in the tray
            Assert.False(Main.Visible)
            ' As after the settings window was closed: the tray's Settings entry opens a new one.
            Project.Forms.Main = Nothing
            ' CheckForUpdates: Main starts the updater when shown, without waiting for it.
            Dim check As String = "MzUltimateToolsUpdater.exe -Gartalin Ram Booster -3.0.0.0 -English?"
            ' Passing the awaited text keeps Captured pumping until the updater's line appears,
            ' because Main starts it without waiting; Contains matches the trailing ? literally.
            Assert.Contains(check, Captured(Sub() MzRam.MzRAMBoosterOptionsToolStripMenuItem.PerformClick(), check))
            ' Spinners 5 to 10 show, in order, the limit, pause, interval, CPU limit, recover
            ' amount and recover tries saved above.
            Assert.Equal({700D, 5D, 90D, 40D, 3D, 4D}, {Main.KryptonNumericUpDown5.Value, Main.KryptonNumericUpDown6.Value,
                         Main.KryptonNumericUpDown7.Value, Main.KryptonNumericUpDown8.Value, Main.KryptonNumericUpDown9.Value, Main.KryptonNumericUpDown10.Value})
            For Each c As CheckBox In {Main.KryptonCheckBox6, Main.KryptonCheckBox7, Main.KryptonCheckBox8, Main.KryptonCheckBox9,
                                       Main.KryptonCheckBox10, Main.KryptonCheckBox11, Main.KryptonCheckBox12}
                Assert.True(c.Checked, c.Name)
            Next
            Assert.Equal(700, MzRam.Ram_Below)
            Assert.Equal(90, MzRam.Optimize_Every)
            Assert.True(MzRam.Optimize_Cpu_Boolean)
            Assert.Equal(40, MzRam.Optimize_Cpu)
            Assert.Equal(5, MzRam.Optimization_Pause)
            Assert.True(MzRam.Beep)
            ' Timer3 is started by hand so that Apply can be seen stopping it.
            MzRam.Timer3.Start()
            Main.KryptonCheckBox6.Checked = False
            Main.KryptonCheckBox7.Checked = False
            Main.KryptonCheckBox8.Checked = False
            Main.KryptonCheckBox11.Checked = False
            Ui.Answering(Sub() Main.KryptonButton5.PerformClick())
            ' This passes only if Apply deleted the Run value.
            Saved(Nothing, "MzRAMBooster", RunKey)
            Assert.False(MzRam.Beep)
            Saved(0, "AutoEvery")
            Saved(0, "AutoWhenCPU")
            Assert.False(MzRam.Timer3.Enabled)
            Assert.False(MzRam.Optimize_Cpu_Boolean)
        End Sub)
    End Sub

    ' ---- Job 18: tray options ----

    <Fact>
    Public Sub TrayOptionsSaveTheIconKindAfterLoadAndTheColourFromTheDialog()
        Run(Sub()
            ' Reading Main here builds the form without running its Load, so the change handler
            ' must not save yet.
            Main.KryptonRadioButton4.Checked = True ' before Main has loaded: not saved
            Saved(Nothing, "Icon")
            Start()
            Click(Main.KryptonCheckButton4)
            ' After Load, clicking radio button 4 saves Icon = 1 and gives the tray icon Main's
            ' own icon.
            Main.KryptonRadioButton4.PerformClick()
            Saved(1, "Icon")
            Assert.True(MzRam.MzIcon)
            Assert.Same(Main.Icon, MzRam.NotifyIcon1.Icon)
            Main.KryptonRadioButton5.PerformClick()
            Saved(0, "Icon")
            Assert.False(MzRam.MzIcon)
            ' 12,345 MB free is drawn as 12,3 (GB).
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            ' FreeRAM is a private field, so it is set by reflection and Timer1_Tick is called
            ' directly; bitmapText then holds the 16×16 tray image.
            GetType(MzRAMBooster.MzRam).GetField("FreeRAM", flags).SetValue(MzRam, 12345)
            Member(MzRam, "Timer1_Tick")
            ' The expected image is drawn with the same font, colour and offset and compared pixel
            ' by pixel with Form1Tests.Pixels.
            Using expected As New Bitmap(16, 16), g As Graphics = Graphics.FromImage(expected)
                g.Clear(Color.Transparent)
                g.DrawString("12,3", New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Pixel), New SolidBrush(Color.Red), -2, 1)
                Assert.Equal(Form1Tests.Pixels(expected), Form1Tests.Pixels(GetType(MzRAMBooster.MzRam).GetField("bitmapText", flags).GetValue(MzRam)))
            End Using
            ' Blue has a known name, so the saved text is that name.
            PickColour(Main.KryptonColorButton1, Color.Blue)
            Assert.Equal(Color.Blue, MzRam.Icon_Color)
            Saved("Blue", "Icon_Color")
            ' A colour without a name is read back from its saved text.
            PickColour(Main.KryptonColorButton1, Color.FromArgb(10, 20, 30))
            Saved("A=255, R=10, G=20, B=30", "Icon_Color")
            Main.Load_Options_Values()
            ' ToArgb is compared because Color equality also weighs the name and state, which can
            ' differ between a parsed colour and FromArgb holding the same value.
            Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), MzRam.Icon_Color.ToArgb())
        End Sub)
    End Sub

    ''' <summary>Clicks the colour button and, in the colour dialog it opens (Mono's ColorDialog),
    ''' chooses the colour and presses OK.</summary>
    Private Shared Sub PickColour(ByVal button As Button, ByVal c As Color)
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' A timer is needed because PerformClick blocks inside ShowDialog; its ticks run within
        ' the dialog's own message loop.
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                ' ToList copies OpenForms first, because closing a form changes that collection
                ' during the loop.
                For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    ' Stopping at the first modal form keeps a later tick from handling the same
                    ' dialog twice.
                    t.Stop()
                    Try
                        ' The dialog form's private owner field leads back to the ColorDialog,
                        ' whose private okButton accepts the chosen colour.
                        Dim d As ColorDialog = f.GetType().GetField("owner", flags).GetValue(f)
                        d.Color = c
                        CType(GetType(ColorDialog).GetField("okButton", flags).GetValue(d), Button).PerformClick()
                    Catch
                        ' Any other modal form is closed so that the blocking PerformClick can
                        ' return instead of hanging the test.
                        f.Close()
                    End Try
                Next
            End Sub
            t.Start()
            button.PerformClick()
        End Using
    End Sub

    ' ---- Job 19: Settings menu ----

    <Fact>
    Public Sub SettingsMenuListsAndSwitchesLanguagesAndThemes()
        Run(Sub()
            ' Tester copies English with two entries changed, so switching to it shows in the CPU
            ' Boost texts and in the Total label.
            File.WriteAllText(Languages("Tester"), English.Replace("<cpubst>CPU Boost</cpubst>", "<cpubst>Turbo</cpubst>").Replace("<total>Total:</total>", "<total>Gesamt:</total>"))
            ' NoNode is well-formed XML without the expected content, so it must be left out of
            ' the menu.
            File.WriteAllText(Languages("NoNode"), "<MzUltimateTools><Other /></MzUltimateTools>")
            Try
                Start()
                Main.KryptonButton4.PerformClick()
                ' ToDictionary keys the items by their text, and it would throw if two items had
                ' the same text.
                Dim items = Main.LanToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem)().ToDictionary(Function(i) i.Text)
                Assert.True(items("English").Checked)
                Assert.False(items.ContainsKey("NoNode"))
                items("Tester").PerformClick()
                Assert.Equal("Tester", MzRam.Language)
                Saved("Tester", "MzRAMBooster_Language", Tools)
                Assert.Equal("Turbo", Main.ToolStripButton3.Text)
                Assert.Equal("Turbo", MzRam.CpuBoostToolStripMenuItem.Text)
                ' The Total label is rebuilt with the new word and the total in MB.
                Assert.Equal("Gesamt: " & TotalMB() & " MB", Main.Label1.Text)
                Main.SparkleOrangeToolStripMenuItem.PerformClick()
                Assert.Equal(PaletteModeManager.SparkleOrange, Main.KryptonManager1.GlobalPaletteMode)
                Saved("Sparkle - Orange", "MzRAMBooster_Theme", Tools)
                ' The menu is closed and opened again to read the check marks as they show next
                ' time.
                Main.ContextMenuStrip2.Close()
                Main.KryptonButton4.PerformClick()
                Assert.True(Main.SparkleOrangeToolStripMenuItem.Checked)
                Assert.False(Main.Office2010BlueToolStripMenuItem.Checked)
                ' Single also asserts that exactly one language is checked.
                Assert.Equal("Tester", Main.LanToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem)().Single(Function(i) i.Checked).Text)
                Main.ContextMenuStrip2.Close()
            Finally
                File.Delete(Languages("Tester"))
                File.Delete(Languages("NoNode"))
            End Try
        End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesWaitsForTheUpdaterAndAboutClosesWithItsButton()
        Run(Sub()
            Start()
            ' No awaited text is passed: the menu entry waits for the updater, so its line is
            ' already written when PerformClick returns.
            Dim out As String = Captured(Sub() Main.CheckForUpdatesToolStripMenuItem.PerformClick())
            Assert.Matches("(?m)^MzUltimateToolsUpdater\.exe -Gartalin Ram Booster -3\.0\.0\.0 -English\r?$", out)
            Dim version As String = Nothing
            Dim forced As Boolean = False
            ' About blocks PerformClick while it is open; on the first tick the timer reads its
            ' version and presses its button. A visible About on a later tick means the button did
            ' not close it, so it is closed by force and flagged.
            Using t As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler t.Tick, Sub()
                    Dim a As About = Application.OpenForms.OfType(Of About)().FirstOrDefault(Function(f) f.Visible)
                    If a Is Nothing Then Return
                    If version Is Nothing Then
                        version = a.KryptonLabel2.Text
                        a.KryptonButton1.PerformClick()
                    Else
                        forced = True
                        a.Close()
                    End If
                End Sub
                t.Start()
                Main.AboutToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal("Version 3.0.0.0", version)
            Assert.False(forced)
        End Sub)
    End Sub

    <Fact>
    Public Sub ABrokenLanguageFileFallsBackToEnglishWithOneMessage()
        Run(Sub()
            ' Kaputt renames System Info and drops the Exit entry; the English texts asserted
            ' below show that the whole file is rejected, not just the missing entry.
            File.WriteAllText(Languages("Kaputt"), English.Replace("<sysinfo>System Info</sysinfo>", "<sysinfo>Kaputt</sysinfo>").Replace("<exit>Exit</exit>", ""))
            Save("MzRAMBooster_Language", "Kaputt", Tools)
            Try
                ' Start is expected to raise exactly one dialog titled Caption.
                Assert.Equal({Caption}, Ui.Answering(AddressOf Start))
                Assert.Equal("System Info", Main.KryptonCheckButton1.Text)
                Assert.Equal("CPU Boost", Main.ToolStripButton3.Text)
                Assert.Equal("Free RAM:", MzRam.Icon_Str)
            Finally
                File.Delete(Languages("Kaputt"))
            End Try
        End Sub)
    End Sub

    ' ---- Job 20: update interval, automatic optimize, hover text ----

    <Fact>
    Public Sub UpdateIntervalSpinnerSavesAndAppliesOnlyAfterLoad()
        Run(Sub()
            Main.KryptonNumericUpDown1.Value = 7 ' before Main has loaded: not saved
            Saved(Nothing, "UpdateInt")
            Start()
            ' After Load, a change to the spinner is saved and becomes 5 × 1000 ms on MzRam's
            ' Update_Interval and on Main's refresh timer.
            Main.KryptonNumericUpDown1.Value = 5
            Saved(5, "UpdateInt")
            Assert.Equal(5000, MzRam.Update_Interval)
            Assert.Equal(5000, RefreshTimer.Interval)
        End Sub)
    End Sub

    <Fact>
    Public Sub FreeMemoryBelowTheSavedLimitOptimizesOnItsOwn()
        Run(Sub()
            ' A limit far above any free memory makes the automatic check fire, and a pause of 1
            ' keeps the wait short.
            Save("AutoWhenRAM", 10000000)
            Save("Pause", 1)
            Start()
            PumpUntil(Function() MzRam.Optimized_Tries > 0)
            ' An exact count of 1 shows that no second run followed in between.
            Assert.Equal(1, MzRam.Optimized_Tries)
        End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticOptimizeWaitsOutThePauseAndABusyCpu()
        Run(Sub()
            ' Timer2's ticks, one by one; MzRam's own timers don't run because nothing pumps.
            Dim m As MzRam = MzRam()
            ' Calls Timer2_Tick n times and returns the running count of optimizations.
            Dim ticks = Function(n As Integer) As Integer
                For i As Integer = 1 To n
                    Member(m, "Timer2_Tick")
                Next
                Return m.Optimized_Tries
            End Function
            ' With a pause of 2, traced: ticks 1 and 2 do nothing, tick 3 optimizes, ticks 4 and 5
            ' wait and tick 6 optimizes, so a run comes every third tick.
            m.Ram_Below = Integer.MaxValue
            m.Optimization_Pause = 2
            Assert.Equal(0, ticks(2))
            Assert.Equal(1, ticks(1))
            Assert.Equal(1, ticks(2))
            Assert.Equal(2, ticks(1))
            m.Optimize_Cpu_Boolean = True
            m.Optimize_Cpu = -1 ' every reading is above it
            ' Five busy ticks add nothing, although the pause has long passed.
            Assert.Equal(2, ticks(5))
            m.Optimize_Cpu = 100 ' no reading is above it: the first quiet tick optimizes
            Assert.Equal(3, ticks(1))
            m.Ram_Below = 0
            ' With a limit of 0, free memory is never below it, so nothing runs.
            Assert.Equal(3, ticks(5))
        End Sub)
    End Sub

    <Fact>
    Public Sub HoveringTheTrayIconShowsFreeMemory()
        Run(Sub()
            Start()
            ' Moving over the icon refreshes its hover text from a new reading, checked with the
            ' same range and percentage rule as Main's label.
            Member(MzRam.NotifyIcon1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
            Dim m As Match = Regex.Match(MzRam.NotifyIcon1.Text, "^Free RAM: (\d+) MB \((\d+)%\)$")
            Assert.True(m.Success, MzRam.NotifyIcon1.Text)
            Assert.InRange(CInt(m.Groups(1).Value), FreeMB() \ 2, FreeMB() * 2)
            Assert.Equal(Int(CInt(m.Groups(1).Value) * 100 / TotalMB()), CInt(m.Groups(2).Value))
        End Sub)
    End Sub
End Class
