' Stand-in for one member that fails under Mono 6.8 on Linux: Process.Start(fileName) through the
' shell finds xdg-open and then gives up, so a web address or a document never opens.
' Form1.Handlers.vb and Main.ThemeAndTranslation.vb import this class under the name Process for
' their Process.Start calls. On Linux it hands the address or file (its backslashes made slashes)
' to xdg-open; elsewhere, to the shell.
Public NotInheritable Class ShellProcess
    Public Shared Function Start(ByVal fileName As String) As Process
        If Environment.OSVersion.Platform <> PlatformID.Unix Then Return Process.Start(fileName)
        Return Process.Start(New ProcessStartInfo("xdg-open", """" & fileName.Replace("\", "/") & """") With {.UseShellExecute = False})
    End Function
End Class
