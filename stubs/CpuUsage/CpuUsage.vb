' Stand-in for the maker's CPU usage library (MzUt.CpuUsage.CpuUsage.Create.Query): total CPU use
' from Linux's /proc/stat. Without /proc/stat, Query throws.
Namespace MzUt.CpuUsage

    Public Class CpuUsage

        ' The last sample is Shared because callers take a new object for every reading.
        Private Shared ReadOnly Lock As New Object
        Private Shared LastIdle, LastTotal As Long
        Private Shared LastPercent As Integer

        Public Shared Function Create() As CpuUsage
            Return New CpuUsage
        End Function

        ' Percent of CPU time that was not idle (idle + iowait) since the previous reading; the
        ' first reading covers the time since boot.
        Public Function Query() As Integer
            ' cpu  user nice system idle iowait irq softirq steal guest guest_nice; guest time is
            ' already counted in user and nice, so the total is the first eight.
            Dim f() As String = System.IO.File.ReadAllLines("/proc/stat")(0).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim idle As Long = CLng(f(4)) + CLng(f(5))
            Dim total As Long = 0
            For i As Integer = 1 To 8
                total += CLng(f(i))
            Next
            SyncLock Lock
                ' Two readings within one clock tick keep the last result.
                If total > LastTotal Then
                    LastPercent = CInt(Math.Max(0, Math.Min(100, Math.Round(100 * (1 - (idle - LastIdle) / (total - LastTotal))))))
                    LastIdle = idle
                    LastTotal = total
                End If
                Return LastPercent
            End SyncLock
        End Function

    End Class

End Namespace
