' Switches the main form between four panels through four check buttons, and reads and writes a
' set of Windows registry settings behind the speed-up panel. Opening the speed-up panel calls
' Check_Tweaks, which loads the current registry values into its check boxes, numeric boxes and
' radio buttons. The Apply button writes those controls back, and the Recommended button only
' fills the controls. The controls are the only state shared between loading and applying, so
' nothing reaches the registry until Apply is clicked. Registry failures are caught per group: a
' failing read skips the rest of its group, and a failing write in the first apply group stops the
' apply.
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private WithEvents Timer1 As System.Windows.Forms.Timer

    'TASK MANAGER//START
    Private Sub KryptonCheckButton1_SysInfo() Handles KryptonCheckButton1.Click
        ' Each of the four panel handlers sets all four panels and all four buttons explicitly, so
        ' exactly one panel shows and only the clicked button stays checked.
        SysInfo.Visible = True
        Optns.Visible = False
        SpeedUp.Visible = False
        TrayOpts.Visible = False
        KryptonCheckButton1.Checked = True
        KryptonCheckButton2.Checked = False
        KryptonCheckButton3.Checked = False
        KryptonCheckButton4.Checked = False
    End Sub
    'TASK MANAGER//END
    '--------------------------------------
    'SPEEDUP//START
    Private Sub KryptonCheckButton3_SpeedUp() Handles KryptonCheckButton3.Click
        ' Reloads the controls from the registry before the panel shows, so edits left unapplied
        ' on an earlier visit are replaced by the stored values.
        Check_Tweaks()
        SysInfo.Visible = False
        Optns.Visible = False
        SpeedUp.Visible = True
        TrayOpts.Visible = False
        KryptonCheckButton1.Checked = False
        KryptonCheckButton2.Checked = False
        KryptonCheckButton3.Checked = True
        KryptonCheckButton4.Checked = False
    End Sub
    'SPEEDUP//END
    '--------------------------------------
    'OPTIONS//START
    Sub KryptonCheckButton2_Options() Handles KryptonCheckButton2.Click
        SysInfo.Visible = False
        Optns.Visible = True
        SpeedUp.Visible = False
        TrayOpts.Visible = False
        KryptonCheckButton1.Checked = False
        KryptonCheckButton2.Checked = True
        KryptonCheckButton3.Checked = False
        KryptonCheckButton4.Checked = False
    End Sub
    'OPTIONS//END
    '--------------------------------------
    'TRAY OPTIONS//START
    Private Sub Show_Tray_Options() Handles KryptonCheckButton4.Click
        SysInfo.Visible = False
        Optns.Visible = False
        SpeedUp.Visible = False
        TrayOpts.Visible = True
        KryptonCheckButton1.Checked = False
        KryptonCheckButton2.Checked = False
        KryptonCheckButton3.Checked = False
        KryptonCheckButton4.Checked = True
    End Sub
    'TRAY OPTIONS//END
    '--------------------------------------
    '--------------------------------------
    'SPEEDUP TWEAKS//START
    Private Sub Check_Tweaks()
        ' Registry.GetValue returns Nothing when the key itself is absent, so ToString then
        ' throws. Each of the three Try groups catches that error, or any conversion error,
        ' silently and leaves the rest of its group's controls as they were.
        Try
            ' A missing AutoEndTasks value reads as "1" and checks the box; any other value clears
            ' it, so an unapplied tick does not outlive the panel.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", "1").ToString = "1" Then
                KryptonCheckBox5.Checked = True
            Else
                KryptonCheckBox5.Checked = False
            End If
            ' The text is converted to Decimal for the control, and a missing value shows 200. A
            ' stored value outside the control's Minimum and Maximum throws, which skips the
            ' remaining timeouts in this group.
            KryptonNumericUpDown2.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", "200").ToString
            KryptonNumericUpDown3.Value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", "200").ToString
            KryptonNumericUpDown4.Value = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", "200").ToString
        Catch
        End Try
        Try
            ' A missing value defaults to "0" and counts as off; like the others, each box is set
            ' or cleared to match the registry.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", "0").ToString = "1" Then
                KryptonCheckBox1.Checked = True
            Else
                KryptonCheckBox1.Checked = False
            End If
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", "0").ToString = "1" Then
                KryptonCheckBox2.Checked = True
            Else
                KryptonCheckBox2.Checked = False
            End If

            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", "0").ToString = "1" Then
                KryptonCheckBox3.Checked = True
            Else
                KryptonCheckBox3.Checked = False
            End If
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL", "0").ToString = "1" Then
                KryptonCheckBox4.Checked = True
            Else
                KryptonCheckBox4.Checked = False
            End If
        Catch
        End Try
        Try
            Dim PriorityControl As String
            ' A DWORD comes back as an Integer and is held here as text; comparing it with 24 or
            ' 40 converts it back to a number. A stored 24 selects the first radio button and 40
            ' the second. Anything else, including a missing value read as 0, selects the third,
            ' so a stored 38 shows as the third and Apply would then write 2.
            PriorityControl = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", "0")
            If PriorityControl = 24 Then
                KryptonRadioButton1.Checked = True
            ElseIf PriorityControl = 40 Then
                KryptonRadioButton2.Checked = True
            Else
                KryptonRadioButton3.Checked = True
            End If
            PriorityControl = Nothing
        Catch
        End Try
    End Sub
    'SPEEDUP TWEAKS//END
    '--------------------------------------
    '--------------------------------------
    'APPLY TWEAKS//START
    Private Sub Apply_Tweaks() Handles KryptonButton2.Click

        'DWORD VALUES//START

        'ENABLE DISABLE ON EXIT//START
        Try

            ' Each box writes 1 or 0, so the registry matches the tick either way; SetValue
            ' converts the string to a DWORD. These keys are under HKEY_LOCAL_MACHINE, so a write
            ' can fail without sufficient rights.
            If KryptonCheckBox1.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", "1", RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", "0", RegistryValueKind.DWord)
            End If
            If KryptonCheckBox2.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", "1", RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", "0", RegistryValueKind.DWord)
            End If

            If KryptonCheckBox3.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", "1", RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", "0", RegistryValueKind.DWord)
            End If
            If KryptonCheckBox4.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL", "1", RegistryValueKind.DWord)
            Else
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL", "0", RegistryValueKind.DWord)
            End If
        Catch
            ' Any failure in this group shows the Dlgs(3) message and returns. The priority and
            ' timeout values are then not written, and the confirmation is not shown.
            KryptonMessageBox.Show(Dlgs(3), "Gartalin RAM Booster", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        'ENABLE DISABLE ON EXIT//END
        'SET PRIORITY//START
        Try
            ' Each checked button writes its value, mirroring the mapping Check_Tweaks reads, with
            ' the third button writing 2. A failure in this group is swallowed and applying
            ' continues.
            If KryptonRadioButton1.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", "24", RegistryValueKind.DWord)
            End If
            If KryptonRadioButton2.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", "40", RegistryValueKind.DWord)
            End If
            If KryptonRadioButton3.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", "2", RegistryValueKind.DWord)
            End If
        Catch
        End Try
        'SET PRIORITY//END
        'DWORD VALUES//END

        'STRING VALUES//START
        Try
            If KryptonCheckBox5.Checked = True Then
                ' AutoEndTasks is written as the text "1" or "0", which is the form Check_Tweaks
                ' compares against.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", "1")
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", "0")
            End If
            ' Without a value kind, SetValue stores the Decimal from the control as its text, so
            ' 3000 becomes the string "3000", which Check_Tweaks reads back through ToString.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", KryptonNumericUpDown2.Value)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", KryptonNumericUpDown3.Value)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", KryptonNumericUpDown4.Value)
        Catch
        End Try
        'STRING VALUES//END
        KryptonMessageBox.Show(Dlgs(1), "Gartalin RAM Booster", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    'APPLY TWEAKS//END
    '--------------------------------------
    'RECOMMENDED CLICK//START
    Private Sub Tweaks_Recommended() Handles KryptonButton1.Click
        ' Only fills the controls with a preset; nothing is written until Apply is clicked. Each
        ' numeric text below is converted to Decimal and has to fall within the control's Minimum
        ' and Maximum, otherwise the assignment throws, since no Try surrounds it.
        KryptonCheckBox1.Checked = True
        KryptonCheckBox2.Checked = True
        KryptonCheckBox3.Checked = True
        KryptonCheckBox4.Checked = True
        KryptonRadioButton1.Checked = True
        KryptonCheckBox5.Checked = True
        KryptonNumericUpDown2.Value = "3000"
        KryptonNumericUpDown3.Value = "3000"
        KryptonNumericUpDown4.Value = "4000"
    End Sub
    'RECOMMENDED CLICK//END
    '--------------------------------------
End Class
