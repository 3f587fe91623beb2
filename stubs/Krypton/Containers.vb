' Stand-in for the Krypton Toolkit: themed panels, header groups, group boxes and headers.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>A Panel whose background comes from the current theme.</summary>
Public Class KryptonPanel
    Inherits Panel
    Implements ISupportInitialize

    Private _style As PaletteBackStyle = PaletteBackStyle.PanelClient

    Public Sub New()
        ApplyPalette()
    End Sub

    Public Property PanelBackStyle() As PaletteBackStyle
        Get
            Return _style
        End Get
        Set(ByVal value As PaletteBackStyle)
            _style = value
            ApplyPalette()
        End Set
    End Property

    Friend Sub ApplyPalette()
        If _style = PaletteBackStyle.PanelBand OrElse _style = PaletteBackStyle.GroupInner Then
            BackColor = Palette.Alt()
        Else
            BackColor = Palette.Back()
        End If
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        ApplyPalette()
        MyBase.OnHandleCreated(e)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>Shared base of the header group and group box: a bordered control whose children go
''' in .Panel, a KryptonPanel placed inside the margins the subclass gives.</summary>
Public MustInherit Class PanelHost
    Inherits Control
    Implements ISupportInitialize

    Private ReadOnly _panel As New KryptonPanel

    Protected Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Controls.Add(_panel)
    End Sub

    Public ReadOnly Property Panel() As KryptonPanel
        Get
            Return _panel
        End Get
    End Property

    ''' <summary>Not zero: under Mono a ToolStrip laid out once at size zero keeps a broken
    ''' overflow button, and the designer fills .Panel before it sizes the group.</summary>
    Protected Overrides ReadOnly Property DefaultSize() As Size
        Get
            Return New Size(200, 300)
        End Get
    End Property

    ''' <summary>Room taken by the border and headers around .Panel.</summary>
    Protected MustOverride Function Margins() As Padding

    ''' <summary>Places .Panel directly (not by Dock), so it follows every size change even while
    ''' layout is suspended.</summary>
    Protected Sub Arrange()
        If _panel Is Nothing Then Return ' a size change while Control's constructor runs
        Dim m As Padding = Margins()
        _panel.SetBounds(m.Left, m.Top, Math.Max(0, Width - m.Horizontal), Math.Max(0, Height - m.Vertical))
        Invalidate()
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        Arrange()
        MyBase.OnSizeChanged(e)
    End Sub

    ''' <summary>With AutoSize, room for what .Panel holds; otherwise the size given.</summary>
    Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
        If Not AutoSize Then Return Size
        Dim w As Integer = 0, h As Integer = 0
        For Each c As Control In _panel.Controls
            Dim s As Size = If(c.AutoSize, c.GetPreferredSize(Size.Empty), c.Size)
            If c.Dock = DockStyle.None Then s += New Size(c.Left, c.Top)
            w = Math.Max(w, s.Width)
            h = Math.Max(h, s.Height)
        Next
        Dim m As Padding = Margins()
        Return New Size(w + m.Horizontal, h + m.Vertical)
    End Function

    Protected Sub DrawBorder(ByVal g As Graphics, ByVal top As Integer)
        Using p As New Pen(Palette.Border())
            g.DrawRectangle(p, 0, top, Width - 1, Height - 1 - top)
        End Using
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>A bordered group with a primary header on top (heading and image) and a secondary
''' header band at the bottom; either can be hidden.</summary>
Public Class KryptonHeaderGroup
    Inherits PanelHost

    Private _primaryVisible As Boolean = True
    Private _secondaryVisible As Boolean = True
    Private _style As HeaderStyle = HeaderStyle.Primary
    Private ReadOnly _values As HeadingValues

    Public Sub New()
        _values = New HeadingValues(AddressOf Invalidate)
        Arrange()
    End Sub

    Public ReadOnly Property ValuesPrimary() As HeadingValues
        Get
            Return _values
        End Get
    End Property

    Public Property HeaderVisiblePrimary() As Boolean
        Get
            Return _primaryVisible
        End Get
        Set(ByVal value As Boolean)
            _primaryVisible = value
            Arrange()
        End Set
    End Property

    Public Property HeaderVisibleSecondary() As Boolean
        Get
            Return _secondaryVisible
        End Get
        Set(ByVal value As Boolean)
            _secondaryVisible = value
            Arrange()
        End Set
    End Property

    Public Property HeaderStylePrimary() As HeaderStyle
        Get
            Return _style
        End Get
        Set(ByVal value As HeaderStyle)
            _style = value
            Arrange()
        End Set
    End Property

    Private Function PrimaryHeight() As Integer
        Return If(_style = HeaderStyle.Primary, 30, 24)
    End Function

    Protected Overrides Function Margins() As Padding
        Return New Padding(1, If(_primaryVisible, PrimaryHeight(), 0) + 1, 1, If(_secondaryVisible, 24, 0) + 1)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Palette.Back())
        DrawBorder(e.Graphics, 0)
        If _primaryVisible Then
            Using f As New Font(Font, If(_style = HeaderStyle.Primary, FontStyle.Bold, FontStyle.Regular))
                Palette.DrawHeader(e.Graphics, New Rectangle(1, 1, Width - 2, PrimaryHeight()), _values.Image, _values.Heading, "", f)
            End Using
        End If
        If _secondaryVisible Then
            Palette.DrawHeader(e.Graphics, New Rectangle(1, Height - 25, Width - 2, 24), Nothing, "", "", Font)
        End If
    End Sub
End Class

''' <summary>A bordered group whose heading, when not empty, sits on its top edge.</summary>
Public Class KryptonGroupBox
    Inherits PanelHost

    Private ReadOnly _values As HeadingValues

    Public Sub New()
        _values = New HeadingValues(AddressOf Arrange)
        Panel.PanelBackStyle = PaletteBackStyle.GroupInner
        Arrange()
    End Sub

    Public ReadOnly Property Values() As HeadingValues
        Get
            Return _values
        End Get
    End Property

    Public Property GroupBackStyle() As PaletteBackStyle
        Get
            Return Panel.PanelBackStyle
        End Get
        Set(ByVal value As PaletteBackStyle)
            Panel.PanelBackStyle = value
        End Set
    End Property

    Private Function HeadingHeight() As Integer
        Return If(_values Is Nothing OrElse _values.Heading = "", 0, Font.Height)
    End Function

    Protected Overrides Function Margins() As Padding
        Return New Padding(2, Math.Max(3, HeadingHeight() + 1), 2, 3)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Panel.BackColor)
        DrawBorder(e.Graphics, HeadingHeight() \ 2)
        If _values.Heading <> "" Then
            Dim s As Size = TextRenderer.MeasureText(_values.Heading, Font)
            TextRenderer.DrawText(e.Graphics, _values.Heading, Font, New Rectangle(6, 0, s.Width + 4, s.Height),
                                  Palette.HeaderText(), Palette.Header(), TextFormatFlags.HorizontalCenter)
        End If
    End Sub
End Class

''' <summary>A header band with an image, a bold heading and an optional description.</summary>
Public Class KryptonHeader
    Inherits Control

    Private ReadOnly _values As HeadingValues

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        _values = New HeadingValues(AddressOf Invalidate)
    End Sub

    Public ReadOnly Property Values() As HeadingValues
        Get
            Return _values
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Using f As New Font(Font, FontStyle.Bold)
            Palette.DrawHeader(e.Graphics, ClientRectangle, _values.Image, _values.Heading, _values.Description, f)
        End Using
        Using p As New Pen(Palette.Border())
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class

''' <summary>A thin line in the theme's border colour.</summary>
Public Class KryptonBorderEdge
    Inherits Control

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Palette.Border())
    End Sub
End Class
