' Stand-in for two members that fail under Mono: a closed System.Diagnostics.PerformanceCounter
' throws on every later NextValue there, while on the .NET Framework it opens again on the next
' reading, which Form1 relies on after it closes its counter (going to the tray);
' and two readings close together can give a % Processor Time far below zero, which the .NET
' Framework keeps within 0 to 100. It holds a PerformanceCounter and passes on what Form1 calls.
Public Class ReopenablePerformanceCounter
    Private ReadOnly Counter As New PerformanceCounter

    Public WriteOnly Property CategoryName() As String
        Set(ByVal value As String)
            Counter.CategoryName = value
        End Set
    End Property

    Public WriteOnly Property CounterName() As String
        Set(ByVal value As String)
            Counter.CounterName = value
        End Set
    End Property

    Public WriteOnly Property InstanceName() As String
        Set(ByVal value As String)
            Counter.InstanceName = value
        End Set
    End Property

    Public Function NextValue() As Single
        Return Math.Min(100.0F, Math.Max(0.0F, Counter.NextValue()))
    End Function

    Public Sub Close()
        Counter.Close()
        ' Naming the category again makes Mono open the counter on the next reading.
        Counter.CategoryName = Counter.CategoryName
    End Sub
End Class
