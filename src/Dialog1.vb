' Lets the user choose an interface language from the XML files in the Languages folder next to
' the executable. On load, it lists each file by name along with its Creator/By text. It then
' relabels the dialog from the saved language's LanguageForm entries and selects that language's
' row. Clicking the button stores the selected name under HKEY_CURRENT_USER, passes it to
' Form1.Translation and closes the dialog.
Imports System.IO

Public Class Dialog1
    Private Sub MeLoad() Handles Me.Load
        Dim fPath As String = Application.StartupPath & "\Languages"

        If My.Computer.FileSystem.DirectoryExists(fPath) = True Then
            For Each file As String In My.Computer.FileSystem.GetFiles(
                    fPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.xml")

                Try
                    Dim listitem As ListViewItem
                    ' The row is added before parsing, so a malformed file still appears, with no
                    ' provider column, because the empty Catch swallows the error.
                    listitem = ListView1.Items.Add(Path.GetFileNameWithoutExtension(file))
                    Dim xml_doc As New System.Xml.XmlDocument
                    ' Clearing the resolver stops Load from fetching external DTDs or entities
                    ' that the file references.
                    xml_doc.XmlResolver = Nothing
                    xml_doc.Load(file)

                    For Each xn As System.Xml.XmlNode In xml_doc.SelectNodes("MzUltimateTools/Creator")
                        listitem.SubItems.Add(xn.Item("By").InnerText)
                    Next xn

                    ' Each file overwrites the captions, so after the loop they come from the last
                    ' parsed file until the saved language resets them below.
                    For Each flang As System.Xml.XmlNode In xml_doc.SelectNodes("MzUltimateTools/LanguageForm")
                        Me.Text = flang.Item("SelLang").InnerText
                        ListView1.Columns(0).Text = flang.Item("Name").InnerText
                        ListView1.Columns(1).Text = flang.Item("Provided").InnerText
                        Button1.Text = flang.Item("Load").InnerText
                    Next flang
                Catch
                End Try
            Next file
        Else
            MsgBox("Error. Cannot find any language files", MsgBoxStyle.Critical, "Gartalin Ram Booster")
            ' Close returns normally, so the registry block below still runs.
            Me.Close()
        End If

        Dim langvalue As String
        Dim langfile As String

        Try
            ' Falls back to "English" when no language has been saved, also when the key has never
            ' been created and GetValue gives Nothing.
            langvalue = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", "English"), "English")
            langfile = Application.StartupPath & "\Languages\" & langvalue & ".xml"
            Dim xml_doc As New System.Xml.XmlDocument
            xml_doc.XmlResolver = Nothing
            xml_doc.Load(langfile)

            For Each flang As System.Xml.XmlNode In xml_doc.SelectNodes("MzUltimateTools/LanguageForm")
                Me.Text = flang.Item("SelLang").InnerText
                ListView1.Columns(0).Text = flang.Item("Name").InnerText
                ListView1.Columns(1).Text = flang.Item("Provided").InnerText
                Button1.Text = flang.Item("Load").InnerText
            Next flang

            For Each listitems As ListViewItem In ListView1.Items
                ' This selects the row whose name matches the saved value, for example English for
                ' English.xml.
                If langvalue = listitems.Text Then listitems.Selected = True
            Next listitems
        Catch
        End Try
    End Sub

    Private Sub Button1_Load() Handles Button1.Click
        Try
            If ListView1.SelectedItems.Count <= 0 Then
                MsgBox("Error. Select a language file first")
                Exit Sub
            End If
        Catch
        End Try

        ' SelectedItems(0) is non-empty here because of the count check above.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzRAMBooster", "Language", ListView1.SelectedItems(0).Text)
        Form1.Translation(ListView1.SelectedItems(0).Text)
        Me.Close()
    End Sub

End Class
