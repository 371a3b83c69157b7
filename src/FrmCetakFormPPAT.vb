' Drives a Word add-in dialog that positions and prints the picture shapes of the active document.
' Loading shows Word's active printer and selects every shape. The two scroll bars then nudge that
' whole set of shapes a few points at a time. The print button washes the pictures out, prints,
' and restores them. Each handler reselects all shapes through Globals.ThisAddIn.Application
' before acting, so any selection the user made in the document is replaced.
Imports Microsoft.Office.Interop.Word
Public Class FrmCetakFormPPAT

    ''' <summary>
    ''' Closes the form at once if ModConfig.InitApp(True) reports failure. Otherwise it clears the
    ''' left border across the document and leaves all shapes selected, so scrolling and printing
    ''' start from the same selection.
    ''' </summary>
    Private Sub FrmCetakFormPPAT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim step_error As Integer = 0
        Try
            step_error = 1
            If ModConfig.InitApp(True) = False Then
                Me.Close()
                Exit Sub
            End If

            step_error = 2
            Me.Text = ModConfig.GetJudul("Cetak Form PPAT", True)
            Me.Icon = ModConfig.FrmUtamaX.Icon
            step_error = 3
            With Globals.ThisAddIn.Application
                TxtDefaultPrinter.Text = .ActivePrinter


                ' WholeStory selects the entire main text, so the border change below reaches
                ' every paragraph rather than only the one at the cursor.
                .Selection.WholeStory()
                .Selection.Borders(WdBorderType.wdBorderLeft).LineStyle = WdLineStyle.wdLineStyleNone

                .ActiveDocument.Shapes.SelectAll()
            End With

            step_error = 4
            ' Fast mode starts on, so each scroll step moves the shapes 3 points instead of 1.
            ChkCepat.Checked = True
            LblStatus.Text = "Pastikan kertas tidak terbalik!"

        Catch ex As Exception
            MsgBox("FrmCetakFormPPAT_Load : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
        End Try
    End Sub


    Private Sub CmbGantiPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGantiPrinter.Click
        Dim setPrinter As String
        Try
            ' Print Setup is shown with DoNotSetAsSysDefault set, so a printer picked there
            ' becomes Word's active printer without changing the Windows default.
            Dim d As Dialog = Globals.ThisAddIn.Application.Dialogs(WdWordDialog.wdDialogFilePrintSetup)
            setPrinter = d.Printer
            d.DoNotSetAsSysDefault = True
            d.Show()
            d.Printer = setPrinter
            d.DoNotSetAsSysDefault = True
            d = Nothing

            ' The text box rereads ActivePrinter rather than the dialog, so it shows whichever
            ' printer Word ended up with, including after a cancel.
            TxtDefaultPrinter.Text = Globals.ThisAddIn.Application.ActivePrinter
            LblStatus.Text = "Set printer ke " & TxtDefaultPrinter.Text
            
        Catch ex As Exception
            MsgBox("CmbGantiPrinter_Click : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every shape by a fixed step per scroll event, however far the bar moved: 1 point, or 3
    ''' with ChkCepat checked. For example, 50 to 51 with ChkCepat checked calls IncrementLeft(3),
    ''' and a page jump from 50 to 60 does exactly the same.
    ''' </summary>
    Private Sub CmdGeserKananKiri_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdGeserKananKiri.Scroll
        Dim nilai As Single
        Try
            ' At either end of the default 0–100 range, or on an end-of-scroll event, the value
            ' does not change, so nothing moves. The bar's Value is still the old value here; Mono
            ' gives e.OldValue as -1.
            If e.NewValue = CmdGeserKananKiri.Value Then Exit Sub

            With Globals.ThisAddIn.Application

                nilai = 1
                If e.NewValue > CmdGeserKananKiri.Value Then
                    If ChkCepat.Checked Then
                        nilai = 3
                    End If
                    .ActiveDocument.Shapes.SelectAll()
                    .Selection.ShapeRange.IncrementLeft(nilai)
                    LblStatus.Text = "Geser form PPAT ke kanan"
                Else

                    If ChkCepat.Checked Then
                        nilai = 3
                    End If
                    .ActiveDocument.Shapes.SelectAll()
                    .Selection.ShapeRange.IncrementLeft(-nilai)
                    LblStatus.Text = "Geser form PPAT ke kiri"

                End If
            End With
        Catch ex As Exception
            MsgBox("CmdGeserKananKiri_Scroll : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the horizontal bar, but a rising value moves the shapes up, so IncrementTop gets
    ''' a negative delta because Word measures top downward. A change from 20 to 19 with ChkCepat
    ''' unchecked calls IncrementTop(1), moving them 1 point down.
    ''' </summary>
    Private Sub CmdGeserAtasBawah_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdGeserAtasBawah.Scroll
        Dim nilai As Single
        Try
            If e.NewValue = CmdGeserAtasBawah.Value Then Exit Sub
            With Globals.ThisAddIn.Application
                nilai = 1
                If e.NewValue > CmdGeserAtasBawah.Value Then
                    If ChkCepat.Checked Then
                        nilai = 3
                    End If
                    .ActiveDocument.Shapes.SelectAll()
                    .Selection.ShapeRange.IncrementTop(-nilai)
                    LblStatus.Text = "Geser form PPAT ke atas"
                Else
                    If ChkCepat.Checked Then
                        nilai = 3
                    End If
                    .ActiveDocument.Shapes.SelectAll()
                    .Selection.ShapeRange.IncrementTop(nilai)
                    LblStatus.Text = "Geser form PPAT ke bawah"
                End If
            End With
            
        Catch ex As Exception
            MsgBox("CmdGeserAtasBawah_Scroll : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' The form stays hidden during printing so it doesn't cover Word. step_error records the stage
    ''' reached, so the catch block can name that stage and undo the brightness change.
    ''' </summary>
    Private Sub CmdCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCetak.Click
        Dim step_error As Integer = 0
        Try
            step_error = 1
            LblStatus.Text = "Sedang mencetak ...."

            ' DoEvents lets the status label repaint before the form hides and PrintOut holds the
            ' UI thread.
            System.Windows.Forms.Application.DoEvents()
            Me.Hide()
            With Globals.ThisAddIn.Application

                step_error = 2
                .Selection.WholeStory()
                .Selection.Borders(WdBorderType.wdBorderLeft).LineStyle = WdLineStyle.wdLineStyleNone
                ' HomeKey collapses the whole-story selection before all shapes are selected
                ' again, so ShapeRange below covers every shape.
                .Selection.HomeKey(Unit:=WdUnits.wdLine)
                .ActiveDocument.Shapes.SelectAll()

                step_error = 3
                ' Brightness runs from 0 to 1, with 0.5 as normal. At 1 the pictures turn white,
                ' so they don't appear on the printout and only the document's other content
                ' prints.
                .Selection.ShapeRange.PictureFormat.Brightness = 1

                With .Options
                    .UpdateFieldsAtPrint = False
                    .UpdateLinksAtPrint = False
                    .DefaultTray = "Use printer settings"
                    .PrintBackground = True
                    .PrintProperties = False
                    .PrintFieldCodes = False
                    .PrintComments = False
                    .PrintHiddenText = False
                    .PrintXMLTag = False
                    .PrintDrawingObjects = True
                    .PrintDraft = False
                    .PrintReverse = False
                    ' MapPaperSize is off for this print so Word doesn't scale the page to the
                    ' printer's paper, keeping the positions set with the scroll bars.
                    .MapPaperSize = False
                    .PrintOddPagesInAscendingOrder = False
                    .PrintEvenPagesInAscendingOrder = False
                    .PrintBackgrounds = False
                End With
                With .ActiveDocument
                    .PrintPostScriptOverText = False
                    .PrintFormsData = False
                End With

                step_error = 4
                ' Without Background, PrintOut returns only after Word has spooled the job, so the
                ' brightness below is not restored while the form image could still print.
                .PrintOut(Background:=False)

                step_error = 5
                ' Normal brightness brings the pictures back on screen for further positioning.
                .Selection.ShapeRange.PictureFormat.Brightness = 0.5

                ' These after-print settings match the block above except MapPaperSize, which is
                ' turned back on.
                With .Options
                    .UpdateFieldsAtPrint = False
                    .UpdateLinksAtPrint = False
                    .DefaultTray = "Use printer settings"
                    .PrintBackground = True
                    .PrintProperties = False
                    .PrintFieldCodes = False
                    .PrintComments = False
                    .PrintHiddenText = False
                    .PrintXMLTag = False
                    .PrintDrawingObjects = True
                    .PrintDraft = False
                    .PrintReverse = False
                    .MapPaperSize = True
                    .PrintOddPagesInAscendingOrder = False
                    .PrintEvenPagesInAscendingOrder = False
                    .PrintBackgrounds = False
                End With
                With .ActiveDocument
                    .PrintPostScriptOverText = False
                    .PrintFormsData = False
                End With

                step_error = 6
                ' Shows the form again, which the catch block also does when any step fails.
                Me.Show()


            End With
        Catch ex As Exception
            ' step_error tells which printing stage failed. A failed PrintOut still gets the form
            ' image back on screen, and the hidden form is shown again.
            If step_error = 4 Then Globals.ThisAddIn.Application.Selection.ShapeRange.PictureFormat.Brightness = 0.5
            MsgBox("CmdCetak_Click step " & step_error & " : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
            Me.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Selecting all shapes and then collapsing leaves the document with a plain insertion point
    ''' instead of a shape selection when the form closes.
    ''' </summary>
    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTutup.Click
        Try
            With Globals.ThisAddIn.Application
                .ActiveDocument.Shapes.SelectAll()
                .Selection.Collapse()
            End With
            Me.Close()
        Catch ex As Exception
            MsgBox("CmdTutup_Click : " & ex.Message, MsgBoxStyle.Information, ModConfig.NamaAplikasi)
        End Try
    End Sub

End Class
