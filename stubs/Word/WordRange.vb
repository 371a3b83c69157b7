' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word): ranges, the selection and the
' formatting objects over the monospace model of WordDocument.vb.
Imports System.IO

Namespace Microsoft.Office.Interop.Word

    Public Class Range
        Friend Story As Story
        Protected _start, _end As Integer

        Friend Sub New(story As Story, start As Integer, [end] As Integer)
            Me.Story = story
            _start = Math.Max(0, Math.Min(start, story.Length))
            _end = Math.Max(_start, Math.Min([end], story.Length))
        End Sub

        Friend ReadOnly Property Doc As Document
            Get
                Return Story.Doc
            End Get
        End Property
        Public Overridable Property Start As Integer
            Get
                Return _start
            End Get
            Set(value As Integer)
                _start = Math.Max(0, Math.Min(value, Story.Length))
                If _end < _start Then _end = _start
            End Set
        End Property
        Public Overridable Property [End] As Integer
            Get
                Return _end
            End Get
            Set(value As Integer)
                _end = Math.Max(0, Math.Min(value, Story.Length))
                If _start > _end Then _start = _end
            End Set
        End Property
        Public Overridable Property Text As String
            Get
                Return Story.Text(_start, _end)
            End Get
            Set(value As String)
                Doc.Edit(Story, _start, _end, value, FontAt(_start))
                _end = _start + value.Length
            End Set
        End Property
        Public ReadOnly Property Application As Application
            Get
                Return Doc.Application
            End Get
        End Property
        Public ReadOnly Property Range As Range
            Get
                Return New Range(Story, _start, _end)
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property
        Public ReadOnly Property ParagraphFormat As ParagraphFormat
            Get
                Return New ParagraphFormat(Story, _start, _end)
            End Get
        End Property
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Story, _start, _end)
            End Get
        End Property
        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Story, _start, _end)
            End Get
        End Property
        Public ReadOnly Property ListFormat As ListFormat
            Get
                Return New ListFormat(Story, _start, _end)
            End Get
        End Property
        ''' <summary>
        ''' No bounds check here: an index past the range reads a character after it, or the story's
        ''' end, where Word raises an error that the requested member does not exist.
        ''' </summary>
        Public ReadOnly Property Characters(index As Integer) As Range
            Get
                Return New Range(Story, _start + index - 1, _start + index)
            End Get
        End Property

        Public Sub [Select]()
            Doc.Selection.Place(Story, _start, _end)
        End Sub
        ''' <summary>
        ''' Unit and Count are ignored, and a collapsed range deletes nothing and returns 0; Word's
        ''' Range.Delete removes the following unit in that case.
        ''' </summary>
        Public Overridable Function Delete(Optional Unit As Object = Nothing, Optional Count As Object = Nothing) As Integer
            If _end <= _start Then Return 0
            Doc.Edit(Story, _start, _end, "", FontAt(_start))
            _end = _start
            Return 1
        End Function

        ''' <summary>Counts the laid-out lines that the range spans.</summary>
        Public Function ComputeStatistics(Statistic As WdStatistic) As Integer
            ' Statistic is ignored, so every statistic gives the count of laid-out lines here,
            ' unlike Word, which counts words, characters, pages and the rest by it.
            Dim n As Integer = 0
            For Each l As LayoutLine In Doc.LayoutLines()
                If l.Start < Math.Max(_end, _start + 1) AndAlso l.End > _start Then n += 1
            Next
            Return n
        End Function

        ''' <summary>Positions are those of the main story; in a text box, those of its anchor.</summary>
        Public Overridable ReadOnly Property Information(Type As WdInformation) As Object
            Get
                Dim d As Document = Doc
                Dim p As Integer = If(Story.Box Is Nothing, _start, Story.Box.Anchor)
                Dim active As Integer = If(Story.Box Is Nothing, _end, p)
                Dim lines As List(Of LayoutLine) = d.LayoutLines()
                Dim k As Integer = LineAt(p)
                Select Case Type
                    Case WdInformation.wdNumberOfPagesInDocument
                        Return d.PageCount
                    Case WdInformation.wdActiveEndAdjustedPageNumber, WdInformation.wdActiveEndPageNumber
                        Return lines(LineAt(active)).Page
                    Case WdInformation.wdFirstCharacterLineNumber
                        Return lines(k).LineOnPage
                    Case WdInformation.wdVerticalPositionRelativeToPage
                        Return lines(k).Top
                    Case WdInformation.wdHorizontalPositionRelativeToPage
                        Return d.PageSetup.LeftMargin + d.XOf(p, k)
                    Case WdInformation.wdHorizontalPositionRelativeToTextBoundary
                        Return d.XOf(p, k)
                End Select
                Throw New ArgumentException("Information " & Type.ToString() & " is not kept by this stand-in.")
            End Get
        End Property

        ''' <summary>The line of position p: a position at a line wrap starts the next line.</summary>
        Friend Overridable Function LineAt(p As Integer) As Integer
            Return Doc.LineIndexOf(p)
        End Function

        Friend Function FontAt(p As Integer) As FontData
            Dim i As Integer = If(p > 0 AndAlso Story.Chars(p - 1).Ch <> vbCr, p - 1, Math.Min(p, Story.Length - 1))
            Return Story.Chars(i).Font
        End Function
    End Class

    Public Class Selection
        Inherits Range
        Private _pendingFont As FontData
        Private _shapes As List(Of Shape)
        ''' <summary>Set by EndKey at a line wrap: the cursor stands at the end of the line above.</summary>
        Private _endOfLine As Boolean
        Public ReadOnly Property Find As New Find(Me)

        Friend Sub New(doc As Document)
            MyBase.New(doc.Main, 0, 0)
        End Sub

        ''' <summary>Every move of the selection goes through here: the shapes and the font for typing are let go.</summary>
        Friend Sub Place(story As Story, start As Integer, [end] As Integer)
            Me.Story = story
            _start = Math.Max(0, Math.Min(start, story.Length - 1))
            _end = Math.Max(_start, Math.Min([end], story.Length))
            _pendingFont = Nothing
            _shapes = Nothing
            _endOfLine = False
        End Sub
        Friend Overrides Function LineAt(p As Integer) As Integer
            If _endOfLine AndAlso p = _end Then Return Doc.LineIndexOf(p) - 1
            Return Doc.LineIndexOf(p)
        End Function
        Friend Sub SelectShapes(list As List(Of Shape))
            _shapes = list
        End Sub

        Public Sub SetRange(Start As Integer, [End] As Integer)
            Place(Story, Start, [End])
        End Sub
        Public Overrides Property Start As Integer
            Get
                Return _start
            End Get
            Set(value As Integer)
                Place(Story, value, Math.Max(value, _end))
            End Set
        End Property
        Public Overrides Property [End] As Integer
            Get
                Return _end
            End Get
            Set(value As Integer)
                Place(Story, Math.Min(_start, value), value)
            End Set
        End Property
        ''' <summary>A collapsed selection gives the character after it, as Word does.</summary>
        Public Overrides Property Text As String
            Get
                Return Story.Text(_start, If(_end = _start, _start + 1, _end))
            End Get
            Set(value As String)
                ' Setting Text goes through TypeText, so the selection ends collapsed after the
                ' new text; in Word it then spans the inserted text.
                TypeText(value)
            End Set
        End Property
        Public Shadows ReadOnly Property Font As Font
            Get
                If _start = _end Then
                    If _pendingFont Is Nothing Then _pendingFont = FontAt(_start).Clone()
                    Return New Font(_pendingFont, Doc)
                End If
                Return New Font(Me)
            End Get
        End Property
        Public ReadOnly Property ShapeRange As ShapeRange
            Get
                If _shapes IsNot Nothing Then Return New ShapeRange(_shapes)
                Dim list As New List(Of Shape)
                If Story.Box IsNot Nothing Then list.Add(Story.Box)
                Return New ShapeRange(list)
            End Get
        End Property
        Public ReadOnly Property InlineShapes As InlineShapes
            Get
                Return New InlineShapes(Me)
            End Get
        End Property

        Public Sub TypeText(Text As String)
            Dim f As FontData = If(_pendingFont, FontAt(_start))
            Dim s As Story = Story
            Doc.Edit(s, _start, _end, Text, f)
            Dim p As Integer = _start + Text.Length
            Place(s, p, p)
            _pendingFont = f.Clone()
        End Sub
        Public Sub TypeParagraph()
            TypeText(vbCr)
        End Sub
        ''' <summary>
        ''' Type is ignored: every break is a page break character here, whereas Word inserts the
        ''' section, column or line break that Type names.
        ''' </summary>
        Public Sub InsertBreak(Optional Type As Object = Nothing)
            TypeText(ChrW(12))
        End Sub
        Friend Sub InsertPicture(path As String)
            Dim s As Story = Story
            Doc.Edit(s, _start, _end, ChrW(1), FontAt(_start), path)
            Place(s, _start + 1, _start + 1)
        End Sub
        Public Sub TypeBackspace()
            If _end > _start Then
                Delete()
            ElseIf _start > 0 Then
                Dim s As Story = Story
                Doc.Edit(s, _start - 1, _start, "", FontAt(_start))
                Place(s, _start - 1, _start - 1)
            End If
        End Sub
        ''' <summary>
        ''' Unit and Count are ignored, so a collapsed selection loses at most one character, where
        ''' Word deletes Count units.
        ''' </summary>
        Public Overrides Function Delete(Optional Unit As Object = Nothing, Optional Count As Object = Nothing) As Integer
            Dim s As Story = Story
            Dim e As Integer = If(_end > _start, _end, _start + 1)
            If e > s.Length - 1 Then e = s.Length - 1
            If e <= _start Then Return 0
            Doc.Edit(s, _start, e, "", FontAt(_start))
            Place(s, _start, _start)
            Return 1
        End Function

        Public Sub Collapse(Optional Direction As Object = Nothing)
            If _shapes IsNot Nothing AndAlso _shapes.Count > 0 Then
                Place(Doc.Main, _shapes(0).Anchor, _shapes(0).Anchor)
                Return
            End If
            Dim p As Integer = If(Direction IsNot Nothing AndAlso CInt(Direction) = WdCollapseDirection.wdCollapseEnd, _end, _start)
            Place(Story, p, p)
        End Sub
        ''' <summary>
        ''' Unit and Extend are ignored: the selection collapses to its end and 0 comes back, where
        ''' Word moves to the end of the unit, can extend the selection, and returns the characters
        ''' moved.
        ''' </summary>
        Public Function EndOf(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Place(Story, _end, _end)
            Return 0
        End Function
        Public Sub WholeStory()
            Place(Story, 0, Story.Length)
        End Sub

        Private Sub MoveTo(p As Integer, Extend As Object)
            If Extend IsNot Nothing AndAlso CInt(Extend) = WdMovementType.wdExtend Then
                Dim s As Integer = _start
                Place(Story, Math.Min(s, p), Math.Max(s, p))
            Else
                Place(Story, p, p)
            End If
        End Sub
        Private ReadOnly Property InMain As Boolean
            Get
                Return Story Is Doc.Main
            End Get
        End Property
        ''' <summary>The line of the active end, End, as in Word: a position right after a paragraph mark
        ''' or page break is the start of the next line; one at a line wrap inside a paragraph counts as
        ''' the end of the line above.</summary>
        Private Function ActiveLine() As Integer
            Dim last As Char = If(_end > _start, Story.Chars(_end - 1).Ch, vbCr)
            Return If(last = vbCr OrElse last = ChrW(12), LineAt(_end), Doc.LineIndexOf(_end - 1))
        End Function
        Private Function LineEnd(k As Integer) As Integer
            Dim line As LayoutLine = Doc.LayoutLines()(k)
            Dim last As Char = Story.Chars(line.End - 1).Ch
            Return If(last = vbCr OrElse last = ChrW(12), line.End - 1, line.End)
        End Function

        ''' <summary>
        ''' Only wdStory is told apart and every other unit acts as wdLine; both HomeKey and EndKey
        ''' return 0 where Word returns the characters moved.
        ''' </summary>
        Public Function HomeKey(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Dim u As Integer = If(Unit Is Nothing, WdUnits.wdLine, CInt(Unit))
            If u = WdUnits.wdStory OrElse Not InMain Then
                MoveTo(0, Extend)
            Else
                MoveTo(Doc.LayoutLines()(LineAt(_start)).Start, Extend)
            End If
            Return 0
        End Function
        ''' <summary>EndKey by line stops before a paragraph mark.</summary>
        Public Function EndKey(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Dim u As Integer = If(Unit Is Nothing, WdUnits.wdLine, CInt(Unit))
            If u = WdUnits.wdStory OrElse Not InMain Then
                MoveTo(Story.Length - 1, Extend)
            Else
                Dim k As Integer = ActiveLine()
                MoveTo(LineEnd(k), Extend)
                _endOfLine = (LineEnd(k) = Doc.LayoutLines()(k).End)
            End If
            Return 0
        End Function
        ''' <summary>Moves by lines keeping the horizontal position; stops at the first or last line.</summary>
        Public Function MoveDown(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            ' Unit is ignored, so a paragraph or screen unit still moves by laid-out lines, unlike
            ' Word.
            Return MoveLines(If(Count Is Nothing, 1, CInt(Count)), Extend)
        End Function
        Public Function MoveUp(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Return MoveLines(-If(Count Is Nothing, 1, CInt(Count)), Extend)
        End Function
        Private Function MoveLines(n As Integer, Extend As Object) As Integer
            If Not InMain Then Return 0
            Dim p As Integer = If(Extend IsNot Nothing AndAlso CInt(Extend) = WdMovementType.wdExtend, _end, _start)
            Dim k As Integer = LineAt(p)
            Dim target As Integer = Math.Max(0, Math.Min(k + n, Doc.LayoutLines().Count - 1))
            Dim x As Single = Doc.XOf(p, k)
            Dim q As Integer = Doc.PosAtX(target, x)
            q = Math.Min(q, LineEnd(target))
            MoveTo(q, Extend)
            Return Math.Abs(target - k)
        End Function
        ''' <summary>
        ''' Unit is ignored, so the move is always by characters, and Count comes back even when the
        ''' clamp to the story moved less; Word returns the distance actually moved.
        ''' </summary>
        Public Function MoveStart(Optional Unit As Object = Nothing, Optional Count As Object = Nothing) As Integer
            Dim n As Integer = If(Count Is Nothing, 1, CInt(Count))
            Dim s As Integer = Math.Max(0, Math.Min(_start + n, Story.Length - 1))
            Place(Story, s, Math.Max(s, _end))
            Return n
        End Function
        Public Function MoveEnd(Optional Unit As Object = Nothing, Optional Count As Object = Nothing) As Integer
            Dim n As Integer = If(Count Is Nothing, 1, CInt(Count))
            Dim e As Integer = Math.Max(0, Math.Min(_end + n, Story.Length))
            Place(Story, Math.Min(_start, e), e)
            Return n
        End Function

        ''' <summary>GoTo a page (the next one, or the one named) or the previous line.</summary>
        Public Function [GoTo](Optional What As Object = Nothing, Optional Which As Object = Nothing, Optional Count As Object = Nothing, Optional Name As Object = Nothing) As Range
            Dim d As Document = Doc
            Dim lines As List(Of LayoutLine) = d.LayoutLines()
            Dim k As Integer = If(InMain, LineAt(_start), d.LineIndexOf(Story.Box.Anchor))
            ' Which is never read: wdGoToLine always steps back Count lines, and a page goes
            ' forward by Count unless Name gives it, where Word follows wdGoToAbsolute,
            ' wdGoToNext, wdGoToPrevious and wdGoToLast.
            If What IsNot Nothing AndAlso CInt(What) = WdGoToItem.wdGoToLine Then
                Dim target As Integer = Math.Max(0, k - If(Count Is Nothing, 1, CInt(Count)))
                Place(d.Main, lines(target).Start, lines(target).Start)
                Return Range
            End If
            Dim page As Integer
            If Name IsNot Nothing AndAlso CStr(Name) <> "" Then
                page = CInt(Name)
            Else
                page = lines(k).Page + If(Count Is Nothing, 1, CInt(Count))
            End If
            For Each l As LayoutLine In lines
                If l.Page = page Then
                    Place(d.Main, l.Start, l.Start)
                    Return Range
                End If
            Next
            Place(d.Main, d.Main.Length - 1, d.Main.Length - 1)
            Return Range
        End Function
    End Class

    ''' <summary>The font of a range, or of what is typed next at a collapsed selection.</summary>
    Public Class Font
        Private ReadOnly _range As Range
        Private ReadOnly _pending As FontData
        Private ReadOnly _doc As Document
        Friend Sub New(range As Range)
            _range = range : _doc = range.Doc
        End Sub
        Friend Sub New(pending As FontData, doc As Document)
            _pending = pending : _doc = doc
        End Sub
        ''' <summary>
        ''' One character's value comes back even when the range mixes fonts; Word gives 9999999
        ''' (wdUndefined) for a mixed size or bold and an empty name.
        ''' </summary>
        Private Function First() As FontData
            If _pending IsNot Nothing Then Return _pending
            Return _range.FontAt(_range.Start + If(_range.End > _range.Start, 1, 0))
        End Function
        Private Sub Apply(setter As Action(Of FontData))
            If _pending IsNot Nothing Then
                setter(_pending)
            Else
                For i As Integer = _range.Start To Math.Min(_range.End, _range.Story.Length) - 1
                    Dim f As FontData = _range.Story.Chars(i).Font.Clone()
                    setter(f)
                    _range.Story.Chars(i).Font = f
                Next
                _doc.Changed()
            End If
        End Sub
        Public Property Name As String
            Get
                Return First().Name
            End Get
            Set(value As String)
                Apply(Sub(f) f.Name = value)
            End Set
        End Property
        Public Property Size As Single
            Get
                Return First().Size
            End Get
            Set(value As Single)
                Apply(Sub(f) f.Size = value)
            End Set
        End Property
        Public Property Bold As Integer
            Get
                Return First().Bold
            End Get
            Set(value As Integer)
                Apply(Sub(f) f.Bold = value)
            End Set
        End Property
        Public Property Underline As WdUnderline
            Get
                Return CType(First().Underline, WdUnderline)
            End Get
            Set(value As WdUnderline)
                Apply(Sub(f) f.Underline = value)
            End Set
        End Property
        Public Property Spacing As Single
            Get
                Return First().Spacing
            End Get
            Set(value As Single)
                Apply(Sub(f) f.Spacing = value)
            End Set
        End Property
        Public Property Position As Single
            Get
                Return First().Position
            End Get
            Set(value As Single)
                Apply(Sub(f) f.Position = value)
            End Set
        End Property
    End Class

    ''' <summary>The format of the paragraphs a range touches; reading gives the first one's.</summary>
    Public Class ParagraphFormat
        Friend ReadOnly _story As Story
        Protected ReadOnly _start, _end As Integer
        Friend Sub New(story As Story, start As Integer, [end] As Integer)
            _story = story : _start = start : _end = [end]
        End Sub
        Friend Function First() As ParaData
            Return _story.Chars(_story.MarkOf(_start)).Para
        End Function
        Friend Sub Apply(setter As Action(Of ParaData))
            For Each m As Integer In _story.MarksIn(_start, _end)
                setter(_story.Chars(m).Para)
            Next
            _story.Doc.Changed()
        End Sub
        Public Property Alignment As WdParagraphAlignment
            Get
                Return CType(First().Alignment, WdParagraphAlignment)
            End Get
            Set(value As WdParagraphAlignment)
                Apply(Sub(p) p.Alignment = value)
            End Set
        End Property
        Public Property LeftIndent As Single
            Get
                Return First().LeftIndent
            End Get
            Set(value As Single)
                Apply(Sub(p) p.LeftIndent = value)
            End Set
        End Property
        Public Property FirstLineIndent As Single
            Get
                Return First().FirstLineIndent
            End Get
            Set(value As Single)
                Apply(Sub(p) p.FirstLineIndent = value)
            End Set
        End Property
        Public Property SpaceBeforeAuto As Integer
            Get
                Return First().SpaceBeforeAuto
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.SpaceBeforeAuto = value)
            End Set
        End Property
        Public Property SpaceAfterAuto As Integer
            Get
                Return First().SpaceAfterAuto
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.SpaceAfterAuto = value)
            End Set
        End Property
        Public Property LineSpacingRule As WdLineSpacing
            Get
                Return CType(First().LineSpacingRule, WdLineSpacing)
            End Get
            Set(value As WdLineSpacing)
                Apply(Sub(p) p.LineSpacingRule = value)
            End Set
        End Property
        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(_story, _start, _end)
            End Get
        End Property
        Public ReadOnly Property Application As Application
            Get
                Return _story.Doc.Application
            End Get
        End Property
        Public ReadOnly Property TabStops As TabStops
            Get
                Return New TabStops(Me)
            End Get
        End Property
        Friend Sub ClearTabs()
            Apply(Sub(p) p.TabStops.Clear())
        End Sub
    End Class

    Public Class TabStops
        Private ReadOnly _format As ParagraphFormat
        Friend Sub New(format As ParagraphFormat)
            _format = format
        End Sub
        Public Sub ClearAll()
            _format.ClearTabs()
        End Sub
    End Class

    Public Class ListFormat
        Inherits ParagraphFormat
        Friend Sub New(story As Story, start As Integer, [end] As Integer)
            MyBase.New(story, start, [end])
        End Sub
        Public Sub RemoveNumbers(Optional NumberType As Object = Nothing)
            Apply(Sub(p) p.Numbered = False)
        End Sub
    End Class

    Public Class Borders
        Inherits ParagraphFormat
        Friend Sub New(story As Story, start As Integer, [end] As Integer)
            MyBase.New(story, start, [end])
        End Sub
        Default Public ReadOnly Property Item(Index As WdBorderType) As Border
            Get
                Return New Border(Me, Index)
            End Get
        End Property
        Friend Sub ApplyBorder(index As WdBorderType, setter As Action(Of BorderData))
            Apply(Sub(p)
                      If Not p.Borders.ContainsKey(index) Then p.Borders(index) = New BorderData
                      setter(p.Borders(index))
                  End Sub)
        End Sub
        Friend Function FirstBorder(index As WdBorderType) As BorderData
            Dim b As BorderData = Nothing
            If First().Borders.TryGetValue(index, b) Then Return b
            Return New BorderData
        End Function
        Public Property DistanceFromTop As Integer
            Get
                Return First().DistanceFromTop
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.DistanceFromTop = value)
            End Set
        End Property
        Public Property DistanceFromLeft As Integer
            Get
                Return First().DistanceFromLeft
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.DistanceFromLeft = value)
            End Set
        End Property
        Public Property DistanceFromBottom As Integer
            Get
                Return First().DistanceFromBottom
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.DistanceFromBottom = value)
            End Set
        End Property
        Public Property DistanceFromRight As Integer
            Get
                Return First().DistanceFromRight
            End Get
            Set(value As Integer)
                Apply(Sub(p) p.DistanceFromRight = value)
            End Set
        End Property
        Public Property Shadow As Boolean
            Get
                Return First().Shadow
            End Get
            Set(value As Boolean)
                Apply(Sub(p) p.Shadow = value)
            End Set
        End Property
    End Class

    Public Class Border
        Private ReadOnly _borders As Borders
        Private ReadOnly _index As WdBorderType
        Friend Sub New(borders As Borders, index As WdBorderType)
            _borders = borders : _index = index
        End Sub
        Public Property LineStyle As WdLineStyle
            Get
                Return CType(_borders.FirstBorder(_index).LineStyle, WdLineStyle)
            End Get
            Set(value As WdLineStyle)
                _borders.ApplyBorder(_index, Sub(b) b.LineStyle = value)
            End Set
        End Property
        Public Property LineWidth As WdLineWidth
            Get
                Return CType(_borders.FirstBorder(_index).LineWidth, WdLineWidth)
            End Get
            Set(value As WdLineWidth)
                _borders.ApplyBorder(_index, Sub(b) b.LineWidth = value)
            End Set
        End Property
        Public Property Color As WdColor
            Get
                Return CType(_borders.FirstBorder(_index).Color, WdColor)
            End Get
            Set(value As WdColor)
                _borders.ApplyBorder(_index, Sub(b) b.Color = value)
            End Set
        End Property
    End Class

    ''' <summary>The paragraphs a range touches, found again at each use so that edits are seen.</summary>
    Public Class Paragraphs
        Implements IEnumerable
        Private ReadOnly _story As Story
        Private ReadOnly _start, _end As Integer
        Friend Sub New(story As Story, start As Integer, [end] As Integer)
            _story = story : _start = start : _end = [end]
        End Sub
        Default Public ReadOnly Property Item(Index As Integer) As Paragraph
            Get
                ' No bounds check: an index past the last paragraph gives an empty range at the
                ' story's end through Paragraph.Range, where Word raises an error.
                Return New Paragraph(_story, _story.MarksIn(0, _start + 1).Count + Index - 1)
            End Get
        End Property
        Public ReadOnly Property FirstLineIndent As Single
            Get
                Return Item(1).FirstLineIndent
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _story.MarksIn(_start, _end).Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerate().GetEnumerator()
        End Function
        Private Iterator Function Enumerate() As IEnumerable(Of Paragraph)
            Dim k As Integer = _story.MarksIn(0, _start + 1).Count
            Do
                Dim p As New Paragraph(_story, k)
                If p.Range.Start >= Math.Max(_end, _start + 1) Then Exit Do
                Yield p
                k += 1
            Loop While k <= _story.MarksIn(0, _story.Length).Count
        End Function
    End Class

    Public Class Paragraph
        Private ReadOnly _story As Story
        Private ReadOnly _index As Integer
        Friend Sub New(story As Story, index As Integer)
            _story = story : _index = index
        End Sub
        Public ReadOnly Property Range As Range
            Get
                Dim marks As List(Of Integer) = _story.MarksIn(0, _story.Length)
                If _index > marks.Count Then Return New Range(_story, _story.Length, _story.Length)
                Dim s As Integer = If(_index = 1, 0, marks(_index - 2) + 1)
                Return New Range(_story, s, marks(_index - 1) + 1)
            End Get
        End Property
        Public ReadOnly Property FirstLineIndent As Single
            Get
                Return Range.ParagraphFormat.FirstLineIndent
            End Get
        End Property
        Public ReadOnly Property LeftIndent As Single
            Get
                Return Range.ParagraphFormat.LeftIndent
            End Get
        End Property
    End Class

    ''' <summary>Find and replace over the selection's story. With Format, Font.Size must match too.</summary>
    Public Class Find
        Private ReadOnly _sel As Selection
        Public Property Text As String = ""
        Public ReadOnly Property Replacement As New Replacement
        Public ReadOnly Property Font As New FindFont
        ''' <summary>
        ''' Forward and every Match flag but MatchCase are kept but never read by Execute, so
        ''' whole-word, wildcard, sounds-like and word-form searches match plain text here, unlike
        ''' Word.
        ''' </summary>
        Public Property Forward As Boolean = True
        Public Property Format As Boolean
        Public Property MatchCase As Boolean
        Public Property MatchWholeWord As Boolean
        Public Property MatchWildcards As Boolean
        Public Property MatchSoundsLike As Boolean
        Public Property MatchAllWordForms As Boolean
        Friend Sub New(sel As Selection)
            _sel = sel
        End Sub
        Public Sub ClearFormatting()
            ' Only the font size is reset, as it is the only format this stub matches on.
            Font.Size = 0
        End Sub
        Public Function Execute(Optional FindText As Object = Nothing, Optional Replace As Object = Nothing) As Boolean
            If FindText IsNot Nothing Then Text = CStr(FindText)
            If Text = "" Then Return False
            Dim story As Story = _sel.Story
            Dim all As Boolean = Replace IsNot Nothing AndAlso CInt(Replace) = WdReplace.wdReplaceAll
            Dim found As Boolean = False
            Dim cmp As StringComparison = If(MatchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim p As Integer = If(all, 0, _sel.End)
            Dim hay As String = story.Text(0, story.Length)
            Do
                Dim i As Integer = hay.IndexOf(Text, p, cmp)
                If i < 0 Then Exit Do
                If Format AndAlso Font.Size > 0 AndAlso Not SizeMatches(story, i) Then
                    p = i + 1
                    Continue Do
                End If
                found = True
                If Replace Is Nothing OrElse CInt(Replace) = WdReplace.wdReplaceNone Then
                    _sel.Place(story, i, i + Text.Length)
                    Return True
                End If
                story.Doc.Edit(story, i, i + Text.Length, Replacement.Text, story.Chars(i).Font)
                hay = hay.Remove(i, Text.Length).Insert(i, Replacement.Text)
                p = i + Replacement.Text.Length
                If Not all Then Exit Do
            Loop
            Return found
        End Function
        Private Function SizeMatches(story As Story, i As Integer) As Boolean
            For k As Integer = i To i + Text.Length - 1
                If story.Chars(k).Font.Size <> Font.Size Then Return False
            Next
            Return True
        End Function
    End Class

    Public Class Replacement
        Public Property Text As String = ""
        ''' <summary>
        ''' Empty body: replacements carry no formatting here, and replaced text takes the font of
        ''' the first matched character.
        ''' </summary>
        Public Sub ClearFormatting()
        End Sub
    End Class

    Public Class FindFont
        Public Property Size As Single
    End Class

    Public Class InlineShapes
        Private ReadOnly _sel As Selection
        Friend Sub New(sel As Selection)
            _sel = sel
        End Sub
        ''' <summary>Puts a picture at the selection (in a text box when its text is selected).</summary>
        Public Function AddPicture(FileName As String, Optional LinkToFile As Object = Nothing, Optional SaveWithDocument As Object = Nothing, Optional Range As Object = Nothing) As Object
            ' LinkToFile, SaveWithDocument and Range are ignored and Nothing is returned, where
            ' Word places the picture at Range when given and returns the new InlineShape.
            If Not File.Exists(FileName.Replace("\", "/")) Then
                Throw New FileNotFoundException("Word cannot find the file: " & FileName, FileName)
            End If
            _sel.InsertPicture(FileName)
            Return Nothing
        End Function
    End Class

End Namespace
