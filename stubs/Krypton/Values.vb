' Stand-in for the Krypton Toolkit: the Values objects through which captions and images are set.
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>Caption of a button, check box, radio button or label. Text is the owner's Text, so
''' setting either shows on the control and reading either gives it.</summary>
Public Class CaptionValues
    Private ReadOnly _owner As Control
    Private ReadOnly _changed As Action
    Private _image As Image
    Private _extraText As String = ""

    Friend Sub New(ByVal owner As Control, ByVal changed As Action)
        _owner = owner
        _changed = changed
    End Sub

    Public Property Text() As String
        Get
            Return _owner.Text
        End Get
        Set(ByVal value As String)
            _owner.Text = value
        End Set
    End Property

    ''' <summary>A second, smaller line under the caption (labels).</summary>
    Public Property ExtraText() As String
        Get
            Return _extraText
        End Get
        Set(ByVal value As String)
            _extraText = If(value, "")
            _changed()
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            If TypeOf _owner Is ButtonBase Then DirectCast(_owner, ButtonBase).Image = value
            _changed()
        End Set
    End Property
End Class

''' <summary>Heading, description and image of a header band; the owner is told of each change.</summary>
Public Class HeadingValues
    Private ReadOnly _changed As Action
    Private _heading As String = ""
    Private _description As String = ""
    Private _image As Image

    Friend Sub New(ByVal changed As Action)
        _changed = changed
    End Sub

    Public Property Heading() As String
        Get
            Return _heading
        End Get
        Set(ByVal value As String)
            _heading = If(value, "")
            _changed()
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = If(value, "")
            _changed()
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            _changed()
        End Set
    End Property
End Class
