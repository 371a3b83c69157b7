' Stand-in for the Visual Basic PowerPacks shapes (Microsoft.VisualBasic.PowerPacks):
' a ShapeContainer control that paints its RectangleShapes. Only what FrmRegistrasi uses.
Imports System.Collections.Generic

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent
        Opaque
    End Enum

    ''' <summary>
    ''' Shapes here only paint themselves and get no mouse input or hit testing, unlike PowerPacks
    ''' shapes, which raise Click and other mouse events.
    ''' </summary>
    Public MustInherit Class Shape
        Public Property Name As String = ""
        Friend Container As ShapeContainer

        Friend MustOverride Sub Paint(g As Graphics)

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Private _backColor As Color = SystemColors.Control
        Private _borderColor As Color = SystemColors.WindowText
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _location As Point
        Private _size As New Size(75, 23)

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value : Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value : Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value : Changed()
            End Set
        End Property

        ' Fill with BackColor when Opaque, then draw the border with BorderColor.
        Friend Overrides Sub Paint(g As Graphics)
            Dim r As New Rectangle(_location, _size)
            If _backStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(_backColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            Using p As New Pen(_borderColor)
                g.DrawRectangle(p, r)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly _owner As ShapeContainer
        Private ReadOnly _items As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                s.Container = _owner
                _items.Add(s)
            Next
            _owner.Invalidate()
        End Sub

        Friend ReadOnly Property Items As List(Of Shape)
            Get
                Return _items
            End Get
        End Property
    End Class

    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.UserPaint, True)
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In _shapes.Items
                s.Paint(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
