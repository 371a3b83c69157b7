' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word) and the Office core library: the
' drawing layer (lines and text boxes on the selection's page) and the command bars.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    Public Class Shapes
        Implements IEnumerable
        Private ReadOnly _doc As Document
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _doc.ShapeList.Count
            End Get
        End Property
        Private Function Add(s As Shape) As Shape
            Dim sel As Selection = _doc.Selection
            s.Anchor = If(sel.Story Is _doc.Main, sel.Start, sel.Story.Box.Anchor)
            _doc.ShapeList.Add(s)
            Return s
        End Function
        ''' <summary>A line from (BeginX, BeginY) to (EndX, EndY), in points on the selection's page.</summary>
        Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single, Optional Anchor As Object = Nothing) As Shape
            ' The Anchor argument is ignored here. The shape is anchored at the selection's start,
            ' or at its text box's anchor when the selection is inside a box. In Word, a given
            ' Anchor range binds the shape to the first paragraph of that range.
            Return Add(New Shape(_doc, False) With {.X1 = BeginX, .Y1 = BeginY, .X2 = EndX, .Y2 = EndY})
        End Function
        Public Function AddTextbox(Orientation As Microsoft.Office.Core.MsoTextOrientation, Left As Single, Top As Single, Width As Single, Height As Single, Optional Anchor As Object = Nothing) As Shape
            ' Orientation and Anchor are both ignored in this stub, while Word lays the box's text
            ' out in the given orientation.
            Return Add(New Shape(_doc, True) With {.X1 = Left, .Y1 = Top, .X2 = Left + Width, .Y2 = Top + Height})
        End Function
        Public Sub SelectAll()
            _doc.Selection.SelectShapes(New List(Of Shape)(_doc.ShapeList))
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of Shape)(_doc.ShapeList).GetEnumerator()
        End Function
    End Class

    Public Class Shape
        Friend ReadOnly Doc As Document
        Friend ReadOnly IsTextBox As Boolean
        Friend X1, Y1, X2, Y2 As Single
        Friend Anchor As Integer
        Friend Story As Story
        Friend LineVisible As Integer = -1
        Friend LineColor As Integer
        Friend LineWeight As Single = 0.75
        Friend FillVisible As Integer = -1
        Friend Brightness As Single = 0.5
        Friend Locked As Integer

        Friend Sub New(doc As Document, textBox As Boolean)
            Me.Doc = doc
            IsTextBox = textBox
            If textBox Then Story = New Story(doc, Me)
        End Sub

        Public ReadOnly Property Line As LineFormat
            Get
                Return New LineFormat(New List(Of Shape) From {Me})
            End Get
        End Property
        ''' <summary>With a text box selected, what is typed (and its font and paragraph format) goes
        ''' into the box, after its text, as in Word.</summary>
        Public Sub [Select](Optional Replace As Object = Nothing)
            ' Replace is ignored, so the shape always becomes the whole shape selection, whereas
            ' in Word passing False adds it to the shapes already selected.
            If IsTextBox Then
                Doc.Selection.Place(Story, Story.Length - 1, Story.Length - 1)
            Else
                Doc.Selection.Place(Doc.Main, Anchor, Anchor)
            End If
            Doc.Selection.SelectShapes(New List(Of Shape) From {Me})
        End Sub
        Public ReadOnly Property Page As Integer
            Get
                Return Doc.LayoutLines()(Doc.LineIndexOf(Anchor)).Page
            End Get
        End Property

        ''' <summary>What the host lists: kind, page, position, line colour, text and pictures.</summary>
        Public Overrides Function ToString() As String
            Dim c As CultureInfo = CultureInfo.InvariantCulture
            Dim sb As New StringBuilder
            sb.Append(If(IsTextBox, "TextBox", "Line")).Append(" p").Append(Page)
            If IsTextBox Then
                sb.AppendFormat(c, " at ({0:0.#}, {1:0.#}) {2:0.#}x{3:0.#}", X1, Y1, X2 - X1, Y2 - Y1)
            Else
                sb.AppendFormat(c, " ({0:0.#}, {1:0.#})-({2:0.#}, {3:0.#})", X1, Y1, X2, Y2)
            End If
            ' Word keeps colours as BGR: red is &HFF.
            sb.AppendFormat(" line #{0:X2}{1:X2}{2:X2}{3}", LineColor And &HFF, (LineColor >> 8) And &HFF, (LineColor >> 16) And &HFF, If(LineVisible = 0, " hidden", ""))
            If IsTextBox Then
                sb.Append(" text """).Append(Story.Text(0, Story.Length - 1).Replace(ChrW(1), "").Replace(vbCr, " / ")).Append("""")
                For Each ch As CharInfo In Story.Chars
                    If ch.Picture IsNot Nothing Then sb.Append(" picture ").Append(Path.GetFileName(ch.Picture.Replace("\", "/")))
                Next
                sb.Append(" brightness ").Append(Brightness.ToString(c))
            End If
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>The shapes of a selection; what is set applies to each of them.</summary>
    Public Class ShapeRange
        Private ReadOnly _list As List(Of Shape)
        Friend Sub New(list As List(Of Shape))
            _list = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public ReadOnly Property Line As LineFormat
            Get
                Return New LineFormat(_list)
            End Get
        End Property
        Public ReadOnly Property Fill As FillFormat
            Get
                Return New FillFormat(_list)
            End Get
        End Property
        Public ReadOnly Property PictureFormat As PictureFormat
            Get
                Return New PictureFormat(_list)
            End Get
        End Property
        Public ReadOnly Property TextFrame As TextFrame
            Get
                If _list.Count = 0 OrElse Not _list(0).IsTextBox Then Throw New InvalidOperationException("This shape has no text frame.")
                Return New TextFrame(_list(0))
            End Get
        End Property
        Public Property LockAspectRatio As Microsoft.Office.Core.MsoTriState
            Get
                Return If(_list.Count > 0, CType(_list(0).Locked, Microsoft.Office.Core.MsoTriState), Microsoft.Office.Core.MsoTriState.msoFalse)
            End Get
            Set(value As Microsoft.Office.Core.MsoTriState)
                For Each s As Shape In _list
                    s.Locked = value
                Next
            End Set
        End Property
        Public Sub IncrementLeft(Increment As Single)
            For Each s As Shape In _list
                s.X1 += Increment : s.X2 += Increment
            Next
        End Sub
        Public Sub IncrementTop(Increment As Single)
            For Each s As Shape In _list
                s.Y1 += Increment : s.Y2 += Increment
            Next
        End Sub
        Public Sub [Select](Optional Replace As Object = Nothing)
            ' As in Shape.Select, Replace is ignored, and the range always replaces the selected
            ' shapes rather than extending them as Word does with False.
            If _list.Count = 0 Then Return
            _list(0).Select()
            _list(0).Doc.Selection.SelectShapes(New List(Of Shape)(_list))
        End Sub
        Public Sub Delete()
            If _list.Count = 0 Then Return
            Dim doc As Document = _list(0).Doc
            For Each s As Shape In New List(Of Shape)(_list)
                doc.ShapeList.Remove(s)
            Next
            doc.Selection.Place(doc.Main, _list(0).Anchor, _list(0).Anchor)
        End Sub
    End Class

    ''' <summary>A format of the shapes of a range: what is set applies to each of them.</summary>
    Public MustInherit Class ShapeFormat
        Friend ReadOnly _list As List(Of Shape)
        Friend Sub New(list As List(Of Shape))
            _list = list
        End Sub
        Friend Sub Apply(setter As Action(Of Shape))
            For Each s As Shape In _list
                setter(s)
            Next
        End Sub
    End Class

    Public Class LineFormat
        Inherits ShapeFormat
        Friend Sub New(list As List(Of Shape))
            MyBase.New(list)
        End Sub
        Public Property Visible As Integer
            Get
                Return If(_list.Count > 0, _list(0).LineVisible, 0)
            End Get
            Set(value As Integer)
                Apply(Sub(s) s.LineVisible = value)
            End Set
        End Property
        Public Property Weight As Single
            Get
                Return If(_list.Count > 0, _list(0).LineWeight, 0)
            End Get
            Set(value As Single)
                Apply(Sub(s) s.LineWeight = value)
            End Set
        End Property
        Public ReadOnly Property ForeColor As ColorFormat
            Get
                Return New ColorFormat(_list)
            End Get
        End Property
        ''' <summary>
        ''' These three values are only kept on this LineFormat object. Each read of a Line property
        ''' builds a new one, so a set value reads back as the default and formats no shape, unlike
        ''' Word, where it changes the line of each shape.
        ''' </summary>
        Public Property DashStyle As Microsoft.Office.Core.MsoLineDashStyle
        Public Property Style As Microsoft.Office.Core.MsoLineStyle
        Public Property Transparency As Single
    End Class

    Public Class ColorFormat
        Inherits ShapeFormat
        Friend Sub New(list As List(Of Shape))
            MyBase.New(list)
        End Sub
        Public Property RGB As Integer
            Get
                Return If(_list.Count > 0, _list(0).LineColor, 0)
            End Get
            Set(value As Integer)
                Apply(Sub(s) s.LineColor = value)
            End Set
        End Property
    End Class

    Public Class FillFormat
        Inherits ShapeFormat
        Friend Sub New(list As List(Of Shape))
            MyBase.New(list)
        End Sub
        Public Property Visible As Integer
            Get
                Return If(_list.Count > 0, _list(0).FillVisible, 0)
            End Get
            Set(value As Integer)
                Apply(Sub(s) s.FillVisible = value)
            End Set
        End Property
        ''' <summary>
        ''' Like the LineFormat properties above, this value stays on this object alone and no
        ''' shape's fill changes, unlike Word.
        ''' </summary>
        Public Property Transparency As Single
        Public Sub Solid()
            Apply(Sub(s) s.FillVisible = -1)
        End Sub
    End Class

    Public Class PictureFormat
        Inherits ShapeFormat
        Friend Sub New(list As List(Of Shape))
            MyBase.New(list)
        End Sub
        Public Property Brightness As Single
            Get
                Return If(_list.Count > 0, _list(0).Brightness, 0.5F)
            End Get
            Set(value As Single)
                Apply(Sub(s) s.Brightness = value)
            End Set
        End Property
    End Class

    Public Class TextFrame
        Private ReadOnly _shape As Shape
        Friend Sub New(shape As Shape)
            _shape = shape
        End Sub
        Public ReadOnly Property TextRange As Range
            Get
                Return New Range(_shape.Story, 0, _shape.Story.Length - 1)
            End Get
        End Property
    End Class

End Namespace
