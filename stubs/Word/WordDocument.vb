' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word): the application, its documents and
' a plain monospace layout (see DESIGN.md). Values are computed from the document, never fixed.
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    Friend Class FontData
        Public Name As String = "Courier New"
        Public Size As Single = 12
        Public Bold As Integer
        Public Underline As Integer
        Public Spacing As Single
        Public Position As Single
        Public Function Clone() As FontData
            Return CType(MemberwiseClone(), FontData)
        End Function
    End Class

    Friend Class BorderData
        Public LineStyle As Integer
        Public LineWidth As Integer
        Public Color As Integer
    End Class

    Friend Class ParaData
        Public Alignment As Integer
        Public LeftIndent As Single
        Public FirstLineIndent As Single
        Public SpaceBeforeAuto As Integer
        Public SpaceAfterAuto As Integer
        Public LineSpacingRule As Integer
        Public Borders As New Dictionary(Of Integer, BorderData)
        Public DistanceFromTop, DistanceFromLeft, DistanceFromBottom, DistanceFromRight As Integer
        Public Shadow As Boolean
        Public TabStops As New List(Of Single)
        Public Numbered As Boolean
        Public Function Clone() As ParaData
            Dim c As ParaData = CType(MemberwiseClone(), ParaData)
            c.Borders = New Dictionary(Of Integer, BorderData)
            For Each kv In Borders
                c.Borders(kv.Key) = New BorderData With {.LineStyle = kv.Value.LineStyle, .LineWidth = kv.Value.LineWidth, .Color = kv.Value.Color}
            Next
            c.TabStops = New List(Of Single)(TabStops)
            Return c
        End Function
    End Class

    ''' <summary>One character: the paragraph mark (vbCr) carries its paragraph's format.</summary>
    Friend Class CharInfo
        Public Ch As Char
        Public Font As FontData
        Public Para As ParaData
        Public Picture As String
        Public ReadOnly Property Width As Single
            Get
                If Ch = vbCr OrElse Ch = ChrW(12) Then Return 0
                ' Word measures each glyph in its named font; here every character but a paragraph
                ' mark or page break is 0.6 × Size + Spacing points wide. So 12 pt text takes 7.2
                ' pt a character, and 62 characters fit the 451 pt line between the default
                ' margins.
                Return 0.6F * Font.Size + Font.Spacing
            End Get
        End Property
    End Class

    ''' <summary>A text: the document's main story or a text box's. It always ends with vbCr.</summary>
    Friend Class Story
        Public ReadOnly Chars As New List(Of CharInfo)
        Public ReadOnly Doc As Document
        Public ReadOnly Box As Shape
        Public Sub New(doc As Document, box As Shape)
            Me.Doc = doc : Me.Box = box
            Chars.Add(New CharInfo With {.Ch = vbCr, .Font = New FontData, .Para = New ParaData})
        End Sub
        Public ReadOnly Property Length As Integer
            Get
                Return Chars.Count
            End Get
        End Property
        Public Function Text(start As Integer, [end] As Integer) As String
            Dim sb As New StringBuilder
            For i As Integer = Math.Max(0, start) To Math.Min([end], Chars.Count) - 1
                sb.Append(Chars(i).Ch)
            Next
            Return sb.ToString()
        End Function
        ''' <summary>Index of the paragraph mark that ends the paragraph holding position p.</summary>
        Public Function MarkOf(p As Integer) As Integer
            For i As Integer = Math.Max(0, p) To Chars.Count - 1
                If Chars(i).Ch = vbCr Then Return i
            Next
            Return Chars.Count - 1
        End Function
        Public Function ParaStart(p As Integer) As Integer
            Dim i As Integer = Math.Min(p, Chars.Count - 1) - 1
            While i >= 0 AndAlso Chars(i).Ch <> vbCr
                i -= 1
            End While
            Return i + 1
        End Function
        ''' <summary>The marks of the paragraphs that [start, end) touches.</summary>
        Public Function MarksIn(start As Integer, [end] As Integer) As List(Of Integer)
            Dim marks As New List(Of Integer)
            Dim m As Integer = MarkOf(start)
            marks.Add(m)
            While m + 1 < [end] AndAlso m + 1 < Chars.Count
                m = MarkOf(m + 1)
                marks.Add(m)
            End While
            Return marks
        End Function
    End Class

    Friend Class EditRecord
        Public Story As Story
        Public Pos As Integer
        Public Removed As List(Of CharInfo)
        Public Inserted As Integer
    End Class

    ''' <summary>A laid-out line of the main story, for Information and for the host's pane.</summary>
    Public Class LayoutLine
        Public Page As Integer
        Public LineOnPage As Integer
        Public Start As Integer
        ''' <summary>Offset after the line's last character (its paragraph mark or break included).</summary>
        Public [End] As Integer
        Public Top As Single
        ''' <summary>Points from the left margin to the line's first character.</summary>
        Public Offset As Single
        Public Text As String
        Public LeftBorder As Boolean
        Public ReadOnly Property Indent As Integer
            Get
                ' 7.2 pt is the width Width gives a 12 pt character, so Indent counts such cells:
                ' an Offset of 36 pt gives 5.
                Return CInt(Math.Round(Offset / 7.2))
            End Get
        End Property
    End Class

    Public Class Application
        Private ReadOnly _documents As Documents
        Private _screenUpdating As Boolean = True
        Public Property StatusBar As String = ""
        Public Property ActivePrinter As String
        Public ReadOnly Property Options As New Options
        Public ReadOnly Property ActiveWindow As New Window
        Public ReadOnly Property CommandBars As Microsoft.Office.Core.CommandBars
        Public ReadOnly Property WordBasic As Object = New WordBasic
        ''' <summary>
        ''' A fixed value, where Word reports the version actually running.
        ''' </summary>
        Public ReadOnly Property Version As String = "16.0"
        ''' <summary>What reached Word's printing: one line per job (nothing reaches a device).</summary>
        Public ReadOnly Property PrintJobs As New List(Of String)
        Friend ActiveDoc As Document

        Public Sub New()
            _documents = New Documents(Me)
            CommandBars = New Microsoft.Office.Core.CommandBars(Me)
            ' Word gives ActivePrinter as the name followed by " on " and the port; here it is the
            ' bare name of the system's default printer.
            ActivePrinter = New System.Drawing.Printing.PrinterSettings().PrinterName
            ' Word started through automation has no document open; here a blank one is always
            ' added, so ActiveDocument is set from the start.
            _documents.Add()
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Documents As Documents
            Get
                Return _documents
            End Get
        End Property
        Public ReadOnly Property ActiveDocument As Document
            Get
                Return ActiveDoc
            End Get
        End Property
        Public ReadOnly Property Selection As Selection
            Get
                Return ActiveDoc.Selection
            End Get
        End Property
        Public Property ScreenUpdating As Boolean
            Get
                Return _screenUpdating
            End Get
            Set(value As Boolean)
                _screenUpdating = value
            End Set
        End Property
        ''' <summary>
        ''' The index is ignored: every WdWordDialog value gives a new print-setup Dialog, where
        ''' Word returns the dialog that the index names.
        ''' </summary>
        Public ReadOnly Property Dialogs(index As WdWordDialog) As Dialog
            Get
                Return New Dialog(Me)
            End Get
        End Property

        Public Function CentimetersToPoints(Centimeters As Single) As Single
            Return Centimeters * 72.0F / 2.54F
        End Function

        ''' <summary>
        ''' Nothing is printed: each call only appends a line such as "Job 1: printer '…', pages
        ''' all, of 3, copies 1" to PrintJobs. Background, Append, Range, OutputFileName, From, To,
        ''' Item, PageType, PrintToFile, Collate, FileName, ActivePrinterMacGX and ManualDuplexPrint
        ''' are ignored, unlike in Word.
        ''' </summary>
        Public Sub PrintOut(Optional Background As Object = Nothing, Optional Append As Object = Nothing, Optional Range As Object = Nothing,
                            Optional OutputFileName As Object = Nothing, Optional From As Object = Nothing, Optional [To] As Object = Nothing,
                            Optional Item As Object = Nothing, Optional Copies As Object = Nothing, Optional Pages As Object = Nothing,
                            Optional PageType As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing,
                            Optional FileName As Object = Nothing, Optional ActivePrinterMacGX As Object = Nothing, Optional ManualDuplexPrint As Object = Nothing,
                            Optional PrintZoomColumn As Object = Nothing, Optional PrintZoomRow As Object = Nothing,
                            Optional PrintZoomPaperWidth As Object = Nothing, Optional PrintZoomPaperHeight As Object = Nothing)
            Dim doc As Document = ActiveDoc
            Dim bright As New List(Of String)
            For Each s As Shape In doc.Shapes
                bright.Add(s.Brightness.ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            Dim pg As String = If(Pages Is Nothing OrElse CStr(Pages) = "", "all", CStr(Pages))
            Dim job As String = "Job " & PrintJobs.Count + 1 & ": printer '" & ActivePrinter & "', pages " & pg &
                ", of " & doc.PageCount & ", copies " & If(Copies, 1).ToString()
            If PrintZoomColumn IsNot Nothing Then job &= ", zoom " & CStr(PrintZoomColumn) & "x" & CStr(If(PrintZoomRow, 1))
            If PrintZoomPaperWidth IsNot Nothing Then job &= ", paper " & CStr(PrintZoomPaperWidth) & "x" & CStr(PrintZoomPaperHeight) & " twips"
            If bright.Count > 0 Then job &= ", shape brightness " & String.Join("/", bright)
            PrintJobs.Add(job)
        End Sub
    End Class

    Public Class Documents
        Implements IEnumerable
        Private ReadOnly _app As Application
        Private ReadOnly _list As New List(Of Document)
        Friend Sub New(app As Application)
            _app = app
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function Add() As Document
            Dim d As New Document(_app)
            _list.Add(d)
            _app.ActiveDoc = d
            Return d
        End Function
        ''' <summary>Opens a text file: one paragraph a line (UTF-8).</summary>
        Public Function Open(FileName As Object) As Document
            Dim d As New Document(_app)
            d.LoadText(File.ReadAllText(CStr(FileName), Encoding.UTF8))
            d.FullName = Path.GetFullPath(CStr(FileName))
            _list.Add(d)
            _app.ActiveDoc = d
            Return d
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Document
        Private ReadOnly _app As Application
        Friend ReadOnly Main As Story
        Friend ReadOnly UndoStack As New List(Of EditRecord)
        Friend ReadOnly ShapeList As New List(Of Shape)
        Private _layout As List(Of LayoutLine)
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property PageSetup As PageSetup
        Public ReadOnly Property Shapes As Shapes
        Public Property FullName As String = ""
        Public Property PrintPostScriptOverText As Boolean
        Public Property PrintFormsData As Boolean

        Friend Sub New(app As Application)
            _app = app
            Main = New Story(Me, Nothing)
            PageSetup = New PageSetup(Me)
            Shapes = New Shapes(Me)
            Selection = New Selection(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Main, 0, Main.Length)
            End Get
        End Property
        Public ReadOnly Property Content As Range
            Get
                Return New Range(Main, 0, Main.Length)
            End Get
        End Property
        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Return New Range(Main, If(Start Is Nothing, 0, CInt(Start)), If([End] Is Nothing, Main.Length, CInt([End])))
        End Function

        ''' <summary>Takes back the last edits (typing, paragraph, backspace, delete, break, replace).</summary>
        Public Function Undo(Optional Times As Object = Nothing) As Boolean
            Dim n As Integer = If(Times Is Nothing, 1, CInt(Times))
            For k As Integer = 1 To n
                ' Undone records are kept nowhere and Document has no Redo, so unlike in Word an
                ' undo cannot be taken back.
                If UndoStack.Count = 0 Then Return False
                Dim r As EditRecord = UndoStack(UndoStack.Count - 1)
                UndoStack.RemoveAt(UndoStack.Count - 1)
                r.Story.Chars.RemoveRange(r.Pos, r.Inserted)
                r.Story.Chars.InsertRange(r.Pos, r.Removed)
                ShiftAnchors(r.Story, r.Pos, r.Removed.Count - r.Inserted)
                Changed()
                Selection.Place(r.Story, r.Pos + r.Removed.Count, r.Pos + r.Removed.Count)
            Next
            Return True
        End Function

        ''' <summary>Saves the document to its file as plain text (formatting and shapes are not saved).</summary>
        Public Sub SaveAs2(Optional FileName As Object = Nothing, Optional FileFormat As Object = Nothing)
            If FileName IsNot Nothing AndAlso CStr(FileName) <> "" Then FullName = Path.GetFullPath(CStr(FileName))
            ' FileFormat is ignored, and every save writes UTF-8 text without a byte-order mark.
            ' With no file name passed or kept, this throws, where Word saves under a default
            ' name.
            If FullName = "" Then Throw New InvalidOperationException("The document has no file name.")
            Dim text As String = Main.Text(0, Main.Length - 1).Replace(ChrW(1), "")
            File.WriteAllText(FullName, text.Replace(vbCr, Environment.NewLine) & Environment.NewLine, New UTF8Encoding(False))
        End Sub

        Friend Sub LoadText(text As String)
            Dim f As FontData = Main.Chars(0).Font
            Dim p As ParaData = Main.Chars(0).Para
            Main.Chars.Clear()
            text = text.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
            If text.EndsWith(vbCr) Then text = text.Substring(0, text.Length - 1)
            For Each c As Char In text & vbCr
                Main.Chars.Add(New CharInfo With {.Ch = c, .Font = f.Clone(), .Para = If(c = vbCr, p.Clone(), Nothing)})
            Next
            Changed()
        End Sub

        ''' <summary>Replaces [start, end) of a story with text in the given font: one undo step.</summary>
        Friend Sub Edit(story As Story, start As Integer, [end] As Integer, text As String, font As FontData, Optional picture As String = Nothing)
            start = Math.Max(0, Math.Min(start, story.Length - 1))
            [end] = Math.Max(start, Math.Min([end], story.Length - 1))
            Dim rec As New EditRecord With {.Story = story, .Pos = start, .Removed = story.Chars.GetRange(start, [end] - start), .Inserted = text.Length}
            story.Chars.RemoveRange(start, [end] - start)
            Dim para As ParaData = story.Chars(story.MarkOf(start)).Para
            Dim added As New List(Of CharInfo)
            For Each c As Char In text
                added.Add(New CharInfo With {.Ch = c, .Font = font.Clone(), .Para = If(c = vbCr, para.Clone(), Nothing), .Picture = picture})
            Next
            story.Chars.InsertRange(start, added)
            UndoStack.Add(rec)
            ShiftAnchors(story, start, text.Length - rec.Removed.Count)
            Changed()
        End Sub

        Private Sub ShiftAnchors(story As Story, pos As Integer, delta As Integer)
            If story IsNot Main Then Return
            For Each s As Shape In ShapeList
                If s.Anchor > pos Then s.Anchor = Math.Max(pos, Math.Min(s.Anchor + delta, Main.Length - 1))
            Next
        End Sub

        Friend Sub Changed()
            _layout = Nothing
        End Sub

        ''' <summary>The main story laid out in lines and pages, as DESIGN.md describes.</summary>
        Public Function LayoutLines() As List(Of LayoutLine)
            If _layout IsNot Nothing Then Return _layout
            Dim lines As New List(Of LayoutLine)
            Dim ps As PageSetup = PageSetup
            Dim page As Integer = 1, onPage As Integer = 0
            Dim y As Single = ps.TopMargin
            Dim pageBreak As Boolean = False
            Dim chars As List(Of CharInfo) = Main.Chars
            Dim pos As Integer = 0
            While pos < chars.Count
                Dim mark As Integer = Main.MarkOf(pos)
                Dim para As ParaData = chars(mark).Para
                Dim firstLine As Boolean = (pos = 0 OrElse chars(pos - 1).Ch = vbCr)
                Dim full As Single = ps.PageWidth - ps.LeftMargin - ps.RightMargin - para.LeftIndent
                Dim avail As Single = full - If(firstLine, para.FirstLineIndent, 0)
                Dim x As Single = 0, size As Single = 0
                Dim i As Integer = pos
                Do
                    Dim c As CharInfo = chars(i)
                    ' Lines break at whichever character would cross the right edge, not at spaces
                    ' as in Word. A line's first character always goes in, so no line is empty,
                    ' and marks, having no width, never wrap.
                    If i > pos AndAlso c.Width > 0 AndAlso x + c.Width > avail + 0.001 Then Exit Do
                    x += c.Width
                    size = Math.Max(size, c.Font.Size)
                    i += 1
                    If c.Ch = vbCr OrElse c.Ch = ChrW(12) Then Exit Do
                Loop While i < chars.Count
                ' Line height is 1.2 × the largest font size on the line, whatever LineSpacingRule
                ' and the space-before and space-after settings hold. At 12 pt, lines are 14.4 pt,
                ' so 48 fit the 698 pt between the default margins of an 842 pt page.
                Dim h As Single = 1.2F * size
                If pageBreak OrElse (onPage > 0 AndAlso y + h > ps.PageHeight - ps.BottomMargin + 0.001) Then
                    page += 1 : onPage = 0 : y = ps.TopMargin
                End If
                pageBreak = (chars(i - 1).Ch = ChrW(12))
                onPage += 1
                Dim offset As Single = para.LeftIndent + If(firstLine, para.FirstLineIndent, 0)
                ' Only centre and right alignment move the line, so justified text is laid out
                ' flush left. Centring adds half the free width: 10 characters at 12 pt (72 pt) on
                ' a 451 pt line start (451 − 72) / 2 = 189.5 pt in.
                If para.Alignment = WdParagraphAlignment.wdAlignParagraphCenter Then offset += (avail - x) / 2
                If para.Alignment = WdParagraphAlignment.wdAlignParagraphRight Then offset += avail - x
                Dim b As BorderData = Nothing
                Dim line As New LayoutLine With {.Page = page, .LineOnPage = onPage, .Start = pos, .End = i, .Top = y, .Offset = offset,
                    .Text = Main.Text(pos, i).Replace(vbCr, "").Replace(ChrW(12), "").Replace(ChrW(1), "#"),
                    .LeftBorder = para.Borders.TryGetValue(WdBorderType.wdBorderLeft, b) AndAlso b.LineStyle <> WdLineStyle.wdLineStyleNone}
                lines.Add(line)
                y += h
                pos = i
            End While
            _layout = lines
            Return lines
        End Function

        Friend Function LineIndexOf(p As Integer) As Integer
            Dim lines As List(Of LayoutLine) = LayoutLines()
            For k As Integer = 0 To lines.Count - 1
                If p < lines(k).End Then Return k
            Next
            Return lines.Count - 1
        End Function

        ''' <summary>Points from the left margin to position p in line k.</summary>
        Friend Function XOf(p As Integer, k As Integer) As Single
            Dim line As LayoutLine = LayoutLines()(k)
            Dim x As Single = line.Offset
            For i As Integer = line.Start To p - 1
                x += Main.Chars(i).Width
            Next
            Return x
        End Function

        ''' <summary>The position in line k nearest to x points from the left margin.</summary>
        Friend Function PosAtX(k As Integer, x As Single) As Integer
            Dim line As LayoutLine = LayoutLines()(k)
            Dim last As Integer = line.End - 1
            Dim cx As Single = line.Offset
            For p As Integer = line.Start To last - 1
                Dim w As Single = Main.Chars(p).Width
                If cx + w / 2 > x Then Return p
                cx += w
            Next
            Return last
        End Function

        Friend ReadOnly Property PageCount As Integer
            Get
                Dim lines As List(Of LayoutLine) = LayoutLines()
                Return lines(lines.Count - 1).Page
            End Get
        End Property
    End Class

    Public Class PageSetup
        Private ReadOnly _doc As Document
        Private _w As Single = 595, _h As Single = 842
        Private _top As Single = 72, _bottom As Single = 72, _left As Single = 72, _right As Single = 72
        Public ReadOnly Property LineNumbering As New LineNumbering
        Public Property Orientation As WdOrientation
        Public Property Gutter As Single
        Public Property HeaderDistance As Single
        Public Property FooterDistance As Single
        Public Property FirstPageTray As WdPaperTray
        Public Property OtherPagesTray As WdPaperTray
        Public Property SectionStart As WdSectionStart
        Public Property OddAndEvenPagesHeaderFooter As Integer
        Public Property DifferentFirstPageHeaderFooter As Integer
        Public Property VerticalAlignment As WdVerticalAlignment
        Public Property SuppressEndnotes As Integer
        Public Property MirrorMargins As Integer
        Public Property TwoPagesOnOne As Boolean
        Public Property GutterPos As WdGutterStyle
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        Public ReadOnly Property Application As Application
            Get
                Return _doc.Application
            End Get
        End Property
        Private Sub SetValue(ByRef field As Single, value As Single)
            field = value
            _doc.Changed()
        End Sub
        Public Property PageWidth As Single
            Get
                Return _w
            End Get
            Set(value As Single)
                SetValue(_w, value)
            End Set
        End Property
        Public Property PageHeight As Single
            Get
                Return _h
            End Get
            Set(value As Single)
                SetValue(_h, value)
            End Set
        End Property
        Public Property TopMargin As Single
            Get
                Return _top
            End Get
            Set(value As Single)
                SetValue(_top, value)
            End Set
        End Property
        Public Property BottomMargin As Single
            Get
                Return _bottom
            End Get
            Set(value As Single)
                SetValue(_bottom, value)
            End Set
        End Property
        Public Property LeftMargin As Single
            Get
                Return _left
            End Get
            Set(value As Single)
                SetValue(_left, value)
            End Set
        End Property
        Public Property RightMargin As Single
            Get
                Return _right
            End Get
            Set(value As Single)
                SetValue(_right, value)
            End Set
        End Property
    End Class

    Public Class LineNumbering
        Public Property Active As Integer
    End Class

    Public Class Options
        Public Property UpdateFieldsAtPrint As Boolean
        Public Property UpdateLinksAtPrint As Boolean
        Public Property DefaultTray As String = ""
        Public Property PrintBackground As Boolean
        Public Property PrintProperties As Boolean
        Public Property PrintFieldCodes As Boolean
        Public Property PrintComments As Boolean
        Public Property PrintHiddenText As Boolean
        Public Property PrintXMLTag As Boolean
        Public Property PrintDrawingObjects As Boolean
        Public Property PrintDraft As Boolean
        Public Property PrintReverse As Boolean
        Public Property MapPaperSize As Boolean
        Public Property PrintOddPagesInAscendingOrder As Boolean
        Public Property PrintEvenPagesInAscendingOrder As Boolean
        Public Property PrintBackgrounds As Boolean
        Public Property DefaultBorderLineStyle As WdLineStyle
        Public Property DefaultBorderLineWidth As WdLineWidth
        Public Property DefaultBorderColor As WdColor
    End Class

    Public Class Window
        Public ReadOnly Property View As New View
        Public ReadOnly Property ActivePane As New Pane
    End Class

    Public Class Pane
        Public ReadOnly Property View As New View
        Public Property VerticalPercentScrolled As Integer
    End Class

    Public Class View
        Public Property Type As WdViewType = WdViewType.wdPrintView
        Public ReadOnly Property Zoom As New Zoom
        Public Property ShowRevisionsAndComments As Boolean = True
        Public Property RevisionsView As WdRevisionsView
    End Class

    Public Class Zoom
        Public Property Percentage As Integer = 100
    End Class

    ''' <summary>Word's built-in dialogs; only the print setup is used: it picks Word's active printer, in a
    ''' plain picker (Mono's PrintDialog offers nothing to pick when no printer is installed): the
    ''' installed printers, or a name typed in.</summary>
    Public Class Dialog
        Private ReadOnly _app As Application
        Public Property Printer As String
        Public Property DoNotSetAsSysDefault As Boolean
        Friend Sub New(app As Application)
            _app = app
            Printer = app.ActivePrinter
        End Sub
        ''' <summary>
        ''' TimeOut is ignored: the form stays open until OK or Cancel, where Word closes the dialog
        ''' by itself once the given time has passed.
        ''' </summary>
        Public Function Show(Optional TimeOut As Object = Nothing) As Integer
            Using dlg As New Form With {.Text = "Print Setup", .ClientSize = New Size(330, 70), .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .TopMost = True}
                Dim names As New ComboBox With {.Bounds = New Rectangle(10, 10, 310, 21), .Text = _app.ActivePrinter}
                For Each name As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                    names.Items.Add(name)
                Next
                Dim ok As New Button With {.Text = "OK", .Bounds = New Rectangle(160, 40, 75, 23), .DialogResult = DialogResult.OK}
                Dim cancel As New Button With {.Text = "Cancel", .Bounds = New Rectangle(245, 40, 75, 23), .DialogResult = DialogResult.Cancel}
                dlg.Controls.AddRange({names, ok, cancel})
                dlg.AcceptButton = ok
                dlg.CancelButton = cancel
                If dlg.ShowDialog() <> DialogResult.OK Then Return 0
                _app.ActivePrinter = names.Text
                Printer = _app.ActivePrinter
                Return -1
            End Using
        End Function
    End Class

    ''' <summary>Word's macro-language object. The stand-in keeps no revisions, so there is nothing to accept.</summary>
    Public Class WordBasic
        Public Sub AcceptAllChangesInDoc()
        End Sub
    End Class

End Namespace
