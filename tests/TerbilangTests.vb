Imports lorraLor

Public Class TerbilangTests

    ''' <summary>
    ''' Returns the one open form of type T; Single throws when none or more than one is open.
    ''' </summary>
    Private Shared Function Dialog(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub AngkaDialogTypesTheAmountAtTheCursorAndCloses()
        Host.Run(Sub()
                     Dim doc = Host.Open("Harga  tunai.")
                     ' The text has two spaces, and position 6 lies between them, so the inserted
                     ' amount gets one space on each side.
                     doc.Range(6, 6).Select()
                     FungsiF4()
                     ' FungsiF4 is called twice, yet Dialog's Single requires exactly one dialog
                     ' to be open afterwards.
                     FungsiF4()
                     Dim f As FrmTerbilangAngka = Dialog(Of FrmTerbilangAngka)()
                     ' The dialog takes its icon from the main form.
                     Assert.Same(FrmUtamaX.Icon, f.Icon)
                     Assert.Equal("WIB", f.CboJam.Text)
                     f.ChkPropercase.Checked = False
                     f.TxtAngka.Text = "1500000"
                     f.CmdProses.PerformClick()
                     ' Without propercase the words stay lower case; the amount gets Rp. with no
                     ' space and dots between thousands.
                     Assert.Equal("Harga Rp.1.500.000 (satu juta lima ratus ribu rupiah) tunai." & vbCr, doc.Content.Text)
                     ' Proses closes the dialog after typing.
                     Assert.False(Application.OpenForms.OfType(Of FrmTerbilangAngka)().Any())
                 End Sub)
    End Sub

    <Fact>
    Public Sub AngkaDialogKeepsZoneAndUnitCodesUnderPropercaseAndStaysOnAnEmptyBox()
        Host.Run(Sub()
                     Dim doc = Host.Open("")
                     FungsiF4()
                     Dim f As FrmTerbilangAngka = Dialog(Of FrmTerbilangAngka)()
                     ' An empty box only shows a message, leaving the dialog open and the document
                     ' unchanged.
                     Assert.Equal({"Isian angka harus diisi"}, Host.Answer("OK", Sub() f.CmdProses.PerformClick()))
                     Assert.Equal(vbCr, doc.Content.Text)
                     ' The second option reads 0915 as a time and appends the chosen zone; the
                     ' third reads 250 as an area in square metres.
                     f.OptionButton2.Checked = True
                     f.CboJam.SelectedItem = "WITA"
                     f.TxtAngka.Text = "0915"
                     f.CmdProses.PerformClick()
                     ' Proses closed the dialog, so FungsiF4 has to open a new one.
                     FungsiF4()
                     f = Dialog(Of FrmTerbilangAngka)()
                     f.OptionButton3.Checked = True
                     f.TxtAngka.Text = "250"
                     f.CmdProses.PerformClick()
                     ' Propercase, on by default, capitalises each word but keeps the zone code
                     ' and unit symbol as typed; the two results follow each other with no
                     ' separator.
                     Assert.Equal("Pukul 09.15 WITA (Sembilan Lewat Lima Belas Menit Waktu Indonesia Bagian Tengah)250 m² (Dua Ratus Lima Puluh Meter Persegi)" & vbCr, doc.Content.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TanggalDialogTypesTheDateInWordsAtTheCursor()
        Host.Run(Sub()
                     Dim doc = Host.Open("Pada  hadir.")
                     ' Position 5 lies between the two spaces after Pada.
                     doc.Range(5, 5).Select()
                     FungsiF5()
                     FungsiF5()
                     Dim f As FrmTerbilangTgl = Dialog(Of FrmTerbilangTgl)()
                     Assert.Same(FrmUtamaX.Icon, f.Icon)
                     ' The day, month and year boxes open on today's date.
                     Assert.Equal(Now.ToString("dd-MM-yyyy"), f.TxtTgl.Text & "-" & f.TxtBulan.Text & "-" & f.TxtTahun.Text)
                     f.TxtTgl.Text = "17" : f.TxtBulan.Text = "08" : f.TxtTahun.Text = "2026"
                     f.CmdProses.PerformClick()
                     Assert.Equal("Pada Senin, Tanggal 17-08-2026 (Tujuh Belas Agustus Tahun Dua Ribu Dua Puluh Enam) hadir." & vbCr, doc.Content.Text)
                     Assert.False(Application.OpenForms.OfType(Of FrmTerbilangTgl)().Any())
                     ' TerbilangTgl, which the dialog calls first, gives its text back through its result.
                     Dim hasil As String = ""
                     ' TerbilangTgl takes a year-month-day string, returns True on success and
                     ' writes the text into its ByRef argument, placing the numeric date after the
                     ' words.
                     Assert.True(TerbilangTgl("2026-08-17", hasil))
                     Assert.Equal("Senin, tanggal tujuh belas Agustus tahun dua ribu dua puluh enam (17-08-2026)", hasil)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TanggalDialogFollowsItsOptionsAndRefusesAnImpossibleDate()
        Host.Run(Sub()
                     Dim doc = Host.Open("")
                     ' AngkaLaluTerbilang is changed on the shared Cfg, so Finally puts the old
                     ' value back for later tests.
                     Dim before As String = Cfg.Opsi.AngkaLaluTerbilang
                     Try
                         Cfg.Opsi.AngkaLaluTerbilang = "0"
                         FungsiF5()
                         Dim f As FrmTerbilangTgl = Dialog(Of FrmTerbilangTgl)()
                         ' With the option at 0 the dialog opens with OptSebelum checked, and the
                         ' words then come before the numeric date.
                         Assert.True(f.OptSebelum.Checked)
                         f.TxtTgl.Text = "31" : f.TxtBulan.Text = "02" : f.TxtTahun.Text = "2026"
                         ' Day 31 in month 2 is refused as an impossible date before anything is
                         ' typed.
                         Assert.Equal({"Isian harus berisi tanggal yang benar"}, Host.Answer("OK", Sub() f.CmdProses.PerformClick()))
                         f.TxtTgl.Text = ""
                         ' An empty day box gets its own message, and neither refusal typed
                         ' anything.
                         Assert.Equal({"Tanggal harus diisi"}, Host.Answer("OK", Sub() f.CmdProses.PerformClick()))
                         Assert.Equal(vbCr, doc.Content.Text)
                         ' The year box keeps its earlier value.
                         f.TxtTgl.Text = "17" : f.TxtBulan.Text = "08"
                         f.ChkTambahHari.Checked = False
                         f.ChkTambahTahun.Checked = False
                         ' With no weekday, no word tahun and no propercase, the text starts with
                         ' tanggal and the year words follow the month directly.
                         f.ChkPropercase.Checked = False
                         f.CmdProses.PerformClick()
                         FungsiF5()
                         f = Dialog(Of FrmTerbilangTgl)()
                         f.TxtTgl.Text = "01" : f.TxtBulan.Text = "01" : f.TxtTahun.Text = "2026"
                         ' Clearing ChkTambahUraian drops the words, leaving the weekday, tanggal
                         ' and the numeric date.
                         f.ChkTambahUraian.Checked = False
                         f.ChkPropercase.Checked = False
                         f.CmdProses.PerformClick()
                         ' The second result follows the first with no separator.
                         Assert.Equal("tanggal tujuh belas Agustus dua ribu dua puluh enam (17-08-2026)Kamis, tanggal 01-01-2026" & vbCr, doc.Content.Text)
                     Finally
                         Cfg.Opsi.AngkaLaluTerbilang = before
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Public Sub TerbilangSpellsEachLevel()
        ' Keys are Double so that trillions fit; 0 gives an empty string, and a leading 1 becomes
        ' se- before puluh, belas, ratus and ribu, so 1011 gives seribu sebelas, but juta takes
        ' satu.
        Dim cases As New Dictionary(Of Double, String) From {
            {0, ""}, {7, "tujuh"}, {10, "sepuluh"}, {11, "sebelas"}, {15, "lima belas"}, {40, "empat puluh"},
            {99, "sembilan puluh sembilan"}, {100, "seratus"}, {118, "seratus delapan belas"}, {305, "tiga ratus lima"},
            {1000, "seribu"}, {1011, "seribu sebelas"}, {2500, "dua ribu lima ratus"}, {110000, "seratus sepuluh ribu"},
            {1000000, "satu juta"}, {21000300, "dua puluh satu juta tiga ratus"},
            {3000000005, "tiga milyar lima"}, {2000000000000, "dua trilyun"},
            {1234567890123, "satu trilyun dua ratus tiga puluh empat milyar lima ratus enam puluh tujuh juta delapan ratus sembilan puluh ribu seratus dua puluh tiga"}}
        For Each c In cases
            Assert.Equal(c.Value, Terbilang(c.Key))
        Next
    End Sub

    <Fact>
    Public Sub TerbilangPlusWritesEachKindAndRefusesBadInput()
        Host.Run(Sub()
                     Host.Start()
                     ' Cfg.Opsi is put back in Finally because the space and separator options are
                     ' changed below.
                     Dim before As CfgOpsi = Cfg.Opsi
                     Dim hasil As String = ""
                     Try
                         ' Digits after the comma are spelled separately after lebih: 1500000,25
                         ' gives satu juta lima ratus ribu lebih dua puluh lima rupiah.
                         Assert.True(TerbilangPlus("1500000,25", "Uang", hasil))
                         Assert.Equal("Rp.1.500.000,25 (satu juta lima ratus ribu lebih dua puluh lima rupiah)", hasil)
                         ' SpasiSetelahUang -1 adds a space after Rp., and TitikKoma ,- is
                         ' appended after a whole amount.
                         Cfg.Opsi.SpasiSetelahUang = "-1" : Cfg.Opsi.TitikKoma = ",-"
                         Assert.True(TerbilangPlus("12000", "Uang", hasil))
                         Assert.Equal("Rp. 12.000,- (dua belas ribu rupiah)", hasil)
                         ' Kind M2 adds m² and meter persegi; None gives only the grouped number
                         ' and its words.
                         Assert.True(TerbilangPlus("250,5", "M2", hasil))
                         Assert.Equal("250,5 m² (dua ratus lima puluh lebih lima meter persegi)", hasil)
                         Assert.True(TerbilangPlus("2500", "None", hasil))
                         Assert.Equal("2.500 (dua ribu lima ratus)", hasil)
                         ' Each bad input returns False and shows one message, and hasil keeps the
                         ' previous result.
                         Dim msgs = Host.Answer("OK", Sub()
                                                         Assert.False(TerbilangPlus("", "Uang", hasil))
                                                         Assert.False(TerbilangPlus("12a", "Uang", hasil))
                                                     End Sub)
                         Assert.Equal({"Isian angka harus diisi", "Isian angka harus berupa angka"}, msgs)
                         Assert.Equal("2.500 (dua ribu lima ratus)", hasil)
                     Finally
                         Cfg.Opsi = before
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Public Sub TerbilangJamTakesBothFormatsFallsBackToWibAndRefusesOthers()
        Host.Run(Sub()
                     Host.Start()
                     Dim hasil As String = ""
                     ' Four digits with no colon are read as HHMM; 09 is spelled sembilan and the
                     ' minutes follow lewat.
                     Assert.True(TerbilangJam("0915", hasil, "WIT"))
                     Assert.Equal("pukul 09.15 WIT (sembilan lewat lima belas menit Waktu Indonesia bagian Timur)", hasil)
                     ' An unknown zone code falls back to WIB, and a whole hour is spelled without
                     ' lewat or minutes.
                     Assert.True(TerbilangJam("12:00", hasil, "XYZ"))
                     Assert.Equal("pukul 12.00 WIB (dua belas Waktu Indonesia bagian Barat)", hasil)
                     Dim msgs = Host.Answer("OK", Sub()
                                                     ' Empty text gets its own message; three digits,
                                                     ' 12a5, a dash, or two colons fail the format check;
                                                     ' ab:cd passes the format check but fails the number
                                                     ' check.
                                                     For Each bad In {"", "915", "12a5", "12-15", "1:2:3", "ab:cd"}
                                                         Assert.False(TerbilangJam(bad, hasil, "WIB"))
                                                     Next
                                                 End Sub)
                     Dim format As String = "Isian angka harus pakai format jam dan menit (HH:MM). Contoh untuk jam 12 lebih 15 menit ditulis 12:15 atau 1215"
                     Assert.Equal({"Isian angka harus diisi", format, format, format, format, "Angka pertama dan kedua harus berupa angka"}, msgs)
                     ' The failed calls leave hasil as the last good result.
                     Assert.Equal("pukul 12.00 WIB (dua belas Waktu Indonesia bagian Barat)", hasil)
                 End Sub)
    End Sub

    <Fact>
    Public Sub HariAndBulanUseTheConfiguredNamesAndCasing()
        Host.Run(Sub()
                     Host.Start()
                     ' Cfg itself is put back in Finally because names and format options are
                     ' changed on it.
                     Dim before As CfgApp = Cfg
                     Try
                         Cfg.Hari.Senin = "hari senin" : Cfg.Bulan.Agustus = "agustus"
                         ' A configured name is used exactly as stored while FormatHariBulan keeps
                         ' its current value.
                         Assert.Equal("hari senin", NamaHari(#8/17/2026#))
                         Cfg.Opsi.FormatHariBulan = "1"
                         ' Format 1 capitalises each word, format 2 gives upper case and format 3
                         ' gives lower case.
                         Assert.Equal("Hari Senin", NamaHari(#8/17/2026#))
                         Cfg.Opsi.FormatHariBulan = "2"
                         Assert.Equal("AGUSTUS", NamaBulan(8))
                         Cfg.Opsi.FormatHariBulan = "3"
                         Assert.Equal("desember", NamaBulan(12))
                         ' Month 13 gives an empty string instead of an error.
                         Assert.Equal("", NamaBulan(13))
                     Finally
                         Cfg = before
                     End Try
                 End Sub)
    End Sub

End Class
