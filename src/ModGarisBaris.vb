' Word add-in routines that work through the shared Selection to split indented multi-line
' paragraphs, pad or fill lines with dashes of a configured size, and remove those dashes, left
' borders and shapes. GarisDatarSemuaHal_Cara2 drives GarisDatar1Baris_Cara2 line by line, and
' TengahkanKata_Cara2 can hand off to GarisDatarTengahKata; each relies on where the previous call
' left the Selection. Each Sub records a step number in step1 for its error message, and those
' that turn ScreenUpdating off turn it back on in their handlers.
Imports Microsoft.VisualBasic
Imports Word = Microsoft.Office.Interop.Word

Module ModGarisBaris

    ''' <summary>
    ''' Splits each paragraph that spans more than one line and has a non-zero first-line indent at
    ''' the start of its second line. Example: a three-line paragraph with LeftIndent 36 and
    ''' FirstLineIndent -18 keeps its hanging first line, while lines two and three become a new
    ''' paragraph at LeftIndent 36 with FirstLineIndent 0.
    ''' </summary>
    Public Sub SetIndentParagraph()
        Dim step1 As Integer = 0

        Dim kata As String

        Try
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            step1 = 2
            For Each myParagraph As Word.Paragraph In myApp.ActiveDocument.Paragraphs
                step1 = 3
                myParagraph.Range.Select()
                kata = myParagraph.Range.Text
                step1 = 4
                If Len(kata) > 0 Then
                    step1 = 5
                    ' The line count comes from the current layout, so it changes with page width,
                    ' fonts and indents.
                    Dim mylinenum As Integer = myApp.Selection.Paragraphs(1).Range.ComputeStatistics(Word.WdStatistic.wdStatisticLines)
                    Dim f As Single = myApp.Selection.Paragraphs(1).FirstLineIndent
                    Dim l As Single = myApp.Selection.Paragraphs(1).LeftIndent
                    step1 = 6
                    If mylinenum > 1 Then
                        step1 = 7
                        If f <> 0 Then
                            step1 = 8
                            ' Going to the first character, collapsing and then moving one line
                            ' down puts the insertion point at the start of the second visual
                            ' line, which is where the split is made.
                            myApp.Selection.Paragraphs(1).Range.Characters(1).Select()
                            myApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseStart)
                            myApp.Selection.MoveDown(Word.WdUnits.wdLine, 1) 'first line
                            step1 = 9
                            ' After TypeParagraph the Selection sits in the new second paragraph,
                            ' which inherits the original formatting, so its numbering and indents
                            ' are reset.
                            myApp.Selection.TypeParagraph()
                            myApp.Selection.Range.ListFormat.RemoveNumbers(Word.WdNumberType.wdNumberParagraph)
                            step1 = 10
                            With myApp.Selection.ParagraphFormat
                                ' Keeping the original left indent, with no first-line indent,
                                ' leaves the split-off lines where they were, so they are not
                                ' split again.
                                .LeftIndent = l
                                .FirstLineIndent = 0
                                ' Only the automatic spacing flags are cleared; fixed SpaceBefore
                                ' and SpaceAfter values carried over stay.
                                .SpaceBeforeAuto = 0
                                .SpaceAfterAuto = 0
                            End With
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            myApp = Nothing
        Catch ex As Exception
            MsgBox("SetIndentParagraph step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Centers the selected paragraphs and, on a Yes answer, frames the current paragraph with
    ''' dashes through GarisDatarTengahKata.
    ''' </summary>
    Public Sub TengahkanKata_Cara2()
        Dim step1 As Integer = 0


        Try
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            myApp.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            System.Windows.Forms.Application.DoEvents()
            If MsgBox("Sekalian kasih garis kanan dan kiri text?", MsgBoxStyle.YesNo, "Konfirmasi") = MsgBoxResult.Yes Then
                GarisDatarTengahKata()
            End If
            myApp = Nothing
        Catch ex As Exception
            MsgBox("TengahkanKata_Cara2 step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Adds characters alternately at the end and the start of a one-line paragraph until it would
    ''' wrap, so centered text is framed on both sides. The first character on each side is a space
    ''' and later ones are dashes. A paragraph that already runs over one line is left as is.
    ''' </summary>
    Public Sub GarisDatarTengahKata()
        Dim step1 As Integer = 0

        Try
            Dim mylinenum As Long
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            myApp.Selection.Paragraphs(1).Range.Select()
            mylinenum = myApp.Selection.Paragraphs(1).Range.ComputeStatistics(Word.WdStatistic.wdStatisticLines)
            step1 = 2
            If mylinenum > 1 Then
                Exit Sub
            End If
            step1 = 3
            Globals.ThisAddIn.Application.ScreenUpdating = False
            NamaHuruf = Cfg.Akta.JenisHuruf
            UkuranHuruf = Cfg.Akta.UkuranGarisDatar
            If UkuranHuruf > 72 Then UkuranHuruf = 12.5!
            Dim breaknext As Boolean = False
            Dim firstleft As Boolean = False
            Dim firstright As Boolean = False
            ' The loop has no count limit and ends only when the paragraph is no longer one line
            ' or an error is raised.
            Do While True
                step1 = 4
                myApp.Selection.Paragraphs(1).Range.Select()
                mylinenum = myApp.Selection.Paragraphs(1).Range.ComputeStatistics(Word.WdStatistic.wdStatisticLines)
                myApp.Selection.Collapse()
                If mylinenum <> 1 Then
                    Exit Do
                End If
                ' breaknext switches sides on each pass: False appends at the line end and True
                ' prepends at the line start; firstleft guards the end side and firstright the
                ' start side.
                If breaknext = False Then
                    step1 = 5
                    myApp.Selection.EndKey(Word.WdUnits.wdLine)
                    ' Setting the font on the insertion point before typing gives each padding
                    ' character the configured font and size, without bold, whatever the text
                    ' beside it uses.
                    myApp.Selection.Font.Name = NamaHuruf
                    myApp.Selection.Font.Size = UkuranHuruf
                    myApp.Selection.Font.Bold = 0

                    If firstleft = False Then
                        myApp.Selection.TypeText(" ")
                        firstleft = True
                    Else
                        myApp.Selection.TypeText("-")
                    End If

                    breaknext = True
                Else
                    step1 = 6
                    myApp.Selection.HomeKey(Word.WdUnits.wdLine)
                    myApp.Selection.Font.Name = NamaHuruf
                    myApp.Selection.Font.Size = UkuranHuruf
                    myApp.Selection.Font.Bold = 0
                    If firstright = False Then
                        myApp.Selection.TypeText(" ")
                        firstright = True
                    Else
                        myApp.Selection.TypeText("-")
                    End If
                    breaknext = False
                End If
            Loop
            step1 = 7
            ' The loop only stops after a character has pushed the paragraph onto a second line;
            ' one Undo reverts the most recent edit to bring it back to one line.
            myApp.ActiveDocument.Undo()
            myApp.Selection.EndKey(Word.WdUnits.wdLine)
            step1 = 8
            Globals.ThisAddIn.Application.ScreenUpdating = True
            myApp = Nothing

        Catch ex As Exception
            ' Restored here too, since an error inside the loop would otherwise leave screen
            ' updating off.
            Globals.ThisAddIn.Application.ScreenUpdating = True
            MsgBox("GarisDatarTengahKata step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Types dashes at the end of the Selection's line one at a time, up to 100, until one lands on
    ''' the next line, then deletes that last dash. With SetGarisTengahJuga False, a centered
    ''' paragraph gets no dashes. Both exits step the insertion point one character forward from the
    ''' line end, where GarisDatarSemuaHal_Cara2 goes on.
    ''' </summary>
    Public Sub GarisDatar1Baris_Cara2(Optional ByVal SetGarisTengahJuga As Boolean = True)
        Dim step1 As Integer = 0
        Try
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            If myApp.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter AndAlso SetGarisTengahJuga = False Then
                myApp.Selection.EndKey(Word.WdUnits.wdLine)
                myApp.Selection.MoveStart(Unit:=Word.WdUnits.wdCharacter, Count:=1)
                Exit Sub
            End If

            step1 = 2
            UkuranHuruf = Val(Cfg.Akta.UkuranGarisDatar.Replace(",", "."))
            ' Commas become dots before Val, which reads a dot in any culture, as HapusGarisDatar_Cara2
            ' does. Sizes above 20 fall back to 12.5.
            If UkuranHuruf > 20! Then UkuranHuruf = 12.5!

            Dim barisawal As Long
            step1 = 3
            barisawal = myApp.Selection.Range.Information(Word.WdInformation.wdFirstCharacterLineNumber)
            Dim horiznew, horizold As Long
            step1 = 4
            myApp.Selection.EndKey(Word.WdUnits.wdLine)
            step1 = 5
            horiznew = myApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToTextBoundary)
            horizold = horiznew
            Globals.ThisAddIn.Application.ScreenUpdating = False
            For i As Long = 1 To 100
                step1 = 6
                myApp.Selection.Font.Size = UkuranHuruf
                myApp.Selection.TypeText("-")
                step1 = 7
                Dim barisbaru As Long
                barisbaru = myApp.Selection.Range.Information(Word.WdInformation.wdFirstCharacterLineNumber)
                horiznew = myApp.Selection.Information(Word.WdInformation.wdHorizontalPositionRelativeToTextBoundary)
                step1 = 8
                ' Once the line has changed, the horizontal positions decide whether to stop.
                ' Example with LeftIndent 0: the line ends near 440 points, a dash wraps and
                ' horiznew drops to a few points, so horiznew < horizold with leftx 0 ends the
                ' loop. A reading of 0 does not stop the loop by itself, but a non-zero reading
                ' after it does.
                If barisbaru <> barisawal Then '01. memulai baris baru --> berhenti, kalo next horiz = 0
                    step1 = 81
                    If horiznew = 0 Then
                        If horizold = 0 Then
                        Else
                            horizold = horiznew
                        End If
                    Else
                        step1 = 82
                        If horizold = 0 AndAlso horiznew <> 0 Then
                            Exit For
                        Else
                            step1 = 83
                            If horiznew < horizold Then '03. kiri dr wilayah kanan, kalo left <> old = berhenti
                                Dim leftx As Double
                                leftx = myApp.Selection.ParagraphFormat.LeftIndent
                                If leftx = 0 Then
                                    Exit For
                                ElseIf horiznew <> leftx Then
                                    Exit For
                                End If
                            End If
                            step1 = 84
                            If horiznew > horizold Then '02. masuk baris lagi, kalo left = case - 1 = berhenti
                                Dim leftx As Double
                                leftx = myApp.Selection.ParagraphFormat.LeftIndent
                                If leftx = 0 Then
                                    Exit For
                                ElseIf horiznew <> leftx Then
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
                horizold = horiznew
            Next i
            step1 = 9
            myApp.Selection.TypeBackspace()
            myApp.Selection.MoveStart(Unit:=Word.WdUnits.wdCharacter, Count:=1)
            Globals.ThisAddIn.Application.ScreenUpdating = True
            myApp.StatusBar = "Proses garis selesai..."
            myApp = Nothing
        Catch ex As Exception
            Globals.ThisAddIn.Application.ScreenUpdating = True
            MsgBox("GarisDatar1Baris_Cara2 step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Walks every line from the top and tests its last character. A "#" is deleted and that line
    ''' gets no dashes. An "@" is deleted together with the next character and ends the run. Any
    ''' other line is filled by GarisDatar1Baris_Cara2, which skips centered paragraphs.
    ''' </summary>
    Public Sub GarisDatarSemuaHal_Cara2()
        Dim step1 As Integer = 0
        Try
            Dim jmlbaris As Long
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            myApp.ActiveDocument.Range.Select()
            ' The count is taken once, before any dashes are added, and fixes the number of
            ' passes.
            jmlbaris = myApp.Selection.Range.ComputeStatistics(Word.WdStatistic.wdStatisticLines)
            myApp.Selection.EndOf()
            step1 = 2
            myApp.Selection.HomeKey(Word.WdUnits.wdStory)
            step1 = 3
            For bariske As Long = 1 To jmlbaris
                step1 = 4
                ' EndKey goes to the end of the current line; moving Start to End - 1 then selects
                ' that line's last character for the marker test.
                myApp.Selection.EndKey()
                myApp.Selection.Start = myApp.Selection.End - 1
                If myApp.Selection.Text = "#" Then
                    myApp.Selection.Delete()
                    ' Stepping one character forward after the delete carries the insertion point
                    ' onto the next line, as GarisDatar1Baris_Cara2 does at its exits.
                    myApp.Selection.MoveStart(Word.WdUnits.wdCharacter, 1)
                ElseIf myApp.Selection.Text = "@" Then
                    myApp.Selection.MoveEnd(Word.WdUnits.wdCharacter, 1)
                    myApp.Selection.Delete()
                    Exit For
                Else
                    step1 = 5
                    GarisDatar1Baris_Cara2(False)
                End If
                System.Windows.Forms.Application.DoEvents()
                myApp.StatusBar = NamaAplikasi & " memproses baris ke " & bariske & " dari " & jmlbaris & " baris. Mohon ditunggu sampai selesai"
            Next
            Globals.ThisAddIn.Application.ScreenUpdating = True
            myApp.StatusBar = "Proses garis selesai..."
            myApp = Nothing
        Catch ex As Exception
            Globals.ThisAddIn.Application.ScreenUpdating = True
            MsgBox("GarisDatarSemuaHal_Cara2 step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces every "-" of exactly the configured dash size with nothing, searching forward from
    ''' the start of the document, so hyphens at other sizes stay.
    ''' </summary>
    Public Sub HapusGarisDatar_Cara2()
        Dim step1 As Integer = 0
        Try
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            myApp.Selection.HomeKey(Word.WdUnits.wdStory)
            step1 = 1
            myApp.Selection.Find.ClearFormatting()
            myApp.Selection.Find.Font.Size = Val(Cfg.Akta.UkuranGarisDatar.Replace(",", "."))
            myApp.Selection.Find.Replacement.ClearFormatting()
            With myApp.Selection.Find
                .Text = "-"
                .Replacement.Text = ""
                .Forward = True
                ' Format = True makes the search honour the font size set above.
                .Format = True
                .MatchCase = False
                .MatchWholeWord = False
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
            End With
            myApp.Selection.Find.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            System.Windows.Forms.Application.DoEvents()
            myApp = Nothing
        Catch ex As Exception
            MsgBox("HapusGarisDatar_Cara2 step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the left border over the whole story and deletes every shape in the active document,
    ''' of any kind.
    ''' </summary>
    Public Sub HapusGarisPinggir_Cara2()
        Dim step1 As Integer = 0
        Try
            Dim myApp As Word.Application = Globals.ThisAddIn.Application
            step1 = 1
            myApp.Selection.WholeStory()
            myApp.Selection.Borders(Word.WdBorderType.wdBorderLeft).LineStyle = Word.WdLineStyle.wdLineStyleNone
            myApp.Selection.HomeKey(Word.WdUnits.wdLine)
            step1 = 2
            myApp.ActiveDocument.Shapes.SelectAll()
            If myApp.ActiveDocument.Shapes.Count > 0 Then myApp.Selection.ShapeRange.Delete()
            myApp = Nothing
        Catch ex As Exception
            MsgBox("HapusGarisPinggir_Cara2 step " & step1 & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

    End Sub
    Function GetLineNum(ByVal r As Word.Range) As Integer
        GetLineNum = r.Information(Word.WdInformation.wdFirstCharacterLineNumber)
    End Function
    ''' <summary>
    ''' Steps the Selection back one line at a time until the reported line number stops changing,
    ''' then reselects r. The count is kept in the function's own name, starting from 0. Example:
    ''' readings of 3, 2, 1 and then 1 again give three passes and a result of 3.
    ''' </summary>
    Function GetAbsoluteLineNum(ByVal r As Word.Range) As Integer
        Dim myApp As Word.Application = Globals.ThisAddIn.Application
        Dim oldlinenum As Integer
        r.Select()
        Dim temp As Integer
        Do
            temp = myApp.Selection.Information(Word.WdInformation.wdFirstCharacterLineNumber)
            myApp.Selection.GoTo(Word.WdGoToItem.wdGoToLine, Word.WdGoToDirection.wdGoToPrevious, 1, "")
            GetAbsoluteLineNum = GetAbsoluteLineNum + 1
            oldlinenum = myApp.Selection.Information(Word.WdInformation.wdFirstCharacterLineNumber)
        Loop While temp <> oldlinenum
        r.Select()
    End Function

End Module
