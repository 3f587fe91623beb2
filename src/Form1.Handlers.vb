' Handles the main form's user actions: moving to and from the tray, drawing the free-memory
' figure into the tray icon, and writing tuning and program options to the registry. MinCode stops
' Timer1, starts Timer3 and hides the window, and the tray double-click and the options menu item
' reverse that. BackgroundWorker1 sets up and primes the processor counter before Timer1 first
' starts. Button2_Click, Button7_Click and Button8_Click read localized message texts from a
' language XML file named by a registry value, then write control values to HKEY_LOCAL_MACHINE or
' HKEY_CURRENT_USER; Button8_Click also reads values back into shared fields and restarts Timer2
' and Timer4. The fields fontN, vourtsa and megethos are set by the icon style controls and used
' by NumIcon.
Imports System.Threading
Imports System.Xml
Imports Process = MzRAMBooster.ShellProcess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prin is compared with the current free physical memory in whole megabytes
    ''' (AvailablePhysicalMemory divided by 1048576, truncated by Int), so the caller passes a
    ''' megabyte figure. The gain is added to HowManyRam; a drop adds 1 instead and no change adds
    ''' 0, so the total never decreases. For example, Prin 500 with 800 MB now free adds 300, while
    ''' 450 MB now free adds 1. Each call also counts one in NoOptimizations, and both totals are
    ''' shown after the localized prefixes globs(2) and globs(3).
    ''' </summary>
    Private Sub HowMany(ByVal Prin As Object)
        Dim freeNow As Long = Int(My.Computer.Info.AvailablePhysicalMemory / 1048576)

        If freeNow - Prin < 0 Then
            HowManyRam += 1
        Else
            HowManyRam += (freeNow - Prin)
        End If

        NoOptimizations += 1
        Label14.Text = globs(2) & " " & HowManyRam
        Label25.Text = globs(3) & " " & NoOptimizations
        freeNow = 0
    End Sub

    ''' <summary>
    ''' Draws freemem as text on a 16x16 bitmap and makes that bitmap the tray icon, using the font
    ''' name fontN, the size megethos and the brush vourtsa. Drawing starts at x = -2 to gain two
    ''' pixels of width.
    ''' </summary>
    Private Sub NumIcon()
        Dim bm As New Bitmap(16, 16)
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim iconFont As New Font(fontN, megethos, FontStyle.Regular)
        ' Below 1000 MB the number fits the 16x16 icon as is. Otherwise it is drawn in GB with one
        ' decimal after a comma, so 2345 shows as "2,3" and 12345 as "12,3".
        If freemem < 1000 Then
            g.DrawString(freemem, iconFont, vourtsa, _
           -2, 0)
        Else
            Dim freememS As String = freemem.ToString
            g.DrawString(freememS.Substring(0, freememS.Length - 3) + "," + freememS.Substring(freememS.Length - 3, 1), iconFont, vourtsa, _
           -2, 0)
        End If
        ' GetHicon creates an unmanaged icon handle, and Icon.FromHandle does not take ownership
        ' of it, so the DestroyIcon call below is what releases it. Without that call, each redraw
        ' would leave one more GDI handle behind.
        Dim hIcon As IntPtr = bm.GetHicon()
        Dim SmallIcon As Icon = Icon.FromHandle(hIcon)
        NotifyIcon1.Icon = SmallIcon

        g.Dispose()
        iconFont.Dispose()
        DestroyIcon(hIcon)
        hIcon = Nothing

        SmallIcon.Dispose()
        bm.Dispose()
    End Sub

    Private Sub minimize_Click() Handles Button1.Click
        MinCode()
    End Sub

    ''' <summary>
    ''' Going to the tray closes the processor counter and swaps Timer1 for Timer3, so only one of
    ''' them runs at a time. NotifyIcon1_MouseDoubleClick and ToolStripMenuItem1_Options undo this.
    ''' </summary>
    Private Sub MinCode()
        Timer1.Stop()
        ' The counter is configured and primed in BackgroundWorker1_DoWork; closing it here
        ' releases its resources while the window is hidden.
        perfcounter.Close()
        Timer3.Start()
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
        Me.ShowInTaskbar = False
        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Visible = True
        ' The current thread is marked as a background thread while the form sits in the tray;
        ' both restore handlers set it back to False.
        Thread.CurrentThread.IsBackground = True
        ' ReduceMemory runs last, once the window is hidden and the timers have been swapped.
        ReduceMemory()
    End Sub

    ''' <summary>
    ''' Applies the cache and scheduling settings under HKEY_LOCAL_MACHINE, then shows a restart
    ''' notice. The message texts are loaded first, so the same strings serve both the success box
    ''' and the error box.
    ''' </summary>
    Private Sub Button2_Click() Handles Button2.Click
        ' Slots 1 to 5 are filled; slot 0 stays unused.
        Dim globrest(5) As String
        Try
            ' GetValue returns the default "English" when the value is missing, but Nothing when
            ' the key itself is missing; the If() covers that second case. The language name
            ' selects Languages\<name>.xml under the program folder.
            Dim lang As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            Dim fnm As String = Application.StartupPath + "\Languages\" + lang + ".xml"

            xmlDoc.Load(fnm)

            ' If several nodes match, the last one's texts win. A missing file or element jumps to
            ' the empty Catch and leaves the remaining slots Nothing, so the message boxes below
            ' then show blank text.
            For Each xn As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzRamBooster")
                globrest(1) = xn("Restart").InnerText
                globrest(2) = xn("Error1").InnerText
                globrest(3) = xn("Error2").InnerText
                globrest(4) = xn("Error3").InnerText
                globrest(5) = xn("ErrorT").InnerText
            Next
        Catch
        End Try

        ' Any failed registry write, such as one made without rights to HKEY_LOCAL_MACHINE, lands
        ' in the Catch, which joins the three error lines with carriage returns. Writes that
        ' succeeded before the failure stay in place.
        Try
            ' The spinner value is written as a DWord; a value of zero or below writes 0.
            If NumericUpDown11.Value > 0 Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", _
            "SecondLevelDataCache", NumericUpDown11.Value, Microsoft.Win32.RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue _
           ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", _
           "SecondLevelDataCache", "0", Microsoft.Win32.RegistryValueKind.DWord)
            End If

            ' Only the first checked button of these four is written. If none of RadioButton1, 2,
            ' 3 or 5 is checked, Win32PrioritySeparation is left untouched, but the restart notice
            ' still appears.
            If RadioButton1.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", _
            "Win32PrioritySeparation", "2", Microsoft.Win32.RegistryValueKind.DWord)
            ElseIf RadioButton2.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", _
            "Win32PrioritySeparation", "40", Microsoft.Win32.RegistryValueKind.DWord)
            ElseIf RadioButton3.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", _
            "Win32PrioritySeparation", "24", Microsoft.Win32.RegistryValueKind.DWord)
            ElseIf RadioButton5.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", _
            "Win32PrioritySeparation", "38", Microsoft.Win32.RegistryValueKind.DWord)
            End If

            MsgBox(globrest(1), MsgBoxStyle.Information, "Gartalin Ram Booster")
        Catch
            MsgBox(globrest(2) & vbCr & globrest(3) & vbCr & globrest(4), , globrest(5))
        End Try
    End Sub

    ''' <summary>
    ''' Writes file system, paging and shutdown timeout settings from the checkboxes and spinners,
    ''' with the same language loading and error handling as Button2_Click. Each checkbox writes 1
    ''' when checked and 0 otherwise, so every click rewrites all four flags.
    ''' </summary>
    Private Sub Button7_Click() Handles Button7.Click
        Dim globrest(5) As String
        Try
            Dim lang As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            Dim fnm As String = Application.StartupPath + "\Languages\" + lang + ".xml"

            xmlDoc.Load(fnm)

            For Each xn As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzRamBooster")
                globrest(1) = xn("Restart").InnerText
                globrest(2) = xn("Error1").InnerText
                globrest(3) = xn("Error2").InnerText
                globrest(4) = xn("Error3").InnerText
                globrest(5) = xn("ErrorT").InnerText
            Next
        Catch
        End Try

        Try
            If CheckBox5.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", _
            "NtfsDisableLastAccessUpdate", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue _
                ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", _
                "NtfsDisableLastAccessUpdate", "0", Microsoft.Win32.RegistryValueKind.DWord)
            End If
            If CheckBox6.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", _
            "NtfsDisable8dot3NameCreation", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue _
                ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", _
                "NtfsDisable8dot3NameCreation", "0", Microsoft.Win32.RegistryValueKind.DWord)
            End If
            If CheckBox7.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", _
            "DisablePagingExecutive", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", _
            "DisablePagingExecutive", "0", Microsoft.Win32.RegistryValueKind.DWord)
            End If
            If CheckBox8.Checked = True Then
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", _
            "AlwaysUnloadDLL", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue _
            ("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", _
            "AlwaysUnloadDLL", "0", Microsoft.Win32.RegistryValueKind.DWord)
            End If


            ' These three calls and the AutoEndTasks writes pass no value kind, so the registry
            ' API infers one: the Decimal spinner values and the "1"/"0" strings are stored as
            ' string values, not DWords.
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Control Panel\Desktop", _
                "HungAppTimeout", NumericUpDown7.Value)
            My.Computer.Registry.SetValue _
                    ("HKEY_CURRENT_USER\Control Panel\Desktop", _
                    "WaitToKillAppTimeout", NumericUpDown8.Value)
            My.Computer.Registry.SetValue _
                        ("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", _
                        "WaitToKillServiceTimeout", NumericUpDown9.Value)
            If CheckBox11.Checked = True Then
                My.Computer.Registry.SetValue _
                            ("HKEY_CURRENT_USER\Control Panel\Desktop", _
                            "AutoEndTasks", "1")
            Else
                My.Computer.Registry.SetValue _
                            ("HKEY_CURRENT_USER\Control Panel\Desktop", _
                             "AutoEndTasks", "0")
            End If
            MsgBox(globrest(1), MsgBoxStyle.Information, "Gartalin Ram Booster")
        Catch
            MsgBox(globrest(2) & vbCr & globrest(3) & vbCr & globrest(4), , globrest(5))
        End Try
    End Sub

    ''' <summary>
    ''' Saves the program's own options to its HKEY_CURRENT_USER key, restarts the timers they
    ''' control, and then reads several values back into shared fields. Unlike in Button2_Click and
    ''' Button7_Click, the registry writes here sit outside any Try, so a failure escapes this
    ''' handler.
    ''' </summary>
    Private Sub Button8_Click() Handles Button8.Click
        Dim alkeok As String

        Try
            Dim lang As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            Dim fnm As String = Application.StartupPath + "\Languages\" + lang + ".xml"

            xmlDoc.Load(fnm)

            For Each xn As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzRamBooster")
                alkeok = xn("ok").InnerText
            Next
        Catch
        End Try

        ' When checked, this adds a Run entry pointing at the executable in the program folder, so
        ' the program starts with the user's session; when unchecked, it removes that entry.
        If CheckBox2.Checked = True Then
            My.Computer.Registry.SetValue( _
                "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", _
                "MzRamBooster", Application.StartupPath & "\MzRamBooster.exe")
        Else
            ' CreateSubKey opens the key, creating it if it is absent, and DeleteValue with False
            ' does not throw when the entry is already gone.
            Using regKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey( _
            "Software\Microsoft\Windows\CurrentVersion\Run")
                regKey.DeleteValue("MzRamBooster", False)
            End Using
        End If
        If CheckBox3.Checked = True Then
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptSrt", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptSrt", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If CheckBox4.Checked = True Then
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptCpu", "1", Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptCpuVal", NumericUpDown2.Value, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptCpu", "0", Microsoft.Win32.RegistryValueKind.DWord)
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptCpuVal", NumericUpDown2.Value, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If CheckBox1.Checked = True Then
            My.Computer.Registry.SetValue _
            ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
             "OptAuto", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Timer2.Stop()
            ' NumericUpDown1 holds minutes, so 120 becomes 120 * 60 * 1000 = 7,200,000 ms. UpdEve
            ' stores that millisecond figure, while OptEver below stores the raw minutes. A Forms
            ' timer interval must be at least 1, so a zero value throws here. When the checkbox is
            ' off, Timer2 is simply stopped.
            Timer2.Interval = NumericUpDown1.Value * 60 * 1000
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "UpdEve", NumericUpDown1.Value * 60 * 1000, Microsoft.Win32.RegistryValueKind.DWord)
            Timer2.Start()
        Else
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptAuto", "0", Microsoft.Win32.RegistryValueKind.DWord)
            Timer2.Stop()
        End If

        If CheckBox9.Checked = True Then
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "SrtMini", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "SrtMini", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If CheckBox10.Checked = True Then
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptBeep", "1", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                 "OptBeep", "0", Microsoft.Win32.RegistryValueKind.DWord)
        End If

        My.Computer.Registry.SetValue _
                    ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                    "Pass", NumericUpDown10.Value, Microsoft.Win32.RegistryValueKind.DWord)

        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptUp", NumericUpDown4.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptCpuVal", NumericUpDown2.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptAval", NumericUpDown3.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptEver", NumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptManRec", NumericUpDown5.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                "OptPauce", NumericUpDown13.Value, Microsoft.Win32.RegistryValueKind.DWord)

        ' Reads back the values just written, so trykeep, tryincrease, ramcpu, everytime and
        ' autoopti match the saved options. The string defaults apply only when a value is absent.
        trykeep = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptAval", "200")
        tryincrease = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptUp", "200")
        Dim ram As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpu", "0")
        If ram = 1 Then
            ramcpu = True
        Else
            ramcpu = False
        End If
        everytime = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdEve", "2")

        autoopti = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptAuto", "0")
        Dim cpu As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptCpu", "1")
        If cpu = 1 Then
            ' Setting CheckBox4 raises CheckBox4_NumericUpDown2, which enables or disables
            ' NumericUpDown2 to match.
            CheckBox4.Checked = True
            cpuon = True
        Else
            CheckBox4.Checked = False
            cpuon = False
        End If
        Dim beep2 As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OptBeep", "0")
        If beep2 = 1 Then
            obeep = True
        Else
            obeep = False
        End If

        Timer4.Stop()
        ' NumericUpDown13 is in minutes; the value 18 set by Button4_Click gives 18 * 60000 =
        ' 1,080,000 ms.
        Timer4.Interval = Int(NumericUpDown13.Value * 60000)
        Timer4.Start()
        MsgBox(alkeok, MsgBoxStyle.Information, "Gartalin Ram Booster")
    End Sub

    ''' <summary>
    ''' Applies the refresh interval at once and saves it as UpdInt. NumericUpDown6 is in seconds,
    ''' so 2 gives a Timer1 interval of 2000 ms.
    ''' </summary>
    Private Sub Button9_Click() Handles Button9.Click
        Timer1.Stop()
        Timer1.Interval = NumericUpDown6.Value * 1000
        Timer1.Start()
        My.Computer.Registry.SetValue _
                    ("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", _
                    "UpdInt", NumericUpDown6.Value, Microsoft.Win32.RegistryValueKind.DWord)
    End Sub
    ''' <summary>
    ''' Restores the recommended defaults on the controls only; nothing reaches the registry until
    ''' Button8_Click saves them.
    ''' </summary>
    Private Sub Button4_Click() Handles Button4.Click
        Dim alkener As String

        Try
            Dim lang As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            Dim fnm As String = Application.StartupPath + "\Languages\" + lang + ".xml"

            xmlDoc.Load(fnm)

            For Each xn As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzRamBooster")
                alkener = xn("clickok").InnerText
            Next
        Catch
        End Try

        CheckBox2.Checked = True

        CheckBox9.Checked = True

        CheckBox3.Checked = True
        CheckBox4.Checked = True
        NumericUpDown2.Enabled = True
        NumericUpDown2.Value = 30
        CheckBox1.Checked = True
        NumericUpDown1.Enabled = True
        NumericUpDown1.Value = 120
        NumericUpDown4.Enabled = True
        ' The three memory thresholds scale with totalmem and are truncated by Int. With totalmem
        ' 4096 they become 1228, 81 and 2048. Each result must fall within its spinner's Minimum
        ' and Maximum, or the assignment throws.
        NumericUpDown4.Value = Int(0.3 * totalmem)
        NumericUpDown3.Value = Int(0.02 * totalmem)
        NumericUpDown5.Value = Int(0.5 * totalmem)
        NumericUpDown10.Value = 2
        CheckBox10.Checked = False
        NumericUpDown13.Value = 18
        MsgBox(alkener, MsgBoxStyle.Information, "Gartalin Ram Booster")
    End Sub

    ''' <summary>
    ''' This toolbar handler and the tray menu handlers below only forward to the shared
    ''' OptimizeMemory, RecoverMemory, CpuBooster and SmartOptimize routines, so both entry points
    ''' behave alike.
    ''' </summary>
    Private Sub optimize_Click() Handles ToolStripButton1.Click
        OptimizeMemory()
    End Sub

    Private Sub recover_Click() Handles ToolStripButton3.Click
        RecoverMemory()

    End Sub

    Private Sub ToolStripButton2_CpuBoost() Handles ToolStripButton2.Click
        CpuBooster()
    End Sub

    Private Sub SmartClick() Handles ToolStripButton4.Click
        SmartOptimize()
    End Sub

    ''' <summary>
    ''' Reverses MinCode. Timer3 stops, and one direct Timer1_Large_Tick call refreshes the display
    ''' at once instead of after a full interval. Timer1 then resumes and the window returns on the
    ''' first tab.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick() Handles NotifyIcon1.MouseDoubleClick
        Timer3.Stop()
        Timer1_Large_Tick()
        Timer1.Start()
        NotifyIcon1.Visible = False
        Thread.CurrentThread.IsBackground = False
        Me.Show()
        Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
        TabControl1.SelectedTab = TabPage1
        StatusStrip1.Refresh()
    End Sub

    ''' <summary>
    ''' Uses the same restore sequence as NotifyIcon1_MouseDoubleClick, but opens the options tab,
    ''' TabPage2.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Options() Handles ToolStripMenuItem1.Click
        Timer3.Stop()
        Timer1_Large_Tick()
        Timer1.Start()
        NotifyIcon1.Visible = False
        Thread.CurrentThread.IsBackground = False
        Me.Show()
        TabControl1.SelectedTab = TabPage2
        Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MemoryOptimizeToolStripMenuItem_Click() Handles MemoryOptimizeToolStripMenuItem.Click
        OptimizeMemory()
    End Sub

    Private Sub RecoverMemoryToolStripMenuItem_Click() Handles RecoverMemoryToolStripMenuItem.Click
        RecoverMemory()

    End Sub

    Private Sub ToolStripMenuItem2_SmartOpt() Handles ToolStripMenuItem2.Click
        SmartOptimize()
    End Sub

    Private Sub CpuBoostToolStripMenuItem_Click() Handles CpuBoostToolStripMenuItem.Click
        CpuBooster()
    End Sub

    Private Sub exitToolStripMenuItem_Click() Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Points the counter at total processor time across all processors and calls NextValue once. A
    ''' rate counter's first NextValue has no earlier sample to compare against and returns 0, so
    ''' this priming read lets later reads return real values.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork() Handles BackgroundWorker1.DoWork
        Try
            perfcounter.CategoryName = "Processor"
            perfcounter.CounterName = "% Processor Time"
            perfcounter.InstanceName = "_Total"
        Catch
            Label6.Text = "Error, loading processor usage. Please, install the latest .Net Framework"
        End Try
        perfcounter.NextValue()


    End Sub

    ''' <summary>
    ''' Timer1 is started only after the counter has been primed, and ReduceMemory follows.
    ''' </summary>
    Private Sub BackgroundWorker1_EndDoWork() Handles BackgroundWorker1.RunWorkerCompleted
        Timer1.Start()
        BackgroundWorker1.Dispose()
        ReduceMemory()
    End Sub

    ''' <summary>
    ''' Keeps NumericUpDown1 usable only while its checkbox is on.
    ''' </summary>
    Private Sub CheckBox1_NumericUpdown1() Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            NumericUpDown1.Enabled = True
        Else
            NumericUpDown1.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Uses the same pairing for CheckBox4 and NumericUpDown2; Button8_Click relies on this when it
    ''' sets CheckBox4.
    ''' </summary>
    Private Sub CheckBox4_NumericUpDown2() Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            NumericUpDown2.Enabled = True
        Else
            NumericUpDown2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this handler runs either way,
    ''' enables GroupBox11 and redraws the preview.
    ''' </summary>
    Private Sub RadioButton6_Colors() Handles RadioButton6.CheckedChanged
        GroupBox11.Enabled = True
        DrawPreview()
    End Sub

    Private Sub RadioButton4_GroupFalse() Handles RadioButton4.CheckedChanged
        GroupBox11.Enabled = False
    End Sub

    ''' <summary>
    ''' Process here is the ShellProcess alias imported at the top, not System.Diagnostics.Process.
    ''' </summary>
    Private Sub Panel1_Website() Handles Panel1.Click
        Process.Start("http://www.vendor.example")
    End Sub

    Private Sub Panel2_Donate() Handles Panel2.Click
        Process.Start("http://www.vendor.example/Donate.html")
    End Sub

    Private Sub Panel4_Help() Handles Panel4.Click
        ' The help file is looked up in the program folder next to the executable.
        Process.Start(Application.StartupPath & "\Help.chm")
    End Sub

    Private Sub ComboBox1_Font() Handles ComboBox1.SelectedIndexChanged

        ' The index order must match the order of the ComboBox1 items. An index outside 0 to 3
        ' leaves fontN unchanged.
        If ComboBox1.SelectedIndex = 0 Then
            fontN = "Arial"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            fontN = "Arial Narrow"
        ElseIf ComboBox1.SelectedIndex = 2 Then
            fontN = "Tahoma"
        ElseIf ComboBox1.SelectedIndex = 3 Then
            fontN = "Microsoft Sans Serif"
        End If


        DrawPreview()
    End Sub

    ''' <summary>
    ''' The index order must match the order of ComboBox2's items; an index outside 0 to 5 keeps the
    ''' current brush. The brushes are shared system brushes and are not disposed here or in
    ''' NumIcon.
    ''' </summary>
    Private Sub ComboBox2_Colour() Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            vourtsa = Brushes.Black
        ElseIf ComboBox2.SelectedIndex = 1 Then
            vourtsa = Brushes.White
        ElseIf ComboBox2.SelectedIndex = 2 Then
            vourtsa = Brushes.Blue
        ElseIf ComboBox2.SelectedIndex = 3 Then
            vourtsa = Brushes.Red
        ElseIf ComboBox2.SelectedIndex = 4 Then
            vourtsa = Brushes.Yellow
        ElseIf ComboBox2.SelectedIndex = 5 Then
            vourtsa = Brushes.Green
        End If
        DrawPreview()
    End Sub

    ''' <summary>
    ''' megethos becomes the font size that NumIcon uses. Calling ComboBox1_Font reapplies the
    ''' chosen font name and redraws the preview at the new size.
    ''' </summary>
    Private Sub NumericUpDown12_Size() Handles NumericUpDown12.ValueChanged
        megethos = NumericUpDown12.Value
        ComboBox1_Font()
    End Sub

End Class
