' Stand-in for the Krypton Toolkit: the theme manager and its small colour table.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>Holds the theme of the whole program. Setting GlobalPaletteMode re-colours the
''' Krypton panels and headers of every open form; forms opened later take the theme when their
''' panels create their window handles.</summary>
Public Class KryptonManager
    Inherits Component

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property GlobalPaletteMode() As PaletteModeManager
        Get
            Return Palette.Mode
        End Get
        Set(ByVal value As PaletteModeManager)
            Palette.Mode = value
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                Palette.Recolour(f)
                f.Invalidate(True)
            Next
        End Set
    End Property
End Class

''' <summary>The current theme and its colours: one row per mode.</summary>
Friend NotInheritable Class Palette
    Friend Shared Mode As PaletteModeManager = PaletteModeManager.Office2010Blue

    ' Columns: Back (panels), Alt (light bands and group insides), Header, HeaderText, Border.
    Private Shared Function Row() As Color()
        Select Case Mode
            Case PaletteModeManager.Office2007Blue
                Return Rgb(191, 219, 255, 227, 239, 255, 158, 193, 240, 21, 66, 139, 101, 147, 207)
            Case PaletteModeManager.Office2007Silver
                Return Rgb(208, 212, 221, 239, 241, 245, 189, 193, 200, 76, 83, 92, 154, 160, 170)
            Case PaletteModeManager.Office2007Black
                Return Rgb(180, 180, 180, 215, 215, 215, 60, 60, 60, 255, 255, 255, 40, 40, 40)
            Case PaletteModeManager.Office2010Silver
                Return Rgb(233, 236, 238, 250, 250, 250, 212, 216, 222, 59, 59, 59, 164, 170, 178)
            Case PaletteModeManager.Office2010Black
                Return Rgb(165, 165, 165, 205, 205, 205, 45, 45, 45, 255, 255, 255, 25, 25, 25)
            Case PaletteModeManager.SparkleBlue
                Return Rgb(176, 196, 222, 222, 231, 243, 29, 61, 115, 255, 255, 255, 18, 40, 80)
            Case PaletteModeManager.SparkleOrange
                Return Rgb(240, 200, 150, 252, 232, 205, 214, 110, 20, 255, 255, 255, 150, 70, 10)
            Case PaletteModeManager.SparklePurple
                Return Rgb(200, 180, 225, 235, 225, 247, 100, 55, 150, 255, 255, 255, 60, 30, 100)
            Case PaletteModeManager.ProfessionalOffice2003
                Return Rgb(195, 218, 249, 227, 239, 255, 89, 135, 214, 255, 255, 255, 0, 45, 150)
            Case PaletteModeManager.ProfessionalSystem
                Return New Color() {SystemColors.Control, SystemColors.ControlLightLight,
                    SystemColors.ActiveCaption, SystemColors.ActiveCaptionText, SystemColors.ControlDark}
            Case Else ' Office2010Blue
                Return Rgb(207, 221, 238, 233, 240, 249, 187, 206, 230, 30, 57, 91, 132, 160, 196)
        End Select
    End Function

    Private Shared Function Rgb(ByVal ParamArray v() As Integer) As Color()
        Dim c(v.Length \ 3 - 1) As Color
        For i As Integer = 0 To c.Length - 1
            c(i) = Color.FromArgb(v(3 * i), v(3 * i + 1), v(3 * i + 2))
        Next
        Return c
    End Function

    Friend Shared Function Back() As Color
        Return Row()(0)
    End Function
    Friend Shared Function Alt() As Color
        Return Row()(1)
    End Function
    Friend Shared Function Header() As Color
        Return Row()(2)
    End Function
    Friend Shared Function HeaderText() As Color
        Return Row()(3)
    End Function
    Friend Shared Function Border() As Color
        Return Row()(4)
    End Function

    ''' <summary>Gives every KryptonPanel and KryptonCheckButton under the control its colours for
    ''' the current mode; the other Krypton controls take theirs when they paint.</summary>
    Friend Shared Sub Recolour(ByVal parent As Control)
        If TypeOf parent Is KryptonPanel Then DirectCast(parent, KryptonPanel).ApplyPalette()
        If TypeOf parent Is KryptonCheckButton Then DirectCast(parent, KryptonCheckButton).ApplyPalette()
        For Each c As Control In parent.Controls
            Recolour(c)
        Next
    End Sub

    ''' <summary>Paints a header band: a soft gradient, an image at the left and the heading.</summary>
    Friend Shared Sub DrawHeader(ByVal g As Graphics, ByVal r As Rectangle, ByVal img As Image,
                                 ByVal heading As String, ByVal description As String, ByVal f As Font)
        If r.Width <= 0 OrElse r.Height <= 0 Then Return
        Using b As New Drawing2D.LinearGradientBrush(r, ControlPaint.Light(Header()), Header(), 90.0F)
            g.FillRectangle(b, r)
        End Using
        Dim x As Integer = r.X + 4
        If img IsNot Nothing Then
            Dim s As Integer = Math.Min(Math.Min(img.Width, img.Height), r.Height - 4)
            g.DrawImage(img, New Rectangle(x, r.Y + (r.Height - s) \ 2, s, s))
            x += s + 4
        End If
        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
        Dim w As Integer = TextRenderer.MeasureText(g, heading, f).Width
        TextRenderer.DrawText(g, heading, f, New Rectangle(x, r.Y, r.Right - x, r.Height), HeaderText(), flags)
        If Not String.IsNullOrEmpty(description) Then
            x += w + 4
            TextRenderer.DrawText(g, description, SystemFonts.DefaultFont, New Rectangle(x, r.Y, r.Right - x, r.Height), HeaderText(), flags)
        End If
    End Sub
End Class
