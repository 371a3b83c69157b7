' Formats the active Word document as a bordered minuta or salinan from a settings form: Form_Load
' fills the controls from Cfg and from the document's page count and cursor line, CmdSimpan
' validates the controls and writes them back to Cfg, and CmdProses runs the formatting pass. The
' pass goes from SettingHalamanAkta to the closing lines and then ProsesGarisPinggir, which
' borders the text and calls BuatGarisMiring once per page (GarisMiringAtas, then
' GarisMiringBawah, which calls BuatNomorHalaman), and ends with the stamp and cap procedures. The
' controls are shared state: most helpers read their options straight from the check boxes and
' text boxes rather than from parameters. Word's single Selection is the other shared state; each
' step starts where the previous one left the cursor, so the call order in CmdProses matters. Each
' helper catches its own exceptions and shows the failing step number held in xPro, so a failure
' in one step does not stop the steps after it.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Public Class FrmProsesMinutaSalinan

    ''' <summary>
    ''' Loads the form in numbered steps; xPro holds the current step so the catch block can report
    ''' where loading failed before it closes the form. Cfg supplies the saved choices, while the
    ''' page count and title-line count come from the document when the form opens, so the cursor
    ''' position at that moment decides TxtJmlJudul.
    ''' </summary>
    Private Sub FrmProsesMinutaSalinan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim xPro As Integer = 0
        Dim i As Long

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'Inisialisasi Application
            xPro = 1
            ' When InitApp returns False the form is closed before any control is filled; Exit Sub
            ' keeps the remaining steps from running on the closing form.
            If InitApp(True) = False Then Me.Close() : Exit Sub

            'Inisialisasi Variable Form
            xPro = 2
            Me.Text = GetJudul("Proses Minuta dan Salinan", True)
            Me.Icon = FrmUtamaX.Icon

            xPro = 3
            ChkBhsInd.Text = Cfg.Penutup.NamaBahasa1
            ChkBhsIng.Text = Cfg.Penutup.NamaBahasa2

            'InisialisasiForm1
            xPro = 4
            ChkMinuta.Checked = False
            ChkSalinan.Checked = True
            ' Setting Checked from code does not raise Click, so the handler is called directly to
            ' apply the salinan defaults: left border on and page number at the bottom. Steps 7
            ' onward may then override the page-number position from Cfg.
            ChkSalinan_Click(Nothing, Nothing)

            xPro = 5
            ' Page count is read through the Selection; the 10-page check in CmdProses, the
            ' stamp-page clamp below and the cap procedures all read this box later, and
            ' ProsesGarisPinggir refreshes it.
            TxtJmlHal.Text = xApps.Selection.Information(WdInformation.wdNumberOfPagesInDocument)
            TxtJmlJudul.Text = xApps.Selection.Range.Information(WdInformation.wdFirstCharacterLineNumber) - 1

            'InisialisasiForm2
            xPro = 6
            ChkGarisDatar.Checked = False
            ChkGarisPinggir.Checked = True
            ChkCheckIndent.Checked = True
            TxtPosGrsTutupAtas.Text = Cfg.Minuta.PosisiGarisTutupAtas
            TxtPosGrsTutupBawah.Text = Cfg.Minuta.PosisiGarisTutupBawah
            TxtSudut.Text = Cfg.Minuta.SudutGaris
            TxtPanjangGaris1.Text = Cfg.Minuta.PanjangGaris1
            TxtPanjangGaris2.Text = Cfg.Minuta.PanjangGaris2

            'InisialisasiForm3
            xPro = 7
            ' No Case Else: a stored value other than 0, 1 or 2 leaves the three boxes as
            ' ChkSalinan_Click set them, so the bottom position stays checked.
            Select Case Cfg.Minuta.PosisiNomorHalaman
                Case 0 'Bawah
                    ChkPosNoHalBawah.Checked = True
                    ChkPosNoHalAtas.Checked = False
                    ChkPosNoHalTanpa.Checked = False
                Case 1 'Atas
                    ChkPosNoHalBawah.Checked = False
                    ChkPosNoHalAtas.Checked = True
                    ChkPosNoHalTanpa.Checked = False
                Case 2 'Tanpa
                    ChkPosNoHalBawah.Checked = False
                    ChkPosNoHalAtas.Checked = False
                    ChkPosNoHalTanpa.Checked = True
            End Select

            xPro = 8
            ' Alignment is stored as a string; only "0" selects centred, and any other value
            ' selects right.
            If Cfg.Minuta.PosisiNomorAlignment = "0" Then
                ChkRataTengah.Checked = True
                ChkRataKanan.Checked = False
            Else
                ChkRataTengah.Checked = False
                ChkRataKanan.Checked = True
            End If

            xPro = 9
            ' Without a Case Else, a model value other than 0 or 1 leaves both boxes in their
            ' designer state; if neither is checked, ProsesGarisPinggir types Model 2 because its
            ' test falls to the Else branch.
            Select Case Cfg.Minuta.NamaNotarisModel
                Case 0 'Model 1
                    ChkModel1.Checked = True
                    ChkModel2.Checked = False
                Case 1 'Model 2
                    ChkModel1.Checked = False
                    ChkModel2.Checked = True
            End Select
            TxtBatasKiriNamaNotaris.Text = Cfg.Minuta.NamaNotarisBatasKiri
            TxtNotaris.Text = Cfg.Profil.Nama
            TxtKet.Text = Cfg.Profil.Layanan

            'InisialisasiForm4
            xPro = 10
            ' Same pattern for the border colour: 0, 1 and 2 map to black, red and blue, and other
            ' values change none of the three boxes; with no colour checked, the slanted lines
            ' keep Word's default line colour.
            Select Case Cfg.Minuta.WarnaGarisPinggir
                Case 0 'Hitam
                    ChkHitam.Checked = True
                    ChkMerah.Checked = False
                    ChkBiru.Checked = False

                Case 1 'Merah
                    ChkHitam.Checked = False
                    ChkMerah.Checked = True
                    ChkBiru.Checked = False

                Case 2 'Biru
                    ChkHitam.Checked = False
                    ChkMerah.Checked = False
                    ChkBiru.Checked = True

            End Select

            xPro = 11
            ' Only "0" selects the first language. Calling the Click handler loads that language's
            ' two closing lines from Cfg into TxtBahasaBaris1 and TxtBahasaBaris2, which setting
            ' Checked alone would not do.
            If Cfg.Penutup.PilihanBahasa = "0" Then
                ChkBhsInd.Checked = True
                ChkBhsInd_Click(Nothing, Nothing)
            Else
                ChkBhsIng.Checked = True
                ChkBhsIng_Click(Nothing, Nothing)
            End If

            'InisialisasiForm5
            xPro = 12
            ChkTampilTutupSalinan.Checked = Cfg.Penutup.TampilKalimatPenutup
            ChkTampilNamaNotaris.Checked = Cfg.Penutup.TampilNamaNotaris
            ChkHasilKeFileTemp.Checked = Cfg.Minuta.HasilKeFileTemp
            ChkStempel.Checked = Cfg.Minuta.Stempel
            ChkCap.Checked = Cfg.Minuta.Cap
            ' Assigning a SelectedIndex outside the combo's items raises an exception, which ends
            ' loading with a step 12 message and closes the form.
            CmbPosisiCap.SelectedIndex = Cfg.Minuta.PosisiCap
            TxtBatasAtas.Value = Cfg.Minuta.StempelBatasAtas
            TxtBatasKiri.Value = Cfg.Minuta.StempelBatasKiri

            'InisialisasiForm6
            xPro = 13
            i = Cfg.Minuta.StempelHal
            ' The stored stamp page is clamped to the current page count, compared after VB
            ' converts the text to a number. Example: a saved page 12 on a 9-page document shows
            ' 9; a saved page 3 stays 3.
            If i > TxtJmlHal.Text Then
                TxtStempelHal.Value = TxtJmlHal.Text
            Else
                TxtStempelHal.Value = i
            End If

            'kembali ke line awal akta
            xPro = 14
            xApps.Selection.HomeKey(unit:=Word.WdUnits.wdStory)

            xApps = Nothing

        Catch ex As Exception
            MsgBox("Form_Load step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Minuta, Salinan and PPAT behave as one choice: checking one clears the other two, and all
    ''' three switch the left border on. Minuta selects no page number. Clearing a box changes
    ''' nothing else, so all three may end up unchecked; CmdProses then adds neither closing lines
    ''' nor the extra minuta page number.
    ''' </summary>
    Private Sub ChkMinuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMinuta.Click
        Try
            If ChkMinuta.Checked = True Then
                ChkSalinan.Checked = False
                ChkPPAT.Checked = False
                ChkGarisPinggir.Checked = True
                ChkPosNoHalBawah.Checked = False
                ChkPosNoHalAtas.Checked = False
                ChkPosNoHalTanpa.Checked = True
            End If
        Catch ex As Exception
            MsgBox("ChkMinuta_Click : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Salinan selects the bottom position; its page numbers come from GarisMiringBawah, which
    ''' calls BuatNomorHalaman on each page it closes.
    ''' </summary>
    Private Sub ChkSalinan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSalinan.Click
        Try
            If ChkSalinan.Checked = True Then
                ChkMinuta.Checked = False
                ChkPPAT.Checked = False
                ChkGarisPinggir.Checked = True
                ChkPosNoHalBawah.Checked = True
                ChkPosNoHalAtas.Checked = False
                ChkPosNoHalTanpa.Checked = False
            End If
        Catch ex As Exception
            MsgBox("ChkSalinan_Click : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Same settings as minuta, but in CmdProses a checked PPAT box counts as neither minuta nor
    ''' salinan, so the final bottom slanted line is drawn and no closing lines are typed.
    ''' </summary>
    Private Sub ChkPPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPPAT.Click
        Try
            If ChkPPAT.Checked = True Then
                ChkMinuta.Checked = False
                ChkSalinan.Checked = False
                ChkGarisPinggir.Checked = True
                ChkPosNoHalBawah.Checked = False
                ChkPosNoHalAtas.Checked = False
                ChkPosNoHalTanpa.Checked = True
            End If
        Catch ex As Exception
            MsgBox("ChkPPAT_Click : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' The three page-number positions act as one choice: checking one clears the others.
    ''' Unchecking the checked one leaves none checked; CmdSimpan then keeps the saved position, and
    ''' BuatNomorHalaman uses the top position because its Else branch covers every case but bottom.
    ''' </summary>
    Private Sub ChkPosNoHalBawah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPosNoHalBawah.Click
        On Error Resume Next
        If ChkPosNoHalBawah.Checked = True Then
            ChkPosNoHalAtas.Checked = False
            ChkPosNoHalTanpa.Checked = False
        End If
    End Sub

    Private Sub ChkPosNoHalAtas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPosNoHalAtas.Click
        On Error Resume Next
        If ChkPosNoHalAtas.Checked = True Then
            ChkPosNoHalBawah.Checked = False
            ChkPosNoHalTanpa.Checked = False
        End If
    End Sub

    Private Sub ChkPosNoHalTanpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPosNoHalTanpa.Click
        On Error Resume Next
        If ChkPosNoHalTanpa.Checked = True Then
            ChkPosNoHalBawah.Checked = False
            ChkPosNoHalAtas.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Each click sets the partner box to the opposite state, so after any click exactly one of the
    ''' two alignment boxes is checked.
    ''' </summary>
    Private Sub ChkRataTengah_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRataTengah.Click
        ChkRataKanan.Checked = Not ChkRataTengah.Checked
    End Sub

    Private Sub ChkRataKanan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRataKanan.Click
        ChkRataTengah.Checked = Not ChkRataKanan.Checked
    End Sub

    ''' <summary>
    ''' Same pairing for the name-block model; On Error Resume Next lets a failing assignment pass
    ''' without a message.
    ''' </summary>
    Private Sub ChkModel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModel1.Click
        On Error Resume Next
        ChkModel2.Checked = Not ChkModel1.Checked
    End Sub

    Private Sub ChkModel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModel2.Click
        On Error Resume Next
        ChkModel1.Checked = Not ChkModel2.Checked
    End Sub

    ''' <summary>
    ''' Colour boxes follow the page-number pattern: checking one clears the other two, and clearing
    ''' one can leave none checked, in which case CmdSimpan keeps the saved colour.
    ''' </summary>
    Private Sub ChkHitam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHitam.Click
        On Error Resume Next
        If ChkHitam.Checked = True Then
            ChkMerah.Checked = False
            ChkBiru.Checked = False
        End If
    End Sub

    Private Sub ChkMerah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMerah.Click
        On Error Resume Next
        If ChkMerah.Checked = True Then
            ChkHitam.Checked = False
            ChkBiru.Checked = False
        End If
    End Sub

    Private Sub ChkBiru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBiru.Click
        On Error Resume Next
        If ChkBiru.Checked = True Then
            ChkHitam.Checked = False
            ChkMerah.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the language pair and reloads the two closing lines from Cfg for whichever language
    ''' is now checked. Any unsaved edit in the two text boxes is overwritten on every click, and
    ''' CmdSimpan stores the boxes only into the checked language's pair.
    ''' </summary>
    Private Sub ChkBhsInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBhsInd.Click
        On Error Resume Next
        ChkBhsIng.Checked = Not ChkBhsInd.Checked

        If ChkBhsInd.Checked = True Then
            TxtBahasaBaris1.Text = Cfg.Penutup.IsiBahasa1Baris1
            TxtBahasaBaris2.Text = Cfg.Penutup.IsiBahasa1Baris2
        Else
            TxtBahasaBaris1.Text = Cfg.Penutup.IsiBahasa2Baris1
            TxtBahasaBaris2.Text = Cfg.Penutup.IsiBahasa2Baris2
        End If
    End Sub

    ''' <summary>
    ''' Mirror of ChkBhsInd_Click: either handler leaves the boxes holding the lines of the language
    ''' that ends up checked.
    ''' </summary>
    Private Sub ChkBhsIng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBhsIng.Click
        On Error Resume Next
        ChkBhsInd.Checked = Not ChkBhsIng.Checked

        If ChkBhsIng.Checked = True Then
            TxtBahasaBaris1.Text = Cfg.Penutup.IsiBahasa2Baris1
            TxtBahasaBaris2.Text = Cfg.Penutup.IsiBahasa2Baris2
        Else
            TxtBahasaBaris1.Text = Cfg.Penutup.IsiBahasa1Baris1
            TxtBahasaBaris2.Text = Cfg.Penutup.IsiBahasa1Baris2
        End If
    End Sub

    ''' <summary>
    ''' Filters typing in the six measurement boxes: each key for which ApaAngka returns False is
    ''' marked handled and never reaches the box. CmdSimpan still checks the same boxes with
    ''' IsNumeric before saving.
    ''' </summary>
    Private Sub TxtAngka_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPosGrsTutupAtas.KeyPress, TxtPosGrsTutupBawah.KeyPress, TxtSudut.KeyPress, TxtPanjangGaris1.KeyPress, TxtPanjangGaris2.KeyPress, TxtBatasKiriNamaNotaris.KeyPress
        If (Not ApaAngka(Asc(e.KeyChar), False)) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Validates first and saves nothing until every check passes: each failed check shows a
    ''' message, focuses the offending box and leaves. Only then are the controls copied into Cfg,
    ''' and SimpanConfigMinutaDkk writes them out. The two closing-line checks set no step of their
    ''' own and report as step 2 if they throw.
    ''' </summary>
    Private Sub CmdSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSimpan.Click
        Dim xPro As Integer = 0

        Try
            'proses pengecekan

            'Pengecekan FORM 2 pada Tag Page
            xPro = 1
            If Not IsNumeric(TxtPosGrsTutupAtas.Text) Then
                MsgBox("Inputan posisi garis tutup atas harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtPosGrsTutupAtas.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtPosGrsTutupBawah.Text) Then
                MsgBox("Inputan posisi garis tutup bawah harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtPosGrsTutupBawah.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtSudut.Text) Then
                MsgBox("Inputan sudut harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtSudut.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtPanjangGaris1.Text) Then
                MsgBox("Inputan panjang garis harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtPanjangGaris1.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtPanjangGaris2.Text) Then
                MsgBox("Inputan panjang garis harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtPanjangGaris2.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TxtBatasKiriNamaNotaris.Text) Then
                MsgBox("Inputan batas kiri nama notaris harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                TxtBatasKiriNamaNotaris.Focus()
                Exit Sub
            End If

            'Pengecekan FORM 3 pada Tag Page
            xPro = 2
            If Len(TxtNotaris.Text) = 0 Then
                MsgBox("Inputan nama notaris wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtNotaris.Focus()
                Exit Sub
            ElseIf Len(TxtKet.Text) = 0 Then
                MsgBox("Inputan kota atau keterangan tambahan notaris wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtKet.Focus()
                Exit Sub
            End If

            'Pengecekan FORM 5 pada Tag Page
            If Len(TxtBahasaBaris1.Text) = 0 Then
                MsgBox("Inputan kalimat penutup wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtBahasaBaris1.Focus()
                Exit Sub
            ElseIf Len(TxtBahasaBaris2.Text) = 0 Then
                MsgBox("Inputan kalimat penutup wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtBahasaBaris2.Focus()
                Exit Sub
            End If

            'simpan FORM 3
            xPro = 3
            Cfg.Profil.Nama = TxtNotaris.Text
            Cfg.Profil.Layanan = TxtKet.Text

            'simpan FORM 4
            xPro = 4

            ' The three position checks run in order, so if more than one were checked the last
            ' wins (none over top over bottom); with none checked the saved position is left as it
            ' was.
            xPro = 5
            'simpan FORM 1
            If ChkPosNoHalBawah.Checked = True Then
                Cfg.Minuta.PosisiNomorHalaman = 0   'Bawah
            End If

            If ChkPosNoHalAtas.Checked = True Then
                Cfg.Minuta.PosisiNomorHalaman = 1   'Atas
            End If

            If ChkPosNoHalTanpa.Checked = True Then
                Cfg.Minuta.PosisiNomorHalaman = 2   'Tanpa
            End If

            ' Same rule for alignment; the click handlers keep exactly one of the pair checked, so
            ' one of the two strings is written.
            xPro = 6
            If ChkRataTengah.Checked = True Then
                Cfg.Minuta.PosisiNomorAlignment = "0"   'Center/tengah
            End If

            If ChkRataKanan.Checked = True Then
                Cfg.Minuta.PosisiNomorAlignment = "1"   'Right/kanan
            End If

            ' The five line measurements are copied as typed; step 1 has already confirmed each is
            ' numeric.
            xPro = 7
            'simpan FORM 2
            Cfg.Minuta.PosisiGarisTutupAtas = TxtPosGrsTutupAtas.Text
            Cfg.Minuta.PosisiGarisTutupBawah = TxtPosGrsTutupBawah.Text
            Cfg.Minuta.SudutGaris = TxtSudut.Text
            Cfg.Minuta.PanjangGaris1 = TxtPanjangGaris1.Text
            Cfg.Minuta.PanjangGaris2 = TxtPanjangGaris2.Text

            ' Colour follows the same last-checked-wins rule; with no colour checked,
            ' WarnaGarisPinggir keeps its saved value.
            xPro = 8
            'simpan FORM 4
            If ChkHitam.Checked = True Then
                Cfg.Minuta.WarnaGarisPinggir = 0    'Hitam
            End If

            If ChkMerah.Checked = True Then
                Cfg.Minuta.WarnaGarisPinggir = 1    'Merah
            End If

            If ChkBiru.Checked = True Then
                Cfg.Minuta.WarnaGarisPinggir = 2    'Biru
            End If

            'simpan FORM 5
            xPro = 9
            Cfg.Minuta.NamaNotarisBatasKiri = TxtBatasKiriNamaNotaris.Text

            xPro = 10
            ' Model 1 maps to 0 and Model 2 to 1, matching the Select Case in Form_Load.
            If ChkModel1.Checked = True Then
                Cfg.Minuta.NamaNotarisModel = 0    'Model 1
            End If

            If ChkModel2.Checked = True Then
                Cfg.Minuta.NamaNotarisModel = 1    'Model 2
            End If

            'simpan FORM Plus
            xPro = 11
            ' Form_Load assigns these Cfg values straight to Checked, so whatever JadiNolMinSatu
            ' returns has to read back there as the same Boolean.
            Cfg.Minuta.HasilKeFileTemp = JadiNolMinSatu(ChkHasilKeFileTemp.Checked)
            Cfg.Minuta.Stempel = JadiNolMinSatu(ChkStempel.Checked)
            Cfg.Minuta.Cap = JadiNolMinSatu(ChkCap.Checked)
            Cfg.Minuta.PosisiCap = CmbPosisiCap.SelectedIndex
            ' The spin boxes' Text is stored here while Form_Load restores them through Value, so
            ' the stored text has to convert back to a number within the spin box range.
            Cfg.Minuta.StempelBatasAtas = TxtBatasAtas.Text
            Cfg.Minuta.StempelBatasKiri = TxtBatasKiri.Text
            Cfg.Minuta.StempelHal = TxtStempelHal.Text

            ' Only the checked language's pair in Cfg is overwritten; the other language keeps its
            ' saved lines, which the language Click handlers reload when the user switches.
            xPro = 12
            'simpan FORM Bahasa
            If ChkBhsInd.Checked = True Then
                Cfg.Penutup.PilihanBahasa = "0"   'Bahasa Indonesia
                Cfg.Penutup.IsiBahasa1Baris1 = TxtBahasaBaris1.Text
                Cfg.Penutup.IsiBahasa1Baris2 = TxtBahasaBaris2.Text
            Else
                Cfg.Penutup.PilihanBahasa = "1"   'Bahasa Inggris/lainya
                Cfg.Penutup.IsiBahasa2Baris1 = TxtBahasaBaris1.Text
                Cfg.Penutup.IsiBahasa2Baris2 = TxtBahasaBaris2.Text
            End If

            'simpan FORM Salinan
            xPro = 13
            Cfg.Penutup.TampilKalimatPenutup = JadiNolMinSatu(ChkTampilTutupSalinan.Checked)
            Cfg.Penutup.TampilNamaNotaris = JadiNolMinSatu(ChkTampilNamaNotaris.Checked)

            'simpan akta ke Config
            xPro = 14
            ' The success message appears only when SimpanConfigMinutaDkk returns True; a False
            ' return shows nothing here, although Cfg in memory already holds the new values.
            If SimpanConfigMinutaDkk() = True Then
                MsgBox("Setting sudah berhasil disimpan", MsgBoxStyle.Information, NamaAplikasi)
            End If

        Catch ex As Exception
            MsgBox("CmdSimpan_Click step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the formatting steps in a fixed order because each one starts from the cursor position
    ''' the previous one left. The form is hidden while Word works and is closed at the end or on
    ''' any failure; edits already made to the document stay.
    ''' </summary>
    Private Sub CmdProses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProses.Click
        Dim xPro As Integer = 0, VersiWord As Integer, BarisAkhir As Integer, xApps As Word.Application

        Try
            xApps = Globals.ThisAddIn.Application

            'mengatur agar proses harus diregistrasi jika belum didaftarkan dan melebihi 10 halaman akta
            xPro = 1
            ' Val reads the page-count text. Example: "12" gives 12, which blocks an unregistered
            ' copy, while "10" passes. The form closes whatever the user answers, so the document
            ' is left untouched on this path.
            If SdhRegistrasi = False AndAlso Val(TxtJmlHal.Text) > 10 Then
                Me.Hide()
                If MsgBox("Untuk proses minuta/salinan diatas 10 halaman, software talriNix Ms Word harus sudah diregistasi (full). Setelah dapat Serial Number silahkan proses registrasinya. Apakah ingin proses registrasi sekarang?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, NamaAplikasi) = MsgBoxResult.Yes Then
                    Registrasi()
                End If
                Me.Close()
                Exit Sub
            End If

            'setting views
            xPro = 2
            Me.Hide()
            ' Print layout at 100% is set before any line number or page position is read, since
            ' the steps below measure the document through Selection.Information.
            xApps.ActiveWindow.ActivePane.View.Type = WdViewType.wdPrintView
            xApps.ActiveWindow.ActivePane.View.Zoom.Percentage = 100

            xPro = 2
            If ChkSalinan.Checked = True Then
                xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
                ' BarisAkhir is the line number of the deed's last line on its page. Above 24 the
                ' name block is left out. Answering No closes the dialog before any text or shape
                ' is added.
                BarisAkhir = xApps.Selection.Information(WdInformation.wdFirstCharacterLineNumber)
                If BarisAkhir > 24 Then
                    If MsgBox("Baris akhir akta > 24 baris. Informasi nama notaris akan tidak ditampilkan!" & vbCr & vbCr & "Lanjutkan proses?", MsgBoxStyle.YesNo, NamaAplikasi) = MsgBoxResult.No Then
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If

            'mencegah bug ketika disave tidak bisa
            xPro = 3
            ' Version is a string such as "16.0" that converts to the Integer 16; every major
            ' version other than 12 saves the document first. The call goes through CObj so
            ' SaveAs2 is bound at run time, and DoEvents lets pending messages run before
            ' formatting starts.
            VersiWord = xApps.Application.Version
            If VersiWord <> 12 Then 'utk winxp
                Call CObj(xApps.ActiveDocument).SaveAs2()
                System.Windows.Forms.Application.DoEvents()
            End If

            'setting halaman awal
            xPro = 4
            ' Margins and orientation are applied before text is added and before any position is
            ' measured.
            SettingHalamanAkta()

            'bikin salinan
            xPro = 5
            ' Closing lines are typed only in salinan mode with the show-closing box checked; the
            ' English box picks the second language's pair from Cfg, otherwise the first.
            If ChkSalinan.Checked = True Then
                If ChkTampilTutupSalinan.Checked = True Then
                    If ChkBhsIng.Checked = True Then
                        PenutupSalinanBahasa2()
                    Else
                        PenutupSalinanBahasa1()
                    End If
                End If
            End If
            ' DoEvents between steps lets pending Windows messages run during the long sequence of
            ' Word calls.
            System.Windows.Forms.Application.DoEvents()

            'fitur: indent paragraph+, jika dicentang
            xPro = 6
            If ChkCheckIndent.Checked = True Then
                SetIndentParagraph()
            End If
            System.Windows.Forms.Application.DoEvents()

            'fitur: garis datar memenuhi halaman, jika dicentang
            xPro = 7
            If ChkGarisDatar.Checked = True Then
                GarisDatarSemuaHal_Cara2()
            End If
            System.Windows.Forms.Application.DoEvents()

            'kembali ke awal --> garis pinggir minuta/salinan
            xPro = 8
            ' ProsesGarisPinggir moves to the top itself only when the border box is checked; this
            ' HomeKey makes its page loop start from the first page in either case.
            xApps.Selection.HomeKey(unit:=WdUnits.wdStory)
            ProsesGarisPinggir()
            System.Windows.Forms.Application.DoEvents()

            'proses stempel, jika dicentang
            xPro = 9
            ' ProsesStempel re-checks the same box and exits early, so this outer test only saves
            ' the call.
            If ChkStempel.Checked = True Then
                ProsesStempel()
            End If
            System.Windows.Forms.Application.DoEvents()

            'proses cap, jika dicentang
            xPro = 10
            If ChkCap.Checked = True Then
                ' Only the texts "diawal dan akhir" and "ditengah saja", compared in lower case,
                ' add a cap here; any other combo text adds none at this point. The text "diawal
                ' s/d akhir" is handled instead by BuatNomorHalaman, which puts a cap on each page
                ' it numbers.
                Select Case LCase$(CmbPosisiCap.Text)
                    Case "diawal dan akhir"
                        ProsesCap_AwalDanAkhir()
                    Case "ditengah saja"
                        ProsesCap_Tengah()
                End Select
                System.Windows.Forms.Application.DoEvents()
            End If

            'selesai
            If MsgBox("Proses minuta/salinan akta selesai. Mau cetak sekarang?", MsgBoxStyle.YesNo, NamaAplikasi) = MsgBoxResult.Yes Then
                ' FungsiF10 is called before the form closes; both answers close the form.
                FungsiF10()
                Me.Close()
            Else
                Me.Close()
            End If
            xApps = Nothing

        Catch ex As Exception
            ' Helper procedures report their own failures and return normally, so this handler
            ' catches only exceptions raised directly in its own lines; it reports the step and
            ' closes the form.
            MsgBox("CmdProses_Click step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
            Me.Close()
        End Try
    End Sub

    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets portrait orientation and the deed's top and left margins from Cfg.Akta, turns off line
    ''' numbering and sets header, footer and tray options to fixed values. Right and bottom margins
    ''' are not touched and keep whatever the document had.
    ''' </summary>
    Sub SettingHalamanAkta()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'Menampilkan Nilai Asal dan Setting Akta
            xPro = 1
            ' The page margins below are the deed margins from Cfg.Akta, read with a comma as the
            ' decimal point as Setting Akta does. The two spin boxes keep the stamp offsets, which
            ' ProsesStempel uses later in the same pass.

            xPro = 4
            With xApps.ActiveDocument.PageSetup

                .LineNumbering.Active = 0 'matikan nomor baris
                .Orientation = Word.WdOrientation.wdOrientPortrait  'potrait
                ' Example: a stored "3,5" becomes "3.5", which Val reads as 3.5 cm, about 99.2 pt.
                .TopMargin = .Application.CentimetersToPoints(Val(Cfg.Akta.BatasAtas.Replace(",", ".")))
                .LeftMargin = .Application.CentimetersToPoints(Val(Cfg.Akta.BatasKiri.Replace(",", ".")))
                .Gutter = .Application.CentimetersToPoints(0)
                ' 1.27 cm is 36 pt, used for both the header and the footer distance.
                .HeaderDistance = .Application.CentimetersToPoints(1.27)
                .FooterDistance = .Application.CentimetersToPoints(1.27)
                .FirstPageTray = Word.WdPaperTray.wdPrinterAutomaticSheetFeed   'tray auto
                .OtherPagesTray = Word.WdPaperTray.wdPrinterAutomaticSheetFeed  'tray auto
                .SectionStart = Word.WdSectionStart.wdSectionNewPage    'section baru di halaman baru
                .OddAndEvenPagesHeaderFooter = 0
                .DifferentFirstPageHeaderFooter = 0
                .VerticalAlignment = Word.WdVerticalAlignment.wdAlignVerticalTop    'vertikal ke atas
                .SuppressEndnotes = 0
                .MirrorMargins = 0
                .TwoPagesOnOne = False
                .GutterPos = Word.WdGutterStyle.wdGutterPosLeft
            End With

            xApps = Nothing

        Catch ex As Exception
            MsgBox("SettingHalamanAkta step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Types the first language's two closing lines at the end of the document, each in the deed
    ''' font and size from Cfg.Akta with character spacing reset to zero, and calls
    ''' GarisDatar1Baris_Cara2(True) after each line.
    ''' </summary>
    Private Sub PenutupSalinanBahasa1()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'setting untuk baris pertama
            xPro = 1
            xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            xPro = 2
            xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, count:=1)
            ' Font settings go on the collapsed selection, so they apply to the text typed next
            ' rather than to existing text.
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Size = Cfg.Akta.UkuranHuruf
            xApps.Selection.Font.Spacing = 0
            xApps.Selection.TypeText(Cfg.Penutup.IsiBahasa1Baris1)
            GarisDatar1Baris_Cara2(True)

            'setting untuk baris kedua
            xPro = 2
            xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, count:=1)
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Size = Cfg.Akta.UkuranHuruf
            xApps.Selection.Font.Spacing = 0
            xApps.Selection.TypeText(Cfg.Penutup.IsiBahasa1Baris2)
            GarisDatar1Baris_Cara2(True)

            xApps = Nothing

        Catch ex As Exception
            MsgBox("PenutupSalinanBahasa1 step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to PenutupSalinanBahasa1 except that it types IsiBahasa2Baris1 and
    ''' IsiBahasa2Baris2; a change to the steps of one procedure needs the same change in the other.
    ''' </summary>
    Private Sub PenutupSalinanBahasa2()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'setting untuk baris pertama
            xPro = 1
            xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            xPro = 2
            xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, count:=1)
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Size = Cfg.Akta.UkuranHuruf
            xApps.Selection.Font.Spacing = 0
            xApps.Selection.TypeText(Cfg.Penutup.IsiBahasa2Baris1)
            GarisDatar1Baris_Cara2(True)

            'setting untuk baris kedua
            xPro = 2
            xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, count:=1)
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Size = Cfg.Akta.UkuranHuruf
            xApps.Selection.Font.Spacing = 0
            xApps.Selection.TypeText(Cfg.Penutup.IsiBahasa2Baris2)
            GarisDatar1Baris_Cara2(True)

            xApps = Nothing

        Catch ex As Exception
            MsgBox("PenutupSalinanBahasa2 step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the left border over the deed text, then walks the pages adding slanted lines, types
    ''' the notary name block, adds the minuta page number, pads the document with page breaks to a
    ''' multiple of four pages and draws a final bottom slanted line outside minuta mode.
    ''' </summary>
    Sub ProsesGarisPinggir()
        Dim xPro As Integer = 0, JmlJudul As String
        Dim i As Integer, j As Integer, BarisAkhir As Integer
        Dim SisaHal As Integer, PlusBaris As Integer, k As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'MENDAPATKAN VARIABLE
            xPro = 1
            JmlJudul = TxtJmlJudul.Text
            ' Page count is re-read because earlier steps may have added text; this value drives
            ' the page loop and, later, ProsesCap_Akhir and ProsesCap_Tengah, even after the
            ' padding breaks below add pages.
            TxtJmlHal.Text = xApps.Selection.Information(WdInformation.wdNumberOfPagesInDocument)

            'garis pinggir kiri akta secara keseluruhan
            xPro = 2
            If ChkGarisPinggir.Checked = True Then
                xApps.Selection.HomeKey(unit:=Word.WdUnits.wdStory)
                xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, Count:=JmlJudul)
                xApps.Selection.HomeKey(unit:=Word.WdUnits.wdLine)
                xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, count:=1, Extend:=Word.WdMovementType.wdExtend)
                xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory, Extend:=Word.WdMovementType.wdExtend)
                xApps.Selection.MoveUp(unit:=Word.WdUnits.wdLine, Count:=1, Extend:=Word.WdMovementType.wdExtend)
                xApps.Selection.EndKey(unit:=Word.WdUnits.wdLine, Extend:=Word.WdMovementType.wdExtend)

                ' Only the left border is drawn; wdLineWidth050pt is half a point, and with no
                ' colour box checked the border keeps its current colour.
                With xApps.Selection.ParagraphFormat
                    xPro = 3
                    With .Borders(Word.WdBorderType.wdBorderLeft)
                        .LineStyle = Word.WdLineStyle.wdLineStyleSingle  'garis tunggal
                        .LineWidth = Word.WdLineWidth.wdLineWidth050pt    'lebar garis 0.5 mm
                        If ChkMerah.Checked = True Then .Color = Word.WdColor.wdColorRed
                        If ChkBiru.Checked = True Then .Color = Word.WdColor.wdColorBlue
                        If ChkHitam.Checked = True Then .Color = Word.WdColor.wdColorAutomatic
                    End With

                    xPro = 4
                    .Borders(Word.WdBorderType.wdBorderRight).LineStyle = Word.WdLineStyle.wdLineStyleNone   'garis kanan
                    .Borders(Word.WdBorderType.wdBorderTop).LineStyle = Word.WdLineStyle.wdLineStyleNone   'garis atas
                    .Borders(Word.WdBorderType.wdBorderBottom).LineStyle = Word.WdLineStyle.wdLineStyleNone 'garis bawah
                    .Borders(Word.WdBorderType.wdBorderHorizontal).LineStyle = Word.WdLineStyle.wdLineStyleNone    'garis di dalam horizontal

                    xPro = 5
                    With .Borders
                        .DistanceFromTop = 1    'jarak garis ke posisi teks vertikal dari atas
                        .DistanceFromLeft = 4   'jarak garis ke posisi teks horizontal dari kiri
                        .DistanceFromBottom = 1 'jarak garis ke posisi teks vertikal dari bawah
                        .DistanceFromRight = 4  'jarak garis ke posisi teks horizontal dari kanan
                        .Shadow = False 'bayangan
                    End With
                End With

                'mengatur agar garis dipakai terus
                xPro = 6
                ' These are Word application options rather than document settings, so the chosen
                ' style, width and colour remain Word's border defaults after this document is
                ' done.
                With xApps.Options
                    .DefaultBorderLineStyle = Word.WdLineStyle.wdLineStyleSingle    'default garis tunggal
                    .DefaultBorderLineWidth = Word.WdLineWidth.wdLineWidth050pt    'default lebar garis 0.5 mm
                    If ChkMerah.Checked = True Then .DefaultBorderColor = Word.WdColor.wdColorRed
                    If ChkBiru.Checked = True Then .DefaultBorderColor = Word.WdColor.wdColorBlue
                    If ChkHitam.Checked = True Then .DefaultBorderColor = Word.WdColor.wdColorAutomatic
                End With

                ' Puts the cursor back on the first bordered line, where the first GarisMiringAtas
                ' draws its line.
                xApps.Selection.HomeKey(unit:=Word.WdUnits.wdStory)
                xApps.Selection.MoveDown(unit:=Word.WdUnits.wdLine, Count:=JmlJudul)    'ke tag awal akta pertama
                xApps.Selection.HomeKey(unit:=Word.WdUnits.wdLine)
            End If

            xPro = 7
            i = 0
            ' One BuatGarisMiring call per page; each call ends at the start of the next page.
            ' Example: TxtJmlHal 5 gives five calls, with i running from 0 to 4.
            Do While i < TxtJmlHal.Text
                BuatGarisMiring()
                i = i + 1
                System.Windows.Forms.Application.DoEvents()
            Loop

            xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            ' BarisAkhir is the line number of the document end after the slanted lines, read
            ' before any padding breaks are added.
            BarisAkhir = xApps.Selection.Information(WdInformation.wdFirstCharacterLineNumber)

            'menampilkan nama notaris, kalimat penutup dan meterai di halaman terakhir
            xPro = 8
            ' The name block is typed up to line 24; above it, it is left out, as CmdProses warns.
            If BarisAkhir <= 24 AndAlso ChkTampilNamaNotaris.Checked = True Then
                If ChkModel1.Checked = True Then NamaNotarisModel1() Else NamaNotarisModel2()
            End If

            'membuat nomor halaman dan menampilkan Cap jika ada
            xPro = 9
            ' In minuta mode one more BuatNomorHalaman call numbers the page holding the cursor at
            ' the document end; the per-page calls come from GarisMiringBawah in every mode.
            If ChkMinuta.Checked = True Then BuatNomorHalaman()

            'mencari sisa halaman dan menyisipkan page break
            xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            ' Pads to a multiple of four pages. Example: 5 pages give SisaHal 1 and three page
            ' breaks (8 pages); 6 give two; 4 or 8 give none.
            SisaHal = TxtJmlHal.Text Mod 4
            If SisaHal = 0 Or TxtJmlHal.Text = 4 Then
                PlusBaris = 0
            Else
                PlusBaris = 4 - SisaHal
            End If
            For j = 1 To PlusBaris
                xApps.Selection.InsertBreak(Type:=WdBreakType.wdPageBreak)
                System.Windows.Forms.Application.DoEvents()
            Next

            'rubah variable PlusBaris biar dapat 1 page breaks itu 4 halaman terahir di talriNixMsWord.vbs jadi:
            If ChkModel1.Checked = True Then k = 7
            If ChkModel2.Checked = True Then k = 5
            'jika keterangan notaris tidak ditampilkan
            If ChkTampilNamaNotaris.Checked = False Then k = 0
            'jika baris terakhir akta melebihi 24 baris, lupakan nama notaris
            If BarisAkhir > 24 Then k = 0
            'mulai
            PlusBaris = PlusBaris + 1 + k
            ' PlusBaris now counts the inserted breaks, plus one line, plus the k lines of the name
            ' block. k stays 7 (Model 1) or 5 (Model 2) only when the name is shown and the last
            ' line is 24 or less; otherwise it is 0. Example: two breaks with Model 1 and the name
            ' shown give 2 + 1 + 7 = 10 lines up; with the name hidden the result is 3. The cursor
            ' lands where the closing slanted line is drawn below.
            xApps.Selection.MoveUp(unit:=Word.WdUnits.wdLine, Count:=PlusBaris)

            'membuat garis miring di bawah page break
            xPro = 10
            ' Outside minuta mode a last bottom slanted line is drawn at the position reached
            ' above, and that call also runs BuatNomorHalaman.
            If ChkMinuta.Checked = False Then GarisMiringBawah()
            System.Windows.Forms.Application.DoEvents()

            'kembali ke taf akta
            xApps.Selection.HomeKey(unit:=Word.WdUnits.wdStory)
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesGarisPinggir step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Handles one page: top slanted line at the cursor, jump to the next page and step up one line
    ''' to reach the last line of the page just marked, draw the bottom slanted line there, then
    ''' jump to the next page again so the next call starts at its top.
    ''' </summary>
    Sub BuatGarisMiring()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'membuat garis atas
            xPro = 1
            GarisMiringAtas()

            xPro = 2
            xApps.Selection.GoTo(What:=WdGoToItem.wdGoToPage, Which:=WdGoToDirection.wdGoToNext, Count:=1, Name:="")
            xApps.Selection.Find.ClearFormatting()
            xApps.Selection.HomeKey(unit:=Word.WdUnits.wdLine)
            xApps.Selection.MoveUp(unit:=Word.WdUnits.wdLine, Count:=1)
            xApps.Selection.HomeKey(unit:=Word.WdUnits.wdLine)

            'membuat garis bawah
            xPro = 3
            GarisMiringBawah()
            System.Windows.Forms.Application.DoEvents()

            xPro = 4
            xApps.Selection.GoTo(What:=WdGoToItem.wdGoToPage, Which:=WdGoToDirection.wdGoToNext, Count:=1, Name:="")
            xApps.Selection.Find.ClearFormatting()
            xApps.Selection.HomeKey(unit:=Word.WdUnits.wdLine)

            xApps = Nothing

        Catch ex As Exception
            MsgBox("BuatGarisMiring step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the opening slanted line on a page, starting at the cursor's vertical position and
    ''' rising to the right. It exits without drawing when the border box is cleared, so the border
    ''' option also controls every slanted line.
    ''' </summary>
    Sub GarisMiringAtas()
        Dim xPro As Integer = 0
        Dim GarisVert As Integer, FirstLineIndent As Integer, LeftIndent As Integer       'indent paragraph pertama, indent paragraph kiri
        Dim PosX As Integer, BindingOffset As Integer, posX1 As Integer, posX2 As Integer, SudutM As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'mendapatkan variable
            xPro = 1
            If ChkGarisPinggir.Checked = False Then Exit Sub
            xPro = 2
            ' Positions come from Selection.Information in points and are kept as Integers, so
            ' fractional points are rounded.
            GarisVert = xApps.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage)
            FirstLineIndent = xApps.Selection.Paragraphs.FirstLineIndent
            LeftIndent = xApps.Selection.ParagraphFormat.LeftIndent
            PosX = xApps.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
            BindingOffset = xApps.Selection.Information(WdInformation.wdHorizontalPositionRelativeToTextBoundary)

            xPro = 3
            ' Example: PosX 85, no indents, BindingOffset 0 and TxtPosGrsTutupAtas 20 give posX1
            ' 65 and posX2 135; with TxtSudut 10 the line runs from (65, y) to (135, y - 10), ten
            ' points higher at its right end because page y grows downward.
            posX1 = PosX + FirstLineIndent + (LeftIndent - BindingOffset) - TxtPosGrsTutupAtas.Text
            posX2 = posX1 + 70
            SudutM = TxtSudut.Text

            'buat garisnya
            xPro = 4
            ' The new line is selected so that the colour lines below reach it through
            ' Selection.ShapeRange.
            With xApps.ActiveDocument.Shapes.AddLine(posX1, GarisVert, posX2, GarisVert - SudutM)
                .Select()
            End With

            xPro = 5
            ' Colours are exact RGB values; with no colour box checked the line keeps Word's
            ' default colour.
            If ChkMerah.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(255, 0, 0)
            End If
            If ChkBiru.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(0, 0, 255)
            End If
            If ChkHitam.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(0, 0, 0)
            End If

            xPro = 6
            xApps.Selection.Collapse()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("GarisMiringAtas step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Places the stamp picture in a borderless 100 by 100 pt text box at the offsets from the two
    ''' spin boxes, on the page chosen in TxtStempelHal. The early exit comes before the Try, so an
    ''' unchecked box returns without touching Word.
    ''' </summary>
    Sub ProsesStempel()
        Dim xPro As Integer = 0

        If ChkStempel.Checked = False Then Exit Sub

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application
            Dim xBatasKiri As Integer, xBatasAtas As Integer, VersiWord As Integer

            VersiWord = xApps.Application.Version

            'mendapatkan batas kiri dan atas
            xPro = 1
            ' Example: 3 cm becomes about 85 pt, rounded to an Integer. These spin boxes hold the
            ' stamp offsets loaded in Form_Load or typed by the user.
            xBatasKiri = xApps.Application.CentimetersToPoints(CSng(TxtBatasKiri.Value))
            xBatasAtas = xApps.Application.CentimetersToPoints(CSng(TxtBatasAtas.Value))

            'mengisi stempel
            xPro = 2
            ' The cursor is moved to the chosen page so the text box is added while that page
            ' holds the cursor.
            If Len(TxtStempelHal.Value) > 0 Then
                xApps.Selection.GoTo(What:=Word.WdGoToItem.wdGoToPage, Name:=TxtStempelHal.Value)
            Else
                xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            End If

            xPro = 3
            With xApps.ActiveDocument.Shapes.AddTextbox(
                Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, xBatasKiri, xBatasAtas, 100, 100)
                .Select()
            End With

            ' On major version 12 with the cap also checked, the selection stays on the shape
            ' instead of moving into its text before the picture is added; in every other case the
            ' cursor moves inside the box.
            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            ElseIf ChkCap.Checked = False Then  'jika stempel & cap diambil, cap yang kepakai
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            'masukin gambar stempel
            xPro = 4
            ' AddPicture with False, True inserts the picture file without linking to it and saves
            ' it inside the document.
            xApps.Selection.InlineShapes.AddPicture(xLokasi & "Stempel\talrinix-stempel.jpg", False, True)
            xApps.ActiveWindow.ActivePane.VerticalPercentScrolled = 13

            xPro = 5
            xApps.Selection.ShapeRange.Line.Visible = False
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesStempel step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub


    ''' <summary>
    ''' Adds the cap picture twice: once in a 135 by 42 pt text box at (20, 20) on the page holding
    ''' the cursor, then through ProsesCap_Akhir on the last counted page. No GoTo is done first, so
    ''' the first cap lands on the page the previous step left the cursor on.
    ''' </summary>
    Sub ProsesCap_AwalDanAkhir()
        Dim xPro As Integer = 0
        Dim VersiWord As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application
            VersiWord = xApps.Application.Version

            xPro = 1
            If ChkCap.Checked = False Then Exit Sub

            'mengisi x cap
            xPro = 2
            With xApps.ActiveDocument.Shapes.AddTextbox(
                Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 20, 20, 135, 42)
                .Select()
            End With

            ' Outside major version 12 the cursor moves into the text box so the picture is placed
            ' inside it.
            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            xPro = 3
            'memasukkan gambar cap
            xApps.Selection.InlineShapes.AddPicture(xLokasi & "Stempel\talrinix-cap.jpg", False, True)
            xApps.ActiveWindow.ActivePane.VerticalPercentScrolled = 13

            xPro = 4
            ' Hides the box's fill and outline so only the picture shows.
            xApps.Selection.ShapeRange.Select()
            xApps.Selection.ShapeRange.Fill.Visible = False
            xApps.Selection.ShapeRange.Line.Visible = False
            xApps.Selection.Collapse()

            'kembali ke awal hal akhir
            xPro = 5
            ProsesCap_Akhir()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesCap_AwalDanAkhir step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the cap block on page TxtJmlHal, the count refreshed by ProsesGarisPinggir before
    ''' its padding breaks. If that text is empty or not a number, the Integer assignment fails and
    ''' the catch reports step 1.
    ''' </summary>
    Sub ProsesCap_Akhir()
        If ChkCap.Checked = False Then Exit Sub

        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application
            Dim JmlHal As Integer = 0, VersiWord As Integer
            VersiWord = xApps.Application.Version

            'mengisi x cap
            xPro = 1
            JmlHal = TxtJmlHal.Text
            If Len(JmlHal) > 0 Then
                xApps.Selection.GoTo(What:=Word.WdGoToItem.wdGoToPage, Name:=TxtJmlHal.Text)
            Else
                xApps.Selection.EndKey(unit:=Word.WdUnits.wdStory)
            End If
            xPro = 2
            With xApps.ActiveDocument.Shapes.AddTextbox(
                Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 20, 20, 135, 42)
                .Select()
            End With

            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            xPro = 3
            'memasukkan gambar cap
            xApps.Selection.InlineShapes.AddPicture(xLokasi & "Stempel\talrinix-cap.jpg", False, True)
            xApps.ActiveWindow.ActivePane.VerticalPercentScrolled = 13

            xPro = 4
            xApps.Selection.ShapeRange.Select()
            xApps.Selection.ShapeRange.Fill.Visible = False
            xApps.Selection.ShapeRange.Line.Visible = False
            xApps.Selection.Collapse()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesCap_Akhir step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cap on the middle page, rounding up for odd counts, and also on the page after it
    ''' when the middle page number is even and at least 2.
    ''' </summary>
    Sub ProsesCap_Tengah()
        If ChkCap.Checked = False Then Exit Sub

        Dim xPro As Integer = 0
        Dim JmlHal As Integer, xTengah As Integer, VersiWord As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application
            VersiWord = xApps.Application.Version

            xPro = 1
            JmlHal = TxtJmlHal.Text
            ' Example: 8 pages give xTengah 4; 7 pages give (7 + 1) / 2 = 4.
            If JmlHal Mod 2 = 0 Then
                xTengah = JmlHal / 2
            Else
                xTengah = (JmlHal + 1) / 2
            End If

            xPro = 2
            If Len(xTengah) > 0 Then
                xApps.Selection.GoTo(What:=Word.WdGoToItem.wdGoToPage, Name:=xTengah)
            End If

            'mengisi x cap
            xPro = 3
            With xApps.ActiveDocument.Shapes.AddTextbox(
                Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 20, 20, 135, 42)
                .Select()
            End With

            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            xPro = 4
            'memasukkan gambar cap
            xApps.Selection.InlineShapes.AddPicture(xLokasi & "Stempel\talrinix-cap.jpg", False, True)
            xApps.ActiveWindow.ActivePane.VerticalPercentScrolled = 13

            xPro = 5
            xApps.Selection.ShapeRange.Select()
            xApps.Selection.ShapeRange.Fill.Visible = False
            xApps.Selection.ShapeRange.Line.Visible = False
            xApps.Selection.Collapse()

            'proses cap di halaman-halaman setelahnya
            xPro = 6
            ' Example: 8 pages add a second cap on page 5; 6 pages (middle 3) and 2 pages (middle
            ' 1) get only the middle one.
            If xTengah >= 2 Then
                If xTengah Mod 2 = 0 Then
                    ProsesCap_Page(xTengah + 1)
                End If
                System.Windows.Forms.Application.DoEvents()
            End If
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesCap_Tengah step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Places one cap on the named page. On major version 12 the shape is neither reselected before
    ''' nor collapsed after the fill and outline changes.
    ''' </summary>
    Sub ProsesCap_Page(ByVal Page As String)
        If ChkCap.Checked = False Then Exit Sub

        Dim xPro As Integer = 0, VersiWord As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application
            VersiWord = xApps.Application.Version

            'tampilin xcap
            xPro = 1
            xApps.Selection.GoTo(What:=WdGoToItem.wdGoToPage, Name:=Page)

            xPro = 2
            With xApps.ActiveDocument.Shapes.AddTextbox _
                (Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 20, 20, 135, 42)
                .Select()
            End With

            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            xPro = 3
            xApps.Selection.InlineShapes.AddPicture(xLokasi & "Stempel\talrinix-cap.jpg", False, True)
            xApps.ActiveWindow.ActivePane.VerticalPercentScrolled = 13

            xPro = 4
            If VersiWord <> 12 Then 'selain xp office 2007
                xApps.Selection.ShapeRange.Select()
            End If

            xApps.Selection.ShapeRange.Fill.Visible = False
            xApps.Selection.ShapeRange.Line.Visible = False
            If VersiWord <> 12 Then xApps.Selection.Collapse()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("ProsesCap_Page step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Types the Model 1 name block at the cursor: four empty paragraphs, the notary name bold and
    ''' underlined, then TxtKet on the next paragraph in normal weight. The left indent comes from
    ''' TxtBatasKiriNamaNotaris in cm and carries over to the following paragraph.
    ''' </summary>
    Sub NamaNotarisModel1()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'membuat nama dan asal notaris
            xPro = 1
            xApps.Selection.Font.Spacing = 0
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()
            xApps.Selection.ParagraphFormat.LineSpacingRule = Word.WdLineSpacing.wdLineSpaceSingle
            xPro = 2
            xApps.Selection.Font.Bold = True
            xApps.Selection.Font.Underline = Word.WdUnderline.wdUnderlineSingle
            ' CentimetersToPoints receives the text box content; VB converts it to a number, so
            ' non-numeric text raises an exception reported as step 2.
            xApps.Selection.ParagraphFormat.LeftIndent = xApps.Application.CentimetersToPoints(TxtBatasKiriNamaNotaris.Text)
            xApps.Selection.TypeText(TxtNotaris.Text)

            xPro = 3
            xApps.Selection.Font.Bold = False
            xApps.Selection.Font.Underline = Word.WdUnderline.wdUnderlineNone
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeText(TxtKet.Text)
            xApps = Nothing

        Catch ex As Exception
            MsgBox("NamaNotarisModel1 step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Model 2 removes the left border for this paragraph, centres the block, types TxtKet first,
    ''' then four paragraph marks and the bold notary name. Bold -1 is Word's True.
    ''' </summary>
    Sub NamaNotarisModel2()
        Dim xPro As Integer = 0

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            xPro = 1
            'membuat nama dan asal notaris
            xApps.Selection.ParagraphFormat.Borders(Word.WdBorderType.wdBorderLeft).LineStyle = Word.WdLineStyle.wdLineStyleNone   'garis kiri
            xApps.Selection.Font.Spacing = 0

            xPro = 2
            With xApps.Selection.ParagraphFormat
                .LeftIndent = .Application.CentimetersToPoints(TxtBatasKiriNamaNotaris.Text)
                .SpaceBeforeAuto = 0
                .SpaceAfterAuto = 0
            End With

            xPro = 3
            xApps.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            xApps.Selection.Font.Bold = 0
            xApps.Selection.TypeText(TxtKet.Text)
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()
            xApps.Selection.TypeParagraph()

            xPro = 4
            xApps.Selection.Font.Bold = -1
            xApps.Selection.TypeText(TxtNotaris.Text)
            xApps = Nothing

        Catch ex As Exception
            MsgBox("NamaNotarisModel2 step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a 54 by 27 pt text box holding the page number of the cursor's page. Nothing is added
    ''' when the no-number box is checked, or on page 1 with the top position. Any position other
    ''' than bottom is treated as top.
    ''' </summary>
    Sub BuatNomorHalaman()
        Dim xPro As Integer = 0
        Dim PageNumber, PosNoHalTop, PosNoHalLeft As Object

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'pengecekan sbleumnya
            xPro = 1
            If ChkPosNoHalTanpa.Checked = True Then Exit Sub
            xPro = 2

            'mendapatkan posisi nomor hal
            xPro = 3
            ' wdActiveEndAdjustedPageNumber gives the page number as Word displays it, taking the
            ' section's starting number into account.
            PageNumber = xApps.Selection.Range.Information(WdInformation.wdActiveEndAdjustedPageNumber)
            If PageNumber = 1 And ChkPosNoHalAtas.Checked = True Then Exit Sub

            xPro = 4
            If ChkPosNoHalBawah.Checked = True Then 'bawah
                ' Example: a 595 pt wide page gives left 347.5; an 842 pt tall page gives top 792
                ' for the bottom position, while the top position uses 25.
                PosNoHalLeft = xApps.ActiveDocument.PageSetup.PageWidth / 2 + 50
                PosNoHalTop = xApps.ActiveDocument.PageSetup.PageHeight - 50
            Else    'atas
                PosNoHalLeft = xApps.ActiveDocument.PageSetup.PageWidth / 2 + 50
                PosNoHalTop = 25
            End If

            'memasukkan text box
            xPro = 5
            With xApps.ActiveDocument.Shapes.AddTextbox _
                (Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, PosNoHalLeft, PosNoHalTop, 54, 27)
                .Select()
            End With

            'tampilin jika cap tidak dimunculkan pada page terahir atau notaris ditampilkan
            If ChkCap.Checked = True Then
                ' When the cap goes on every numbered page ("diawal s/d akhir"), the selection is
                ' left on the shape instead of moving into its text; every other case types the
                ' number inside the box.
                If LCase$(CmbPosisiCap.Text) <> "diawal s/d akhir" Then
                    'diletakkan saja si nomor halaman tsb pada akhir halaman
                    xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                    xApps.Selection.Collapse()
                End If
            Else
                'diletakkan saja si nomor halaman tsb pada akhir halaman
                xApps.Selection.ShapeRange.TextFrame.TextRange.Select()
                xApps.Selection.Collapse()
            End If

            'masukkan nomer halaman di setiap akhir halaman pada text box
            xPro = 6
            xApps.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            xApps.Selection.Font.Size = 12
            xApps.Selection.Font.Name = Cfg.Akta.JenisHuruf
            xApps.Selection.Font.Bold = 0
            xApps.Selection.Font.Underline = Word.WdUnderline.wdUnderlineNone
            ' CStr turns the Object page number into text before typing.
            xApps.Selection.TypeText(CStr(PageNumber))
            xApps.Selection.ShapeRange.Select()
            xApps.Selection.ShapeRange.Fill.Visible = False
            xApps.Selection.ShapeRange.Fill.Solid()
            xApps.Selection.ShapeRange.Fill.Transparency = 0#
            xApps.Selection.ShapeRange.Line.Weight = 0.75
            xApps.Selection.ShapeRange.Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
            xApps.Selection.ShapeRange.Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineSingle
            xApps.Selection.ShapeRange.Line.Transparency = 0#
            xApps.Selection.ShapeRange.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            xApps.Selection.ShapeRange.LockAspectRatio = Microsoft.Office.Core.MsoTriState.msoFalse
            xApps.Selection.Collapse()

            xPro = 7
            ' In that same combo mode a cap is added through ProsesCap_Page on each page that gets
            ' a number.
            If LCase$(CmbPosisiCap.Text) = "diawal s/d akhir" Then
                ProsesCap_Page(PageNumber)
            End If
            System.Windows.Forms.Application.DoEvents()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("BuatNomorHalaman step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the closing slanted line below the cursor line, sloping downward to the right, then
    ''' numbers the page through BuatNomorHalaman. With the border box cleared it exits before
    ''' either step, so no page numbers are added from here.
    ''' </summary>
    Sub GarisMiringBawah()
        Dim xPro As Integer = 0
        Dim GarisVert As Integer, FirstLineIndent As Integer, LeftIndent As Integer       'indent paragraph pertama, indent paragraph kiri
        Dim PosX As Integer, BindingOffset As Integer, posX1 As Integer, posX2 As Integer, SudutM As Integer

        Try
            Dim xApps As Word.Application = Globals.ThisAddIn.Application

            'mendapatkan variable
            xPro = 1
            If ChkGarisPinggir.Checked = False Then Exit Sub
            xPro = 2
            ' The start point is shifted down by TxtPosGrsTutupBawah points from the cursor line.
            GarisVert = xApps.Selection.Information(WdInformation.wdVerticalPositionRelativeToPage) + TxtPosGrsTutupBawah.Text
            FirstLineIndent = xApps.Selection.Paragraphs.FirstLineIndent
            LeftIndent = xApps.Selection.ParagraphFormat.LeftIndent
            PosX = xApps.Selection.Information(WdInformation.wdHorizontalPositionRelativeToPage)
            BindingOffset = xApps.Selection.Information(WdInformation.wdHorizontalPositionRelativeToTextBoundary)

            xPro = 3
            ' Same horizontal start as GarisMiringAtas, offset by TxtPosGrsTutupAtas, so both
            ' slanted lines on a page begin at the same x when the indents match. Example: posX1
            ' 65 and TxtSudut 10 give a line from (65, y) to (135, y + 10).
            posX1 = PosX + FirstLineIndent + (LeftIndent - BindingOffset) - TxtPosGrsTutupAtas.Text
            posX2 = posX1 + 70
            SudutM = TxtSudut.Text

            'membuat garisnya
            xPro = 4
            With xApps.ActiveDocument.Shapes.AddLine(posX1, GarisVert, posX2, GarisVert + SudutM)
                .Select()
            End With

            xPro = 5
            If ChkMerah.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(255, 0, 0)
            End If
            If ChkBiru.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(0, 0, 255)
            End If
            If ChkHitam.Checked = True Then
                xApps.Selection.ShapeRange.Line.ForeColor.RGB = RGB(0, 0, 0)
            End If

            xPro = 6
            xApps.Selection.Collapse()
            xPro = 7
            ' The page number is placed while the cursor is still on the page's last line, so it
            ' takes that page's number.
            BuatNomorHalaman()
            System.Windows.Forms.Application.DoEvents()
            xApps = Nothing

        Catch ex As Exception
            MsgBox("GarisMiringBawah step " & xPro & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

End Class
