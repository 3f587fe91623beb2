' Draws a memory figure on a preview panel and applies an interface language loaded from an XML
' file. Translation loads the language file from the Languages folder under the startup path and
' copies each named element's text into labels, tabs, buttons, menus and combo boxes. It also
' stores some texts in the Rams, Status and globs arrays and, once the combo boxes are refilled,
' restores saved font, color, size and icon choices from the current user's registry key.
' DrawPreview renders freemem with a font built from fontN and megethos and the brush vourtsa; a
' click on the tab control redraws it.
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refresh clears the panel before drawing so new text never overlaps the old. Text drawn
    ''' through CreateGraphics is not kept, so a later repaint of the panel erases it. Every
    ''' exception is swallowed, so a bad font name or size just leaves the panel blank.
    ''' </summary>
    Private Sub DrawPreview()
        Panel6.Refresh()
        Try
            Dim g As Graphics = Panel6.CreateGraphics
            Dim previewFont As New Font(fontN, megethos, FontStyle.Regular)
            ' Below 1000 only the whole-number part is drawn, so 734.6 appears as 734.
            If freemem < 1000 Then
                g.DrawString(Int(freemem), previewFont, vourtsa, 5, 5)

            Else
                Dim displayText As String
                ' Int drops the fraction before conversion, so the substring arithmetic works on
                ' digits only; from 1000 up the text has at least four digits, so Length - 3 is
                ' never below 1.
                Dim memText As String = Int(freemem).ToString
                ' From 1000 up, the figure is shown in GB with one decimal after a comma. For
                ' example, 2345 becomes "2,3" and 12345 becomes "12,3".
                displayText = memText.Substring(0, memText.Length - 3) & "," & memText.Substring(memText.Length - 3, 1)
                g.DrawString(displayText, previewFont, vourtsa, 5, 5)
            End If
            g.Dispose()
            previewFont.Dispose()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Clicking the tab control redraws the preview, because anything drawn earlier may have been
    ''' erased by a repaint.
    ''' </summary>
    Private Sub TabControl1_Click() Handles TabControl1.Click
        DrawPreview()
    End Sub
    ''' <summary>
    ''' Language is joined straight into the path, so a value of en loads Languages\en.xml; setting
    ''' XmlResolver to Nothing keeps the load from resolving external references.
    ''' </summary>
    Sub Translation(ByVal Language As Object)
        Try
            Dim XmlLocation As String = Application.StartupPath & "\" & "Languages\" & Language & ".xml"
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(XmlLocation)
            Dim book As XmlNode
            ' The loop runs once for each MzRamBooster node under MzUltimateTools, so a file with
            ' no such node changes nothing. If an element is missing, indexing returns Nothing and
            ' InnerText throws; the outer Catch then shows the error, and controls set before that
            ' point keep their new text.
            For Each book In xmlDoc.SelectNodes("MzUltimateTools/MzRamBooster")
                Rams(1) = book("Total").InnerText
                Rams(2) = book("FreeM").InnerText
                Rams(3) = book("Used").InnerText
                Rams(4) = book("VitTotal").InnerText
                Rams(5) = book("VitFree").InnerText
                ' Percentages truncate: with freemem 512 and totalmem 2048 this reads 512 MB (25
                ' %), and the used line below reads 1536 MB (75 %).
                Label3.Text = Rams(2) & "   " & freemem & " MB (" & Int((freemem * 100) / totalmem) & " %)"
                Label11.Text = Rams(3) & "  " & Int(totalmem - freemem) & " MB (" & Int(((totalmem - freemem) * 100) / totalmem) & " %)"
                Label7.Text = Rams(5) & "   " & vitfree & " MB (" & Int((vitfree * 100) / vitmem) & " %)"
                Label1.Text = Rams(1) & "  " & totalmem & " MB"
                Label5.Text = Rams(4) & "  " & vitmem & " MB"
                Status(1) = book("Statlow").InnerText
                Status(2) = book("Statvlow").InnerText
                Status(3) = book("Statcr").InnerText
                Status(4) = book("Statok").InnerText
                TabPage1.Text = book("Sys").InnerText
                TabPage2.Text = book("Opt").InnerText
                TabPage3.Text = book("Twe").InnerText
                TabPage5.Text = book("Cpu").InnerText
                TabPage6.Text = book("Tray").InnerText
                GroupBox1.Text = book("RamI").InnerText
                GroupBox12.Text = book("GenI").InnerText
                GroupBox2.Text = book("VitI").InnerText
                GroupBox13.Text = book("CpuI").InnerText
                GroupBox7.Text = book("UpdI").InnerText
                Label14.Text = book("Gen1").InnerText
                Label25.Text = book("Gen2").InnerText
                Label21.Text = book("Sec").InnerText
                ToolStripButton1.Text = book("OptB").InnerText
                ToolStripButton3.Text = book("RecB").InnerText
                ToolStripButton4.Text = book("SmaB").InnerText
                ToolStripButton2.Text = book("CpuB").InnerText
                Button1.Text = book("Stray").InnerText
                ToolStripStatusLabel1.Text = book("bottom").InnerText
                ToolStripStatusLabel2.Text = "     " & book("Ver").InnerText & Application.ProductVersion.Remove(5)
                Button3.Text = book("Lang").InnerText
                GroupBox3.Text = book("OptP").InnerText
                GroupBox4.Text = book("GenOpt").InnerText
                GroupBox5.Text = book("RecOpt").InnerText
                Button4.Text = book("RecBut").InnerText
                Button8.Text = book("ApplyS").InnerText
                Label8.Text = book("AutoOpt").InnerText
                Label4.Text = book("TryInc").InnerText
                Label9.Text = book("Pause").InnerText
                CheckBox1.Text = book("AutoEv").InnerText
                CheckBox4.Text = book("OptCpu").InnerText
                Label10.Text = book("TryTo").InnerText
                Label17.Text = book("NumP").InnerText
                CheckBox2.Text = book("Loadon").InnerText
                CheckBox3.Text = book("Opton").InnerText
                CheckBox9.Text = book("SysTray").InnerText
                CheckBox10.Text = book("Beep").InnerText
                Label2.Text = book("Rec1").InnerText & vbCr & book("Rec2").InnerText & vbCr & book("Rec3").InnerText
                GroupBox8.Text = book("TwT").InnerText
                CheckBox5.Text = book("Lau").InnerText
                CheckBox6.Text = book("Fln").InnerText
                CheckBox7.Text = book("Dep").InnerText
                CheckBox8.Text = book("Udll").InnerText
                CheckBox11.Text = book("Aet").InnerText
                Label12.Text = book("Hat").InnerText
                Label13.Text = book("Kat").InnerText
                Label19.Text = book("Wst").InnerText
                Button7.Text = book("ApplyC").InnerText
                GroupBox6.Text = book("CpuT").InnerText
                GroupBox9.Text = book("Cpul").InnerText
                RadioButton1.Text = book("FBs").InnerText
                RadioButton3.Text = book("Bm").InnerText
                RadioButton2.Text = book("Fm").InnerText
                RadioButton5.Text = book("Fmm").InnerText
                Label24.Text = book("CpuS").InnerText
                Button2.Text = book("ApplyC").InnerText
                GroupBox10.Text = book("TrayT").InnerText
                GroupBox11.Text = book("NumI").InnerText
                RadioButton4.Text = book("MzI").InnerText
                RadioButton6.Text = book("FreeI").InnerText
                Label15.Text = book("Font").InnerText
                Label16.Text = book("Color").InnerText
                Label28.Text = book("Size").InnerText
                GroupBox14.Text = book("Prv").InnerText
                ' Both lists are cleared before they are refilled so that switching language does
                ' not duplicate entries. Clearing also drops the selection, which the registry
                ' reads below restore. The saved CharFont and CharColor numbers are positions in
                ' these lists, so the insertion order must stay as it is.
                ComboBox1.Items.Clear()
                ComboBox2.Items.Clear()
                ComboBox1.Items.Insert(0, book("Def").InnerText)
                ComboBox1.Items.Insert(1, book("Type").InnerText & "1")
                ComboBox1.Items.Insert(2, book("Type").InnerText & "2")
                ComboBox1.Items.Insert(3, book("Type").InnerText & "3")
                ComboBox2.Items.Insert(0, book("Blk").InnerText)
                ComboBox2.Items.Insert(1, book("Wht").InnerText)
                ComboBox2.Items.Insert(2, book("Blu").InnerText)
                ComboBox2.Items.Insert(3, book("Red").InnerText)
                ComboBox2.Items.Insert(4, book("Ylw").InnerText)
                ComboBox2.Items.Insert(5, book("Grn").InnerText)
                globs(1) = book("Free").InnerText
                globs(2) = book("Gen1").InnerText
                globs(3) = book("Gen2").InnerText
                globs(4) = book("While").InnerText
                globs(5) = book("TrayInf").InnerText
                ' These overwrite the Gen1 and Gen2 texts set earlier, adding a starting count of
                ' 0.
                Label14.Text = globs(2) & " 0"
                Label25.Text = globs(3) & " 0"
                MemoryOptimizeToolStripMenuItem.Text = book("OptB").InnerText
                RecoverMemoryToolStripMenuItem.Text = book("RecB").InnerText
                ToolStripMenuItem2.Text = book("SmaB").InnerText
                CpuBoostToolStripMenuItem.Text = book("CpuB").InnerText
                ToolStripMenuItem1.Text = book("Opt").InnerText
                ExitToolStripMenuItem.Text = book("Toolexit").InnerText


                Dim regValue As Integer
                Try
                    ' A missing value yields the given default, and a missing key yields Nothing,
                    ' which becomes 0. A non-numeric value, or an index outside 0 to 3, throws and
                    ' falls to the Catch, which selects the first item.
                    regValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharFont", "0")
                    ComboBox1.SelectedIndex = regValue
                Catch
                    ComboBox1.SelectedIndex = 0
                End Try
                Try
                    regValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharColor", "0")
                    ' Only indexes 0 to 5 exist, so any larger saved value already throws on this
                    ' assignment and the Catch selects 0.
                    ComboBox2.SelectedIndex = regValue
                    If regValue > 10 Then
                        ComboBox2.SelectedIndex = 0
                    End If
                Catch
                    ComboBox2.SelectedIndex = 0
                End Try
                Try
                    ' A value outside the control's Minimum and Maximum makes the Value assignment
                    ' throw, so the Catch sets the size to 8.
                    regValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "CharSize", "4")
                    NumericUpDown12.Value = regValue
                Catch
                    NumericUpDown12.Value = 8
                End Try
                Try
                    ' A saved 0 selects RadioButton4, and any other number selects RadioButton6.
                    regValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Iconidio", "0")
                    If regValue = 0 Then
                        RadioButton4.Checked = True
                    Else
                        RadioButton6.Checked = True
                    End If
                Catch
                    RadioButton4.Checked = True
                End Try
                regValue = 0
            Next
        Catch
            MsgBox("Error loading languga file. Maybe is corrupted." & vbCr & "Please, try running the installer again.", MsgBoxStyle.Critical, "Gartalin Ram Booster Critical Error")
        End Try
    End Sub

    Private Sub Button3_Lang() Handles Button3.Click
        Dialog1.Show()
    End Sub
End Class
