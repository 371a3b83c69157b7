' Holds the program's global settings: fixed values, registration state, one shared Cfg record of
' text settings, and the SMTP values that SendEmail uses. InitApp runs LoadConfig once. LoadConfig
' points xLokasi at a fixed folder, reads each INI section into the matching part of Cfg with a
' default for every missing key, and overrides some Mail* fields from the [Email] section. The
' SimpanConfig* functions write parts of Cfg back with WriteINI, rebuilding the file path from
' xLokasi, so LoadConfig must run before any save to target the same file. GetJudul builds window
' titles from StrVersi and SdhRegistrasi, and the Boolean functions show the error and return
' False when a step fails.
Imports System.Windows.Forms.Form
Imports lorraLor.FrmUtama

Public Module ModConfig

    Public NamaAplikasi As String = "talriNix Ms Word"
    Public StrVersi As String = "4.1.0"
    Public KodePengacak As String = "YOUR_SCRAMBLE_KEY"
    ''' <summary>
    ''' GetJudul reads this flag to choose between "Registered" and "Not Registered" in every title
    ''' it builds.
    ''' </summary>
    Public SdhRegistrasi As Boolean = False
    Public HardwareId As String = "Belum diset"
    Public InfoRegistrasi As String = ""
    ''' <summary>
    ''' Set only by LoadConfig and always ending in a backslash, because LoadConfig and each save
    ''' append the bare file name "talriNix.ini" to it.
    ''' </summary>
    Public xLokasi As String
    ''' <summary>
    ''' Becomes True only after a successful LoadConfig inside InitApp; from then on InitApp returns
    ''' True without reading the INI file again.
    ''' </summary>
    Public SudahInit As Boolean
    Public DipanggilFrmUtama As Boolean
    ''' <summary>
    ''' As a module field initializer, this form instance is created when the module is first used,
    ''' not when the form is first needed.
    ''' </summary>
    Public FrmUtamaX As New FrmUtama


    Public Structure CfgProfil
        Dim Nama As String
        Dim Email As String
        Dim Layanan As String
    End Structure


    ''' <summary>
    ''' All values stay as the text read from the INI file, including decimals written with a comma
    ''' such as "29,7" and "12,5", so any numeric use depends on how the text is later parsed.
    ''' </summary>
    Public Structure CfgAkta
        Dim Kertas As String
        Dim BatasKiri As String
        Dim BatasKanan As String
        Dim BatasAtas As String
        Dim BatasBawah As String
        Dim LebarKertas As String
        Dim PanjangKertas As String
        Dim UkuranHuruf As String
        Dim JenisHuruf As String
        Dim HapusBarisKosong As String
        Dim HapusTrackChanges As String
        Dim HapusTabStops As String
        Dim PosisiHuruf As String
        Dim UkuranGarisDatar As String
    End Structure


    ''' <summary>
    ''' Switch-like fields hold text such as "0", "1", "-1" or "2", as LoadConfig's defaults show,
    ''' not Booleans.
    ''' </summary>
    Public Structure CfgMinuta
        Dim PosisiNomorHalaman As String
        Dim PosisiNomorAlignment As String
        Dim PosisiGarisTutupAtas As String
        Dim PosisiGarisTutupBawah As String
        Dim SudutGaris As String
        Dim PanjangGaris1 As String
        Dim PanjangGaris2 As String
        Dim WarnaGarisPinggir As String
        Dim NamaNotarisBatasKiri As String
        Dim NamaNotarisModel As String
        Dim HasilKeFileTemp As String
        Dim Stempel As String
        Dim Cap As String
        Dim PosisiCap As String
        Dim StempelBatasAtas As String
        Dim StempelBatasKiri As String
        Dim StempelHal As String
    End Structure


    Public Structure CfgPenutup
        Dim TampilKalimatPenutup As String
        Dim TampilNamaNotaris As String
        Dim PilihanBahasa As String
        Dim NamaBahasa1 As String
        Dim IsiBahasa1Baris1 As String
        Dim IsiBahasa1Baris2 As String
        Dim NamaBahasa2 As String
        Dim IsiBahasa2Baris1 As String
        Dim IsiBahasa2Baris2 As String
    End Structure


    Public Structure CfgCetak
        Dim PrinterListIndex As String
        Dim KertasListIndex As String
    End Structure


    Public Structure CfgOpsi
        Dim TambahTulisanTahun As String
        Dim TambahTulisanPukul As String
        Dim PemisahJam As String
        Dim JamPukul As String
        Dim LebihLewat As String
        Dim ZonaWaktu As String
        Dim WIB As String
        Dim WITA As String
        Dim WIT As String
        Dim AngkaLaluTerbilang As String
        Dim MataUang As String
        Dim MataUangSimbol As String
        Dim SpasiSetelahUang As String
        Dim TitikKoma As String
        Dim KomaLebih As String
        Dim PlusTengahkan As String
        Dim PlusTengahkanJudul As String
        Dim GarisDatarPakaiLine As String
        Dim FormatHariBulan As String
        Dim TambahSpasiSebelumGarisDatar As String
        Dim AturIndentOtomatis As String
    End Structure


    ''' <summary>
    ''' Pertama is the only non-String member of Cfg: LoadConfig converts its INI text to Integer,
    ''' so a non-numeric value there raises an error at step 10.
    ''' </summary>
    Public Structure CfgHari
        Dim Pertama As Integer
        Dim Minggu As String
        Dim Senin As String
        Dim Selasa As String
        Dim Rabu As String
        Dim Kamis As String
        Dim Jumat As String
        Dim Sabtu As String
    End Structure


    Public Structure CfgBulan
        Dim Januari As String
        Dim Februari As String
        Dim Maret As String
        Dim April As String
        Dim Mei As String
        Dim Juni As String
        Dim Juli As String
        Dim Agustus As String
        Dim September As String
        Dim Oktober As String
        Dim Nopember As String
        Dim Desember As String
    End Structure


    ''' <summary>
    ''' One member per INI section, each with the section's own name ([Profil] into Profil, [Akta]
    ''' into Akta and so on). Structures are value types, so copying Cfg or one of its members into
    ''' a variable gives a separate copy that saves do not see.
    ''' </summary>
    Public Structure CfgApp
        Dim Profil As CfgProfil
        Dim Akta As CfgAkta
        Dim Minuta As CfgMinuta
        Dim Penutup As CfgPenutup
        Dim Cetak As CfgCetak
        Dim Opsi As CfgOpsi
        Dim Hari As CfgHari
        Dim Bulan As CfgBulan
    End Structure


    ''' <summary>
    ''' The single shared instance: LoadConfig fills it, the settings code reads and changes it, and
    ''' the SimpanConfig* functions persist it.
    ''' </summary>
    Public Cfg As CfgApp

    Public InfoSoftware As String = "talriNix Cetak Akta Ms Word. Setelah diinstall, software ini otomatis akan menjadi Add-Ins di Microsoft Office Word Anda. Dilengkapi fitur-fitur yang cukup lengkap untuk kebutuhan Notaris dan PPAT, misalnya setting layout akta (margin, font, ukuran kertas, dll), pembuatan garis datar, garis miring, cap/stempel otomatis dan setting terbilang angka maupun tanggal secara otomatis. Untuk mencetak akta dengan ukuran kertas A3 juga jadi sangat mudah, karena software ini akan membantu menata layout cetakan sesuai standar aturan cetak akta. Software talriNix Cetak Akta Ms Word ini bisa berjalan di Microsoft Office 2007, 2010 dan 2013. Direkomendasikan menggunakan Microsoft Office 2010 supayaa lebih optimal. Untuk mencetak akta bisa menggunakan printer A4 dan A3. Direkomendasikan pakai printer A3 supaya lebih cepat dan lebih mudah mencetaknya."

    ''' <summary>
    ''' These values are the defaults. LoadConfig replaces only the server, port, SSL and
    ''' default-credentials fields from [Email]; the user, password and sender name are never read
    ''' from the file.
    ''' </summary>
    Public MailSMTPUser As String = "order@shop.example"
    Public MailSMTPPassword As String = "YOUR_SMTP_PASSWORD"
    Public MailSMTPServer As String = "smtp.mailgun.org"
    Public MailSMTPPort As Integer = 587
    Public MailSMTPUseDefaultCredentials As Boolean = True
    ''' <summary>
    ''' Declared String, so the True here is stored as the text "True"; SendEmail converts it back
    ''' to Boolean when it sets EnableSsl.
    ''' </summary>
    Public MailSMTPEnableSsl As String = True
    Public MailFromName As String = "shop.example"

    Public UkuranHuruf As Single
    Public NamaHuruf As String
    Public HalKe As Integer


    ''' <summary>
    ''' Returns True at once when SudahInit is set. Otherwise it calls LoadConfig, passing
    ''' TampilkanPesan on, and sets SudahInit only when the load succeeds, so a failed load is tried
    ''' again on the next call.
    ''' </summary>
    Public Function InitApp(Optional ByVal TampilkanPesan As Boolean = True) As Boolean
        '===========================
        'Jika sudah diinit maka return true
        '===========================
        On Error GoTo L0

        If Not SudahInit Then
            If Not LoadConfig(TampilkanPesan) Then
                Return False
            Else
                SudahInit = True
                Return True
            End If
        Else
            Return True
        End If

' No Return follows the message, so after an error the function reaches its end and returns False,
' the Boolean default.
L0:
        MsgBox("InitApp : " & Err.Number & "/" & Err.Description, MsgBoxStyle.Information, NamaAplikasi)
    End Function


    ''' <summary>
    ''' Reads every section of talriNix.ini from a fixed folder into Cfg, and the SMTP settings of its
    ''' [Email] section into the Mail* fields (their present values are the defaults). Returns False
    ''' when the file is missing, or after showing the failing step when reading raises an error.
    ''' </summary>
    Public Function LoadConfig(Optional ByVal TampilkanPesan As Boolean = True) As Boolean
        '==========================================
        'Pastikan ada file talriNix.ini di lokasi
        '==========================================
        On Error GoTo L0
        Dim LIni As FileIni
        ' Step counter shown in the error text, so the failing section can be found. For example,
        ' a bad Hari.Pertama gives "LoadConfig step 10 : ...".
        Dim I As Integer

        I = 1
        xLokasi = "C:\talriNix\lorraLor\"

        I = 2
        INIFileName = xLokasi & "talriNix.ini"
        ' A missing file is not an error here: the function returns False, and with TampilkanPesan
        ' False the caller can check for the file without a message appearing.
        If Not FileDirExist(INIFileName) Then
            If TampilkanPesan Then
                MsgBox("LoadConfig. File '" & INIFileName & "' tidak ada. Silahkan install ulang software " & NamaAplikasi & " lalu tutup dan buka lagi software Microsoft Word ini.", MsgBoxStyle.Information, NamaAplikasi)
            End If
            Return False
        End If

        '======================================================
        'Baca INI dulu sebelum membaca konfigurasi profil user
        '======================================================
        I = 3
        ' The file is loaded once into LIni. Each GetKeyValue below reads from that copy and uses
        ' its third argument when the key is absent.
        LIni = New FileIni

        '===========================================================================
        'Baca INI, file tersebut hanya berisi default konfigurasi program atau user
        '===========================================================================
        LIni.Load(INIFileName, False)

        I = 4
        Cfg.Profil.Nama = LIni.GetKeyValue("Profil", "Nama", "")
        Cfg.Profil.Email = LIni.GetKeyValue("Profil", "Email", "")
        Cfg.Profil.Layanan = LIni.GetKeyValue("Profil", "Layanan", "")

        I = 5
        ' Paper defaults are 21 by 29,7, in the comma decimal form used throughout this section.
        Cfg.Akta.Kertas = LIni.GetKeyValue("Akta", "Kertas", "0")
        Cfg.Akta.LebarKertas = LIni.GetKeyValue("Akta", "LebarKertas", "21")
        Cfg.Akta.PanjangKertas = LIni.GetKeyValue("Akta", "PanjangKertas", "29,7")
        Cfg.Akta.BatasKiri = LIni.GetKeyValue("Akta", "BatasKiri", "6")
        Cfg.Akta.BatasKanan = LIni.GetKeyValue("Akta", "BatasKanan", "1")
        Cfg.Akta.BatasAtas = LIni.GetKeyValue("Akta", "BatasAtas", "2")
        Cfg.Akta.BatasBawah = LIni.GetKeyValue("Akta", "BatasBawah", "2")
        Cfg.Akta.JenisHuruf = LIni.GetKeyValue("Akta", "JenisHuruf", "Courier New")
        Cfg.Akta.UkuranHuruf = LIni.GetKeyValue("Akta", "UkuranHuruf", "12")
        Cfg.Akta.UkuranGarisDatar = LIni.GetKeyValue("Akta", "UkuranGarisDatar", "12,5")
        Cfg.Akta.PosisiHuruf = LIni.GetKeyValue("Akta", "PosisiHuruf", "0")
        Cfg.Akta.HapusBarisKosong = LIni.GetKeyValue("Akta", "HapusBarisKosong", "0")
        Cfg.Akta.HapusTrackChanges = LIni.GetKeyValue("Akta", "HapusTrackChanges", "0")
        Cfg.Akta.HapusTabStops = LIni.GetKeyValue("Akta", "HapusTabStops", "0")

        I = 6
        Cfg.Minuta.PosisiNomorHalaman = LIni.GetKeyValue("Minuta", "PosisiNomorHalaman", "0")
        Cfg.Minuta.PosisiNomorAlignment = LIni.GetKeyValue("Minuta", "PosisiNomorAlignment", "0")
        Cfg.Minuta.PosisiGarisTutupAtas = LIni.GetKeyValue("Minuta", "PosisiGarisTutupAtas", "5")
        Cfg.Minuta.PosisiGarisTutupBawah = LIni.GetKeyValue("Minuta", "PosisiGarisTutupBawah", "25")
        Cfg.Minuta.SudutGaris = LIni.GetKeyValue("Minuta", "SudutGaris", "3")
        Cfg.Minuta.PanjangGaris1 = LIni.GetKeyValue("Minuta", "PanjangGaris1", "0")
        Cfg.Minuta.PanjangGaris2 = LIni.GetKeyValue("Minuta", "PanjangGaris2", "70")
        Cfg.Minuta.WarnaGarisPinggir = LIni.GetKeyValue("Minuta", "WarnaGarisPinggir", "1")
        Cfg.Minuta.NamaNotarisBatasKiri = LIni.GetKeyValue("Minuta", "NamaNotarisBatasKiri", "6")
        Cfg.Minuta.NamaNotarisModel = LIni.GetKeyValue("Minuta", "NamaNotarisModel", "1")
        ' Some switches default to "-1" and others to "0" or "1"; each value is stored exactly as
        ' written.
        Cfg.Minuta.HasilKeFileTemp = LIni.GetKeyValue("Minuta", "HasilKeFileTemp", "-1")
        Cfg.Minuta.Stempel = LIni.GetKeyValue("Minuta", "Stempel", "0")
        Cfg.Minuta.Cap = LIni.GetKeyValue("Minuta", "Cap", "0")
        Cfg.Minuta.PosisiCap = LIni.GetKeyValue("Minuta", "PosisiCap", "2")
        Cfg.Minuta.StempelBatasAtas = LIni.GetKeyValue("Minuta", "StempelBatasAtas", "300")
        Cfg.Minuta.StempelBatasKiri = LIni.GetKeyValue("Minuta", "StempelBatasKiri", "300")
        Cfg.Minuta.StempelHal = LIni.GetKeyValue("Minuta", "StempelHal", "10")

        I = 7
        Cfg.Penutup.TampilKalimatPenutup = LIni.GetKeyValue("Penutup", "TampilKalimatPenutup", "0")
        Cfg.Penutup.TampilNamaNotaris = LIni.GetKeyValue("Penutup", "TampilNamaNotaris", "0")
        Cfg.Penutup.PilihanBahasa = LIni.GetKeyValue("Penutup", "PilihanBahasa", "0")
        Cfg.Penutup.NamaBahasa1 = LIni.GetKeyValue("Penutup", "NamaBahasa1", "Indonesia")
        Cfg.Penutup.IsiBahasa1Baris1 = LIni.GetKeyValue("Penutup", "IsiBahasa1Baris1", "-Minuta akta ini telah ditandatangani dengan sempurna.")
        Cfg.Penutup.IsiBahasa1Baris2 = LIni.GetKeyValue("Penutup", "IsiBahasa1Baris2", "-Diberikan sebagai salinan yang sama bunyinya.")
        Cfg.Penutup.NamaBahasa2 = LIni.GetKeyValue("Penutup", "NamaBahasa2", "Inggris")
        Cfg.Penutup.IsiBahasa2Baris1 = LIni.GetKeyValue("Penutup", "IsiBahasa2Baris1", "-The original of this deed has been properly signed.")
        Cfg.Penutup.IsiBahasa2Baris2 = LIni.GetKeyValue("Penutup", "IsiBahasa2Baris2", "-Issued as a copy of the same tenor.")

        I = 8
        Cfg.Cetak.PrinterListIndex = LIni.GetKeyValue("Cetak", "PrinterListIndex", "0")
        Cfg.Cetak.KertasListIndex = LIni.GetKeyValue("Cetak", "KertasListIndex", "0")

        I = 9
        Cfg.Opsi.TambahTulisanTahun = LIni.GetKeyValue("Opsi", "TambahTulisanTahun", "1")
        Cfg.Opsi.TambahTulisanPukul = LIni.GetKeyValue("Opsi", "TambahTulisanPukul", "1")
        Cfg.Opsi.PemisahJam = LIni.GetKeyValue("Opsi", "PemisahJam", ".")
        Cfg.Opsi.JamPukul = LIni.GetKeyValue("Opsi", "JamPukul", "pukul")
        Cfg.Opsi.LebihLewat = LIni.GetKeyValue("Opsi", "LebihLewat", "lewat")
        Cfg.Opsi.ZonaWaktu = LIni.GetKeyValue("Opsi", "ZonaWaktu", "WIB")
        Cfg.Opsi.WIB = LIni.GetKeyValue("Opsi", "WIB", "Waktu Indonesia bagian Barat")
        Cfg.Opsi.WITA = LIni.GetKeyValue("Opsi", "WITA", "Waktu Indonesia bagian Tengah")
        Cfg.Opsi.WIT = LIni.GetKeyValue("Opsi", "WIT", "Waktu Indonesia bagian Timur")
        Cfg.Opsi.AngkaLaluTerbilang = LIni.GetKeyValue("Opsi", "AngkaLaluTerbilang", "-1")
        Cfg.Opsi.MataUang = LIni.GetKeyValue("Opsi", "MataUang", "rupiah")
        Cfg.Opsi.MataUangSimbol = LIni.GetKeyValue("Opsi", "MataUangSimbol", "Rp.")
        Cfg.Opsi.SpasiSetelahUang = LIni.GetKeyValue("Opsi", "SpasiSetelahUang", "0")
        Cfg.Opsi.TitikKoma = LIni.GetKeyValue("Opsi", "TitikKoma", "")
        Cfg.Opsi.KomaLebih = LIni.GetKeyValue("Opsi", "KomaLebih", "lebih")
        Cfg.Opsi.PlusTengahkan = LIni.GetKeyValue("Opsi", "PlusTengahkan", "-1")
        Cfg.Opsi.PlusTengahkanJudul = LIni.GetKeyValue("Opsi", "PlusTengahkanJudul", "-1")
        Cfg.Opsi.GarisDatarPakaiLine = LIni.GetKeyValue("Opsi", "GarisDatarPakaiLine", "0")
        Cfg.Opsi.FormatHariBulan = LIni.GetKeyValue("Opsi", "FormatHariBulan", "0")
        Cfg.Opsi.TambahSpasiSebelumGarisDatar = LIni.GetKeyValue("Opsi", "TambahSpasiSebelumGarisDatar", "-1")
        Cfg.Opsi.AturIndentOtomatis = LIni.GetKeyValue("Opsi", "AturIndentOtomatis", "-1")

        I = 10
        ' The INI text, or the default "0", is converted to Integer on assignment. For example,
        ' "1" gives 1, while "x" raises an error that jumps to L0.
        Cfg.Hari.Pertama = LIni.GetKeyValue("Hari", "Pertama", "0")
        Cfg.Hari.Minggu = LIni.GetKeyValue("Hari", "Minggu", "Minggu")
        Cfg.Hari.Senin = LIni.GetKeyValue("Hari", "Senin", "Senin")
        Cfg.Hari.Selasa = LIni.GetKeyValue("Hari", "Selasa", "Selasa")
        Cfg.Hari.Rabu = LIni.GetKeyValue("Hari", "Rabu", "Rabu")
        Cfg.Hari.Kamis = LIni.GetKeyValue("Hari", "Kamis", "Kamis")
        Cfg.Hari.Jumat = LIni.GetKeyValue("Hari", "Jumat", "Jumat")
        Cfg.Hari.Sabtu = LIni.GetKeyValue("Hari", "Sabtu", "Sabtu")

        I = 11
        Cfg.Bulan.Januari = LIni.GetKeyValue("Bulan", "Januari", "Januari")
        Cfg.Bulan.Februari = LIni.GetKeyValue("Bulan", "Februari", "Februari")
        Cfg.Bulan.Maret = LIni.GetKeyValue("Bulan", "Maret", "Maret")
        Cfg.Bulan.April = LIni.GetKeyValue("Bulan", "April", "April")
        Cfg.Bulan.Mei = LIni.GetKeyValue("Bulan", "Mei", "Mei")
        Cfg.Bulan.Juni = LIni.GetKeyValue("Bulan", "Juni", "Juni")
        Cfg.Bulan.Juli = LIni.GetKeyValue("Bulan", "Juli", "Juli")
        Cfg.Bulan.Agustus = LIni.GetKeyValue("Bulan", "Agustus", "Agustus")
        Cfg.Bulan.September = LIni.GetKeyValue("Bulan", "September", "September")
        Cfg.Bulan.Oktober = LIni.GetKeyValue("Bulan", "Oktober", "Oktober")
        Cfg.Bulan.Nopember = LIni.GetKeyValue("Bulan", "Nopember", "Nopember")
        Cfg.Bulan.Desember = LIni.GetKeyValue("Bulan", "Desember", "Desember")

        I = 12
        ' Each current Mail* value serves as the default, so a missing key keeps the value
        ' compiled above.
        MailSMTPServer = LIni.GetKeyValue("Email", "MailSMTPServer", MailSMTPServer)
        ' MailSMTPPort is an Integer, so a non-numeric port in the file raises an error at step
        ' 12.
        MailSMTPPort = LIni.GetKeyValue("Email", "MailSMTPPort", MailSMTPPort)
        MailSMTPEnableSsl = LIni.GetKeyValue("Email", "MailSMTPEnableSsl", MailSMTPEnableSsl)
        ' The text read here is converted to Boolean on assignment, so a value such as "True" or
        ' "False" is expected.
        MailSMTPUseDefaultCredentials = LIni.GetKeyValue("Email", "MailSMTPUseDefaultCredentials", MailSMTPUseDefaultCredentials)

        ' Reached only when every section has been read; Cfg is then fully populated.
        Return True

L0:
        ' The error text is passed as InputBox's default response, so it appears in an editable
        ' box the user can copy. The function then reaches its end and returns False.
        InputBox("Kesalahan", NamaAplikasi, "LoadConfig step " & I & " : " & Err.Number & "/" & Err.Description)
    End Function


    ''' <summary>
    ''' Builds a window title. An empty Judul gives the standard application title. Otherwise Judul
    ''' is returned alone unless TidakTambahkanKet is False. Example: GetJudul("Setting", False)
    ''' gives "Setting | talriNix Ms Word 4.1.0 - Not Registered" while SdhRegistrasi is False.
    ''' </summary>
    Public Function GetJudul(Judul As String, Optional TidakTambahkanKet As Boolean = True)
        ' Len of Nothing is 0, so a Nothing Judul also gets the standard title. With no As clause,
        ' the result is typed Object and holds a String.
        If Len(Judul) = 0 Then
            GetJudul = "talriNix Ms Word " & StrVersi & " - " & IIf(SdhRegistrasi, "Registered", "Not Registered")
        Else
            If TidakTambahkanKet Then
                GetJudul = Judul
            Else
                GetJudul = Judul & " | talriNix Ms Word " & StrVersi & " - " & IIf(SdhRegistrasi, "Registered", "Not Registered")
            End If
        End If
    End Function


    ''' <summary>
    ''' Writes only the [Akta] keys, the same ones LoadConfig reads at step 5, so a save followed by
    ''' a reload gives back these values.
    ''' </summary>
    Public Function SimpanConfigAkta() As Boolean
        '=====================================
        'Simpan konfigurasi yg baru ke file
        '=====================================
        On Error GoTo L0

        ' INIFileName is set before writing because the WriteINI calls receive only the section,
        ' key and value.
        INIFileName = xLokasi & "talriNix.ini"

        WriteINI("Akta", "Kertas", Cfg.Akta.Kertas)
        WriteINI("Akta", "LebarKertas", Cfg.Akta.LebarKertas)
        WriteINI("Akta", "PanjangKertas", Cfg.Akta.PanjangKertas)
        WriteINI("Akta", "BatasKiri", Cfg.Akta.BatasKiri)
        WriteINI("Akta", "BatasKanan", Cfg.Akta.BatasKanan)
        WriteINI("Akta", "BatasAtas", Cfg.Akta.BatasAtas)
        WriteINI("Akta", "BatasBawah", Cfg.Akta.BatasBawah)
        WriteINI("Akta", "JenisHuruf", Cfg.Akta.JenisHuruf)
        WriteINI("Akta", "UkuranHuruf", Cfg.Akta.UkuranHuruf)
        WriteINI("Akta", "UkuranGarisDatar", Cfg.Akta.UkuranGarisDatar)
        WriteINI("Akta", "PosisiHuruf", Cfg.Akta.PosisiHuruf)
        WriteINI("Akta", "HapusBarisKosong", Cfg.Akta.HapusBarisKosong)
        WriteINI("Akta", "HapusTrackChanges", Cfg.Akta.HapusTrackChanges)
        WriteINI("Akta", "HapusTabStops", Cfg.Akta.HapusTabStops)

        ' On an error the function shows the message and returns False; keys written before the
        ' failing call are not undone here.
        Return True

L0:
        MsgBox("SimpanConfigAkta : " & Err.Number & "/" & Err.Description, MsgBoxStyle.Information, NamaAplikasi)
    End Function


    ''' <summary>
    ''' Writes the Profil, Minuta, Penutup, Opsi, Hari and Bulan sections. NamaBahasa1 and
    ''' NamaBahasa2 are not written here, so they keep whatever the INI file or the load defaults give.
    ''' </summary>
    Public Function SimpanConfigMinutaDkk() As Boolean
        '=====================================
        'Simpan konfigurasi yg baru ke file
        '=====================================
        On Error GoTo L0

        ' Rebuilt from xLokasi for the same reason as in SimpanConfigAkta; the [Akta] and [Cetak]
        ' sections are left untouched by this function.
        INIFileName = xLokasi & "talriNix.ini"

        WriteINI("Profil", "Nama", Cfg.Profil.Nama)
        WriteINI("Profil", "Email", Cfg.Profil.Email)
        WriteINI("Profil", "Layanan", Cfg.Profil.Layanan)
        WriteINI("Minuta", "PosisiNomorHalaman", Cfg.Minuta.PosisiNomorHalaman)
        WriteINI("Minuta", "PosisiNomorAlignment", Cfg.Minuta.PosisiNomorAlignment)
        WriteINI("Minuta", "PosisiGarisTutupAtas", Cfg.Minuta.PosisiGarisTutupAtas)
        WriteINI("Minuta", "PosisiGarisTutupBawah", Cfg.Minuta.PosisiGarisTutupBawah)
        WriteINI("Minuta", "SudutGaris", Cfg.Minuta.SudutGaris)
        WriteINI("Minuta", "PanjangGaris1", Cfg.Minuta.PanjangGaris1)
        WriteINI("Minuta", "PanjangGaris2", Cfg.Minuta.PanjangGaris2)
        WriteINI("Minuta", "WarnaGarisPinggir", Cfg.Minuta.WarnaGarisPinggir)
        WriteINI("Minuta", "NamaNotarisBatasKiri", Cfg.Minuta.NamaNotarisBatasKiri)
        WriteINI("Minuta", "NamaNotarisModel", Cfg.Minuta.NamaNotarisModel)
        WriteINI("Minuta", "HasilKeFileTemp", Cfg.Minuta.HasilKeFileTemp)
        WriteINI("Minuta", "Stempel", Cfg.Minuta.Stempel)
        WriteINI("Minuta", "Cap", Cfg.Minuta.Cap)
        WriteINI("Minuta", "PosisiCap", Cfg.Minuta.PosisiCap)
        WriteINI("Minuta", "StempelBatasAtas", Cfg.Minuta.StempelBatasAtas)
        WriteINI("Minuta", "StempelBatasKiri", Cfg.Minuta.StempelBatasKiri)
        WriteINI("Minuta", "StempelHal", Cfg.Minuta.StempelHal)

        ' Only the two body lines of each language are written, so edits to the language names in
        ' Cfg are not saved.
        WriteINI("Penutup", "TampilKalimatPenutup", Cfg.Penutup.TampilKalimatPenutup)
        WriteINI("Penutup", "TampilNamaNotaris", Cfg.Penutup.TampilNamaNotaris)
        WriteINI("Penutup", "PilihanBahasa", Cfg.Penutup.PilihanBahasa)
        WriteINI("Penutup", "IsiBahasa1Baris1", Cfg.Penutup.IsiBahasa1Baris1)
        WriteINI("Penutup", "IsiBahasa1Baris2", Cfg.Penutup.IsiBahasa1Baris2)
        WriteINI("Penutup", "IsiBahasa2Baris1", Cfg.Penutup.IsiBahasa2Baris1)
        WriteINI("Penutup", "IsiBahasa2Baris2", Cfg.Penutup.IsiBahasa2Baris2)

        WriteINI("Opsi", "TambahTulisanTahun", Cfg.Opsi.TambahTulisanTahun)
        WriteINI("Opsi", "TambahTulisanPukul", Cfg.Opsi.TambahTulisanPukul)
        WriteINI("Opsi", "PemisahJam", Cfg.Opsi.PemisahJam)
        WriteINI("Opsi", "JamPukul", Cfg.Opsi.JamPukul)
        WriteINI("Opsi", "LebihLewat", Cfg.Opsi.LebihLewat)
        WriteINI("Opsi", "ZonaWaktu", Cfg.Opsi.ZonaWaktu)
        WriteINI("Opsi", "WIB", Cfg.Opsi.WIB)
        WriteINI("Opsi", "WITA", Cfg.Opsi.WITA)
        WriteINI("Opsi", "WIT", Cfg.Opsi.WIT)
        WriteINI("Opsi", "AngkaLaluTerbilang", Cfg.Opsi.AngkaLaluTerbilang)
        WriteINI("Opsi", "MataUang", Cfg.Opsi.MataUang)
        WriteINI("Opsi", "MataUangSimbol", Cfg.Opsi.MataUangSimbol)
        WriteINI("Opsi", "SpasiSetelahUang", Cfg.Opsi.SpasiSetelahUang)
        WriteINI("Opsi", "TitikKoma", Cfg.Opsi.TitikKoma)
        WriteINI("Opsi", "KomaLebih", Cfg.Opsi.KomaLebih)
        WriteINI("Opsi", "PlusTengahkan", Cfg.Opsi.PlusTengahkan)
        WriteINI("Opsi", "PlusTengahkanJudul", Cfg.Opsi.PlusTengahkanJudul)
        WriteINI("Opsi", "GarisDatarPakaiLine", Cfg.Opsi.GarisDatarPakaiLine)
        WriteINI("Opsi", "FormatHariBulan", Cfg.Opsi.FormatHariBulan)
        WriteINI("Opsi", "TambahSpasiSebelumGarisDatar", Cfg.Opsi.TambahSpasiSebelumGarisDatar)
        WriteINI("Opsi", "AturIndentOtomatis", Cfg.Opsi.AturIndentOtomatis)

        ' Pertama is the Integer member, so it is converted to text when passed.
        WriteINI("Hari", "Pertama", Cfg.Hari.Pertama)
        WriteINI("Hari", "Minggu", Cfg.Hari.Minggu)
        WriteINI("Hari", "Senin", Cfg.Hari.Senin)
        WriteINI("Hari", "Selasa", Cfg.Hari.Selasa)
        WriteINI("Hari", "Rabu", Cfg.Hari.Rabu)
        WriteINI("Hari", "Kamis", Cfg.Hari.Kamis)
        WriteINI("Hari", "Jumat", Cfg.Hari.Jumat)
        WriteINI("Hari", "Sabtu", Cfg.Hari.Sabtu)

        WriteINI("Bulan", "Januari", Cfg.Bulan.Januari)
        WriteINI("Bulan", "Februari", Cfg.Bulan.Februari)
        WriteINI("Bulan", "Maret", Cfg.Bulan.Maret)
        WriteINI("Bulan", "April", Cfg.Bulan.April)
        WriteINI("Bulan", "Mei", Cfg.Bulan.Mei)
        WriteINI("Bulan", "Juni", Cfg.Bulan.Juni)
        WriteINI("Bulan", "Juli", Cfg.Bulan.Juli)
        WriteINI("Bulan", "Agustus", Cfg.Bulan.Agustus)
        WriteINI("Bulan", "September", Cfg.Bulan.September)
        WriteINI("Bulan", "Oktober", Cfg.Bulan.Oktober)
        WriteINI("Bulan", "Nopember", Cfg.Bulan.Nopember)
        WriteINI("Bulan", "Desember", Cfg.Bulan.Desember)

        ' Returns True only when every write has run without an error.
        Return True

L0:
        MsgBox("SimpanConfigMinutaDkk : " & Err.Number & "/" & Err.Description, MsgBoxStyle.Information, NamaAplikasi)
    End Function


    ''' <summary>
    ''' Writes only the two list indexes of [Cetak], leaving every other section as it is in the
    ''' file.
    ''' </summary>
    Public Function SimpanConfigCetak() As Boolean
        '=====================================
        'Simpan konfigurasi yg baru ke file
        '=====================================
        On Error GoTo L0

        ' The path is built the same way as in the other saves, so all of them write to the file
        ' LoadConfig read.
        INIFileName = xLokasi & "talriNix.ini"

        WriteINI("Cetak", "PrinterListIndex", Cfg.Cetak.PrinterListIndex)
        WriteINI("Cetak", "KertasListIndex", Cfg.Cetak.KertasListIndex)

        Return True

L0:
        MsgBox("SimpanConfigCetak : " & Err.Number & "/" & Err.Description, MsgBoxStyle.Information, NamaAplikasi)
    End Function


End Module
