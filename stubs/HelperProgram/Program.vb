' Stand-in for the helper programs the program starts and that can't be had: MzCPUBoost.exe and
' MzUltimateToolsUpdater.exe beside the program, and Rundll32.exe. A copy under each name prints
' the name it was started under and its arguments, and ends.
Module Program

    Sub Main(ByVal args() As String)
        Console.WriteLine(System.IO.Path.GetFileName(System.Reflection.Assembly.GetEntryAssembly.Location) & " " & String.Join(" ", args))
    End Sub

End Module
