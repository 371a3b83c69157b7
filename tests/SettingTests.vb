Imports lorraLor

''' <summary>
''' Covers the document settings form opened by FungsiF2, its Proses and save buttons,
''' JadiNolMinSatu, and the general settings form reached from the utility form that FungsiF12
''' opens.
''' </summary>
Public Class SettingTests

    <Fact>
    Public Sub ProsesAppliesPaperMarginsFontAndOptionsToTheDocumentWithoutSaving()
        Host.Run(Sub()
                     Host.Keep(Sub()
                              Dim app As Microsoft.Office.Interop.Word.Application = Host.Start()
                              Dim doc As Microsoft.Office.Interop.Word.Document = Host.Open("Satu" & vbLf & vbLf & "Dua" & vbLf & vbLf & "Tiga")
                              ' The ini text is kept so the end of the test can prove Proses never
                              ' writes settings to disk.
                              Dim ini As String = IO.File.ReadAllText(INIFileName)
                              ' Revisions view is turned on first so the test can see Proses turn
                              ' it off.
                              app.ActiveWindow.View.ShowRevisionsAndComments = True
                              FungsiF2()
                              Dim f As FrmSettingAkta = Application.OpenForms.OfType(Of FrmSettingAkta)().Single()
                              ' Index 1 is the paper preset of 19.5 by 29.5 cm, which the
                              ' page-size check below expects.
                              f.CmbJenisKertas.SelectedIndex = 1
                              ' The margins mix comma and dot decimals; the expected values show
                              ' both are read as decimal points, so 1,5 and 2.5 give one and a
                              ' half and two and a half cm.
                              f.TxtBatasKiri.Text = "4" : f.TxtBatasKanan.Text = "1,5" : f.TxtBatasAtas.Text = "2.5" : f.TxtBatasBawah.Text = "2"
                              f.CmbFontType.Text = "Arial" : f.CmbFontSize.Text = "12,5" : f.CmbFontPosition.Text = "-1"
                              f.ChkHapusBaris.Checked = False : f.ChkTrackChanges.Checked = True
                              ' With blank-line removal off, Proses keeps all five paragraphs,
                              ' including the two empty ones.
                              f.CmdProses.PerformClick()
                              Assert.Equal(5, doc.Paragraphs.Count)
                              ' Running Proses again with removal on drops both empty paragraphs,
                              ' leaving three.
                              f.ChkHapusBaris.Checked = True
                              f.CmdProses.PerformClick()

                              Assert.Equal({"Satu" & vbCr, "Dua" & vbCr, "Tiga" & vbCr}, doc.Paragraphs.Cast(Of Microsoft.Office.Interop.Word.Paragraph)().Select(Function(p) p.Range.Text))
                              ' Expected sizes go through Word's own CentimetersToPoints, so they
                              ' compare in the same points Word stores.
                              Assert.Equal({19.5F, 29.5F, 4.0F, 1.5F, 2.5F, 2.0F}.Select(Function(cm) app.CentimetersToPoints(cm)),
                                           {doc.PageSetup.PageWidth, doc.PageSetup.PageHeight, doc.PageSetup.LeftMargin, doc.PageSetup.RightMargin, doc.PageSetup.TopMargin, doc.PageSetup.BottomMargin})
                              Dim font As Microsoft.Office.Interop.Word.Font = doc.Paragraphs(3).Range.Font
                              ' Size and position are compared as text, so the expected 12,5
                              ' relies on a culture whose decimal separator is a comma.
                              Assert.Equal({"Arial", "12,5", "-1"}, {font.Name, CStr(font.Size), CStr(font.Position)})
                              Assert.False(app.ActiveWindow.View.ShowRevisionsAndComments)
                              Assert.Equal(0, app.Selection.Start)
                              ' Proses leaves the ini text exactly as it was.
                              Assert.Equal(ini, IO.File.ReadAllText(INIFileName))
                          End Sub)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SimpanSettingWritesTheIniAndTheFormShowsItAfterANewStart()
        Host.Run(Sub()
                     Host.Keep(Sub()
                              FungsiF2()
                              Dim f As FrmSettingAkta = Application.OpenForms.OfType(Of FrmSettingAkta)().Single()
                              f.CmbJenisKertas.SelectedIndex = 1
                              ' Choosing a preset fills width and height: index 1 gives 19,5 by
                              ' 29,5 and index 0 gives 21 by 29,7.
                              Assert.Equal({"19,5", "29,5"}, {f.TxtLebar.Text, f.TxtPanjang.Text})
                              f.CmbJenisKertas.SelectedIndex = 0
                              Assert.Equal({"21", "29,7"}, {f.TxtLebar.Text, f.TxtPanjang.Text})
                              f.CmbJenisKertas.SelectedIndex = 1
                              ' Width is typed after choosing the preset, so the save keeps 20
                              ' while height keeps the preset's 29,5.
                              f.TxtLebar.Text = "20" : f.TxtBatasKanan.Text = "1,5" : f.CmbFontType.Text = "Arial"
                              f.ChkHapusBaris.Checked = True : f.ChkTrackChanges.Checked = False
                              Assert.Equal({"Simpan konfigurasi berhasil"}, Host.Answer("OK", Sub() f.CmdSimpanSetting.PerformClick()))
                              f.Close()

                              ' A new start: the settings come from the ini on disk, and the saved width outlasts the preset.
                              Cfg = New CfgApp : SudahInit = False
                              ' With Cfg replaced and SudahInit cleared, the values shown in the
                              ' reopened form have to come from the ini on disk.
                              FungsiF2()
                              f = Application.OpenForms.OfType(Of FrmSettingAkta)().Single()
                              Assert.Equal({"1", "20", "29,5", "1,5", "Arial", "True", "False"},
                                           {CStr(f.CmbJenisKertas.SelectedIndex), f.TxtLebar.Text, f.TxtPanjang.Text, f.TxtBatasKanan.Text, f.CmbFontType.Text, CStr(f.ChkHapusBaris.Checked), CStr(f.ChkTrackChanges.Checked)})
                              ' The checked box is stored as -1, the form JadiNolMinSatu gives for
                              ' True.
                              Assert.Equal("-1", Cfg.Akta.HapusBarisKosong)
                          End Sub)
                 End Sub)
    End Sub

    <Fact>
    Public Sub JadiNolMinSatuGivesMinusOneForTrueAndFailsOnOtherText()
        ' True and 1 both map to -1, False and 0 to 0; text such as ya that cannot be read as a
        ' boolean throws InvalidCastException.
        Assert.Equal({"-1", "-1", "0", "0"}, {JadiNolMinSatu("True"), JadiNolMinSatu("1"), JadiNolMinSatu("False"), JadiNolMinSatu("0")})
        Assert.Throws(Of InvalidCastException)(Function() JadiNolMinSatu("ya"))
    End Sub

    <Fact>
    Public Sub SettingSimpanSavesOpsiHariAndBulanAndStopsAtTheFirstEmptyBox()
        Host.Run(Sub()
                     Host.Keep(Sub()
                              FungsiF12()
                              ' The general settings form opens through the Setting button of the
                              ' utility form that FungsiF12 shows.
                              Application.OpenForms.OfType(Of FrmUtility)().Single().CmdSetting.PerformClick()
                              Dim f As FrmSetting = Application.OpenForms.OfType(Of FrmSetting)().Single()
                              f.TxtPemisahJam.Text = ":" : f.CboZonaWaktu.Text = "WITA" : f.TxtWita.Text = "Waktu Tengah"
                              f.TxtTitikKoma.Text = "," : f.CmbHariPertama.SelectedIndex = 1 : f.TxtJanuari.Text = "Jan"
                              ' The second day and month format option is saved as FormatHariBulan
                              ' 2.
                              f.OptFormatHariBulan2.Checked = True
                              Assert.Equal({"Setting sudah berhasil disimpan"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))

                              ' A fresh CfgApp read again by LoadConfig proves the values reached
                              ' the file, not just memory.
                              Cfg = New CfgApp
                              Assert.True(LoadConfig())
                              Assert.Equal({":", "WITA", "Waktu Tengah", ",", "1", "Jan", "2"},
                                           {Cfg.Opsi.PemisahJam, Cfg.Opsi.ZonaWaktu, Cfg.Opsi.WITA, Cfg.Opsi.TitikKoma, CStr(Cfg.Hari.Pertama), Cfg.Bulan.Januari, Cfg.Opsi.FormatHariBulan})

                              ' Boxes are checked in the order of the tabs, and nothing is saved while one is empty.
                              Dim ini As String = IO.File.ReadAllText(INIFileName)
                              ' The separator change is a marker for whether anything got saved,
                              ' while the Januari and WITA boxes are emptied; the WITA box is
                              ' reported first because the checks follow the tab order.
                              f.TxtPemisahJam.Text = "-" : f.TxtJanuari.Text = "" : f.TxtWita.Text = ""
                              Assert.Equal({"Inputan Kepanjangan WITA wajib diisi"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))
                              Assert.Same(f.TxtWita, f.ActiveControl)
                              f.TxtWita.Text = "Waktu Tengah"
                              ' Once WITA is filled, the next empty box in order, Januari, is
                              ' reported.
                              Assert.Equal({"Inputan Bulan Januari wajib diisi"}, Host.Answer("OK", Sub() f.CmdSimpan.PerformClick()))
                              ' The ini still matches the earlier copy, so neither refused click
                              ' saved the changed separator.
                              Assert.Equal(ini, IO.File.ReadAllText(INIFileName))
                          End Sub)
                 End Sub)
    End Sub

End Class
