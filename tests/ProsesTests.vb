Imports System.Text.RegularExpressions
Imports lorraLor
Imports Word = Microsoft.Office.Interop.Word

Public Class ProsesTests

    ''' <summary>A deed: two title lines, the body, and an empty closing line; the cursor on line 3.</summary>
    Private Shared Function Akta(body As String) As Word.Document
        Dim doc = Host.Open("AKTA JUAL BELI" & vbLf & "Nomor 12" & vbLf & body & vbLf & vbLf)
        doc.Paragraphs(3).Range.Characters(1).Select()
        Return doc
    End Function

    Private Shared Function Baris(n As Integer) As String
        Return String.Join(vbLf, Enumerable.Range(1, n).Select(Function(i) "isi akta baris " & i))
    End Function

    ''' <summary>Opens the form as FungsiF9 does, sets it up and presses Proses; gives the messages.</summary>
    Private Shared Function Proses(setup As Action(Of FrmProsesMinutaSalinan), Optional answer As String = "No") As List(Of String)
        FungsiF9()
        Dim f As FrmProsesMinutaSalinan = Application.OpenForms.OfType(Of FrmProsesMinutaSalinan)().Single()
        setup(f)
        Return Host.Answer(answer, Sub() f.CmdProses.PerformClick())
    End Function

    Private Shared Function Shapes(doc As Word.Document, pattern As String) As Integer
        Return doc.Shapes.Cast(Of Object)().Count(Function(s) Regex.IsMatch(s.ToString(), pattern))
    End Function

    <Fact>
    Public Sub ProsesSalinanFinishesTheDeed()
        Host.Run(Sub()
                     Dim doc = Akta(Baris(100))
                     Assert.Equal({"Proses minuta/salinan akta selesai. Mau cetak sekarang?"}, Proses(Sub(f) f.ChkTampilTutupSalinan.Checked = True))
                     Assert.Equal(doc.Application.CentimetersToPoints(6), doc.PageSetup.LeftMargin)
                     Assert.Contains(Cfg.Penutup.IsiBahasa1Baris1 & New String("-"c, 40), doc.Content.Text)
                     Assert.Contains(Cfg.Penutup.IsiBahasa1Baris2.TrimStart("-"c) & "--", doc.Content.Text)
                     Dim lines = doc.LayoutLines()
                     Assert.False(lines(1).LeftBorder)
                     Assert.True(lines(2).LeftBorder)
                     Assert.Equal(4, doc.Application.Selection.Information(Word.WdInformation.wdNumberOfPagesInDocument))
                     For p As Integer = 1 To 3
                         ' The default colour is red; a top and a bottom line and the number on each page.
                         Assert.InRange(Shapes(doc, $"^Line p{p} \(165, \d+\)-\(235, \d+\) line #FF0000$"), 2, 3)
                         Assert.InRange(Shapes(doc, $"^TextBox p{p} at \(347.5, 792\) .* text ""{p}"""), 1, 2)
                     Next
                     Assert.Equal(0, Shapes(doc, "p4 "))
                 End Sub)
    End Sub

End Class
