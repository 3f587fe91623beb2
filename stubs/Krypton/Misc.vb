' Stand-in for the Krypton Toolkit: the themed form, the numeric up-down and the message box.
Imports System.Windows.Forms

''' <summary>The form the program's windows derive from; a plain Form.</summary>
Public Class KryptonForm
    Inherits Form
End Class

''' <summary>Shows a message box by handing on to MessageBox.Show.</summary>
Public NotInheritable Class KryptonMessageBox
    Private Sub New()
    End Sub

    Public Shared Function Show(ByVal text As String, ByVal caption As String,
                                ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class

''' <summary>A NumericUpDown (Value, Minimum, Maximum, TextAlign and ValueChanged as they are).</summary>
Public Class KryptonNumericUpDown
    Inherits NumericUpDown

    Public Sub New()
        ' Mono docks the inner text box and the spin buttons, and docks the text box first unless
        ' it is in front; otherwise right-aligned text hides under the buttons. .NET places them
        ' itself, so the order is harmless there.
        For Each c As Control In Controls
            If TypeOf c Is TextBox Then c.BringToFront()
        Next
    End Sub
End Class
