' Stand-in for the Office core library (Microsoft.Office.Core): the command bars through which the
' add-in runs Word's own commands by their idMso. Word's mail merge is not rebuilt: its two
' commands are recorded in the status bar.
Imports System.Windows.Forms
Imports Word = Microsoft.Office.Interop.Word

Namespace Microsoft.Office.Core

    Public Class CommandBars
        Private ReadOnly _app As Word.Application
        Friend Sub New(app As Word.Application)
            _app = app
        End Sub

        Public Sub ExecuteMso(idMso As String)
            Select Case idMso
                Case "FileNewDefault"
                    _app.Documents.Add()
                Case "FileOpen"
                    Using dlg As New OpenFileDialog With {.Filter = "Text (*.txt)|*.txt|All files|*.*"}
                        If dlg.ShowDialog() = DialogResult.OK Then _app.Documents.Open(dlg.FileName)
                    End Using
                Case "FileSave"
                    If _app.ActiveDocument.FullName = "" Then
                        ExecuteMso("FileSaveAs")
                    Else
                        _app.ActiveDocument.SaveAs2()
                    End If
                Case "FileSaveAs"
                    Using dlg As New SaveFileDialog With {.Filter = "Text (*.txt)|*.txt|All files|*.*"}
                        If dlg.ShowDialog() = DialogResult.OK Then _app.ActiveDocument.SaveAs2(dlg.FileName)
                    End Using
                Case "MailMergeRecepientsUseExistingList", "MailMergeResultsPreview"
                    _app.StatusBar = "Mail merge: " & idMso
                Case Else
                    Throw New ArgumentException("Value does not fall within the expected range.", NameOf(idMso))
            End Select
        End Sub
    End Class

End Namespace
