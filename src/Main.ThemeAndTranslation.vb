' Applies a Krypton palette chosen from a theme name stored in the registry, ticks the matching
' theme menu item, and fills the captions of this form and of MzRam's tray menu from a language
' XML file in the startup folder. Check_Theme reads KryptonManager1.GlobalPaletteMode, so its
' ticks match the palette only after Load_Theme or other code has set that property.
' Load_Translation also keeps some caption words in shared fields (Total_Str, Used_Str, Free_Str,
' TotalMB_Str, TotalTr_Str, Dlgs, MzRam.Icon_Str) rather than only on controls. The remaining
' handlers write the tray icon choice and colour to the MzRAMBooster registry subkey and pass them
' on to MzRam, with the radio handlers gated by Load_Done.
Imports System.Diagnostics
Imports System.Xml
Imports Microsoft.Win32
Imports Process = MzRAMBooster.ShellProcess

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Matches the stored name against eleven fixed strings; the first exact match sets
    ''' GlobalPaletteMode.
    ''' </summary>
    Public Sub Load_Theme()
        ' The theme name is stored under the shared "Gartalin Ultimate Tools" key, while icon
        ' settings are stored in its MzRAMBooster subkey. The default applies only when the value
        ' is absent. If the key itself is missing, GetValue returns Nothing, and that falls
        ' through to the Else branch.
        Dim Theme As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRAMBooster_Theme", "Office 2010 - Blue")
        ' A stored name that differs from these strings in any way, even by spacing, is not
        ' matched and gets the fallback below.
        If Theme = "Office 2007 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        ElseIf Theme = "Office 2007 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver
        ElseIf Theme = "Office 2007 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black
        ElseIf Theme = "Office 2010 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        ElseIf Theme = "Office 2010 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        ElseIf Theme = "Office 2010 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black
        ElseIf Theme = "Sparkle - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
        ElseIf Theme = "Sparkle - Orange" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange
        ElseIf Theme = "Sparkle - Purple" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple
        ElseIf Theme = "Professional - Office 2003" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        ElseIf Theme = "Professional - System" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
        Else
            ' The fallback is the same palette as the GetValue default, so a missing value and an
            ' unrecognised one give the same result.
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        End If

    End Sub

    ''' <summary>
    ''' Clears all eleven theme items first, so at most one item stays ticked after each call.
    ''' </summary>
    Private Sub Check_Theme()
        Office2010BlueToolStripMenuItem.Checked = False
        Office2010BlackToolStripMenuItem.Checked = False
        Office2010SilverToolStripMenuItem.Checked = False
        Office2007BlueToolStripMenuItem.Checked = False
        Office2007BlackToolStripMenuItem.Checked = False
        Office2007SilverToolStripMenuItem.Checked = False
        SparkleToolStripMenuItem.Checked = False
        SparkleOrangeToolStripMenuItem.Checked = False
        SparklePurpleToolStripMenuItem.Checked = False
        Office2003ToolStripMenuItem.Checked = False
        ProfessionalSystemToolStripMenuItem.Checked = False


        ' The check comes from the palette actually applied, not from the registry. A palette mode
        ' outside these eleven, such as a custom one, leaves every item unticked.
        If KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue Then
            Office2010BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black Then
            Office2010BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver Then
            Office2010SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue Then
            Office2007BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black Then
            Office2007BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver Then
            Office2007SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue Then
            SparkleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange Then
            SparkleOrangeToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple Then
            SparklePurpleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003 Then
            Office2003ToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem Then
            ProfessionalSystemToolStripMenuItem.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Tries the requested language, then English, then gives up. Trace: "German" with no file
    ''' makes Load throw, which shows one message, switches to English and sets Fatal_Count to 1
    ''' before jumping back. If English also throws, Fatal_Count becomes 2, and the next pass shows
    ''' the fatal box and closes the form. A failure partway through the loop leaves some captions
    ''' from the failed file, and a successful English pass then overwrites them.
    ''' </summary>
    Public Sub Load_Translation(ByVal Language As String)

        Dim Fatal_Count As Integer = 0
Add_A_Point:
        Try
            If Fatal_Count = 2 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Fatal error while loading language file (" & Language & ")", "Gartalin RAM Booster", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' In VB, comparing Nothing with "" is True, so both checks lead to English. Or
            ' evaluates both sides, which is harmless here.
            If Language = "" Or Language Is Nothing Then
                Language = "English"
            End If

            ' The language name is used as a file name under the Languages folder next to the
            ' executable.
            Dim File_Str As String = Application.StartupPath & "\Languages\" & Language & ".xml"
            xmlDoc.Load(File_Str)
            ' If no element matches this path, nothing throws and no caption changes, so the
            ' English fallback is not triggered. If several elements match, the last one's texts
            ' remain.
            For Each xnode As XmlNode In xmlDoc.SelectNodes("MzUltimateTools/MzRAMBooster")
                ' A missing child element makes the indexer return Nothing, and the .InnerText
                ' call then throws. The Catch below turns that into the English fallback.
                KryptonCheckButton1.Text = xnode("sysinfo").InnerText
                KryptonCheckButton3.Text = xnode("speed").InnerText
                KryptonCheckButton2.Text = xnode("opts").InnerText
                KryptonCheckButton4.Text = xnode("trayopts").InnerText

                'Ram Ínfo
                GroupBox1.Text = xnode("raminfo").InnerText
                ' " - MB" is placeholder text shown until figures are filled in. The bare words
                ' are also kept in the shared fields below without the suffix.
                Label1.Text = xnode("total").InnerText & " - MB"
                Label11.Text = xnode("used").InnerText & " - MB"
                Label3.Text = xnode("free").InnerText & " - MB"
                Total_Str = xnode("total").InnerText
                Used_Str = xnode("used").InnerText
                Free_Str = xnode("free").InnerText
                GroupBox12.Text = xnode("geninfo").InnerText
                ' " 0" is the initial figure shown after the translated label.
                Label14.Text = xnode("totalmb").InnerText & " 0"
                Label25.Text = xnode("totaltr").InnerText & " 0"
                TotalMB_Str = xnode("totalmb").InnerText
                TotalTr_Str = xnode("totaltr").InnerText

                'Page Ínfo
                GroupBox2.Text = xnode("vitinfo").InnerText
                ' The page-file labels reuse the RAM "total" and "free" keys.
                Label5.Text = xnode("total").InnerText & " - MB"
                Label7.Text = xnode("free").InnerText & " - MB"

                'CPU Ínfo
                GroupBox13.Text = xnode("cpuinfo").InnerText

                'Process Monitor
                KryptonLabel2.Text = xnode("updint").InnerText
                KryptonLabel3.Text = xnode("sec").InnerText
                KryptonHeaderGroup1.ValuesPrimary.Heading = xnode("tasks").InnerText

                'Systray
                ToolStripButton1.Text = xnode("smopt").InnerText
                ToolStripButton2.Text = xnode("recover").InnerText
                ToolStripButton3.Text = xnode("cpubst").InnerText
                ' The tray menu on MzRam shares the smopt, recover and cpubst keys with the
                ' toolbar buttons above.
                MzRam.OptimizeToolStripMenuItem.Text = xnode("smopt").InnerText
                MzRam.RecoverRAMToolStripMenuItem.Text = xnode("recover").InnerText
                MzRam.CpuBoostToolStripMenuItem.Text = xnode("cpubst").InnerText
                ' The product name stays untranslated. Only the "sets" word after it comes from
                ' the file.
                MzRam.MzRAMBoosterOptionsToolStripMenuItem.Text = "Gartalin RAM Booster " & xnode("sets").InnerText
                MzRam.ExitToolStripMenuItem.Text = xnode("exit").InnerText

                'Extra Options
                KryptonButton4.Text = xnode("sets").InnerText
                KryptonButton3.Text = xnode("exit").InnerText

                'Optimization Options
                GroupBox8.Text = xnode("optopts").InnerText

                KryptonLabel10.Text = xnode("autoram").InnerText
                KryptonLabel12.Text = xnode("pause").InnerText
                KryptonCheckBox6.Text = xnode("autoevery").InnerText
                KryptonCheckBox7.Text = xnode("optcpu").InnerText

                'General Options
                GroupBox6.Text = xnode("genopts").InnerText
                KryptonCheckBox8.Text = xnode("load").InnerText
                KryptonCheckBox9.Text = xnode("optstart").InnerText
                KryptonCheckBox10.Text = xnode("systray").InnerText
                KryptonCheckBox11.Text = xnode("beep").InnerText
                KryptonCheckBox12.Text = xnode("check").InnerText

                'Recovery Options
                GroupBox7.Text = xnode("recopts").InnerText
                KryptonLabel13.Text = xnode("trymb").InnerText
                KryptonLabel14.Text = xnode("no").InnerText
                KryptonButton6.Text = xnode("recopt").InnerText
                KryptonButton5.Text = xnode("apply").InnerText

                'SystemTweaks
                GroupBox3.Text = xnode("systweaks").InnerText

                KryptonCheckBox1.Text = xnode("lau").InnerText
                KryptonCheckBox2.Text = xnode("fc").InnerText
                KryptonCheckBox3.Text = xnode("dep").InnerText
                KryptonCheckBox4.Text = xnode("autodlls").InnerText

                'CPU Priority
                GroupBox5.Text = xnode("cpuprior").InnerText
                KryptonRadioButton1.Text = xnode("fore").InnerText
                KryptonRadioButton2.Text = xnode("back").InnerText
                KryptonRadioButton3.Text = xnode("windef").InnerText

                'Shutdown
                GroupBox4.Text = xnode("shut").InnerText

                KryptonCheckBox5.Text = xnode("autoend").InnerText
                KryptonLabel4.Text = xnode("hat").InnerText
                KryptonLabel5.Text = xnode("kat").InnerText
                KryptonLabel6.Text = xnode("kst").InnerText
                ' The same "msec" text serves all three time labels.
                KryptonLabel7.Text = xnode("msec").InnerText
                KryptonLabel8.Text = xnode("msec").InnerText
                KryptonLabel9.Text = xnode("msec").InnerText

                'Footer
                KryptonButton1.Text = xnode("recopt").InnerText
                KryptonButton2.Text = xnode("apply").InnerText

                'Tray Options
                KryptonHeader1.Values.Heading = xnode("numicon").InnerText
                KryptonRadioButton5.Text = xnode("showfree").InnerText
                KryptonRadioButton4.Text = xnode("mzramicon").InnerText
                KryptonColorButton1.Text = xnode("color").InnerText

                KryptonLinkLabel1.Text = xnode("help").InnerText

                'Declarations
                MzRam.Icon_Str = xnode("icontxt").InnerText
                ' Dlgs is filled from index 1. Index 0 is not set here.
                Dlgs(1) = xnode("dlgapply").InnerText
                Dlgs(2) = xnode("dlgapply2").InnerText
                Dlgs(3) = xnode("dlgerror").InnerText
                Dlgs(4) = xnode("waitopt").InnerText

                'Menu
                LanToolStripMenuItem.Text = xnode("lng").InnerText
                GuageToolStripMenuItem.Text = xnode("thm").InnerText
                AboutToolStripMenuItem.Text = xnode("abt").InnerText
                CheckForUpdatesToolStripMenuItem.Text = xnode("upd").InnerText

            Next
        Catch
            ' The message appears only on the first failure. A second failure goes straight to the
            ' fatal check at the top of the next pass.
            If Fatal_Count = 0 Then
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("An error has occurred, while loading the language file. The default language file (English) will be loaded.", "Gartalin RAM Booster", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Language = "English"
            Fatal_Count = Fatal_Count + 1
            ' Re-enters the Try from its start. The Fatal_Count test there ends the cycle, so at
            ' most two failures occur before the form closes.
            GoTo Add_A_Point
        End Try
    End Sub

    Private Sub Show_Options() Handles KryptonButton4.Click
        ' Opens the options menu with its top-left corner at the button's top-left corner.
        ContextMenuStrip2.Show(KryptonButton4, 0, 0)
    End Sub

    Public Sub Show_Free_Ram_Icon() Handles KryptonRadioButton5.CheckedChanged
        ' CheckedChanged fires on both radio buttons when the choice flips, and only the newly
        ' checked one writes. The Load_Done gate means nothing is written when the button is
        ' checked before Load_Done is set.
        If KryptonRadioButton5.Checked And Load_Done Then
            ' A stored value of 0 selects the free-RAM figure and 1 (below) selects the program
            ' icon. MzIcon holds the same choice for MzRam.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon", "0", RegistryValueKind.DWord) 'Turning On Free RAM Icon
            MzRam.MzIcon = False
        End If
    End Sub

    Public Sub Show_MzRam_Icon() Handles KryptonRadioButton4.CheckedChanged
        If KryptonRadioButton4.Checked And Load_Done Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon", "1", RegistryValueKind.DWord)
            MzRam.MzIcon = True
            ' Only this branch sets the tray icon immediately, to the form's icon. The free-RAM
            ' branch leaves the current icon as it is.
            MzRam.NotifyIcon1.Icon = Me.Icon
        End If
    End Sub

    ''' <summary>
    ''' Color.ToString returns "Color [Name]" for named colours and "Color [A=.., R=.., G=.., B=..]"
    ''' otherwise. The steps below keep only the text inside the brackets, for example "Color [Red]"
    ''' becomes "Red]" and then "Red".
    ''' </summary>
    Private Sub Color_Changed() Handles KryptonColorButton1.SelectedColorChanged
        Dim Color As String = KryptonColorButton1.SelectedColor.ToString
        ' If there is no "[", IndexOf returns -1, so zero characters are removed.
        Color = Color.Remove(0, Color.IndexOf("[") + 1)
        Color = Color.Replace("]", "")
        Color = Color.Trim

        ' MzRam receives the Color value itself, and the registry receives only its bracketed
        ' text. Icon_Color is assigned before Change_Brush_Color is called.
        MzRam.Icon_Color = KryptonColorButton1.SelectedColor
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Icon_Color", Color)
        MzRam.Change_Brush_Color()
    End Sub

    Private Sub Show_Help() Handles KryptonLinkLabel1.LinkClicked
        ' Process here is the ShellProcess alias from the Imports, not System.Diagnostics.Process.
        ' The path points to Help.chm in the startup folder.
        Process.Start(Application.StartupPath & "\Help.chm")
    End Sub
End Class
