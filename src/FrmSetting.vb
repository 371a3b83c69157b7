''' <summary>
''' Lets the user view and edit the program's shared Cfg settings: time wording and zones, currency
''' text, day and month names, and several yes/no layout flags. Load copies Cfg.Opsi, Cfg.Hari and
''' Cfg.Bulan into radio buttons, text boxes and a combo box. CmdSimpan checks every text field,
''' copies the controls back into Cfg, and calls SimpanConfigMinutaDkk to save them. Both handlers
''' keep a step number in intTahap, so an error message names the step that failed. A one-shot timer
''' and the tab control's Click handler only move keyboard focus.
''' </summary>
Public Class FrmSetting
    Private Sub FrmSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Step counter that is updated before each block, so the Catch message can name the stage
        ' that threw, for example "Form_Load step 12".
        Dim intTahap As Integer = 0

        Try
            intTahap = 1
            ' InitApp(True) must succeed before Cfg is read; on failure the form closes at once
            ' and no control is filled.
            If Not InitApp(True) Then
                Me.Close()
                Exit Sub
            End If

            intTahap = 2
            Me.Text = GetJudul("Setting", True)
            Me.Icon = FrmUtamaX.Icon

            ' Step 3 holds no work, so an error report never names step 3.
            intTahap = 3

            intTahap = 4
            ' The compare ignores case, and any stored value other than "pukul" (empty included)
            ' selects OptJam, so one of the pair is always checked.
            If LCase(Cfg.Opsi.JamPukul) = "pukul" Then
                OptPukul.Checked = True
            Else
                OptJam.Checked = True
            End If

            intTahap = 5
            If LCase(Cfg.Opsi.LebihLewat) = "lebih" Then
                OptLWLebih.Checked = True
            Else
                OptLWLewat.Checked = True
            End If

            intTahap = 6
            ' Each numeric flag follows the same rule: 0 checks the "Tidak" option and any other
            ' value checks the "Ya" option, which matches the "0" and "-1" strings that CmdSimpan
            ' writes.
            If Cfg.Opsi.AngkaLaluTerbilang = 0 Then
                OptAngkaLaluTerbilangTidak.Checked = True
            Else
                OptAngkaLaluTerbilangYa.Checked = True
            End If

            intTahap = 7
            If Cfg.Opsi.SpasiSetelahUang = 0 Then
                OptStlhMataUangTidak.Checked = True
            Else
                OptStlhMataUangYa.Checked = True
            End If

            intTahap = 8
            ' There is no Case Else, so a stored value other than koma, lebih or dan leaves all
            ' three options unchecked. If the user then picks none, CmdSimpan writes an empty
            ' string back to KomaLebih.
            Select Case LCase(Cfg.Opsi.KomaLebih)
                Case "koma" : OptKomaLebihKoma.Checked = True
                Case "lebih" : OptKomaLebihLebih.Checked = True
                Case "dan" : OptKomaLebihDan.Checked = True
            End Select

            intTahap = 9
            If Cfg.Opsi.PlusTengahkan = 0 Then
                OptPlusTengahTidak.Checked = True
            Else
                OptPlusTengahYa.Checked = True
            End If

            intTahap = 10
            If Cfg.Opsi.PlusTengahkanJudul = 0 Then
                OptPlusTengahJudulTidak.Checked = True
            Else
                OptPlusTengahJudulYa.Checked = True
            End If

            intTahap = 11
            If Cfg.Opsi.GarisDatarPakaiLine = 0 Then
                OptGrsDatarTidak.Checked = True
            Else
                OptGrsDatarYa.Checked = True
            End If

            intTahap = 12
            ' CInt throws if FormatHariBulan is not numeric, which ends loading with a "step 12"
            ' message and closes the form. A number outside 0 to 3 leaves all four options
            ' unchecked.
            Select Case CInt(Cfg.Opsi.FormatHariBulan)
                Case 0 : OptFormatHariBulan0.Checked = True
                Case 1 : OptFormatHariBulan1.Checked = True
                Case 2 : OptFormatHariBulan2.Checked = True
                Case 3 : OptFormatHariBulan3.Checked = True
            End Select

            intTahap = 13
            If Cfg.Opsi.TambahSpasiSebelumGarisDatar = 0 Then
                OptSblmGarisDatarTidak.Checked = True
            Else
                OptSblmGarisDatarYa.Checked = True
            End If

            intTahap = 14
            If Cfg.Opsi.AturIndentOtomatis = 0 Then
                OptIndentTidak.Checked = True
            Else
                OptIndentYa.Checked = True
            End If

            intTahap = 15
            TxtPemisahJam.Text = Cfg.Opsi.PemisahJam
            CboZonaWaktu.Text = Cfg.Opsi.ZonaWaktu
            TxtWib.Text = Cfg.Opsi.WIB
            TxtWit.Text = Cfg.Opsi.WIT
            TxtWita.Text = Cfg.Opsi.WITA
            TxtMataUang.Text = Cfg.Opsi.MataUang
            TxtMataUangSimbol.Text = Cfg.Opsi.MataUangSimbol
            TxtTitikKoma.Text = Cfg.Opsi.TitikKoma

            intTahap = 16
            ' Cfg.Hari.Pertama is used directly as a list index; a value outside -1 to the item
            ' count minus one makes SelectedIndex throw, which is reported as step 16.
            CmbHariPertama.SelectedIndex = Cfg.Hari.Pertama
            TxtMinggu.Text = Cfg.Hari.Minggu
            TxtSenin.Text = Cfg.Hari.Senin
            TxtSelasa.Text = Cfg.Hari.Selasa
            TxtRabu.Text = Cfg.Hari.Rabu
            TxtKamis.Text = Cfg.Hari.Kamis
            TxtJumat.Text = Cfg.Hari.Jumat
            TxtSabtu.Text = Cfg.Hari.Sabtu

            intTahap = 17
            TxtJanuari.Text = Cfg.Bulan.Januari
            TxtFebruari.Text = Cfg.Bulan.Februari
            TxtMaret.Text = Cfg.Bulan.Maret
            TxtApril.Text = Cfg.Bulan.April
            TxtMei.Text = Cfg.Bulan.Mei
            TxtJuni.Text = Cfg.Bulan.Juni
            TxtJuli.Text = Cfg.Bulan.Juli
            TxtAgustus.Text = Cfg.Bulan.Agustus
            TxtSeptember.Text = Cfg.Bulan.September
            TxtOktober.Text = Cfg.Bulan.Oktober
            ' The TxtNovember box is bound to the Cfg field named Nopember, and CmdSimpan uses the
            ' same pairing.
            TxtNovember.Text = Cfg.Bulan.Nopember
            TxtDesember.Text = Cfg.Bulan.Desember
        Catch ex As Exception
            ' Any failure reports the step and closes the form, so the user never works on a form
            ' that was only partly filled.
            MsgBox("Form_Load step " & intTahap & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
            Me.Close()
        End Try
    End Sub

    Private Sub CmdSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSimpan.Click
        Dim intTahap As Integer = 0
        ' Both stay empty if none of their options is checked, and that empty value is then
        ' written into Cfg.
        Dim KomaLebih As String = ""
        Dim FormatHariBulan As String = ""

        Try
            intTahap = 1
            ' Every check runs before any Cfg field is assigned, so a blank field leaves Cfg
            ' unchanged. Checks run in screen order: the first empty box gets a message and focus,
            ' and the handler stops. Only zero length is rejected, so text made of spaces passes.
            If Len(TxtPemisahJam.Text) = 0 Then
                MsgBox("Inputan Pemisah Jam wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtPemisahJam.Focus()
                Exit Sub
            End If

            If Len(TxtWib.Text) = 0 Then
                MsgBox("Inputan Kepanjangan WIB wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtWib.Focus()
                Exit Sub
            End If

            If Len(TxtWit.Text) = 0 Then
                MsgBox("Inputan Kepanjangan WIT wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtWit.Focus()
                Exit Sub
            End If

            If Len(TxtWita.Text) = 0 Then
                MsgBox("Inputan Kepanjangan WITA wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtWita.Focus()
                Exit Sub
            End If

            If Len(TxtMataUang.Text) = 0 Then
                MsgBox("Inputan Mata Uang wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtMataUang.Focus()
                Exit Sub
            End If

            If Len(TxtMataUangSimbol.Text) = 0 Then
                MsgBox("Inputan Simbol Mata Uang wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtMataUangSimbol.Focus()
                Exit Sub
            End If

            If Len(TxtTitikKoma.Text) = 0 Then
                MsgBox("Inputan Informasi Setelah Uang wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtTitikKoma.Focus()
                Exit Sub
            End If

            ' Step 2 covers the seven day-name boxes and step 3 the twelve month-name boxes, so a
            ' failure message narrows down which group was being checked.
            intTahap = 2
            If Len(TxtMinggu.Text) = 0 Then
                MsgBox("Inputan Hari Minggu wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtMinggu.Focus()
                Exit Sub
            End If

            If Len(TxtSenin.Text) = 0 Then
                MsgBox("Inputan Hari Senin wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtSenin.Focus()
                Exit Sub
            End If

            If Len(TxtSelasa.Text) = 0 Then
                MsgBox("Inputan Hari Selasa wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtSelasa.Focus()
                Exit Sub
            End If

            If Len(TxtRabu.Text) = 0 Then
                MsgBox("Inputan Hari Rabu wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtRabu.Focus()
                Exit Sub
            End If

            If Len(TxtKamis.Text) = 0 Then
                MsgBox("Inputan Hari Kamis wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtKamis.Focus()
                Exit Sub
            End If

            If Len(TxtJumat.Text) = 0 Then
                MsgBox("Inputan Hari Jumat wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtJumat.Focus()
                Exit Sub
            End If

            If Len(TxtSabtu.Text) = 0 Then
                MsgBox("Inputan Hari Sabtu wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtSabtu.Focus()
                Exit Sub
            End If

            intTahap = 3
            If Len(TxtJanuari.Text) = 0 Then
                MsgBox("Inputan Bulan Januari wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtJanuari.Focus()
                Exit Sub
            End If

            If Len(TxtFebruari.Text) = 0 Then
                MsgBox("Inputan Bulan Februari wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtFebruari.Focus()
                Exit Sub
            End If

            If Len(TxtMaret.Text) = 0 Then
                MsgBox("Inputan Bulan Maret wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtMaret.Focus()
                Exit Sub
            End If

            If Len(TxtApril.Text) = 0 Then
                MsgBox("Inputan Bulan April wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtApril.Focus()
                Exit Sub
            End If

            If Len(TxtMei.Text) = 0 Then
                MsgBox("Inputan Bulan Mei wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtMei.Focus()
                Exit Sub
            End If

            If Len(TxtJuni.Text) = 0 Then
                MsgBox("Inputan Bulan Juni wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtJuni.Focus()
                Exit Sub
            End If

            If Len(TxtJuli.Text) = 0 Then
                MsgBox("Inputan Bulan Juli wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtJuli.Focus()
                Exit Sub
            End If

            If Len(TxtAgustus.Text) = 0 Then
                MsgBox("Inputan Bulan Agustus wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtAgustus.Focus()
                Exit Sub
            End If

            If Len(TxtSeptember.Text) = 0 Then
                MsgBox("Inputan Bulan September wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtSeptember.Focus()
                Exit Sub
            End If

            If Len(TxtOktober.Text) = 0 Then
                MsgBox("Inputan Bulan Oktober wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtOktober.Focus()
                Exit Sub
            End If

            If Len(TxtNovember.Text) = 0 Then
                MsgBox("Inputan Bulan November wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtNovember.Focus()
                Exit Sub
            End If

            If Len(TxtDesember.Text) = 0 Then
                MsgBox("Inputan Bulan Desember wajib diisi", MsgBoxStyle.Information, NamaAplikasi)
                TxtDesember.Focus()
                Exit Sub
            End If

            intTahap = 4
            ' These are separate If statements, not ElseIf, so if more than one option were
            ' checked, the last one tested would win. Grouped radio buttons normally allow only
            ' one.
            If OptKomaLebihKoma.Checked Then KomaLebih = "koma"
            If OptKomaLebihLebih.Checked Then KomaLebih = "lebih"
            If OptKomaLebihDan.Checked Then KomaLebih = "dan"

            If OptFormatHariBulan0.Checked Then FormatHariBulan = "0"
            If OptFormatHariBulan1.Checked Then FormatHariBulan = "1"
            If OptFormatHariBulan2.Checked Then FormatHariBulan = "2"
            If OptFormatHariBulan3.Checked Then FormatHariBulan = "3"

            Cfg.Opsi.PemisahJam = TxtPemisahJam.Text
            ' IIf evaluates both branches and returns Object, which is then converted to the
            ' field's type. Each flag below is written as "-1" when its "Ya" option is checked and
            ' "0" otherwise.
            Cfg.Opsi.JamPukul = IIf(OptPukul.Checked = True, "pukul", "jam")
            Cfg.Opsi.LebihLewat = IIf(OptLWLebih.Checked = True, "lebih", "lewat")
            Cfg.Opsi.ZonaWaktu = CboZonaWaktu.Text
            Cfg.Opsi.WIB = TxtWib.Text
            Cfg.Opsi.WITA = TxtWita.Text
            Cfg.Opsi.WIT = TxtWit.Text
            ' Only the "Ya" option is tested here. For example, with OptAngkaLaluTerbilangTidak
            ' checked the value is "0", and Load maps that back to the "Tidak" option.
            Cfg.Opsi.AngkaLaluTerbilang = IIf(OptAngkaLaluTerbilangYa.Checked = True, "-1", "0")
            Cfg.Opsi.MataUang = TxtMataUang.Text
            Cfg.Opsi.MataUangSimbol = TxtMataUangSimbol.Text
            Cfg.Opsi.SpasiSetelahUang = IIf(OptStlhMataUangYa.Checked = True, "-1", "0")
            Cfg.Opsi.TitikKoma = TxtTitikKoma.Text

            Cfg.Opsi.KomaLebih = KomaLebih
            Cfg.Opsi.PlusTengahkan = IIf(OptPlusTengahYa.Checked = True, "-1", "0")
            Cfg.Opsi.PlusTengahkanJudul = IIf(OptPlusTengahJudulYa.Checked = True, "-1", "0")
            Cfg.Opsi.GarisDatarPakaiLine = IIf(OptGrsDatarYa.Checked = True, "-1", "0")
            Cfg.Opsi.FormatHariBulan = FormatHariBulan
            Cfg.Opsi.TambahSpasiSebelumGarisDatar = IIf(OptSblmGarisDatarYa.Checked = True, "-1", "0")

            Cfg.Opsi.AturIndentOtomatis = IIf(OptIndentYa.Checked = True, "-1", "0")

            intTahap = 5
            ' The combo index is stored as a number, which Load later assigns straight back to
            ' SelectedIndex.
            Cfg.Hari.Pertama = CmbHariPertama.SelectedIndex
            Cfg.Hari.Minggu = TxtMinggu.Text
            Cfg.Hari.Senin = TxtSenin.Text
            Cfg.Hari.Selasa = TxtSelasa.Text
            Cfg.Hari.Rabu = TxtRabu.Text
            Cfg.Hari.Kamis = TxtKamis.Text
            Cfg.Hari.Jumat = TxtJumat.Text
            Cfg.Hari.Sabtu = TxtSabtu.Text

            intTahap = 6
            Cfg.Bulan.Januari = TxtJanuari.Text
            Cfg.Bulan.Februari = TxtFebruari.Text
            Cfg.Bulan.Maret = TxtMaret.Text
            Cfg.Bulan.April = TxtApril.Text
            Cfg.Bulan.Mei = TxtMei.Text
            Cfg.Bulan.Juni = TxtJuni.Text
            Cfg.Bulan.Juli = TxtJuli.Text
            Cfg.Bulan.Agustus = TxtAgustus.Text
            Cfg.Bulan.September = TxtSeptember.Text
            Cfg.Bulan.Oktober = TxtOktober.Text
            Cfg.Bulan.Nopember = TxtNovember.Text
            Cfg.Bulan.Desember = TxtDesember.Text

            intTahap = 7
            ' Cfg has already been changed in memory before this call. If the save returns False,
            ' no success message is shown, but the new values stay in Cfg for the rest of the
            ' session.
            If SimpanConfigMinutaDkk() Then
                MsgBox("Setting sudah berhasil disimpan", MsgBoxStyle.Information, NamaAplikasi)
            End If
        Catch ex As Exception
            ' An exception after step 4 has begun can leave Cfg only partly updated, and the
            ' message names the step where it stopped. Unlike Load, this handler keeps the form
            ' open so the user can try again.
            MsgBox("CmdSimpan_Click step " & intTahap & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTutup.Click
        ' Closing does not undo anything: values are written into Cfg only by CmdSimpan, so edits
        ' that were not saved are dropped with the form.
        Me.Close()
    End Sub

    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' The timer turns itself off first, so it sets focus only once each time it is enabled.
        ' Using the tick lets the form be shown before Focus is called on its first field.
        TimerStart.Enabled = False
        TxtPemisahJam.Focus()
    End Sub

    Private Sub SSTab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSTab1.Click
        ' Each tab index moves focus to a control on that tab: a text box, a combo box, or the
        ' "Ya" option of the first pair, whatever is currently checked. Indexes above 4 fall
        ' through and focus does not move. The handler runs on Click, so changing tabs from the
        ' keyboard does not trigger it.
        Select Case SSTab1.SelectedIndex
            Case 0 : TxtPemisahJam.Focus()
            Case 1 : CmbHariPertama.Focus()
            Case 2 : TxtJanuari.Focus()
            Case 3 : OptAngkaLaluTerbilangYa.Focus()
            Case 4 : OptPlusTengahYa.Focus()
        End Select
    End Sub
End Class
