Imports lorraLor
Imports Word = Microsoft.Office.Interop.Word

Public Class GarisTests

    Private Shared Function Para(doc As Word.Document, i As Integer) As String
        ' Word ends each paragraph's range with a carriage return (ChrW 13), so it is trimmed
        ' before the text is compared.
        Return doc.Paragraphs(i).Range.Text.TrimEnd(ChrW(13))
    End Function

    <Fact>
    Public Sub TengahkanCentresAndPadsAOneLineParagraphEvenlyButLeavesALongOne()
        Host.Run(Sub()
                     ' Host.Open turns each line feed into a paragraph break, so the title is
                     ' paragraph 1 and the 70 x's, which wrap past one line, are paragraph 2.
                     Dim doc = Host.Open("JUDUL AKTA" & vbLf & New String("x"c, 70))
                     ' The returned list shows FungsiF3 asks exactly one question before working
                     ' on the title, and answering Yes gives the dash padding on both sides.
                     Assert.Equal({"Sekalian kasih garis kanan dan kiri text?"}, Host.Answer("Yes", AddressOf FungsiF3))
                     Assert.Equal(Word.WdParagraphAlignment.wdAlignParagraphCenter, doc.Paragraphs(1).Range.ParagraphFormat.Alignment)
                     ' 451 pt of line less 10 characters of 7.2 pt leaves room for 50 of 7.5 pt.
                     Assert.Equal(New String("-"c, 24) & " JUDUL AKTA " & New String("-"c, 24), Para(doc, 1))
                     ' The padding is sized so that the centred title stays on a single line
                     ' rather than wrapping.
                     Assert.Equal(1, doc.Paragraphs(1).Range.ComputeStatistics(Word.WdStatistic.wdStatisticLines))
                     ' Selecting the long paragraph makes FungsiF3 act on it, and because it
                     ' already spans more than one line its text comes back unchanged.
                     doc.Paragraphs(2).Range.Select()
                     Host.Answer("Yes", AddressOf FungsiF3)
                     Assert.Equal(New String("x"c, 70), Para(doc, 2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub GarisDatar1BarisFillsTheLineToTheMarginAndStepsToTheNextLine()
        Host.Run(Sub()
                     Dim doc = Host.Open("Tuan Budi" & vbLf & "Nyonya Ani")
                     ' FungsiF7 works on the paragraph at the cursor, which is at the start of the
                     ' freshly opened document.
                     FungsiF7()
                     ' 451 pt less 9 characters of 7.2 pt holds 51 dashes of 7.5 pt.
                     Assert.Equal("Tuan Budi" & New String("-"c, 51), Para(doc, 1))
                     ' Range(9, 10) is the first dash, right after the nine characters of the
                     ' name, and it is set in the 12.5 pt dash size rather than the text's size.
                     Assert.Equal(12.5F, doc.Range(9, 10).Font.Size)
                     ' After filling, the cursor moves to the start of the next paragraph, so
                     ' repeated presses walk down the document one line at a time.
                     Assert.Equal(doc.Paragraphs(2).Range.Start, doc.Application.Selection.Start)
                 End Sub)
    End Sub

    <Fact>
    Public Sub GarisDatar1BarisStopsAtAnIndentedLineAndSkipsACentredOneWhenAsked()
        Host.Run(Sub()
                     Dim doc = Host.Open("Pasal satu" & vbLf & "TENGAH" & vbLf & "akhir")
                     doc.Paragraphs(1).Range.ParagraphFormat.LeftIndent = 36
                     doc.Paragraphs(2).Range.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                     ' The cursor is put at the start of the indented first paragraph before the
                     ' first call.
                     doc.Range(0, 0).Select()
                     ' With True, the indented paragraph is filled, and the dash count is taken
                     ' from the line width left after its indent.
                     GarisDatar1Baris_Cara2(True)
                     ' 451 - 36 pt less 10 characters of 7.2 pt holds 45 dashes.
                     Assert.Equal("Pasal satu" & New String("-"c, 45), Para(doc, 1))
                     ' With False, the centred second paragraph keeps its text, yet the cursor
                     ' still moves on to paragraph 3.
                     GarisDatar1Baris_Cara2(False)
                     Assert.Equal("TENGAH", Para(doc, 2))
                     Assert.Equal(doc.Paragraphs(3).Range.Start, doc.Application.Selection.Start)
                 End Sub)
    End Sub

    <Fact>
    Public Sub GarisDatarSemuaFillsEveryLineButMarkedAndCentredOnesAndStopsAtTheAt()
        Host.Run(Sub()
                     ' The five paragraphs give one case each: a line that wraps, a centred title,
                     ' a line ending in #, a line ending in @, and a line after it.
                     Dim doc = Host.Open(New String("x"c, 70) & vbLf & "JUDUL" & vbLf & "Dua#" & vbLf & "Tiga@" & vbLf & "Empat")
                     doc.Paragraphs(2).Range.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                     GarisDatarSemuaHal_Cara2()
                     ' 62 characters fill the first line; the 8 on the second leave room for 52 dashes.
                     Assert.Equal(New String("x"c, 70) & New String("-"c, 52), Para(doc, 1))
                     Assert.Equal("JUDUL", Para(doc, 2))
                     ' The trailing # is removed, and that line gets no dashes.
                     Assert.Equal("Dua", Para(doc, 3))
                     ' At the @ the pass stops: the marker and the paragraph break after it are
                     ' deleted, joining Tiga to Empat, and the joined line gets no dashes.
                     Assert.Equal("TigaEmpat", Para(doc, 4))
                     ' The status bar message is set only once the pass has finished.
                     Assert.Equal("Proses garis selesai...", doc.Application.StatusBar)
                     ' The pass goes on past an empty line.
                     doc = Host.Open("AKTA HIBAH" & vbLf & "Nomor : 3" & vbLf & vbLf & "Pada hari ini, Senin." & vbLf & "Tuan BUDI.")
                     GarisDatarSemuaHal_Cara2()
                     Assert.StartsWith("Pada hari ini, Senin.--", Para(doc, 4))
                     Assert.StartsWith("Tuan BUDI.--", Para(doc, 5))
                 End Sub)
    End Sub

    <Fact>
    Public Sub HapusGarisRemovesDashesOfTheDashSizeBordersAndShapesButKeepsHyphens()
        Host.Run(Sub()
                     Host.Keep(Sub()
                                   ' One of Setting Akta's sizes, with the decimal comma of the users' culture.
                                   Cfg.Akta.UkuranGarisDatar = "13,5"
                                   ' The hyphen in 2-5 belongs to the text, while FungsiF7 adds
                                   ' the fill dashes in the configured 13.5 size.
                                   Dim doc = Host.Open("Nomor : 2-5" & vbLf & "Dua")
                                   doc.Range(0, 0).Select()
                                   FungsiF7()
                                   ' 451 pt less 11 characters of 7.2 pt holds 45 dashes of 8.1 pt.
                                   Assert.Equal("Nomor : 2-5" & New String("-"c, 45), Para(doc, 1))
                                   ' A left border on the whole content and a free line shape are
                                   ' added so that FungsiF8 has every kind of marking to clear.
                                   doc.Content.Borders(Word.WdBorderType.wdBorderLeft).LineStyle = Word.WdLineStyle.wdLineStyleSingle
                                   doc.Shapes.AddLine(10, 10, 80, 7)
                                   FungsiF8()
                                   ' Only the trailing dashes are removed; the hyphen inside 2-5
                                   ' stays because it is not in the dash size.
                                   Assert.Equal("Nomor : 2-5", Para(doc, 1))
                                   ' The border was set on the whole content, so checking
                                   ' paragraph 2 shows it was cleared beyond the line the cursor
                                   ' is on.
                                   Assert.Equal(Word.WdLineStyle.wdLineStyleNone, doc.Paragraphs(2).Range.Borders(Word.WdBorderType.wdBorderLeft).LineStyle)
                                   Assert.Equal(0, doc.Shapes.Count)
                               End Sub)
                 End Sub)
    End Sub

    <Fact>
    Public Sub UtilityButtonsClearLinesTabsChangesAndCallWindowsTools()
        Host.Run(Sub()
                     ' Two empty paragraphs sit between the closing text and "sisa", giving four
                     ' paragraphs in all.
                     Dim doc = Host.Open("Akhir akta" & vbLf & vbLf & vbLf & "sisa")
                     Dim log As String = IO.Path.GetTempFileName()
                     ' The two tool buttons are checked through the file this variable names; the
                     ' test waits until it holds one line per tool.
                     Environment.SetEnvironmentVariable("LORRALOR_OPEN_LOG", log)
                     ' Each call presses F12 and fetches the single open utility form, so every
                     ' step works on a freshly shown form.
                     Dim util As Func(Of FrmUtility) = Function()
                                                           FungsiF12()
                                                           Return Application.OpenForms.OfType(Of FrmUtility)().Single()
                                                       End Function
                     ' Offset 10 is the end of "Akhir akta", so the cursor sits just before the
                     ' empty lines.
                     doc.Range(10, 10).Select()
                     ' Answering No to the confirmation leaves all four paragraphs in place.
                     Host.Answer("No", Sub() util().CmdHapusBarisKosong.PerformClick())
                     Assert.Equal(4, doc.Paragraphs.Count)
                     ' With Yes, only the first paragraph is left, and "sisa" after the empty
                     ' lines is removed along with them.
                     Host.Answer("Yes", Sub() util().CmdHapusBarisKosong.PerformClick())
                     Assert.Equal("Akhir akta" & vbCr, doc.Content.Text)
                     ' Clearing tracked changes switches the window to the final view and hides
                     ' revisions and comments.
                     util().CmdHapusTrackChanges.PerformClick()
                     Assert.Equal(Word.WdRevisionsView.wdRevisionsViewFinal, doc.Application.ActiveWindow.View.RevisionsView)
                     Assert.False(doc.Application.ActiveWindow.View.ShowRevisionsAndComments)
                     util().CmdHapusTabStops.PerformClick()
                     Dim f As FrmUtility = util()
                     f.CmdOdbcManager.PerformClick()
                     f.CmdRegionalOptional.PerformClick()
                     f.Close()
                     ' The tools start asynchronously, so the test pumps messages until the log
                     ' has both lines or the default ten seconds have passed.
                     Assert.True(PumpUntil(Function() IO.File.ReadAllLines(log).Length = 2))
                     ' odbccp32.cpl and intl.cpl are the Windows Control Panel applets for ODBC
                     ' data sources and regional settings.
                     Assert.Contains("odbccp32.cpl", IO.File.ReadAllText(log))
                     Assert.Contains("intl.cpl", IO.File.ReadAllText(log))
                 End Sub)
    End Sub

End Class
