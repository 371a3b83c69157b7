' The document pane of the host: the active document as the Word stand-in lays it out, one row
' per line in a monospace font, "--- page N ---" between pages, "|" before a line with a left
' border, the selection highlighted (a caret when it is collapsed). A click on a character
' reports its story offset.
Imports Word = Microsoft.Office.Interop.Word

Friend Class DocumentView
    Inherits Panel

    Private Const MarginPx As Integer = 6
    Private Const TextColumn As Integer = 2   ' the border mark and a space come first

    Private Class Row
        Public Text As String
        Public Start As Integer = -1          ' story offset of Text(0); -1 for a page row
        Public EndOffset As Integer           ' where the next line starts
        Public Border As Boolean
        Public Indent As Integer
    End Class

    Private ReadOnly _rows As New List(Of Row)
    Private _selStart, _selEnd As Integer
    Private ReadOnly _cellWidth As Single
    Private ReadOnly _cellHeight As Integer

    Public Event CharacterClicked(position As Integer)

    Public Sub New()
        DoubleBuffered = True
        AutoScroll = True
        SetStyle(ControlStyles.Selectable, True)   ' takes focus on a click, so the wheel scrolls it
        BackColor = Color.White
        Font = New Font(FontFamily.GenericMonospace, 10)
        Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
            _cellWidth = g.MeasureString(New String("x"c, 100), Font, PointF.Empty, StringFormat.GenericTypographic).Width / 100
        End Using
        _cellHeight = Font.Height + 2
    End Sub

    Public Sub ShowDocument(doc As Word.Document, selStart As Integer, selEnd As Integer)
        Dim lines = doc.LayoutLines()
        _rows.Clear()
        Dim columns = 0
        For i = 0 To lines.Count - 1
            Dim line = lines(i)
            If i > 0 AndAlso line.Page <> lines(i - 1).Page Then
                _rows.Add(New Row With {.Text = "--- page " & line.Page & " ---"})
            End If
            Dim nextStart = If(i + 1 < lines.Count, lines(i + 1).Start, line.Start + line.Text.Length + 1)
            _rows.Add(New Row With {.Text = line.Text, .Start = line.Start, .EndOffset = nextStart,
                                    .Border = line.LeftBorder, .Indent = line.Indent})
            columns = Math.Max(columns, TextColumn + line.Indent + line.Text.Length + 1)
        Next
        _selStart = selStart
        _selEnd = selEnd
        AutoScrollMinSize = New Size(CInt(columns * _cellWidth) + 2 * MarginPx, _rows.Count * _cellHeight + 2 * MarginPx)
        Invalidate()
    End Sub

    Private Function TextLeft(row As Row) As Single
        Return MarginPx + (TextColumn + row.Indent) * _cellWidth
    End Function

    ''' <summary>The cell of a story offset in the row: past the text is the one cell of the mark.</summary>
    Private Shared Function Column(row As Row, offset As Integer) As Integer
        Return Math.Min(offset - row.Start, row.Text.Length)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
        Dim first = Math.Max(0, (-AutoScrollPosition.Y - MarginPx) \ _cellHeight)
        Dim last = Math.Min(_rows.Count - 1, first + ClientSize.Height \ _cellHeight + 1)
        Dim lastTextRow = _rows.FindLastIndex(Function(r) r.Start >= 0)
        For i = first To last
            Dim row = _rows(i)
            Dim y = MarginPx + i * _cellHeight
            If row.Start < 0 Then
                g.DrawString(row.Text, Font, Brushes.Gray, MarginPx, y, StringFormat.GenericTypographic)
                Continue For
            End If
            If row.Border Then g.DrawString("|", Font, Brushes.Blue, MarginPx, y, StringFormat.GenericTypographic)
            Dim left = TextLeft(row)
            If _selEnd > _selStart Then
                Dim a = Math.Max(_selStart, row.Start), b = Math.Min(_selEnd, row.EndOffset)
                If b > a Then
                    Dim c1 = Column(row, a), c2 = Column(row, b - 1)
                    g.FillRectangle(Brushes.LightSkyBlue, left + c1 * _cellWidth, y, (c2 - c1 + 1) * _cellWidth, _cellHeight)
                End If
            ElseIf _selStart >= row.Start AndAlso (_selStart < row.EndOffset OrElse i = lastTextRow) Then
                Dim x = left + Column(row, _selStart) * _cellWidth
                g.FillRectangle(Brushes.Red, x - 1, y, 2, _cellHeight)
            End If
            ' One character a cell, so columns line up whatever the font's rounding.
            For c = 0 To row.Text.Length - 1
                If row.Text(c) <> " "c Then
                    g.DrawString(row.Text(c), Font, Brushes.Black, left + c * _cellWidth, y, StringFormat.GenericTypographic)
                End If
            Next
        Next
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
        Dim x = e.X - AutoScrollPosition.X, y = e.Y - AutoScrollPosition.Y
        Dim i = (y - MarginPx) \ _cellHeight
        If y < MarginPx OrElse i >= _rows.Count OrElse _rows(i).Start < 0 Then Return
        Dim row = _rows(i)
        Dim c = CInt(Math.Floor((x - TextLeft(row)) / _cellWidth))
        RaiseEvent CharacterClicked(row.Start + Math.Max(0, Math.Min(c, row.Text.Length)))
    End Sub

End Class
