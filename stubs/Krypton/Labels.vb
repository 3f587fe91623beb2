' Stand-in for the Krypton Toolkit: labels and the link label.
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>A transparent label drawing Values.Image, then the caption and, under it,
''' Values.ExtraText. It sizes itself to that content.</summary>
Public Class KryptonLabel
    Inherits Control

    Private ReadOnly _values As CaptionValues
    Private _style As LabelStyle = LabelStyle.NormalControl

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, False)
        BackColor = Color.Transparent
        _values = New CaptionValues(Me, AddressOf ContentChanged)
        AutoSize = True
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property

    Public Property LabelStyle() As LabelStyle
        Get
            Return _style
        End Get
        Set(ByVal value As LabelStyle)
            _style = value
            ContentChanged()
        End Set
    End Property

    Protected Overridable ReadOnly Property CaptionColor() As Color
        Get
            ' The caption colour here is the control's ForeColor, so it does not follow the theme;
            ' in the Krypton Toolkit a label's text colour comes from its palette states.
            Return ForeColor
        End Get
    End Property

    Private Function CaptionFont() As Font
        Select Case _style
            Case LabelStyle.BoldPanel : Return New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
            Case LabelStyle.BoldControl : Return New Font(Font, FontStyle.Bold)
            Case Else : Return New Font(Font, Font.Style)
        End Select
    End Function

    Private Sub ContentChanged()
        If AutoSize Then Size = GetPreferredSize(Size.Empty)
        Invalidate()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ContentChanged()
    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
        MyBase.OnFontChanged(e)
        ContentChanged()
    End Sub

    Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
        Dim img As Image = _values.Image
        Using f As Font = CaptionFont()
            Dim t As Size = TextRenderer.MeasureText(Text, f)
            Dim x As Size = If(_values.ExtraText = "", Size.Empty, TextRenderer.MeasureText(_values.ExtraText, Font))
            Dim w As Integer = Math.Max(t.Width, x.Width) + If(img Is Nothing, 0, img.Width + 2)
            Dim h As Integer = Math.Max(t.Height + x.Height, If(img Is Nothing, 0, img.Height))
            Return New Size(w + 4, h + 4)
        End Using
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim img As Image = _values.Image
        Dim left As Integer = 2
        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, left, (Height - img.Height) \ 2, img.Width, img.Height)
            left += img.Width + 2
        End If
        Dim flags As TextFormatFlags = TextFormatFlags.Left Or TextFormatFlags.EndEllipsis
        Using f As Font = CaptionFont()
            Dim r As New Rectangle(left, 0, Math.Max(0, Width - left), Height)
            If _values.ExtraText = "" Then
                TextRenderer.DrawText(e.Graphics, Text, f, r, CaptionColor, flags Or TextFormatFlags.VerticalCenter)
            Else
                Dim th As Integer = TextRenderer.MeasureText(Text, f).Height
                Dim top As Integer = (Height - th - Font.Height) \ 2
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(left, top, r.Width, th), CaptionColor, flags)
                TextRenderer.DrawText(e.Graphics, _values.ExtraText, Font, New Rectangle(left, top + th, r.Width, Font.Height), CaptionColor, flags)
            End If
        End Using
    End Sub
End Class

''' <summary>A KryptonLabel drawn as a link, with a hand cursor; a click raises LinkClicked.</summary>
Public Class KryptonLinkLabel
    Inherits KryptonLabel

    Public Event LinkClicked As EventHandler

    Public Sub New()
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides ReadOnly Property CaptionColor() As Color
        Get
            ' Always plain blue here, whatever the theme or state; the Krypton Toolkit takes link
            ' colours from its palette.
            Return Color.Blue
        End Get
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        RaiseEvent LinkClicked(Me, EventArgs.Empty)
    End Sub
End Class
