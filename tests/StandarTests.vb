Imports lorraLor

Public Class StandarTests

    <Fact>
    Public Sub SimpanWritesTheDocumentToItsFileAndBaruMakesANewEmptyOneActive()
        Host.Run(Sub()
                     Dim doc = Host.Open("Satu" & vbLf & "Dua")
                     ' Position 4 is just after Satu, so the typed text lands before the paragraph
                     ' break.
                     doc.Range(4, 4).Select()
                     doc.Application.Selection.TypeText(" tambah")
                     SimpanFile()
                     ' The file on disk now holds both lines, with the insertion in the first.
                     Assert.Equal("Satu tambah" & Environment.NewLine & "Dua" & Environment.NewLine, IO.File.ReadAllText(doc.FullName))
                     BuatFileBaru()
                     Assert.NotSame(doc, doc.Application.ActiveDocument)
                     ' A new document's content is only its final paragraph mark.
                     Assert.Equal(vbCr, doc.Application.ActiveDocument.Content.Text)
                 End Sub)
    End Sub

End Class
