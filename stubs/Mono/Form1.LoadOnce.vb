' Stand-in for one behaviour that differs under Mono: Mono raises a form's Load event again each
' time its window is made anew (Form1 does that when it sets ShowInTaskbar going to and from the
' tray), while the .NET Framework raises it once. Form1_Load is written to run once.
Partial Class Form1
    Private LoadRaised As Boolean

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If LoadRaised Then Return
        LoadRaised = True
        MyBase.OnLoad(e)
    End Sub
End Class
