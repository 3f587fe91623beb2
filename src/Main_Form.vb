' Main window of a memory tool. It loads saved options from the current user's registry into its
' controls, copies them onto the MzRam object, and writes them back when Apply is clicked. It also
' refreshes memory and CPU readings on each Timer1 tick. Main_Load must run first: it clears
' Load_Done, sets the language and memory totals, and takes one reading. Main_Shown then loads the
' options, starts Timer1 and sets Load_Done, so only later interval edits are saved. Action
' buttons call MzRam routines and restart Timer1, and fields such as Total_RAM and the caption
' strings are shared by every handler.
Imports System.Threading
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Each GetValue default applies only when the key exists but the value name is missing; if the
    ''' whole key is absent, GetValue yields Nothing instead. Numbers go straight into up-down
    ''' controls, and on/off flags count as on only when they read back as "1".
    ''' </summary>
    Public Sub Load_Options_Values()
        KryptonNumericUpDown5.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenRAM", "50") 'Get One by One User Options, And Marking Them
        KryptonNumericUpDown6.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Pause", "30")
        KryptonNumericUpDown7.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery_Value", "60")
        KryptonNumericUpDown8.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenCPU_Value", "30")
        ' Check boxes are only ever set to checked here, never cleared, so a flag that isn't "1"
        ' leaves the box in its designer state.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery", "0") = "1" Then
            KryptonCheckBox6.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenCPU", "0") = "1" Then
            KryptonCheckBox7.Checked = True
        End If
        ' CreateSubKey opens the Run key, or creates it if absent, so GetValueNames always has a
        ' key to read. Start-with-Windows is shown as on whenever a value with this exact name
        ' exists, whatever its data.
        Dim RunKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(
            "Software\Microsoft\Windows\CurrentVersion\Run")
        For Each ValName As String In RunKey.GetValueNames()
            If ValName = "MzRAMBooster" Then 'OnStartUp Option
                KryptonCheckBox8.Checked = True
                Exit For
            End If
        Next
        RunKey.Close()
        ' The interval is stored in seconds, and an empty or non-positive value falls back to 1.
        ' For example, a stored 0 becomes "1", giving Timer1.Interval = 1000 ms.
        Dim Interval As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdateInt", "1") 'Setting Chosen Interval
        If Interval = "" OrElse Interval <= 0 Then
            Interval = "1"
        End If
        KryptonNumericUpDown1.Value = CType(Interval, Integer)
        ' Seconds become milliseconds, so 3 becomes 3000. The result is mirrored into
        ' MzRam.Update_Interval, which Main_Load reads for Timer1 on the next start.
        Timer1.Interval = KryptonNumericUpDown1.Value * 1000
        MzRam.Update_Interval = Timer1.Interval

        ' The regex strips any A=, R=, G= or B= prefix. "A=255, R=0, G=128, B=0" becomes "255, 0,
        ' 128, 0", which ColorConverter reads as alpha, red, green and blue. A plain name such as
        ' the default "Red" has no "=" and passes unchanged.
        KryptonColorButton1.SelectedColor = New ColorConverter().ConvertFromInvariantString(System.Text.RegularExpressions.Regex.Replace(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon_Color", "Red"), "[ARGB]=", "")) 'Setting Chosen Icon Color
        MzRam.Icon_Color = KryptonColorButton1.SelectedColor
        ' Change_Brush_Color is called only after Icon_Color is assigned, so it sees the newly
        ' loaded color.
        MzRam.Change_Brush_Color()
        ' The icon choice comes from MzRam.MzIcon, not from the registry.
        If MzRam.MzIcon = True Then 'Setting Chosen Icon
            KryptonRadioButton4.Checked = True
        Else
            KryptonRadioButton5.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OnStartUp", "0") = "1" Then 'Setting Chosen Start Up Options
            KryptonCheckBox9.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OpenSystemTray", "0") = "1" Then
            KryptonCheckBox10.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Beep", "0") = "1" Then
            KryptonCheckBox11.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CheckForUpdates", "0") = "1" Then
            KryptonCheckBox12.Checked = True
        End If
        KryptonNumericUpDown9.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "TryRecover", "100")
        KryptonNumericUpDown10.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "RecoverTries", "1")

        ' The same copy-to-MzRam block appears in Apply_Options, so both load and save leave MzRam
        ' matching the controls. Unlike Apply_Options, this method never starts or stops
        ' MzRam.Timer3.
        MzRam.Ram_Below = KryptonNumericUpDown5.Value
        MzRam.Optimize_Every = KryptonNumericUpDown7.Value
        If KryptonCheckBox7.Checked = True Then
            MzRam.Optimize_Cpu_Boolean = True
        Else
            MzRam.Optimize_Cpu_Boolean = False
        End If
        MzRam.Optimize_Cpu = KryptonNumericUpDown8.Value
        MzRam.Optimization_Pause = KryptonNumericUpDown6.Value
        If KryptonCheckBox11.Checked = True Then
            MzRam.Beep = True
        Else
            MzRam.Beep = False
        End If
    End Sub

    Private Sub Options_Recommeded() Handles KryptonButton6.Click
        ' Values are recommended relative to physical memory in MB, floored. With 8 GiB:
        ' 8589934592 / 1048576 = 8192 MB, and 8192 * 0.088 = 720.896, giving 720. Nothing is saved
        ' until Apply is clicked, and the beep box is left alone.
        KryptonNumericUpDown5.Value = Int((My.Computer.Info.TotalPhysicalMemory / 1048576.0) * 0.088) 'Setting Recommended Values For Options
        KryptonNumericUpDown6.Value = 30
        KryptonNumericUpDown7.Value = 120
        KryptonNumericUpDown8.Value = 30
        KryptonCheckBox6.Checked = True
        KryptonCheckBox7.Checked = True
        KryptonCheckBox8.Checked = True
        KryptonCheckBox10.Checked = True
        KryptonCheckBox9.Checked = True
        KryptonCheckBox12.Checked = True
        ' 56% of physical MB: with 8192 MB, 8192 * 0.56 = 4587.52, giving 4587.
        KryptonNumericUpDown9.Value = Int((My.Computer.Info.TotalPhysicalMemory / 1048576.0) * 0.56)
        KryptonNumericUpDown10.Value = 2
    End Sub

    ''' <summary>
    ''' Every value is written as a DWORD. For check boxes, CheckState stores Unchecked as 0 and
    ''' Checked as 1, which matches the "1" comparisons in Load_Options_Values.
    ''' </summary>
    Private Sub Apply_Options() Handles KryptonButton5.Click    'Saving Happen Here
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenRAM", KryptonNumericUpDown5.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Pause", KryptonNumericUpDown6.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery_Value", KryptonNumericUpDown7.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenCPU_Value", KryptonNumericUpDown8.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery", KryptonCheckBox6.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoWhenCPU", KryptonCheckBox7.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        If KryptonCheckBox8.Checked = True Then
            ' The Run entry points to the executable in this program's startup folder. When the
            ' box is unchecked, DeleteValue with False does nothing if the entry is already
            ' absent.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzRAMBooster", Application.StartupPath & "\MzRAMBooster.exe")
        Else
            Using key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                key.DeleteValue("MzRAMBooster", False)
            End Using
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OnStartUp", KryptonCheckBox9.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OpenSystemTray", KryptonCheckBox10.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Beep", KryptonCheckBox11.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CheckForUpdates", KryptonCheckBox12.CheckState, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "TryRecover", KryptonNumericUpDown9.Value, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "RecoverTries", KryptonNumericUpDown10.Value, Microsoft.Win32.RegistryValueKind.DWord)
        MzRam.Ram_Below = KryptonNumericUpDown5.Value
        MzRam.Optimize_Every = KryptonNumericUpDown7.Value
        If KryptonCheckBox7.Checked = True Then
            MzRam.Optimize_Cpu_Boolean = True
        Else
            MzRam.Optimize_Cpu_Boolean = False
        End If
        ' The auto-optimize value is in minutes and becomes milliseconds: 120 gives 7,200,000 ms.
        ' Timer3 is started or stopped here only, never when options load.
        If KryptonCheckBox6.Checked = True Then
            MzRam.Timer3.Interval = KryptonNumericUpDown7.Value * 60000
            MzRam.Timer3.Start()
        Else
            MzRam.Timer3.Stop()
        End If
        MzRam.Optimize_Cpu = KryptonNumericUpDown8.Value
        MzRam.Optimization_Pause = KryptonNumericUpDown6.Value
        ' Reads back the flag written above instead of the check box.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Beep", "0") = "1" Then
            MzRam.Beep = True
        Else
            MzRam.Beep = False
        End If
        ' The confirmation is shown only after every value has been written and pushed into MzRam.
        KryptonMessageBox.Show(Dlgs(2), "Gartalin RAM Booster", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) 'Settings Saved
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' The language list is rebuilt each time the menu opens. Each XML file is loaded into the
    ''' shared xmlDoc in turn, and its name, without extension, becomes an item.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        LanToolStripMenuItem.DropDownItems.Clear()
        Try
            ' A missing Languages folder ends the scan; a file that fails to load is skipped and
            ' later files are still listed.
            For Each xmlFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Languages", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
                Try
                    xmlDoc.Load(xmlFile)
                Catch
                    Continue For
                End Try
                ' A file is listed only when it has exactly one MzUltimateTools/MzRAMBooster node;
                ' zero or several such nodes exclude it.
                If xmlDoc.SelectNodes("MzUltimateTools/MzRAMBooster").Count = 1 Then
                    LanToolStripMenuItem.DropDownItems.Add(IO.Path.GetFileNameWithoutExtension(xmlFile))
                End If
            Next
        Catch
        End Try
        Try
            ' Errors from Check_Theme are ignored so the language check below still runs.
            Check_Theme()
        Catch
        End Try
        Try
            ' The item whose text equals MzRam.Language is checked. Any failure while scanning the
            ' items is swallowed and leaves them unchecked.
            For Each Item As ToolStripMenuItem In LanToolStripMenuItem.DropDownItems
                If Item.Text = MzRam.Language Then
                    Item.Checked = True
                    Exit For
                End If
            Next
        Catch
        End Try
    End Sub

    Private Sub Change_Theme(ByVal sender As ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles GuageToolStripMenuItem.DropDownItemClicked
        ' The theme name is stored under the parent key, not the per-program subkey, before
        ' Load_Theme applies it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRAMBooster_Theme", e.ClickedItem.Text)
        Load_Theme()
    End Sub

    Private Sub LanToolStripMenuItem_Click(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LanToolStripMenuItem.DropDownItemClicked
        ' The chosen language is saved and applied.
        MzRam.Language = e.ClickedItem.Text
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRAMBooster_Language", e.ClickedItem.Text)
        Load_Translation(e.ClickedItem.Text)
        ' Both total labels are rebuilt after Load_Translation so they use the current Total_Str.
        ' Int floors bytes to whole MB: 17,179,869,184 bytes gives 16384.
        Total_RAM = Int(My.Computer.Info.TotalPhysicalMemory / (1024 * 1024))
        Label1.Text = Total_Str & " " & Total_RAM & " MB"
        Total_Vitrual = Int(My.Computer.Info.TotalVirtualMemory / (1024 * 1024))
        Label5.Text = Total_Str & " " & Total_Vitrual & " MB"
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The updater runs hidden and gets the product name, version and language, each after "
        ' -". Wait is True, so this handler blocks until the updater exits. Main_Shown's launch
        ' appends "?" and does not wait.
        Shell("""" & Application.StartupPath & "\MzUltimateToolsUpdater.exe"" -" & Application.ProductName & " -" & Application.ProductVersion & " -" & MzRam.Language, AppWinStyle.Hide, True)
    End Sub

    Private Sub Main_Load() Handles MyBase.Load
        ' Load_Done stays False until Main_Shown has loaded the options, so the interval control's
        ' ValueChanged does not write back while values are being filled in.
        Load_Done = False
        MzRam.Language = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRAMBooster_Language", "English")
        Load_Translation(MzRam.Language)
        Total_RAM = Int(My.Computer.Info.TotalPhysicalMemory / (1024 * 1024))
        Label1.Text = Total_Str & " " & Total_RAM & " MB"
        Total_Vitrual = Int(My.Computer.Info.TotalVirtualMemory / (1024 * 1024))
        Label5.Text = Total_Str & " " & Total_Vitrual & " MB"
        ' Memory bars use MB as units, while the CPU bar uses percent.
        ProgressBar1.Maximum = Total_RAM
        ProgressBar2.Maximum = Total_Vitrual
        ProgressBar3.Maximum = 100
        TrackingControl1.Maximum = Total_RAM
        TrackingControl1.Minimum = 0
        TrackingControl1.AddValue(Free_RAM)
        ' Timer1.Interval is taken from MzRam.Update_Interval in milliseconds; Load_Options_Values
        ' resets it from the saved setting.
        Timer1.Interval = MzRam.Update_Interval
        ' The tick handler is called directly so the labels and bars show a reading before the
        ' timer first fires.
        Timer_Command()
    End Sub

    Private Sub Main_Shown() Handles Me.Shown
        ' Options are loaded before Timer1 starts and before Load_Done is set, so loading neither
        ' triggers a save nor races a tick.
        KryptonCheckButton1_SysInfo()
        Load_Options_Values()
        Timer1.Start()
        Load_Done = True
        Try
            ' Checked_Upd stays True after the first launch, so later Shown events skip the
            ' automatic update check.
            If Checked_Upd = True Then
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CheckForUpdates", "0") = "1" Then
                Shell("""" & Application.StartupPath & "\MzUltimateToolsUpdater.exe"" -" & Application.ProductName & " -" & Application.ProductVersion & " -" & MzRam.Language & "?", AppWinStyle.Hide, False)
                Checked_Upd = True
            End If
        Catch
        End Try
        Me.TopMost = False
    End Sub

    Private Sub Main_Closing() Handles Me.FormClosing
        ' Timer1 is stopped first so no tick runs against a form that is closing.
        Timer1.Stop()
        Thread.CurrentThread.IsBackground = True
        Thread.CurrentThread.Priority = ThreadPriority.Lowest
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Public Sub Main_Closed() Handles Me.FormClosed
        ' Any cleanup failure is ignored so the close is not interrupted.
        Try
            FreeLibrary(Diagnostics.Process.GetCurrentProcess.Handle)
            MzRam.EmptyWorkingSet(Diagnostics.Process.GetCurrentProcess.Handle)
            GC.Collect()
        Catch
        End Try
    End Sub

    Private Sub Update_Interval_Changed() Handles KryptonNumericUpDown1.ValueChanged
        ' The interval is saved in seconds and applied in milliseconds, but only after start-up
        ' has finished.
        If Load_Done = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdateInt", KryptonNumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
            MzRam.Update_Interval = KryptonNumericUpDown1.Value * 1000
            Timer1.Interval = KryptonNumericUpDown1.Value * 1000
        End If
    End Sub

    Public Sub Exit_Program() Handles KryptonButton3.Click
        MzRam.Close()
    End Sub

    Private Sub Timer_Command() Handles Timer1.Tick 'Update Program
        ' All figures are whole MB, and percentages are floored. With 8192 MB total and 2048 free:
        ' used is 6144 (75%) and free is 25%.
        Free_RAM = Int(My.Computer.Info.AvailablePhysicalMemory / (1024 * 1024))
        Used_RAM = Total_RAM - Free_RAM
        Free_Vitrual = Int(My.Computer.Info.AvailableVirtualMemory / (1024 * 1024))
        Used_Virtual = Total_Vitrual - Free_Vitrual
        CPU_Usage = MzRam.Get_CPU_Usage()
        Label11.Text = Used_Str & " " & Used_RAM & " MB (" & Int(((Used_RAM * 100) / Total_RAM)) & "%)"
        Label3.Text = Free_Str & " " & Free_RAM & " MB (" & Int(((Free_RAM * 100) / Total_RAM)) & "%)"
        Label7.Text = Free_Str & " " & Free_Vitrual & " MB (" & Int(((Free_Vitrual * 100) / Total_Vitrual)) & "%)"
        Label6.Text = CPU_Usage & " %"
        Me.Text = "Gartalin RAM Booster " & "[" & MzRam.Icon_Str & " " & Free_RAM & "]"
        Label14.Text = TotalMB_Str & " " & MzRam.Optimized_so_FAR
        Label25.Text = TotalTr_Str & " " & MzRam.Optimized_Tries
        ' A ProgressBar throws when a value exceeds its Maximum, for example CPU_Usage above 100.
        ' The catch keeps the tick alive, but any bars after the failing one are not updated.
        Try
            TrackingControl1.AddValue(Free_RAM)
            ProgressBar1.Value = Free_RAM
            ProgressBar2.Value = Free_Vitrual
            ProgressBar3.Value = CPU_Usage
        Catch
        End Try
    End Sub

    Private Sub Optimize_Click() Handles ToolStripButton1.Click 'Run Optimization
        ' The title shows Dlgs(4) while the routine runs, and the next tick replaces it.
        Me.Text = "Gartalin RAM Booster " & Dlgs(4)
        MzRam.Optimize_RAM()
        ' Timer1.Start leaves the refresh running whether or not the routine stopped it.
        Timer1.Start()
    End Sub

    Private Sub Recover_Click() Handles ToolStripButton2.Click 'Run Recover
        Me.Text = "Gartalin RAM Booster " & Dlgs(4)
        MzRam.Recover_RAM()
        Timer1.Start()
    End Sub

    Private Sub Cpu_Boost_Click() Handles ToolStripButton3.Click 'Run Cpu Boost
        Me.Text = "Gartalin RAM Booster " & Dlgs(4)
        ' The wait cursor covers only the Cpu_Boost call, which runs synchronously on the form's
        ' thread.
        Me.UseWaitCursor = True
        MzRam.Cpu_Boost()
        Me.UseWaitCursor = False
        Timer1.Start()
    End Sub

End Class
