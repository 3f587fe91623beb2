' Runs as a tray icon that shows free physical memory and frees memory on demand or automatically.
' Timer2 samples free megabytes into a shared field and trims every process's working set when the
' figure falls below a threshold; Timer1 draws that figure onto a 16×16 bitmap used as the tray
' icon; Timer3 trims at a fixed number of minutes. Each memory or CPU action stops Timer1 and
' Timer2, shows an alert icon and restarts them afterwards. Load reads settings from a registry
' key under HKEY_CURRENT_USER, configures the Main form and starts a worker that picks the
' CPU-usage source.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Drawing
Imports Microsoft.Win32
Imports System.Windows.Forms

Public Class MzRam

    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer
    ''' <summary>
    ''' Free physical memory in whole MB, written by Timer2 and drawn by Timer1, so the icon shows
    ''' the value from the last Timer2 tick.
    ''' </summary>
    Private FreeRAM As Integer
    ''' <summary>
    ''' Threshold in MB; Timer2 considers auto-optimising only while FreeRAM is strictly below it.
    ''' </summary>
    Public Ram_Below As Integer
    Public Optimize_Every As Integer
    Public Optimize_Cpu_Boolean As Boolean
    Public Optimize_Cpu As Integer
    Public Optimization_Pause As Integer
    ''' <summary>
    ''' Timer2 ticks counted since the last automatic optimisation, compared against
    ''' Optimization_Pause.
    ''' </summary>
    Private Time_Pause_Count As Double
    Public Beep As Boolean
    Public Icon_Str As String
    Public Update_Interval As Integer
    Public Optimized_so_FAR As Integer
    Public Optimized_Tries As Integer
    Private fontToUse As New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Pixel)
    Private brushToUse As Brush = New SolidBrush(Color.Red)
    Private bitmapText As New Bitmap(16, 16)
    ''' <summary>
    ''' Reused for every redraw of the 16×16 icon bitmap.
    ''' </summary>
    Private g As Graphics = Graphics.FromImage(bitmapText)
    Private hIcon As IntPtr
    Public Declare Function EmptyWorkingSet Lib "psapi.dll" (ByVal hProcess As IntPtr) As Integer
    Private perfcounter As New PerformanceCounter
    Private update_cpu_with_pc As Boolean
    Public MzIcon As Boolean
    Public Icon_Color As Color
    Public Language As String

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Opens the Main form and switches it to its options view.
    ''' </summary>
    Private Sub MzRAMBoosterOptionsToolStripMenuItem_Click() Handles MzRAMBoosterOptionsToolStripMenuItem.Click
      Main.Show()
      Main.KryptonCheckButton2_Options()
    End Sub

    Private Sub OptimizeToolStripMenuItem_Click() Handles OptimizeToolStripMenuItem.Click
      Optimize_RAM()
    End Sub

    Private Sub RecoverRAMToolStripMenuItem_Click() Handles RecoverRAMToolStripMenuItem.Click
      Recover_RAM()
    End Sub

    Private Sub CpuBoostToolStripMenuItem_Click() Handles CpuBoostToolStripMenuItem.Click
      Cpu_Boost()
    End Sub

    Private Sub ExitToolStripMenuItem_Click() Handles ExitToolStripMenuItem.Click
      Me.Close()
    End Sub

#End Region

#Region "E M P T Y   W O R K I N G   S E T"


  Public Sub Recover_RAM()
    ' Both timers stop so no tick redraws the icon or starts another optimisation while this runs.
    Timer1.Stop()
    Timer2.Stop()
    NotifyIcon1.Icon = My.Resources.alert
    Dim Free_Before As Integer = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)
    Try
      Dim strs As List(Of String) = New List(Of String)

      ' Bounds are inclusive and read from the registry, so the defaults give 101 × 2 = 202
      ' strings of 1,048,576 null characters each, unless free memory drops below 5 MB first.
      For i As Integer = 0 To My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "TryRecover", "100")
        For t As Integer = 0 To My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "RecoverTries", "1")
          strs.Add((New String(ChrW(0), 1048576)))
          If My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024 < 5 Then
            Exit For
          End If
        Next
        ' Repeats the check so the low-memory exit leaves the outer loop too.
        If My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024 < 5 Then Exit For
      Next

      ' Releases the filled strings and collects them; the Catch collects too, so memory is still
      ' released when an allocation throws.
      strs.Clear()
      GC.Collect()
    Catch
      GC.Collect()
    End Try
    Optimized_Tries += 1
    ' Difference in free MB before and after, added to the running total; this can be negative if
    ' free memory fell.
    Optimized_so_FAR += Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024) - Free_Before
    NotifyIcon1.Icon = Main.Icon
    Timer1.Start()
    Timer2.Start()
  End Sub

  Public Sub Optimize_RAM()
    Timer1.Stop()
    Timer2.Stop()
    NotifyIcon1.Icon = My.Resources.alert
    Dim Free_Before As Integer = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)
    Dim myProcess As System.Diagnostics.Process
    ' Processes that cannot be opened or have exited throw on Handle or the call; the empty Catch
    ' skips them so the rest are still trimmed.
    For Each myProcess In System.Diagnostics.Process.GetProcesses
      Try
        EmptyWorkingSet(myProcess.Handle)
      Catch
      End Try
      myProcess.Dispose()
    Next
    If Beep Then
      My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End If
    Optimized_Tries += 1
    Optimized_so_FAR += Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024) - Free_Before
    NotifyIcon1.Icon = Main.Icon
    Timer1.Start()
    Timer2.Start()
  End Sub

  Public Sub Cpu_Boost()
    Timer1.Stop()
    Timer2.Stop()
    NotifyIcon1.Icon = My.Resources.alert
    ' Stays set until the Finally below.
    Me.UseWaitCursor = True
    ' Blocks the UI thread until the helper exits. Finally restarts the timers and resets the
    ' icon also when the helper cannot be started.
    Try
      Process.Start(Application.StartupPath & "\MzCPUBoost.exe", "-now").WaitForExit()
    Finally
      Me.UseWaitCursor = False
      NotifyIcon1.Icon = Main.Icon
      Timer1.Start()
      Timer2.Start()
    End Try
  End Sub

#End Region

#Region " M A I N"

  Private Sub MzRam_Load() Handles MyBase.Load
    Me.Hide()
    Process.GetCurrentProcess.PriorityBoostEnabled = True
    ' Exits when another process with the same name is already running.
    If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
      Me.Close()
      Exit Sub
    End If

    Dim Settings_Key As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Gartalin Ultimate Tools\MzRAMBooster")

    If Settings_Key Is Nothing Then
      ' Creates the settings key on first run so later reads and writes find it.
      My.Computer.Registry.CurrentUser.CreateSubKey("Software\Gartalin Ultimate Tools\MzRAMBooster").Close()
    Else
      Settings_Key.Close()
    End If

    Settings_Key = Nothing

    Dim Interval As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "UpdateInt", "1")

    ' A blank or non-positive interval becomes 1 second, so "0" gives Timer1.Interval = 1000.
    If Interval = "" OrElse Interval <= 0 Then
      Interval = "1"
    End If

    Main.KryptonNumericUpDown1.Value = CInt(Interval)
    Timer1.Interval = Main.KryptonNumericUpDown1.Value * 1000
    Update_Interval = Timer1.Interval
    ' Removes any "A=", "R=", "G=" or "B=" before parsing the stored color string; the default
    ' "Red" parses as a named color.
    Main.KryptonColorButton1.SelectedColor = New ColorConverter().ConvertFromInvariantString(System.Text.RegularExpressions.Regex.Replace(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon_Color", "Red"), "[ARGB]=", ""))
    Icon_Color = Main.KryptonColorButton1.SelectedColor
    ' Must follow setting Icon_Color, because the new brush copies that field.
    Me.Change_Brush_Color()

    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon", "0") = "1" Then
      MzIcon = True
    Else
      MzIcon = False
    End If

    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OnStartUp", "0") = "1" Then
      Optimize_RAM()
    End If

    Main.Load_Options_Values()
    Main.Load_Theme()

    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "OpenSystemTray", "0") = "0" Then
      Main.Show()
      Main.Activate()
    Else
      ' The language value lives in the parent key, not the settings key.
      Language = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRAMBooster_Language", "English")
      Main.Load_Translation(Language)
      Main.Main_Closed()
    End If

    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Beep", "0") = "1" Then
      Beep = True
    End If

    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery", "0") = "1" Then
      ' The stored value is in minutes; the default 60 gives 60 × 60000 = 3,600,000 ms.
      Timer3.Interval = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "AutoEvery_Value", "60") * 60000
      Timer3.Start()
    Else
      Timer3.Stop()
    End If

    ' Chooses the CPU-usage source once, in the background, before Get_CPU_Usage is needed.
    BackgroundWorker1.RunWorkerAsync()
  End Sub

  Public Sub Change_Brush_Color()
    ' Disposes the old brush before replacing it so each color change does not leave one behind.
    brushToUse.Dispose()
    brushToUse = New SolidBrush(Icon_Color)
  End Sub

    Private Sub MzRam_OnClose() Handles MyBase.FormClosing
        Try
            NotifyIcon1.Visible = False
        Catch
        End Try
    End Sub

    Private Sub NotifyIcon1_OnHover() Handles NotifyIcon1.MouseMove
        Dim Free_MB As Integer = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)
        Dim Total_MB As Integer = Int(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024)
        ' For 2048 MB free of 8192 MB total the tooltip ends in "2048 MB (25%)".
        NotifyIcon1.Text = Icon_Str & " " & Free_MB & " MB (" & Int(Free_MB * 100 / Total_MB) & "%)"
        Free_MB = Nothing
        Total_MB = Nothing
    End Sub

    Private Sub Timer1_Tick() Handles Timer1.Tick

        If Main.Visible = False Then
            ' Trims this program's own working set on every tick while the Main form is hidden.
            EmptyWorkingSet(System.Diagnostics.Process.GetCurrentProcess.Handle)
        End If

        ' When MzIcon is set the numeric icon is not drawn, leaving whatever icon is set.
        If MzIcon = True Then Exit Sub

        g.Clear(Color.Transparent)

        If FreeRAM >= 1000 Then
            Dim words As String
            ' Drops the last two digits and puts a comma before the last one left, so 3456 MB is
            ' drawn as "3,4" (GB) and 12345 MB as "12,3".
            words = FreeRAM.ToString().Remove(FreeRAM.ToString().Length - 2)
            words = words.Insert(words.Length - 1, ",")
            g.DrawString(words, fontToUse, brushToUse, -2, 1)

        Else
            ' Below 1000 MB the plain megabyte count is drawn.
            g.DrawString(FreeRAM, fontToUse, brushToUse, -2, 1)
        End If

        hIcon = bitmapText.GetHicon()
        NotifyIcon1.Icon = System.Drawing.Icon.FromHandle(hIcon)
        DestroyIcon(hIcon.ToInt32())

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick() Handles NotifyIcon1.MouseDoubleClick
        Main.Show()
    End Sub

    Private Sub Timer2_Tick() Handles Timer2.Tick

        FreeRAM = Int(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024)

        ' Counts every tick, even while memory is above the threshold, so the first drop after a
        ' long quiet spell can optimise at once.
        Time_Pause_Count += 1

        If FreeRAM < Ram_Below Then

            If Optimize_Cpu_Boolean Then
                ' Exiting here skips the pause check, so the counter keeps growing while the CPU
                ' is busy.
                If Me.Get_CPU_Usage > Optimize_Cpu Then Exit Sub
            End If

            ' With a pause of 5, ticks 1 to 5 wait and tick 6 optimises, then the count restarts
            ' from 0.
            If Optimization_Pause < Time_Pause_Count Then
                Optimize_RAM()
                Time_Pause_Count = 0
            End If

        End If

    End Sub

    Private Sub Timer3_Optimize_Every() Handles Timer3.Tick
        Optimize_RAM()
    End Sub

#End Region

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim usage As Integer
        ' If the query works it becomes the source and the worker stops; otherwise the processor
        ' performance counter is tried.
        Try
            usage = MzUt.CpuUsage.CpuUsage.Create.Query ' returns an integer on the range [0, 100] for the percent usage of the cpu.
            update_cpu_with_pc = False
            Exit Sub
        Catch
            update_cpu_with_pc = True

        End Try
        Try
            perfcounter.CategoryName = "Processor"
            perfcounter.CounterName = "% Processor Time"
            perfcounter.InstanceName = "_Total"
            ' Primes the counter, whose first NextValue reading is always 0, so later calls return
            ' real percentages.
            usage = perfcounter.NextValue
            update_cpu_with_pc = True
        Catch
            ' With neither source working, Get_CPU_Usage goes back to the query, which throws and
            ' returns 0, so the CPU gate in Timer2 never holds back optimisation for a
            ' non-negative limit.
            update_cpu_with_pc = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns usage from whichever source the worker chose; any failure gives 0.
    ''' </summary>
    Public Function Get_CPU_Usage() As Integer
        Try
            If update_cpu_with_pc = False Then
                Return MzUt.CpuUsage.CpuUsage.Create.Query
            Else
                Return perfcounter.NextValue
            End If
        Catch
            Return 0
        End Try
    End Function

End Class
