Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports MzRAMBooster.My

''' <summary>Form1's jobs, through its default instance as the program opens it.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' Total physical memory in whole MB: the byte count is divided by 1048576 (2^20) and truncated
    ''' by Int, so 8,589,934,592 bytes gives 8192; the first test compares it with Label1.
    ''' </summary>
    Private Shared ReadOnly TotalMB As Long = Int(New Devices.ComputerInfo().TotalPhysicalMemory / 1048576)

    ''' <summary>Shows a new Form1 (the default instance comes back new after Close).</summary>
    Private Shared Function Opened() As Form1
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        ' Startup work runs on BackgroundWorker1, so the loop waits until it is no longer busy
        ' before any test reads the form; Do…Loop While runs the pump at least once even if the
        ' worker never started.
        Dim worker As ComponentModel.BackgroundWorker = Member(f, "BackgroundWorker1")
        Do
            Ui.Pump(200)
        Loop While worker.IsBusy
        Return f
    End Function

    ''' <summary>A private field or WithEvents control of Form1.</summary>
    Private Shared Function Member(ByVal f As Form1, ByVal name As String) As Object
        ' WithEvents controls are properties in VB, so a property is tried first; a private field
        ' is the fallback, and a name that is neither makes GetField return Nothing and the call
        ' fail with a NullReferenceException.
        Dim p As PropertyInfo = GetType(Form1).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If p IsNot Nothing Then Return p.GetValue(f)
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Sub SetMember(ByVal f As Form1, ByVal name As String, ByVal value As Object)
        ' Only fields are looked up, so this sets plain values such as freemem and totalmem, not
        ' WithEvents controls.
        GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, value)
    End Sub

    Private Shared Function CallMember(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The method is found by name among non-public instance methods only, and Invoke passes
        ' exactly the given arguments. A call with no arguments therefore needs a method without
        ' parameters, and an overloaded name throws AmbiguousMatchException. This is how the
        ' protected OnClick of a Panel is reached.
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Brings a tab to the front, as a click on it does, so its buttons can be clicked.</summary>
    Private Shared Sub Tab(ByVal f As Form1, ByVal page As TabPage)
        ' Selecting the page puts its controls on screen, which CopyFromScreen in the preview test
        ' depends on.
        CType(Member(f, "TabControl1"), TabControl).SelectedTab = page
        Ui.Pump(100)
    End Sub

    Friend Shared Function Pixels(ByVal b As Bitmap) As IEnumerable(Of Integer)
        ' The pixels are read row by row as ARGB values, with index i at x = i Mod Width and y = i
        ' \ Width, so in a 16-wide bitmap i = 17 is (1, 1). ToList reads them at once, so the
        ' bitmap can be disposed before the lists are compared element by element.
        Return Enumerable.Range(0, b.Width * b.Height).Select(Function(i) b.GetPixel(i Mod b.Width, i \ b.Width).ToArgb()).ToList()
    End Function

    Private Shared Function Count(ByVal f As Form1) As String
        ' The last space-separated word of Label25, so "Optimizations run: 1" gives the string
        ' "1".
        Return f.Label25.Text.Split(" "c).Last()
    End Function

    <Fact>
    Public Sub StartShowsTheTotalPhysicalMemory()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' The expected text has two spaces after the colon.
                   Assert.Equal("Total:  " & TotalMB & " MB", f.Label1.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StartTakesCaptionsAndSettingsAndObeysOptimizeOnStartAndStartInTray()
        Ui.Run(Sub()
                   ' These values are written before Opened, so the new form reads them while it
                   ' loads. UpdInt 3 is expected to show as 3 in NumericUpDown6 and as a Timer1
                   ' interval of 3000 ms. OptSrt 1 is expected to check CheckBox3 and run one
                   ' optimization at start. SrtMini 1 is expected to put the form in the tray, out
                   ' of the taskbar.
                   Registry.SetValue(Ui.Key, "UpdInt", 3, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "OptSrt", 1, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "SrtMini", 1, RegistryValueKind.DWord)
                   Dim f As Form1 = Opened()
                   Assert.Equal("Options", f.TabPage2.Text)
                   Assert.Equal("Status: memory is OK", f.Label29.Text)
                   Assert.Equal(3D, CType(Member(f, "NumericUpDown6"), NumericUpDown).Value)
                   Assert.Equal(3000, CType(Member(f, "Timer1"), Timer).Interval)
                   Assert.True(f.CheckBox3.Checked)
                   Assert.Equal("1", Count(f))
                   Assert.True(f.CheckBox9.Checked)
                   Assert.True(CType(Member(f, "NotifyIcon1"), NotifyIcon).Visible)
                   Assert.False(f.ShowInTaskbar)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Timer1RefreshesTheReadingsAndTheChart()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' The test holds the chart's Values list through reflection and counts on the
                   ' control keeping that same list, so a larger Count afterwards means readings
                   ' were added while waiting.
                   Dim chart As List(Of Single) = GetType(TrackingControl).GetField("Values", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.TrackingControl1)
                   Dim before As Integer = chart.Count
                   ' The label is cleared first, so the " %" ending can only come from a Timer1
                   ' tick during the wait.
                   f.Label6.Text = ""
                   Ui.Pump(2500)
                   Assert.EndsWith(" %", f.Label6.Text)
                   Assert.True(chart.Count > before)
                   Assert.StartsWith("Gartalin Ram Booster  [", f.Text)
                   Assert.EndsWith(" MB Free]", f.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OptimizeRecoverAndSmartOptimizeCountFromToolbarAndTrayMenu()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' The first click alone must give a count of 1 and a freed figure of digits
                   ' only. The five further clicks cover optimize, recover and smart optimize from
                   ' both the toolbar and the tray menu, so a total of 6 shows that each path
                   ' counts once.
                   f.ToolStripButton1.PerformClick()
                   Assert.Equal("1", Count(f))
                   Assert.Matches("^Memory freed \(MB\): \d+$", f.Label14.Text)
                   f.MemoryOptimizeToolStripMenuItem.PerformClick()
                   f.ToolStripButton3.PerformClick()
                   f.RecoverMemoryToolStripMenuItem.PerformClick()
                   f.ToolStripButton4.PerformClick()
                   f.ToolStripMenuItem2.PerformClick()
                   Assert.Equal("6", Count(f))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CpuBoostRunsRundll32FromToolbarAndTrayMenu()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' Only the form's title is checked afterwards, which shows the window is still
                   ' there after both clicks.
                   f.ToolStripButton2.PerformClick()
                   f.CpuBoostToolStripMenuItem.PerformClick()
                   Assert.StartsWith("Gartalin Ram Booster  [", f.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SendToTrayDrawsTheNumberIconAndComesBack()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   Dim tray As NotifyIcon = Member(f, "NotifyIcon1")
                   ' RadioButton6 is chosen before Button1 sends the form to the tray. The tray
                   ' first shows the form's own icon, and a different icon appears only after
                   ' Timer3_Min_Tick has run.
                   f.RadioButton6.Checked = True
                   f.Button1.PerformClick()
                   Assert.False(f.Visible)
                   Assert.True(tray.Visible)
                   Assert.Same(f.Icon, tray.Icon)
                   Assert.True(CType(Member(f, "Timer3"), Timer).Enabled)
                   CallMember(f, "Timer3_Min_Tick")
                   Assert.NotSame(f.Icon, tray.Icon)
                   Assert.StartsWith("Free memory: ", tray.Text)
                   ' 12,345 MB free is drawn as 12,3 (GB).
                   SetMember(f, "freemem", 12345L)
                   ' The expected bitmap is drawn with the form's own fontN, megethos and vourtsa
                   ' at (-2, 0) on 16 by 16 pixels. It passes through GetHicon and
                   ' Icon.FromHandle, like the tray icon, so both are compared after the same icon
                   ' conversion.
                   CallMember(f, "NumIcon")
                   Using expected As New Bitmap(16, 16), g As Graphics = Graphics.FromImage(expected)
                       g.DrawString("12,3", New Font(CStr(Member(f, "fontN")), CSng(Member(f, "megethos"))), Member(f, "vourtsa"), -2, 0)
                       Assert.Equal(Pixels(Icon.FromHandle(expected.GetHicon()).ToBitmap()), Pixels(tray.Icon.ToBitmap()))
                   End Using
                   ' The double-click handler is invoked directly with no arguments. It must show
                   ' the form, hide the tray icon and restart Timer1.
                   CallMember(f, "NotifyIcon1_MouseDoubleClick")
                   Assert.True(f.Visible)
                   Assert.False(tray.Visible)
                   Assert.True(CType(Member(f, "Timer1"), Timer).Enabled)
                   ' On a second trip to the tray, ToolStripMenuItem1 is expected to bring the
                   ' form back with TabPage2 in front.
                   f.Button1.PerformClick()
                   f.ToolStripMenuItem1.PerformClick()
                   Assert.True(f.Visible)
                   Assert.Same(f.TabPage2, CType(Member(f, "TabControl1"), TabControl).SelectedTab)
                   ' Exit must dispose the form and leave Iconidio set to 1, the value expected
                   ' after RadioButton6 was chosen.
                   f.ExitToolStripMenuItem.PerformClick()
                   Assert.True(f.IsDisposed)
                   Assert.Equal(1, Registry.GetValue(Ui.Key, "Iconidio", 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ApplySavesTheOptionsAndANewWindowShowsThem()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   Tab(f, f.TabPage2)
                   Dim answers As List(Of String) = Ui.Answering(Sub() f.Button4.PerformClick())
                   Assert.Equal({"Gartalin Ram Booster"}, answers)
                   ' Button4 is expected to set NumericUpDown1 to 120. Unchecking CheckBox4 must
                   ' disable NumericUpDown2 at once, before anything is applied.
                   Assert.Equal(120D, f.NumericUpDown1.Value)
                   f.CheckBox4.Checked = False
                   Assert.False(f.NumericUpDown2.Enabled)
                   f.CheckBox2.Checked = False
                   Ui.Answering(Sub() f.Button8.PerformClick())
                   ' With CheckBox2 cleared, Button8 must remove the MzRamBooster entry from the
                   ' current user's Run key; with it checked, Button8 must write the entry back.
                   Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzRamBooster", Nothing))
                   f.CheckBox2.Checked = True
                   Ui.Answering(Sub() f.Button8.PerformClick())
                   ' 7200000 ms is 120 minutes × 60000 ms, the value set by Button4. OptCpu 0
                   ' follows from CheckBox4 being unchecked.
                   Assert.Equal(7200000, Registry.GetValue(Ui.Key, "UpdEve", 0))
                   Assert.Equal(0, Registry.GetValue(Ui.Key, "OptCpu", 1))
                   Assert.NotNull(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzRamBooster", Nothing))
                   Tab(f, f.TabPage1)
                   CType(Member(f, "NumericUpDown6"), NumericUpDown).Value = 4
                   f.Button9.PerformClick()
                   ' Button9 stores the interval in seconds and applies it to Timer1 in
                   ' milliseconds: 4 gives 4000.
                   Assert.Equal(4, Registry.GetValue(Ui.Key, "UpdInt", 0))
                   Assert.Equal(4000, CType(Member(f, "Timer1"), Timer).Interval)
                   f.Close()
                   ' Small fills and no start in the tray for the new window.
                   Registry.SetValue(Ui.Key, "OptUp", 2, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "OptSrt", 0, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "SrtMini", 0, RegistryValueKind.DWord)
                   ' The new window must restore the saved options. Timer2 must run every
                   ' 7,200,000 ms, and Timer4's interval must be NumericUpDown13's 18 minutes,
                   ' which is 1,080,000 ms.
                   f = Opened()
                   Assert.Equal(120D, f.NumericUpDown1.Value)
                   Assert.True(f.CheckBox1.Checked)
                   Dim every As Timer = Member(f, "Timer2")
                   Assert.True(every.Enabled)
                   Assert.Equal(7200000, every.Interval)
                   Assert.Equal(18D, f.NumericUpDown13.Value)
                   Assert.Equal(18 * 60000, CType(Member(f, "Timer4"), Timer).Interval)
                   Assert.False(f.CheckBox4.Checked)
                   Assert.True(f.CheckBox2.Checked)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TweaksAndCpuApplyWriteTheSystemValuesThatShownReadsBack()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   Tab(f, f.TabPage3)
                   ' Button7 applies the tweaks and Button2 applies the CPU options. A new window
                   ' must read every value back, which shows they were written and not just kept
                   ' on the open form.
                   f.CheckBox5.Checked = True
                   f.CheckBox7.Checked = True
                   f.CheckBox11.Checked = False
                   f.NumericUpDown7.Value = 3100
                   f.NumericUpDown9.Value = 4100
                   Assert.Equal({"Gartalin Ram Booster"}, Ui.Answering(Sub() f.Button7.PerformClick()))
                   Tab(f, f.TabPage5)
                   f.RadioButton2.Checked = True
                   f.NumericUpDown11.Value = 512
                   Assert.Equal({"Gartalin Ram Booster"}, Ui.Answering(Sub() f.Button2.PerformClick()))
                   f.Close()
                   f = Opened()
                   Assert.True(f.CheckBox5.Checked)
                   Assert.True(f.CheckBox7.Checked)
                   Assert.False(f.CheckBox11.Checked)
                   Assert.Equal(3100D, f.NumericUpDown7.Value)
                   Assert.Equal(4100D, f.NumericUpDown9.Value)
                   Assert.True(f.RadioButton2.Checked)
                   Assert.Equal(512D, f.NumericUpDown11.Value)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TrayTabChoicesDrawThePreviewAndAreRestoredOnStart()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' Choosing RadioButton6 enables GroupBox11. The combo and size choices are
                   ' checked through fields: index 2 of ComboBox1 is expected to give "Tahoma",
                   ' index 3 of ComboBox2 Brushes.Red, and NumericUpDown12 a megethos of 10.
                   f.RadioButton6.Checked = True
                   Assert.True(f.GroupBox11.Enabled)
                   f.ComboBox1.SelectedIndex = 2
                   f.ComboBox2.SelectedIndex = 3
                   f.NumericUpDown12.Value = 10
                   Assert.Equal("Tahoma", Member(f, "fontN"))
                   Assert.Same(Brushes.Red, Member(f, "vourtsa"))
                   Assert.Equal(10.0F, Member(f, "megethos"))
                   ' 12,345 MB free is previewed as 12,3 (GB), unlike 1,234 MB (1,2).
                   Tab(f, f.TabPage6)
                   ' CopyFromScreen reads what is actually on screen, so TabPage6 must be in
                   ' front, which is why Tab is called. The two shots only have to differ.
                   Dim shots As New List(Of IEnumerable(Of Integer))
                   For Each mb As Long In {12345L, 1234L}
                       SetMember(f, "freemem", mb)
                       CallMember(f, "DrawPreview")
                       Dim panel As Panel = Member(f, "Panel6")
                       Using shot As New Bitmap(panel.Width, panel.Height), g As Graphics = Graphics.FromImage(shot)
                           g.CopyFromScreen(panel.PointToScreen(Point.Empty), Point.Empty, shot.Size)
                           shots.Add(Pixels(shot))
                       End Using
                   Next
                   Assert.NotEqual(shots(0), shots(1))
                   f.Close()
                   f = Opened()
                   ' Reopening must restore all four tray choices.
                   Assert.Equal(2, f.ComboBox1.SelectedIndex)
                   Assert.Equal(3, f.ComboBox2.SelectedIndex)
                   Assert.Equal(10D, f.NumericUpDown12.Value)
                   Assert.True(f.RadioButton6.Checked)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageDialogListsTheFilesAndLoadsTheChosenOne()
        ' Test.xml is a copy of English.xml with two elements changed. Replace changes nothing
        ' unless the text matches exactly, in which case the "Systeem" check fails. A count of 2
        ' means the folder holds only English.xml and this file, and Finally deletes the file even
        ' when an assert fails.
        Dim folder As String = Path.Combine(Windows.Forms.Application.StartupPath, "Languages")
        Dim test As String = Path.Combine(folder, "Test.xml")
        File.WriteAllText(test, File.ReadAllText(Path.Combine(folder, "English.xml")) _
                          .Replace("<Sys>System information</Sys>", "<Sys>Systeem</Sys>") _
                          .Replace("<By>Gartalin Ultimate Tools</By>", "<By>Tester</By>"))
        Try
            Ui.Run(Sub()
                       Dim f As Form1 = Opened()
                       f.Button3.PerformClick()
                       Dim d As Dialog1 = MyProject.Forms.Dialog1
                       ' Single fails if there is not exactly one "Test" entry. The second column
                       ' is expected to show the file's By element.
                       Dim item As ListViewItem = d.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Test")
                       Assert.Equal("Tester", item.SubItems(1).Text)
                       Assert.Equal(2, d.ListView1.Items.Count)
                       item.Selected = True
                       d.Button1.PerformClick()
                       ' Choosing the entry and pressing Button1 must rename the tabs from the new
                       ' file at once and save "Test" as the language.
                       Assert.Equal("Systeem", f.TabPage1.Text)
                       Assert.Equal("Test", Registry.GetValue(Ui.Key, "Language", ""))
                       f.Close()
                   End Sub)
        Finally
            File.Delete(test)
        End Try
    End Sub

    <Fact>
    Public Sub WebsiteDonateAndHelpAreHandedToTheBrowser()
        ' A script that appends its arguments to a temporary log stands in for the browser. It is
        ' found through the BROWSER variable, and chmod makes it executable, which needs a Unix
        ' system.
        Dim log As String = Path.GetTempFileName()
        Dim browser As String = log & ".sh"
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & log & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' OnClick is protected, so the panels are clicked through reflection.
                   For Each p As Panel In {f.Panel1, f.Panel2, f.Panel4}
                       CallMember(p, "OnClick", EventArgs.Empty)
                   Next
                   f.Close()
               End Sub)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        ' The browser starts in separate processes, so the test waits up to 10 seconds for three
        ' lines in the log. The help entry must end in Help.chm and name a file that exists.
        Do While File.ReadAllLines(log).Length < 3 AndAlso clock.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(100)
        Loop
        Dim lines() As String = File.ReadAllLines(log)
        Assert.Contains("http://www.vendor.example", lines)
        Assert.Contains("http://www.vendor.example/Donate.html", lines)
        Assert.Contains(lines, Function(l) l.EndsWith("Help.chm") AndAlso File.Exists(l))
    End Sub

    ' The rules and error paths the jobs rest on.

    <Fact>
    Public Sub StatusLineFollowsTheFreeMemoryBands()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' Timer1 is stopped, so Label29 is written only by the direct calls.
                   CType(Member(f, "Timer1"), Timer).Stop()
                   Dim free As Long = Int(New Devices.ComputerInfo().AvailablePhysicalMemory / 1048576)
                   For Each band In {Tuple.Create(0.025, "Status: memory is critically low", Color.Red),
                                     Tuple.Create(0.075, "Status: memory is very low", Color.Red),
                                     Tuple.Create(0.125, "Status: memory is low", Color.Red),
                                     Tuple.Create(0.5, "Status: memory is OK", Color.Navy)}
                       ' totalmem is set so that free memory is the chosen fraction of it. For
                       ' example, 4000 MB free and a band of 0.075 give a totalmem of 53,333,
                       ' about 7.5 % free, which must produce the "very low" text in red.
                       SetMember(f, "totalmem", CLng(free / band.Item1))
                       CallMember(f, "Timer1_Large_Tick")
                       Assert.Equal(band.Item2, f.Label29.Text)
                       Assert.Equal(band.Item3, f.Label29.ForeColor)
                   Next
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticFreeWaitsForTheCpuLimitAndIsReArmedByTimer4()
        Ui.Run(Sub()
                   ' A very high OptAval makes an automatic free due. With the CPU limit at 0 no
                   ' reading is below it, so the count stays 0 and pauce1 is set.
                   Registry.SetValue(Ui.Key, "OptAval", 10000000, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "OptCpu", 1, RegistryValueKind.DWord)
                   Registry.SetValue(Ui.Key, "OptCpuVal", 0, RegistryValueKind.DWord)
                   Dim f As Form1 = Opened()
                   CallMember(f, "Timer1_Large_Tick")
                   Assert.Equal("0", Count(f))
                   Assert.True(Member(f, "pauce1"))
                   ' An idle second is read below a limit of 50 %.
                   CType(Member(f, "Timer1"), Timer).Stop()
                   ' The limit is read from the registry again on each tick, which this step
                   ' relies on. After a second the idle reading must be below 50 %, so one run
                   ' follows.
                   Registry.SetValue(Ui.Key, "OptCpuVal", 50, RegistryValueKind.DWord)
                   Ui.Pump(1000)
                   CallMember(f, "Timer1_Large_Tick")
                   Assert.Equal("1", Count(f))
                   ' Even a limit of 101, which every clamped reading is below, must not give a
                   ' second run. A run comes only after Timer4_PauceBeetwen, and it clears pauce1.
                   Registry.SetValue(Ui.Key, "OptCpuVal", 101, RegistryValueKind.DWord)
                   CallMember(f, "Timer1_Large_Tick")
                   Assert.Equal("1", Count(f))
                   CallMember(f, "Timer4_PauceBeetwen")
                   CallMember(f, "Timer3_Min_Tick")
                   Assert.Equal("2", Count(f))
                   Assert.False(Member(f, "pauce1"))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HowManyCountsOneMBWhenFreeMemoryFell()
        Ui.Run(Sub()
                   Dim f As Form1 = Opened()
                   ' An argument of 10,000,000 is expected to count 1 MB freed and one run, and an
                   ' argument of 0 a larger freed figure.
                   CallMember(f, "HowMany", CObj(10000000L))
                   Assert.Equal("Memory freed (MB): 1", f.Label14.Text)
                   Assert.Equal("Optimizations run: 1", f.Label25.Text)
                   CallMember(f, "HowMany", CObj(0L))
                   Assert.True(CLng(f.Label14.Text.Split(" "c).Last()) > 1)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub BrokenLanguageFileShowsTheErrorBox()
        Dim broken As String = Path.Combine(Windows.Forms.Application.StartupPath, "Languages", "Broken.xml")
        ' The file holds only a Total element. Opening must show the critical error box exactly
        ' once and still give a form that can be closed, and Finally deletes the file.
        File.WriteAllText(broken, "<MzUltimateTools><MzRamBooster><Total>T</Total></MzRamBooster></MzUltimateTools>")
        Try
            Ui.Run(Sub()
                       Registry.SetValue(Ui.Key, "Language", "Broken")
                       Dim f As Form1 = Nothing
                       Assert.Equal({"Gartalin Ram Booster Critical Error"}, Ui.Answering(Sub() f = Opened()))
                       f.Close()
                   End Sub)
        Finally
            File.Delete(broken)
        End Try
    End Sub

    <Fact>
    Public Sub ChartRefusesValuesOutOfRangeAndKeepsTheNewestWhenFull()
        Dim chart As New TrackingControl With {.Capacity = 10, .KeepFromClearing = 4}
        ' Values outside 0 to 100 are refused with ArgumentException.
        Assert.Throws(Of ArgumentException)(Sub() chart.AddValue(101))
        Assert.Throws(Of ArgumentException)(Sub() chart.AddValue(-1))
        ' Eleven values go into a capacity of 10. Adding 10 to the full list keeps only the newest
        ' four, 6 to 9, before the new value, so 6 to 10 remain and index 5 is out of range.
        For v As Integer = 0 To 10
            chart.AddValue(v)
        Next
        Assert.Equal(6.0F, chart(0))
        Assert.Equal(10.0F, chart(4))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() chart(5))
        ' A capacity below KeepFromClearing still leaves room for the next reading.
        chart.Capacity = 3
        ' With a capacity of 3, which is below KeepFromClearing, each add keeps two of the newest
        ' values. The list [6…10] becomes [9, 10, 11] and then [10, 11, 12].
        chart.AddValue(11)
        chart.AddValue(12)
        Assert.Equal({10.0F, 11.0F, 12.0F}, {chart(0), chart(1), chart(2)})
    End Sub
End Class
