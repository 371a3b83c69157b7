Imports System.Text.RegularExpressions
Imports lorraLor
Imports Word = Microsoft.Office.Interop.Word

Public Class ProsesTests

    ''' <summary>A deed: two title lines, the body, and an empty closing line; the cursor on line 3.</summary>
    Private Shared Function Akta(body As String) As Word.Document
        ' Each line feed becomes a paragraph, so the body starts at paragraph 3 and the two
        ' trailing line feeds leave one empty paragraph after it.
        Dim doc = Host.Open("AKTA JUAL BELI" & vbLf & "Nomor 12" & vbLf & body & vbLf & vbLf)
        ' Selecting the first character of paragraph 3 puts the cursor at the start of the body
        ' rather than on the title lines.
        doc.Paragraphs(3).Range.Characters(1).Select()
        Return doc
    End Function

    Private Shared Function Baris(n As Integer) As String
        ' For example, Baris(3) gives "isi akta baris 1" to "isi akta baris 3" as three
        ' paragraphs.
        Return String.Join(vbLf, Enumerable.Range(1, n).Select(Function(i) "isi akta baris " & i))
    End Function

    ''' <summary>Opens the form as FungsiF9 does, sets it up and presses Proses; gives the messages.</summary>
    Private Shared Function Proses(setup As Action(Of FrmProsesMinutaSalinan), Optional answer As String = "No") As List(Of String)
        ' FungsiF9 must leave exactly one processing form open; Single fails the test if there are
        ' none or several.
        FungsiF9()
        Dim f As FrmProsesMinutaSalinan = Application.OpenForms.OfType(Of FrmProsesMinutaSalinan)().Single()
        setup(f)
        ' The click runs inside Host.Answer so that every message box it raises is answered, No by
        ' default, and its text is collected.
        Return Host.Answer(answer, Sub() f.CmdProses.PerformClick())
    End Function

    Private Shared Function Shapes(doc As Word.Document, pattern As String) As Integer
        ' Shapes are matched by their ToString text, which the patterns in these tests read as a
        ' kind, a page tag such as p2, a position and then details.
        Return doc.Shapes.Cast(Of Object)().Count(Function(s) Regex.IsMatch(s.ToString(), pattern))
    End Function

    ''' <summary>A click as the user makes it: the box toggles, then its Click handler runs.</summary>
    Private Shared Sub Klik(box As CheckBox)
        ' Setting Checked alone skips the Click handler; the protected OnClick both toggles the
        ' box and raises Click, as a mouse click does.
        GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    Private Shared Function Halaman(n As Integer) As String
        ' ChrW(12) is a form feed, which Word opens as a manual page break, so Halaman(n) makes n
        ' one-line pages.
        Return String.Join(ChrW(12), Enumerable.Range(1, n).Select(Function(i) "halaman " & i))
    End Function

    <Fact>
    Public Sub ProsesSalinanFinishesTheDeed()
        Host.Run(Sub()
                     ' Two title lines and 100 body lines come out as a four-page deed.
                     Dim doc = Akta(Baris(100))
                     ' Turning on ChkTampilTutupSalinan adds the closing text checked below, and
                     ' the final question is the only message shown.
                     Assert.Equal({"Proses minuta/salinan akta selesai. Mau cetak sekarang?"}, Proses(Sub(f) f.ChkTampilTutupSalinan.Checked = True))
                     ' The left margin is set to 6 cm, which Word converts to points for
                     ' comparison.
                     Assert.Equal(doc.Application.CentimetersToPoints(6), doc.PageSetup.LeftMargin)
                     ' The first closing line is filled with 40 dashes after its text.
                     Assert.Contains(Cfg.Penutup.IsiBahasa1Baris1 & New String("-"c, 40), doc.Content.Text)
                     ' The second closing line's leading dashes are trimmed before the check, and
                     ' at least two dashes follow it.
                     Assert.Contains(Cfg.Penutup.IsiBahasa1Baris2.TrimStart("-"c) & "--", doc.Content.Text)
                     Dim lines = doc.LayoutLines()
                     ' lines(1) has no left border while lines(2) has one, so the border begins
                     ' between those two layout lines.
                     Assert.False(lines(1).LeftBorder)
                     Assert.True(lines(2).LeftBorder)
                     Assert.Equal(4, doc.Application.Selection.Information(Word.WdInformation.wdNumberOfPagesInDocument))
                     For p As Integer = 1 To 3
                         ' The default colour is red; a top and a bottom line and the number on each page.
                         Assert.InRange(Shapes(doc, $"^Line p{p} \(165, \d+\)-\(235, \d+\) line #FF0000$"), 2, 3)
                         Assert.InRange(Shapes(doc, $"^TextBox p{p} at \(347.5, 792\) .* text ""{p}"""), 1, 2)
                     Next
                     ' The pattern "p4 " matches both lines and text boxes, so page 4 gets no
                     ' shape of either kind.
                     Assert.Equal(0, Shapes(doc, "p4 "))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SimpanSettingChecksTheRequiredTextsThenWritesTheIni()
        Host.Run(Sub()
                     Host.Keep(Sub()
                                   Akta(Baris(10))
                                   FungsiF9()
                                   Dim f As FrmProsesMinutaSalinan = Application.OpenForms.OfType(Of FrmProsesMinutaSalinan)().Single()
                                   ' A non-numeric angle is rejected first, with a message that
                                   ' has only an OK button.
                                   f.TxtSudut.Text = "x"
                                   Assert.Equal({"Inputan sudut harus berupa angka"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))
                                   f.TxtSudut.Text = "4"
                                   ' An empty name is refused next, even though the angle is now
                                   ' valid.
                                   f.TxtNotaris.Text = ""
                                   Assert.Equal({"Inputan nama notaris wajib diisi"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))
                                   ' Neither refused save has written the ini, so writing happens
                                   ' only after every check passes.
                                   Assert.DoesNotContain("SudutGaris=4", IO.File.ReadAllText(INIFileName))
                                   f.TxtNotaris.Text = "Budi Santoso, S.H." : f.TxtKet.Text = "Notaris di Jakarta"
                                   ' Klik runs the Click handlers, and the ini values checked
                                   ' below come from them: ChkBiru saves WarnaGarisPinggir=2 and
                                   ' ChkPosNoHalAtas saves PosisiNomorHalaman=1.
                                   Klik(f.ChkBiru)
                                   Klik(f.ChkPosNoHalAtas)
                                   Assert.Equal({"Setting sudah berhasil disimpan"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))
                                   Dim ini As String = IO.File.ReadAllText(INIFileName)
                                   ' Host.Keep restores the ini afterwards, so these keys do not
                                   ' carry into other tests.
                                   For Each kv In {"Nama=Budi Santoso, S.H.", "Layanan=Notaris di Jakarta", "SudutGaris=4", "WarnaGarisPinggir=2", "PosisiNomorHalaman=1"}
                                       Assert.Contains(kv, ini)
                                   Next
                               End Sub)
                 End Sub)
    End Sub

    <Fact>
    Public Sub MinutaNumbersTopFromPage2AddsTheNameBlockAndPadsToEightPages()
        Host.Run(Sub()
                     ' Five one-line pages, separated by page breaks.
                     Dim doc = Akta(Halaman(5))
                     Proses(Sub(f)
                                ' Clicking ChkMinuta by itself sets the page-number position to
                                ' none.
                                Klik(f.ChkMinuta)
                                Assert.True(f.ChkPosNoHalTanpa.Checked)
                                ' The position options exclude each other, so choosing the top one
                                ' unchecks ChkPosNoHalTanpa.
                                Klik(f.ChkPosNoHalAtas)
                                Assert.False(f.ChkPosNoHalTanpa.Checked)
                                ' The colour boxes work the same way: ChkHitam unchecks ChkMerah.
                                Klik(f.ChkHitam)
                                Assert.False(f.ChkMerah.Checked)
                                f.ChkTampilNamaNotaris.Checked = True
                                ' ChkModel1 and ChkModel2 also exclude each other.
                                Klik(f.ChkModel1)
                                Assert.False(f.ChkModel2.Checked)
                                f.TxtNotaris.Text = "Budi Santoso, S.H." : f.TxtKet.Text = "Notaris di Jakarta"
                            End Sub)
                     ' Five pages of deed come out as eight, so the minuta is padded with blank
                     ' pages.
                     Assert.Equal(8, doc.Application.Selection.Information(Word.WdInformation.wdNumberOfPagesInDocument))
                     ' The name and the description are typed as their own paragraphs, in that
                     ' order.
                     Assert.Contains(vbCr & "Budi Santoso, S.H." & vbCr & "Notaris di Jakarta", doc.Content.Text)
                     ' Page 1 gets no number, because numbering starts on page 2.
                     Assert.Equal(0, Shapes(doc, "^TextBox p1 "))
                     For p As Integer = 2 To 5
                         ' Minuta adds one more number after the name block, on the last page.
                         Assert.Equal(If(p = 5, 2, 1), Shapes(doc, $"^TextBox p{p} at \(347.5, 25\) .* text ""{p}"""))
                         ' With ChkHitam chosen the lines are #000000 instead of the default red,
                         ' two or three per page as in the salinan test.
                         Assert.InRange(Shapes(doc, $"^Line p{p} .* line #000000$"), 2, 3)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub NameBlockIsTypedUpToLine24AndLeftOutBelow()
        Host.Run(Sub()
                     ' Ending on line 24 asks nothing, and the name block is typed.
                     Dim doc = Akta(Baris(21))
                     Assert.Equal({"Proses minuta/salinan akta selesai. Mau cetak sekarang?"},
                                  Proses(Sub(f)
                                             f.ChkTampilTutupSalinan.Checked = False
                                             f.ChkTampilNamaNotaris.Checked = True
                                             f.TxtNotaris.Text = "Budi Santoso, S.H."
                                         End Sub))
                     Assert.Contains("Budi Santoso, S.H.", doc.Content.Text)
                     doc = Akta(Baris(30))
                     Proses(Sub(f)
                                Klik(f.ChkPPAT)
                                f.ChkTampilNamaNotaris.Checked = True
                                f.TxtNotaris.Text = "Budi Santoso, S.H."
                            End Sub)
                     Assert.DoesNotContain("Budi Santoso", doc.Content.Text)
                     Dim lines = doc.LayoutLines()
                     ' The border runs down to the deed's last text line; the empty line after it is left out.
                     Dim last As Integer = lines.FindLastIndex(Function(l) doc.Range(l.Start, l.End).Text.Trim(ChrW(13), ChrW(12)) <> "")
                     Assert.True(lines(last).LeftBorder)
                     Assert.False(lines(last + 1).LeftBorder)
                     Assert.Equal(4, doc.Application.Selection.Information(Word.WdInformation.wdNumberOfPagesInDocument))
                 End Sub)
    End Sub

    <Fact>
    Public Sub CheckIndentSplitsAnIndentedParagraphOnceAfterItsFirstLine()
        Host.Run(Sub()
                     ' Forty words make a single paragraph that is longer than one line.
                     Dim words As String = String.Join(" ", Enumerable.Range(1, 40).Select(Function(i) "kata" & i))
                     Dim doc = Akta(words)
                     ' The first-line indent is what CheckIndent looks for, and the next line
                     ' shows that the option is on by default.
                     doc.Paragraphs(3).Range.ParagraphFormat.FirstLineIndent = 36
                     Proses(Sub(f) Assert.True(f.ChkCheckIndent.Checked))
                     Dim text As String = doc.Content.Text
                     Dim part As String = text.Substring(text.IndexOf("kata1 "), text.IndexOf("kata40") - text.IndexOf("kata1 "))
                     ' Exactly one paragraph break is inserted between kata1 and kata40: the split
                     ' after the first line.
                     Assert.Equal(1, part.Count(Function(c) c = vbCr))
                     Dim rest = doc.Paragraphs(4)
                     Assert.EndsWith("kata40" & vbCr, rest.Range.Text)
                     ' The new paragraph has no first-line indent, so it starts flush with the
                     ' margin.
                     Assert.Equal(0.0F, rest.FirstLineIndent)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StampAndEachCapChoiceGoOnTheirPages()
        Host.Run(Sub()
                     ' cap opens a four-page deed, turns the cap on at the given CmbPosisiCap
                     ' index, lets more set further options, then runs Proses.
                     Dim cap As Func(Of Integer, Action(Of FrmProsesMinutaSalinan), Word.Document) =
                         Function(choice, more)
                             Dim doc = Akta(Halaman(4))
                             Proses(Sub(f)
                                        f.ChkCap.Checked = True
                                        f.CmbPosisiCap.SelectedIndex = choice
                                        more?.Invoke(f)
                                    End Sub)
                             ' Every cap box, whichever option places it, is without fill and outline.
                             Assert.All(doc.Shapes.Cast(Of Object)().Select(Function(s) s.ToString()).Where(Function(s) s.Contains("talrinix-cap.jpg")), Sub(s) Assert.Contains(" hidden", s))
                             Return doc
                         End Function
                     ' pages joins, in shape order, the second word of each matching shape's text,
                     ' which is its page tag such as p4.
                     Dim pages = Function(doc As Word.Document, picture As String) String.Join(",", doc.Shapes.Cast(Of Object)().Select(Function(s) s.ToString()).Where(Function(s) s.Contains(picture)).Select(Function(s) s.Split(" "c)(1)))
                     Dim d As Word.Document = Nothing
                     ' The deed margin is read with a decimal comma, as Setting Akta writes it.
                     Host.Keep(Sub()
                                   Cfg.Akta.BatasKiri = "6,5"
                                   ' Index 0 is run with the stamp turned on as well.
                                   d = cap(0, Sub(f) f.ChkStempel.Checked = True)
                               End Sub)
                     Assert.Equal(d.Application.CentimetersToPoints(6.5), d.PageSetup.LeftMargin)
                     ' The stamp goes on the last page only.
                     Assert.Equal("p4", pages(d, "talrinix-stempel.jpg"))
                     ' With the stamp, both cap boxes of index 0 move to the last page, whereas
                     ' without it they go on p1 and p4.
                     Assert.Equal("p4,p4", pages(d, "talrinix-cap.jpg"))
                     Assert.Equal("p1,p4", pages(cap(0, Nothing), "talrinix-cap.jpg"))
                     ' The middle of 4 pages is page 2, and an even middle also caps the page after it.
                     Assert.Equal("p2,p3", pages(cap(1, Nothing), "talrinix-cap.jpg"))
                     ' One cap per numbered page; the closing line numbers the last page once more.
                     d = cap(2, Nothing)
                     Assert.Equal("p1,p2,p3,p4,p4", pages(d, "talrinix-cap.jpg"))
                     ' The numbers go into their boxes, and the deed's text is untouched.
                     Assert.Equal(5, Shapes(d, "^TextBox p\d at \(347.5, 792\) .* text ""\d"""))
                     ' The page texts and their form-feed page breaks come through unchanged.
                     Assert.StartsWith("AKTA JUAL BELI" & vbCr & "Nomor 12" & vbCr & "halaman 1" & ChrW(12) & "halaman 2", d.Content.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub MoreThanTenPagesAskForRegistrationAndLeaveTheDeed()
        Host.Run(Sub()
                     ' Eleven pages is more than the ten-page limit named in the message.
                     Dim doc = Akta(Halaman(11))
                     Dim texts = Proses(Sub(f)
                                        End Sub, "Yes")
                     Assert.StartsWith("Untuk proses minuta/salinan diatas 10 halaman", texts.Single())
                     ' The form can appear after the message closes, so the test pumps messages
                     ' until it is open.
                     Assert.True(PumpUntil(Function() Application.OpenForms.OfType(Of FrmRegistrasi)().Any()))
                     Application.OpenForms.OfType(Of FrmRegistrasi)().Single().Close()
                     ' Nothing is processed: no shapes are added, and the margin stays at the 72
                     ' pt the file was opened with.
                     Assert.Equal(0, doc.Shapes.Count)
                     Assert.Equal(72.0F, doc.PageSetup.LeftMargin)
                 End Sub)
    End Sub

End Class
