Imports System.Reflection
Imports lorraLor
Imports Word = Microsoft.Office.Interop.Word

Public Class CetakTests

    ''' <summary>FrmCetak as F10 opens it on a document of n pages.</summary>
    Private Shared Function Cetak(n As Integer) As FrmCetak
        ' Pages are joined with ChrW(12), Word's page-break character, so n = 3 opens "hal 1",
        ' "hal 2" and "hal 3" on three pages.
        Host.Open(String.Join(ChrW(12), Enumerable.Range(1, n).Select(Function(i) "hal " & i)))
        FungsiF10()
        ' Single fails the test unless exactly one undisposed FrmCetak is open, so each test
        ' closes the form before opening the next.
        Return Application.OpenForms.OfType(Of FrmCetak)().Single(Function(f) Not f.IsDisposed)
    End Function

    Private Shared Function Teks(f As FrmCetak, ambil As Func(Of Control, Object)) As String()
        ' One string per control of Panel1, in the order of its Controls collection, so expected
        ' arrays list the buttons in the order they were added.
        Return f.Panel1.Controls.Cast(Of Control)().Select(Function(b) CStr(ambil(b))).ToArray()
    End Function

    ''' <summary>A mouse click at (x, y) on a scroll bar, as Mono's bar takes a click on an arrow.</summary>
    Private Shared Sub Klik(bar As ScrollBar, x As Integer, y As Integer)
        ' OnMouseDown and OnMouseUp are protected, so they are reached by reflection; the same
        ' arguments go to both, making one click at (x, y) in the bar's client coordinates.
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        For Each m As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {args})
        Next
    End Sub

    <Fact>
    Public Sub CetakMakesOneButtonPerPrintedSideWithItsPagesFor8And12Pages()
        Host.Run(Sub()
                     Dim f = Cetak(8)
                     ' Eight pages fill 8 / 4 = 2 sheets, four pages to a sheet.
                     Assert.Equal("2", f.TxtJmlKertas.Text)
                     ' Each side's pair sums to n + 1: for n = 8, sheet 1 front holds 8 and 1, its
                     ' back 2 and 7, sheet 2 front 6 and 3, its back 4 and 5. A literal ampersand
                     ' is written && because WinForms reads a single & as a mnemonic prefix.
                     Assert.Equal({" Kertas 1 D : Hal 8 && 1", " Kertas 1 B : Hal 2 && 7", " Kertas 2 D : Hal 6 && 3", " Kertas 2 B : Hal 4 && 5"}, Teks(f, Function(b) b.Text))
                     f.Close()
                     f = Cetak(12)
                     ' The tags hold the same pairs as plain numbers; for n = 12 the six sides run
                     ' 12,1 then 2,11 and on to 6,7, each summing to 13.
                     Assert.Equal({"12,1", "2,11", "10,3", "4,9", "8,5", "6,7"}, Teks(f, Function(b) b.Tag))
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub CetakPrintButtonsAskOnceForRegistrationAndYesOpensFrmRegistrasi()
        Host.Run(Sub()
                     Dim f = Cetak(8)
                     ' Counted before both clicks, so the final check shows that neither answer
                     ' added a print job.
                     Dim jobs As Integer = Globals.ThisAddIn.Application.PrintJobs.Count
                     Dim tanya As String = "Untuk pakai fitur ini, software talriNix Ms Word harus sudah diregistasi. Apakah ingin proses registrasi sekarang?"
                     ' The last button is the one BuatTombol's loop hooks twice.
                     Assert.Equal({tanya}, Host.Answer("No", AddressOf DirectCast(f.Panel1.Controls("TombolCetak4"), Button).PerformClick))
                     ' Each print button asks the same question once per click; here Yes is given,
                     ' which leads to the registration form.
                     Assert.Equal({tanya}, Host.Answer("Yes", AddressOf f.CmdCetakAtas.PerformClick))
                     Assert.True(PumpUntil(Function() Application.OpenForms.OfType(Of FrmRegistrasi)().Any()))
                     Application.OpenForms.OfType(Of FrmRegistrasi)().Single().Close()
                     Assert.Equal(jobs, Globals.ThisAddIn.Application.PrintJobs.Count)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub CetakRefusesAPageCountNotAMultipleOfFourAndOpensAgainAfterwards()
        Host.Run(Sub()
                     ' Six pages is not a multiple of four.
                     Host.Open("1" & ChrW(12) & "2" & ChrW(12) & "3" & ChrW(12) & "4" & ChrW(12) & "5" & ChrW(12) & "6")
                     ' Assert.Single requires F10 to show exactly one message, which is answered
                     ' with OK.
                     Assert.StartsWith("Jumlah halaman wajib minimal 4 halaman atau kelipatan 4", Assert.Single(Host.Answer("OK", AddressOf FungsiF10)))
                     ' After the refusal no FrmCetak stays visible.
                     Assert.False(Application.OpenForms.OfType(Of FrmCetak)().Any(Function(f) f.Visible))
                     ' The refusal leaves nothing behind: eight pages open the form as usual.
                     Cetak(8).Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub CetakShowsEachPrinterTypesHelpAndSimpanSettingKeepsTheChoiceInTheIni()
        Host.Run(Sub()
                     Dim f = Cetak(4)
                     f.CmbPrinter.SelectedIndex = 1
                     ' Each printer index puts its own help text in LblStatus; the last one
                     ' chosen, index 2, is the one saved.
                     Assert.Contains("posisi penyimpan kertas di depan printer." & vbCrLf & "Contoh : HP DeskJet 7100", f.LblStatus.Text)
                     f.CmbPrinter.SelectedIndex = 0
                     Assert.Contains("Contoh Dot Matrix : Epson LQ-2180", f.LblStatus.Text)
                     f.CmbPrinter.SelectedIndex = 2
                     Assert.Contains("di belakang printer. " & vbCrLf & "Contoh : Canon iX4000", f.LblStatus.Text)
                     f.CmbKertas.SelectedIndex = 1
                     f.CmdSimpanSetting.PerformClick()
                     Dim ini As String = IO.File.ReadAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("LORRALOR_RUN"), "C:/talriNix/lorraLor/talriNix.ini"))
                     ' CRs are dropped so the check holds with either line ending; the two keys
                     ' must be adjacent lines in this order.
                     Assert.Contains("PrinterListIndex=2" & vbLf & "KertasListIndex=1", ini.Replace(vbCr, ""))
                     f.Close()
                     f = Cetak(4)
                     ' A fresh form reads both indices back from the ini.
                     Assert.Equal({2, 1}, {f.CmbPrinter.SelectedIndex, f.CmbKertas.SelectedIndex})
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub CetakPPATMovesTheShapesByTheScrollStepsAndPrintsThemAtFullBrightness()
        Host.Run(Sub()
                     Dim doc = Host.Open("Akta jual beli")
                     Dim app = doc.Application
                     ' The line runs from (100, 100) to (200, 100); the check after the clicks
                     ' traces its shift.
                     doc.Shapes.AddLine(100, 100, 200, 100)
                     doc.Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 50, 60, 100, 40)
                     doc.Content.Borders(Word.WdBorderType.wdBorderLeft).LineStyle = Word.WdLineStyle.wdLineStyleSingle
                     FungsiF11()
                     Dim f = Application.OpenForms.OfType(Of FrmCetakFormPPAT)().Single()
                     ' F11 has removed the left border set on the content just above.
                     Assert.Equal(Word.WdLineStyle.wdLineStyleNone, doc.Paragraphs(1).Range.Borders(Word.WdBorderType.wdBorderLeft).LineStyle)
                     ' Word's print setup (the stand-in's picker) is answered with a typed printer name.
                     Dim timer As New Timer With {.Interval = 50}
                     ' The timer is started before the click, so its ticks, raised while the
                     ' dialog runs, find the visible Print Setup form, stop the timer, type the
                     ' printer name and accept.
                     AddHandler timer.Tick, Sub()
                                                Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Print Setup" AndAlso x.Visible)
                                                If d Is Nothing Then Return
                                                timer.Stop()
                                                d.Controls.OfType(Of ComboBox)().Single().Text = "Epson LQ-2180"
                                                d.AcceptButton.PerformClick()
                                            End Sub
                     timer.Start()
                     f.CmbGantiPrinter.PerformClick()
                     Assert.Equal("Epson LQ-2180", f.TxtDefaultPrinter.Text)
                     ' Cepat: 3 pt right per click; then 1 pt up (the bar's down arrow, as the code means) and 1 pt left.
                     For i As Integer = 1 To 3
                         Klik(f.CmdGeserKananKiri, 40, 20)
                     Next
                     f.ChkCepat.Checked = False
                     Klik(f.CmdGeserAtasBawah, 20, 40)
                     Klik(f.CmdGeserKananKiri, 5, 20)
                     ' From (100, 100)-(200, 100): three fast clicks add 3 × 3 = 9 to x, then one
                     ' slow step up takes 1 from y and one step left takes 1 from x, giving x 108
                     ' and 208 and y 99.
                     Assert.StartsWith("Line p1 (108, 99)-(208, 99)", doc.Shapes.Cast(Of Word.Shape)().First().ToString())
                     f.CmdCetak.PerformClick()
                     Dim job As String = app.PrintJobs.Last()
                     Assert.Contains("printer 'Epson LQ-2180', pages all", job)
                     ' The job ends with the brightness the shapes had when printed, while
                     ' afterwards the selected shapes are back at the default 0.5.
                     Assert.EndsWith("shape brightness 1/1", job)
                     Assert.Equal(0.5F, app.Selection.ShapeRange.PictureFormat.Brightness)
                     ' Printing leaves the form open; closing it through CmdTutup clears the shape
                     ' selection.
                     Assert.True(f.Visible)
                     f.CmdTutup.PerformClick()
                     Assert.Equal(0, app.Selection.ShapeRange.Count)
                 End Sub)
    End Sub

End Class
