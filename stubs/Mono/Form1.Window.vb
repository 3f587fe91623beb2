' Stand-in for two behaviours of Form1's window that differ under Mono. Form1 sets ShowInTaskbar
' going to and from the tray, and that makes its window anew: Mono then raises Load again, and
' shows the new window even while the form is hidden. The .NET Framework raises Load once and
' keeps a hidden form's new window hidden, which is what Form1_Load and MinCode are written for.
Partial Class Form1
    Private LoadRaised As Boolean

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If LoadRaised Then Return
        LoadRaised = True
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim params As CreateParams = MyBase.CreateParams
            ' WS_VISIBLE
            If Not Visible Then params.Style = params.Style And Not &H10000000
            Return params
        End Get
    End Property
End Class
