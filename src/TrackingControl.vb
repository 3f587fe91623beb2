Imports System.Drawing
Imports System.ComponentModel

Public Class TrackingControl : Inherits Control

    Private Const DefaultCapacity As Integer = 100
    Private Const DefaultKeepFromClearing As Integer = 0

#Region "Style Properties"
    Private _Maximum As Single = 100 ' Max
    Private _Minimum As Single ' Min
    Private _CellSize As Integer = 15
    Private Pad As Integer ' scroll offset of the grid
    Private GridPen As Pen
    Private GraphPen As Pen
#End Region

    ''' <summary>
    ''' Samples in arrival order, oldest at index 0; the list's own Capacity serves as the control's
    ''' Capacity property, so the list is trimmed before it ever grows past that many samples.
    ''' </summary>
    Private Values As New List(Of Single)(DefaultCapacity)

#Region "Constructors"
    Public Sub New()
        ' User painting with double buffering lets OnPaint draw the whole control without flicker,
        ' and ResizeRedraw repaints the graph whenever the size changes.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)

        BackColor = Color.Black

        Me.Capacity = DefaultCapacity
        GridPen = New Pen(Color.FromArgb(0, 128, 64), 1)
        GraphPen = New Pen(Color.Lime, 1)
    End Sub
#End Region

    ''' <summary>
    ''' Replaces a stored sample in place and repaints; index 0 is the oldest sample, and the new
    ''' value is not checked against Minimum or Maximum here.
    ''' </summary>
    Default Public Property Value(ByVal Index As Integer) As Single
        Get
            Return Values(Index)
        End Get
        Set(ByVal Value As Single)
            Values(Index) = Value

            Invalidate()
        End Set
    End Property

    Public Sub AddValue(ByVal Value As Single)
        ' Rejecting values outside Minimum..Maximum keeps every sample added here within the
        ' control's height when drawn.
        If Value < _Minimum OrElse Value > _Maximum Then Throw New ArgumentException

        ' When the list is full, the oldest samples are dropped in one batch and only the newest
        ' KeepFromClearing survive; with Capacity 100 and KeepFromClearing 0, the 101st value
        ' clears all 100 before it is stored.
        If Values.Count = Values.Capacity Then
            ' > Capacity - Keep
            Values.RemoveRange(0, Values.Count - _KeepFromClearing)
        End If

        Values.Add(Value)

        ' Each sample moves the vertical grid lines one pixel left, matching the one pixel per
        ' sample the graph advances; with CellSize 15, Pad runs 1 to 14 and then returns to 0.
        Pad += 1
        If Pad Mod _CellSize = 0 Then
            Pad = 0
        End If

        Invalidate()
    End Sub

    <DefaultValue(DefaultCapacity)> Public Property Capacity() As Integer
        Get
            Return Values.Capacity
        End Get
        Set(ByVal Value As Integer)
            If Value <= 0 Then Throw New ArgumentOutOfRangeException

            If Values.Capacity = Value Then Return

            ' Shrinking below the current count discards the oldest samples first; for example, 80
            ' samples with a new Capacity of 50 removes the first 30.
            If Values.Capacity < Value OrElse Value >= Values.Count Then
                ' Increase size OR excess values can be honored
                Values.Capacity = Value
            Else
                ' Smaller size but excess values - adjust values
                Values.RemoveRange(0, Values.Count - Value)
                Values.Capacity = Value
            End If
            ' KeepFromClearing stays below Capacity, so a full list always frees a slot.
            If _KeepFromClearing >= Value Then _KeepFromClearing = Value - 1
        End Set
    End Property

    Private _KeepFromClearing As Integer
    <DefaultValue(DefaultKeepFromClearing)> Public Property KeepFromClearing() As Integer
        Get
            Return _KeepFromClearing
        End Get
        Set(ByVal Value As Integer)
            If _KeepFromClearing = Value Then Return

            If Value < 0 Then Throw New ArgumentOutOfRangeException

            ' In the designer an out-of-range value is ignored without error and the previous
            ' setting stays.
            If Value >= Values.Capacity Then
                If Not Me.DesignMode Then Throw New ArgumentOutOfRangeException
            Else
                _KeepFromClearing = Value
            End If
        End Set
    End Property

#Region "Style Properties"
    <DefaultValue(100.0F)> Public Property Maximum() As Single
        Get
            Return _Maximum
        End Get
        Set(ByVal Value As Single)
            If _Maximum = Value Then Return

            _Maximum = Value

            Invalidate()
        End Set
    End Property

    <DefaultValue(0.0F)> Public Property Minimum() As Single
        Get
            Return _Minimum
        End Get
        Set(ByVal Value As Single)
            If _Minimum = Value Then Return

            _Minimum = Value

            Invalidate()
        End Set
    End Property

    <DefaultValue(15)> Public Property CellSize() As Integer
        Get
            Return _CellSize
        End Get
        Set(ByVal Value As Integer)
            If Value <= 0 Then Throw New ArgumentOutOfRangeException

            _CellSize = Value

            ' Keeps the grid's offset below one cell, also when the cell gets smaller.
            Pad = Pad Mod _CellSize

            Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(Color), "0, 128, 64")> Public Property GridColor() As Color
        Get
            Return GridPen.Color
        End Get
        Set(ByVal Value As Color)
            GridPen.Color = Value

            Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(Color), "Lime")> Public Property GraphColor() As Color
        Get
            Return GraphPen.Color
        End Get
        Set(ByVal Value As Color)
            GraphPen.Color = Value

            Invalidate()
        End Set
    End Property
#End Region

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        With e.Graphics
            Dim Width As Integer = Me.Width, _
                Height As Integer = Me.Height

            Dim VerticleScale As Single

            Dim FirstX As Integer, _
                LastX As Integer, _
                x As Integer

            ' Columns start at the right edge and step left by CellSize, shifted left by Pad so
            ' the grid scrolls along with the data.
            For x = Width To 0 Step -_CellSize
                .DrawLine(GridPen, x - Pad, 0, x - Pad, Height)
            Next

            For x = Height To 0 Step -_CellSize ' Draw the rows
                .DrawLine(GridPen, 0, x, Width, x)
            Next x

#Region "Paint Graph"
            ' The newest sample is drawn at x = Width - 1 and each older one a pixel further left;
            ' LastX is where the oldest sample lands, which may be negative.
            LastX = Width - Values.Count
            FirstX = Width - 2
            ' Pixels per data unit; with Height 100, Minimum 0 and Maximum 100 the scale is 1, so
            ' a sample of 25 is drawn at y = 75.
            VerticleScale = Height / (_Maximum - _Minimum)

            ' Each pass joins sample x - LastX to the next one; with Width 200 and 50 samples, x
            ' runs from 150 to 198 and covers indices 0 to 49. Samples left of the edge are
            ' skipped, and with fewer than two samples the loop does not run.
            For x = Math.Max(LastX, 0) To FirstX
                .DrawLine(GraphPen, x, Height - ((Values(x - LastX) - _Minimum) * VerticleScale), x + 1, Height - ((Values(x - LastX + 1) - _Minimum) * VerticleScale))
            Next
#End Region

        End With

        MyBase.OnPaint(e)
    End Sub
End Class
