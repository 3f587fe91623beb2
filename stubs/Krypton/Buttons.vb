' Stand-in for the Krypton Toolkit: buttons, check boxes, radio buttons and the colour button.
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>A Button showing Values.Image before Values.Text.</summary>
Public Class KryptonButton
    Inherits Button

    Private ReadOnly _values As CaptionValues

    Public Sub New()
        _values = New CaptionValues(Me, AddressOf Invalidate)
        TextImageRelation = TextImageRelation.ImageBeforeText
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property
End Class

''' <summary>A button that stays pressed, in the theme's header colours, while Checked; a click
''' toggles it.</summary>
Public Class KryptonCheckButton
    Inherits CheckBox

    Private ReadOnly _values As CaptionValues

    Public Sub New()
        _values = New CaptionValues(Me, AddressOf Invalidate)
        Appearance = Appearance.Button
        TextAlign = ContentAlignment.MiddleCenter
        TextImageRelation = TextImageRelation.ImageBeforeText
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property

    Friend Sub ApplyPalette()
        If Checked Then
            BackColor = Palette.Header()
            ForeColor = Palette.HeaderText()
        Else
            ResetBackColor()
            ResetForeColor()
        End If
    End Sub

    Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
        ApplyPalette()
        MyBase.OnCheckedChanged(e)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        ApplyPalette()
        MyBase.OnHandleCreated(e)
    End Sub
End Class

''' <summary>A CheckBox that sizes itself to its caption.</summary>
Public Class KryptonCheckBox
    Inherits CheckBox

    Private ReadOnly _values As CaptionValues

    Public Sub New()
        _values = New CaptionValues(Me, AddressOf Invalidate)
        AutoSize = True
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property
End Class

''' <summary>A RadioButton that sizes itself to its caption; those sharing a parent exclude each other.</summary>
Public Class KryptonRadioButton
    Inherits RadioButton

    Private ReadOnly _values As CaptionValues

    Public Sub New()
        _values = New CaptionValues(Me, AddressOf Invalidate)
        AutoSize = True
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property
End Class

''' <summary>A button with a swatch of SelectedColor at its right; a click opens a ColorDialog.
''' SelectedColorChanged is raised only when the user picks a different colour, not when code sets
''' SelectedColor. A picked colour that equals a named colour (Red, Blue...) comes back as that
''' named colour, so its ToString gives "Color [Red]".</summary>
Public Class KryptonColorButton
    Inherits Button

    Private ReadOnly _values As CaptionValues
    Private _color As Color = Color.Red

    Public Event SelectedColorChanged As EventHandler

    Public Sub New()
        _values = New CaptionValues(Me, AddressOf Invalidate)
        TextImageRelation = TextImageRelation.ImageBeforeText
        Padding = New Padding(0, 0, 18, 0)
    End Sub

    Public ReadOnly Property Values() As CaptionValues
        Get
            Return _values
        End Get
    End Property

    Public Property SelectedColor() As Color
        Get
            Return _color
        End Get
        Set(ByVal value As Color)
            _color = value
            Invalidate()
        End Set
    End Property

    ' Drop-down options of a full colour picker; the ColorDialog used here ignores them.
    Public Property VisibleThemes() As Boolean = True
    Public Property VisibleRecent() As Boolean = True
    Public Property VisibleNoColor() As Boolean = True
    Public Property VisibleMoreColors() As Boolean = True
    Public Property SchemeThemes() As ColorScheme = ColorScheme.OfficeStandard
    Public Property SchemeStandard() As ColorScheme = ColorScheme.OfficeStandard
    Public Property MaxRecentColors() As Integer = 10
    Public Property Splitter() As Boolean = True

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        Using d As New ColorDialog With {.Color = _color}
            If d.ShowDialog(FindForm()) <> DialogResult.OK Then Return
            Dim picked As Color = d.Color
            For Each k As KnownColor In [Enum].GetValues(GetType(KnownColor))
                Dim c As Color = Color.FromKnownColor(k)
                If Not c.IsSystemColor AndAlso c.A = 255 AndAlso c.ToArgb() = picked.ToArgb() Then picked = c : Exit For
            Next
            If picked.ToArgb() = _color.ToArgb() AndAlso picked.Name = _color.Name Then Return
            SelectedColor = picked
            RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim r As New Rectangle(Width - 20, (Height - 12) \ 2, 12, 12)
        Using b As New SolidBrush(_color)
            e.Graphics.FillRectangle(b, r)
        End Using
        e.Graphics.DrawRectangle(Pens.Gray, r)
    End Sub
End Class
