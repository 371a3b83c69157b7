Partial Public Class FrmSettingAkta

    Public Sub New()
        InitializeComponent()
        ' CmdProses_Click is wired here rather than by a Handles clause, so adding one as well
        ' would run it twice per click.
        AddHandler CmdProses.Click, AddressOf CmdProses_Click
    End Sub

    Private Sub FrmSettingAkta_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim stp As Integer

        Try
            stp = 1
            ' When InitApp reports failure, the form closes before any control is filled.
            If Not InitApp(True) Then Me.Close() : Exit Sub

            stp = 2
            Me.Icon = FrmUtamaX.Icon

            stp = 3

            stp = 4
            ' Setting the index fires CmbJenisKertas_SelectedIndexChanged, which writes preset
            ' sizes. Step 5 runs after it, so the stored width and height replace those presets.
            ' An index outside the list throws, the message names step 4, and all later fields
            ' stay unfilled.
            CmbJenisKertas.SelectedIndex = CInt(Val(Cfg.Akta.Kertas))

            stp = 5
            TxtLebar.Text = Cfg.Akta.LebarKertas
            TxtPanjang.Text = Cfg.Akta.PanjangKertas

            stp = 6
            TxtBatasKiri.Text = Cfg.Akta.BatasKiri
            TxtBatasKanan.Text = Cfg.Akta.BatasKanan
            TxtBatasAtas.Text = Cfg.Akta.BatasAtas
            TxtBatasBawah.Text = Cfg.Akta.BatasBawah

            stp = 7
            CmbFontType.Text = Cfg.Akta.JenisHuruf
            CmbFontSize.Text = Cfg.Akta.UkuranHuruf
            CmbFontSizeGarisDatar.Text = Cfg.Akta.UkuranGarisDatar
            CmbFontPosition.Text = Cfg.Akta.PosisiHuruf

            stp = 8
            ' Val yields 0 for text that is not a number, so anything but a nonzero number leaves
            ' the box unchecked.
            ChkHapusBaris.Checked = Val(Cfg.Akta.HapusBarisKosong) <> 0
            ChkTrackChanges.Checked = Val(Cfg.Akta.HapusTrackChanges) <> 0
            ChkHapusTabStop.Checked = Val(Cfg.Akta.HapusTabStops) <> 0

        Catch ex As Exception
            MsgBox("Form_Load step " & stp & " : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmbJenisKertas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbJenisKertas.SelectedIndexChanged
        Try
            ' Index 1 gives 19.5 by 29.5 cm, and every other index, including -1 for no selection,
            ' gives 21 by 29.7. The numbers become text in the current culture, so they can appear
            ' with a comma as the decimal mark.
            Select Case CmbJenisKertas.SelectedIndex
                Case 1
                    TxtLebar.Text = 19.5
                    TxtPanjang.Text = 29.5
                Case Else
                    TxtLebar.Text = 21
                    TxtPanjang.Text = 29.7
            End Select

        Catch ex As Exception
            MsgBox("CmbJenisKertas_SelectedIndexChanged : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdSimpanSetting_Click(sender As System.Object, e As System.EventArgs) Handles CmdSimpanSetting.Click
        SimpanSettingAkta(True)
    End Sub

    Public Function SimpanSettingAkta(Optional ByVal SekalianKeFile As Boolean = True) As Boolean
        Dim stp As Integer

        ' Stays False unless every step completes, and CmdProses_Click relies on that to abort.
        SimpanSettingAkta = False
        Try
            stp = 1
            Cfg.Akta.Kertas = CmbJenisKertas.SelectedIndex
            Cfg.Akta.LebarKertas = TxtLebar.Text
            Cfg.Akta.PanjangKertas = TxtPanjang.Text

            Cfg.Akta.BatasKiri = TxtBatasKiri.Text
            Cfg.Akta.BatasKanan = TxtBatasKanan.Text
            Cfg.Akta.BatasAtas = TxtBatasAtas.Text
            Cfg.Akta.BatasBawah = TxtBatasBawah.Text

            Cfg.Akta.JenisHuruf = CmbFontType.Text
            Cfg.Akta.UkuranHuruf = CmbFontSize.Text
            Cfg.Akta.UkuranGarisDatar = CmbFontSizeGarisDatar.Text
            Cfg.Akta.PosisiHuruf = CmbFontPosition.Text

            Cfg.Akta.HapusBarisKosong = JadiNolMinSatu(ChkHapusBaris.Checked)
            Cfg.Akta.HapusTrackChanges = JadiNolMinSatu(ChkTrackChanges.Checked)
            Cfg.Akta.HapusTabStops = JadiNolMinSatu(ChkHapusTabStop.Checked)

            stp = 2
            ' With False, only Cfg.Akta in memory changes and no confirmation is shown.
            If SekalianKeFile Then
                SimpanConfigAkta()
                MsgBox("Simpan konfigurasi berhasil", vbInformation, NamaAplikasi)
            End If

            SimpanSettingAkta = True
        Catch ex As Exception
            MsgBox("SimpanSettingAkta step " & stp & " : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Function

    ''' <summary>
    ''' Applies the setting on the form to the active document without saving it to the INI file.
    ''' Sizes are in centimetres, with a comma or a dot as the decimal mark.
    ''' </summary>
    Private Sub CmdProses_Click(sender As System.Object, e As System.EventArgs)
        Dim stp As Integer

        Try
            stp = 1
            If Not SimpanSettingAkta(False) Then Exit Sub
            Dim xApps As Microsoft.Office.Interop.Word.Application = Globals.ThisAddIn.Application

            stp = 2
            With xApps.ActiveDocument.PageSetup
                ' Val reads only a dot as the decimal mark and stops at the first other character,
                ' so "2,5" would give 2. After Replace it gives 2.5, which CentimetersToPoints
                ' turns into about 70.87 points.
                .PageWidth = xApps.CentimetersToPoints(Val(Cfg.Akta.LebarKertas.Replace(",", ".")))
                .PageHeight = xApps.CentimetersToPoints(Val(Cfg.Akta.PanjangKertas.Replace(",", ".")))
                .LeftMargin = xApps.CentimetersToPoints(Val(Cfg.Akta.BatasKiri.Replace(",", ".")))
                .RightMargin = xApps.CentimetersToPoints(Val(Cfg.Akta.BatasKanan.Replace(",", ".")))
                .TopMargin = xApps.CentimetersToPoints(Val(Cfg.Akta.BatasAtas.Replace(",", ".")))
                .BottomMargin = xApps.CentimetersToPoints(Val(Cfg.Akta.BatasBawah.Replace(",", ".")))
            End With

            stp = 3
            ' Selecting the whole main story lets the font name, size and position be set for all
            ' of it at once.
            xApps.Selection.WholeStory()
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Size = Val(Cfg.Akta.UkuranHuruf.Replace(",", "."))
            xApps.Selection.Font.Position = Val(Cfg.Akta.PosisiHuruf.Replace(",", "."))

            stp = 4
            If ChkHapusBaris.Checked Then
                ' From the last paragraph back, so the numbering of those still to check stays.
                For i As Integer = xApps.ActiveDocument.Paragraphs.Count To 1 Step -1
                    ' A paragraph whose text is only the paragraph mark is empty.
                    If xApps.ActiveDocument.Paragraphs(i).Range.Text = vbCr Then xApps.ActiveDocument.Paragraphs(i).Range.Delete()
                Next
            End If

            stp = 5
            If ChkTrackChanges.Checked Then
                xApps.Selection.WholeStory()
                ' Accepts every tracked revision through the WordBasic object, then hides markup
                ' and switches to the final view.
                xApps.WordBasic.AcceptAllChangesInDoc()
                xApps.ActiveWindow.View.ShowRevisionsAndComments = False
                xApps.ActiveWindow.View.RevisionsView = Microsoft.Office.Interop.Word.WdRevisionsView.wdRevisionsViewFinal
            End If

            stp = 6
            If ChkHapusTabStop.Checked Then
                xApps.Selection.WholeStory()
                xApps.Selection.ParagraphFormat.TabStops.ClearAll()
            End If
            ' Collapses the whole-story selection left by the steps above and puts the cursor at
            ' the start of the document.
            xApps.Selection.HomeKey(Microsoft.Office.Interop.Word.WdUnits.wdStory)

        Catch ex As Exception
            MsgBox("CmdProses_Click step " & stp & " : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdTutup_Click(sender As System.Object, e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub

    Private Sub TxtAngka_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPanjang.KeyPress, TxtLebar.KeyPress, TxtBatasKiri.KeyPress, TxtBatasKanan.KeyPress, TxtBatasBawah.KeyPress, TxtBatasAtas.KeyPress
        ' Shared by the six size and margin boxes. A key that ApaAngka rejects is marked handled,
        ' so it is not added to the text.
        If Not ApaAngka(Asc(e.KeyChar), False) Then e.Handled = True
    End Sub

End Class
