Imports lorraLor
Imports Word = Microsoft.Office.Interop.Word

Public Class ProsesTests

    Private Shared Function Akta(baris As Integer) As Word.Document
        Dim doc = Host.Open("AKTA JUAL BELI" & vbLf & "Nomor 12" & vbLf & String.Join(vbLf, Enumerable.Range(1, baris).Select(Function(i) "isi akta baris " & i)))
        doc.Paragraphs(3).Range.Characters(1).Select()
        Return doc
    End Function

    <Fact>
    Public Sub ProsesSalinanFinishesTheDeed()
        Host.Run(Sub()
                     Dim doc = Akta(100)
                     FungsiF9()
                     Dim f As FrmProsesMinutaSalinan = Application.OpenForms.OfType(Of FrmProsesMinutaSalinan)().Single()
                     Dim texts = Host.Answer("No", Sub() f.CmdProses.PerformClick())
                     Console.WriteLine(String.Join(" | ", texts))
                     For Each l In doc.LayoutLines()
                         Console.WriteLine(l.Page & ":" & l.LineOnPage & If(l.LeftBorder, "|", " ") & l.Text)
                     Next
                     For Each s In doc.Shapes
                         Console.WriteLine(s.ToString())
                     Next
                 End Sub)
    End Sub

End Class
