''' <summary>
''' Turns numbers, clock times and dates into Indonesian words for document text. TerbilangPlus,
''' TerbilangJam and TerbilangTgl each check a string input and report a bad input in a message box.
''' On success they write the finished text to the ByRef StrHasil and return True; on any failure
''' they return False and leave StrHasil unchanged. All three rely on the recursive Terbilang in
''' ModTglAngka, and the date path also uses NamaHari and NamaBulan, whose output passes through
''' SetHariBulan. Symbols, separators and joining words come from the shared Cfg settings, so Cfg
''' must be populated before any call. Each function updates intTahap as it goes, so the error
''' message names the step that failed.
''' </summary>
Module ModTerbilang
    ''' <summary>
    ''' StrJenis picks the unit: "Uang", "M2" or "None". Any other value matches no case, so the
    ''' function returns True with StrHasil set to "".
    ''' </summary>
    Public Function TerbilangPlus(ByVal TxtAngka As String, ByVal StrJenis As String, ByRef StrHasil As String) As Boolean
        Dim intTahap As Integer
        Dim bRet As Boolean, strArr() As String
        Dim Teks As String, strBelakang As String, strDepan As String, strSisip As String, strAntara As String

        intTahap = 0
        bRet = False

        Try
            intTahap = 1
            Teks = "" : strBelakang = "" : strDepan = "" : strAntara = ""

            intTahap = 2
            If Len(TxtAngka) = 0 Then
                MsgBox("Isian angka harus diisi", MsgBoxStyle.Information, NamaAplikasi)
                Return bRet
            End If

            intTahap = 3
            If Not IsNumeric(TxtAngka) Then
                MsgBox("Isian angka harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                Return bRet
            End If

            intTahap = 4
            strDepan = TxtAngka
            ' Only the first two comma-separated pieces are used, and the fraction digits are
            ' spelled as one whole number. For example, "1500,25" gives strDepan "1500",
            ' strBelakang "25" and strAntara = Terbilang(25), which is "dua" & " puluh " & "lima"
            ' before FixDepanBelakang. A fraction of "05" is therefore spelled as five.
            If InStr(TxtAngka, ",") > 0 Then
                strArr = Split(strDepan, ",")
                strDepan = strArr(0)
                strBelakang = strArr(1)
                strAntara = Terbilang(CDbl(strBelakang))
            End If

            intTahap = 5
            Select Case StrJenis
                Case "Uang"
                    ' A SpasiSetelahUang of "0" puts the currency symbol directly against the
                    ' amount; any other value inserts one space.
                    If Cfg.Opsi.SpasiSetelahUang = "0" Then
                        strSisip = ""
                    Else
                        strSisip = " "
                    End If

                    If Len(strAntara) = 0 Then
                        ' "#,##0" groups thousands with the current culture's group separator and
                        ' drops any fraction. TitikKoma goes after the digits, before the
                        ' parenthesised words.
                        Teks = Cfg.Opsi.MataUangSimbol & strSisip & CDbl(strDepan).ToString("#,##0") & Cfg.Opsi.TitikKoma & " (" & Terbilang(CDbl(strDepan)) & " " & Cfg.Opsi.MataUang & ")"
                    Else
                        ' The fraction digits are re-attached with a literal comma. The words join
                        ' the integer spelling and the fraction spelling with KomaLebih.
                        Teks = Cfg.Opsi.MataUangSimbol & strSisip & CDbl(strDepan).ToString("#,##0") & "," & strBelakang & Cfg.Opsi.TitikKoma & " (" & Terbilang(CDbl(strDepan)) & " " & Cfg.Opsi.KomaLebih & " " & strAntara & " " & Cfg.Opsi.MataUang & ")"
                    End If

                Case "M2"
                    If Len(strAntara) = 0 Then
                        Teks = CDbl(strDepan).ToString("#,##0") & " m² (" & Terbilang(CDbl(strDepan)) & " meter persegi)"
                    Else
                        Teks = CDbl(strDepan).ToString("#,##0") & "," & strBelakang & " m² (" & Terbilang(CDbl(strDepan)) & " " & Cfg.Opsi.KomaLebih & " " & strAntara & " meter persegi)"
                    End If

                Case "None"
                    If Len(strAntara) = 0 Then
                        Teks = CDbl(strDepan).ToString("#,##0") & " (" & Terbilang(CDbl(strDepan)) & ")"
                    Else
                        Teks = CDbl(strDepan).ToString("#,##0") & "," & strBelakang & " (" & Terbilang(CDbl(strDepan)) & " " & Cfg.Opsi.KomaLebih & " " & strAntara & ")"
                    End If

            End Select

            ' This line is reached only when no exception occurred, so StrHasil is assigned only
            ' on success.
            StrHasil = Teks

            bRet = True
        Catch ex As Exception
            MsgBox("TerbilangPlus step " & intTahap & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' Accepts either four numeric characters ("1215") or five characters containing a single colon
    ''' ("12:15"). In both forms the first part is the hour and the second is the minutes;
    ''' StrWilayah picks the time-zone label.
    ''' </summary>
    Public Function TerbilangJam(ByVal TxtAngka As String, ByRef StrHasil As String, Optional ByVal StrWilayah As String = "") As Boolean
        Dim intTahap As Integer
        Dim bRet As Boolean, strArr() As String
        Dim Teks As String, strBelakang As String, strDepan As String, strAntara As String, strNmWilayah As String

        intTahap = 0
        bRet = False

        Try
            intTahap = 1
            Teks = "" : strAntara = ""

            intTahap = 2
            If Len(TxtAngka) = 0 Then
                MsgBox("Isian angka harus diisi", MsgBoxStyle.Information, NamaAplikasi)
                Return bRet
            End If

            intTahap = 3
            strAntara = TxtAngka

            intTahap = 4
            ' In the four-character form the hour and minutes are fixed positions: "0915" gives
            ' strDepan "09" and strBelakang "15". A string like "9:15" is also four characters but
            ' is not numeric, so it is rejected here.
            If Len(strAntara) = 4 Then
                If Not IsNumeric(strAntara) Then
                    MsgBox("Isian angka harus pakai format jam dan menit (HH:MM). Contoh untuk jam 12 lebih 15 menit ditulis 12:15 atau 1215", MsgBoxStyle.Information, NamaAplikasi)
                    Return bRet
                End If

                strDepan = Left(strAntara, 2)
                strBelakang = Right(strAntara, 2)
            Else
                intTahap = 5
                If Len(strAntara) <> 5 Then
                    MsgBox("Isian angka harus pakai format jam dan menit (HH:MM). Contoh untuk jam 12 lebih 15 menit ditulis 12:15 atau 1215", MsgBoxStyle.Information, NamaAplikasi)
                    Return bRet
                End If

                If InStr(strAntara, ":") = 0 Then
                    MsgBox("Isian angka harus pakai format jam dan menit (HH:MM). Contoh untuk jam 12 lebih 15 menit ditulis 12:15 atau 1215", MsgBoxStyle.Information, NamaAplikasi)
                    Return bRet
                End If

                strArr = Split(strAntara, ":")

                ' Split must yield exactly two parts, so a string with two colons is refused.
                If UBound(strArr) <> 1 Then
                    MsgBox("Isian angka harus pakai format jam dan menit (HH:MM). Contoh untuk jam 12 lebih 15 menit ditulis 12:15 atau 1215", MsgBoxStyle.Information, NamaAplikasi)
                    Return bRet
                End If

                strDepan = strArr(0)
                strBelakang = strArr(1)
            End If

            intTahap = 6
            If Not IsNumeric(strDepan) Or Not IsNumeric(strBelakang) Then
                MsgBox("Angka pertama dan kedua harus berupa angka", MsgBoxStyle.Information, NamaAplikasi)
                Return bRet
            End If

            intTahap = 7
            ' An empty or unrecognised StrWilayah falls back to WIB. The parameter itself is
            ' rewritten, so the abbreviation printed in the text matches the name looked up.
            Select Case StrWilayah
                Case "WIB"
                    strNmWilayah = Cfg.Opsi.WIB
                Case "WITA"
                    strNmWilayah = Cfg.Opsi.WITA
                Case "WIT"
                    strNmWilayah = Cfg.Opsi.WIT
                Case Else
                    StrWilayah = "WIB"
                    strNmWilayah = Cfg.Opsi.WIB
            End Select

            intTahap = 8
            ' With zero minutes only the hour is spelled. Otherwise the text adds LebihLewat, the
            ' minute words and "menit". The digits echo the input text, so "09" stays "09", while
            ' the words come from CDbl, giving the spelling for 9.
            If CDbl(strBelakang) = 0 Then
                Teks = Cfg.Opsi.JamPukul & " " & strDepan & Cfg.Opsi.PemisahJam & strBelakang & " " & StrWilayah & " (" & Terbilang(CDbl(strDepan)) & " " & strNmWilayah & ")"
            Else
                Teks = Cfg.Opsi.JamPukul & " " & strDepan & Cfg.Opsi.PemisahJam & strBelakang & " " & StrWilayah & " (" & Terbilang(CDbl(strDepan)) & " " & Cfg.Opsi.LebihLewat & " " & Terbilang(CDbl(strBelakang)) & " menit " & strNmWilayah & ")"
            End If

            StrHasil = Teks

            bRet = True
        Catch ex As Exception
            MsgBox("TerbilangJam step " & intTahap & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' The text starts with "tanggal". The spelled-out date goes before the numeric date in
    ''' parentheses, or after it when PosisiUraianSebelumTgl is False. Optional flags add the
    ''' weekday name and the word "tahun".
    ''' </summary>
    Public Function TerbilangTgl(ByVal StrTgl As String, ByRef StrHasil As String, Optional ByVal PosisiUraianSebelumTgl As Boolean = True, Optional ByVal TambahkanNamaHari As Boolean = True, Optional ByVal TambahKataTahun As Boolean = True) As Boolean
        Dim intTahap As Integer
        Dim bRet As Boolean
        Dim Teks As String, strAntara As String
        Dim intBulan, intTahun, intTgl As Integer

        intTahap = 0
        bRet = False

        Try
            intTahap = 1
            If Not IsDate(StrTgl) Then
                MsgBox("Isian '" & StrTgl & "' bukan berupa tanggal", MsgBoxStyle.Information, NamaAplikasi)
                Return bRet
            End If

            intTahap = 2
            Teks = "" : strAntara = ""

            intTahap = 3
            ' StrTgl is converted to a date implicitly. IsDate above has already confirmed that
            ' the conversion can succeed.
            intTgl = DateAndTime.Day(StrTgl) : intBulan = Month(StrTgl) : intTahun = Year(StrTgl)

            intTahap = 4
            If TambahKataTahun Then
                strAntara = Terbilang(intTgl) & " " & NamaBulan(intBulan) & " tahun " & Terbilang(intTahun)
            Else
                strAntara = Terbilang(intTgl) & " " & NamaBulan(intBulan) & " " & Terbilang(intTahun)
            End If

            intTahap = 5
            If PosisiUraianSebelumTgl Then
                ' Format(…, "00") pads the day and month to two digits, so day 5 of month 3 shows
                ' as "05-03-". The year is appended unpadded.
                Teks = "tanggal " & strAntara & " (" & Format(intTgl, "00") & "-" & Format(intBulan, "00") & "-" & intTahun & ")"
            Else
                Teks = "tanggal " & Format(intTgl, "00") & "-" & Format(intBulan, "00") & "-" & intTahun & " (" & strAntara & ")"
            End If

            intTahap = 6
            If TambahkanNamaHari Then
                ' The weekday is prefixed last, so it comes before "tanggal" in both layouts.
                Teks = NamaHari(StrTgl) & ", " & Teks
            End If

            StrHasil = Teks

            bRet = True
        Catch ex As Exception
            MsgBox("TerbilangTgl step " & intTahap & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try

        Return bRet
    End Function

End Module

Module ModTglAngka
    ''' <summary>
    ''' Weekday with vbSunday numbers the days 1 (Sunday) to 7 (Saturday). When InitApp(True)
    ''' returns False the built-in names are used; otherwise the names come from Cfg.Hari. On Error
    ''' Resume Next means a failing step is skipped rather than raised.
    ''' </summary>
    Public Function NamaHari(ByVal Tgl As Date)
        On Error Resume Next
        Dim intHari As Long      '1=Sunday
        Dim strHari As String

        strHari = ""

        intHari = Weekday(Tgl, vbSunday)
        If Not InitApp(True) Then
            Select Case intHari
                Case 1
                    strHari = "Minggu"
                Case 2
                    strHari = "Senin"
                Case 3
                    strHari = "Selasa"
                Case 4
                    strHari = "Rabu"
                Case 5
                    strHari = "Kamis"
                Case 6
                    strHari = "Ju'mat"
                Case 7
                    strHari = "Sabtu"
            End Select
        Else
            Select Case intHari
                Case 1
                    strHari = Cfg.Hari.Minggu
                Case 2
                    strHari = Cfg.Hari.Senin
                Case 3
                    strHari = Cfg.Hari.Selasa
                Case 4
                    strHari = Cfg.Hari.Rabu
                Case 5
                    strHari = Cfg.Hari.Kamis
                Case 6
                    strHari = Cfg.Hari.Jumat
                Case 7
                    strHari = Cfg.Hari.Sabtu
            End Select
        End If
        NamaHari = SetHariBulan(strHari)
    End Function

    ''' <summary>
    ''' A Bulan outside 1 to 12 matches no case, so an empty string is passed to SetHariBulan.
    ''' </summary>
    Public Function NamaBulan(ByVal Bulan As Integer)
        On Error Resume Next
        Dim strBulan As String
        strBulan = ""

        If Not InitApp(True) Then
            Select Case Bulan
                Case 1
                    strBulan = "Januari"
                Case 2
                    strBulan = "Februari"
                Case 3
                    strBulan = "Maret"
                Case 4
                    strBulan = "April"
                Case 5
                    strBulan = "Mei"
                Case 6
                    strBulan = "Juni"
                Case 7
                    strBulan = "Juli"
                Case 8
                    strBulan = "Agustus"
                Case 9
                    strBulan = "September"
                Case 10
                    strBulan = "Oktober"
                Case 11
                    strBulan = "Nopember"
                Case 12
                    strBulan = "Desember"
            End Select
        Else
            Select Case Bulan
                Case 1
                    strBulan = Cfg.Bulan.Januari
                Case 2
                    strBulan = Cfg.Bulan.Februari
                Case 3
                    strBulan = Cfg.Bulan.Maret
                Case 4
                    strBulan = Cfg.Bulan.April
                Case 5
                    strBulan = Cfg.Bulan.Mei
                Case 6
                    strBulan = Cfg.Bulan.Juni
                Case 7
                    strBulan = Cfg.Bulan.Juli
                Case 8
                    strBulan = Cfg.Bulan.Agustus
                Case 9
                    strBulan = Cfg.Bulan.September
                Case 10
                    strBulan = Cfg.Bulan.Oktober
                Case 11
                    strBulan = Cfg.Bulan.Nopember
                Case 12
                    strBulan = Cfg.Bulan.Desember
            End Select
        End If
        NamaBulan = SetHariBulan(strBulan)
    End Function

    ''' <summary>
    ''' FormatHariBulan 1 gives proper case, 2 upper case and 3 lower case. For example, "Senin"
    ''' with 2 becomes "SENIN". Any other setting returns the name unchanged.
    ''' </summary>
    Public Function SetHariBulan(ByVal nama As String)
        On Error Resume Next
        Dim strUraian As String
        strUraian = nama
        Select Case Cfg.Opsi.FormatHariBulan
            Case 1
                strUraian = StrConv(strUraian, vbProperCase)
            Case 2
                strUraian = UCase(strUraian)
            Case 3
                strUraian = LCase(strUraian)
        End Select
        SetHariBulan = strUraian
    End Function

    ''' <summary>
    ''' Spells a number by range: each case spells the leading group recursively, adds a scale word,
    ''' then spells the remainder. For 2345, the ribu case gives Terbilang(2) &amp; " ribu " &amp;
    ''' Terbilang(345). Then 345 becomes Terbilang(3) &amp; " ratus " &amp; Terbilang(45), and 45
    ''' becomes Terbilang(4) &amp; " puluh " &amp; Terbilang(5). The 100–199 and 1000–1999 ranges
    ''' use the single words "seratus" and "seribu" instead of "satu ratus" and "satu ribu".
    ''' </summary>
    Public Function Terbilang(ByVal n As Double) As String
        Dim intTahap As Integer
        Dim ARR_B As Object

        On Error GoTo errHandler

        ' Index 0 is empty, so a zero remainder adds no word. For example, 20 becomes Terbilang(2)
        ' & " puluh " & "".
        ARR_B = Array("", "satu", "dua", "tiga", "empat", "lima", "enam", "tujuh", "delapan", "sembilan", "sepuluh", "sebelas")
        intTahap = 1
        Select Case n
            Case 0 To 11
                intTahap = 2
                Terbilang = ARR_B(Fix(n))
            Case 12 To 19
                intTahap = 3
                ' n Mod 10 gives the units digit, so 15 becomes "lima" & " belas ".
                Terbilang = Terbilang(n Mod 10) & " belas "
            Case 20 To 99
                intTahap = 4
                Terbilang = Terbilang(Fix(n / 10)) & " puluh " & Terbilang(n Mod 10)
            Case 100 To 199
                intTahap = 5
                Terbilang = " seratus " & Terbilang(n - 100)
            Case 200 To 999
                intTahap = 6
                Terbilang = Terbilang(Fix(n / 100)) & " ratus " & Terbilang(n Mod 100)
            Case 1000 To 1999
                intTahap = 7
                Terbilang = " seribu " & Terbilang(n - 1000)
            Case 2000 To 999999
                intTahap = 8
                Terbilang = Terbilang(Fix(n / 1000)) & " ribu " & Terbilang(n Mod 1000)
            Case 1000000 To 999999999
                intTahap = 9
                Terbilang = Terbilang(Fix(n / 1000000)) & " juta " & Terbilang(n Mod 1000000)
            ' From milyar upward the remainder is taken with XLMod rather than the Mod operator.
            Case 1000000000 To 999999999999
                intTahap = 10
                Terbilang = Terbilang(Fix(n / 1000000000)) & " milyar " & Terbilang(XLMod(n, 1000000000))
            Case Else
                intTahap = 11
                Terbilang = Terbilang(Fix(n / 1000000000000)) & " trilyun " & Terbilang(XLMod(n, 1000000000000))
        End Select

        intTahap = 12
        ' FixDepanBelakang runs on the result of every recursive call, not only the outermost one.
        Terbilang = FixDepanBelakang(Terbilang)
        Exit Function

' After the message, the function returns whatever Terbilang held at the time, which is Nothing if
' no assignment ran.
errHandler:
        MsgBox("Terbilang step " & intTahap & " : " & Err.Number & "/" & Err.Description, MsgBoxStyle.Information, NamaAplikasi)
    End Function

    ''' <summary>
    ''' Returns a − b·Int(a/b), where Int rounds down. For example, XLMod(1234567890123,
    ''' 1000000000): Int(1234.567890123) is 1234, leaving 567890123. The Object parameters make the
    ''' arithmetic late-bound.
    ''' </summary>
    Public Function XLMod(ByVal a As Object, ByVal b As Object)
        XLMod = a - (b * Int(a / b))
    End Function

    ''' <summary>
    ''' Randomize reseeds on every call. Because Rnd is in [0, 1), the result lies between MinValue
    ''' and MaxValue inclusive: with 1 and 6, Rnd 0.999 gives Int(5.994) + 1 = 6.
    ''' </summary>
    Public Function AngkaAcak(ByVal MinValue As Long, ByVal MaxValue As Long)
        On Error Resume Next
        Randomize()
        AngkaAcak = Int((MaxValue - MinValue + 1) * Rnd()) + MinValue
    End Function

    ''' <summary>
    ''' Keeps the first ten characters, the length of a yyyy-MM-dd or dd-MM-yyyy date, so any
    ''' trailing time part is dropped. Empty input returns "".
    ''' </summary>
    Public Function ToDate(ByVal Tanggal As String)
        Dim strTgl As String

        strTgl = ""

        If Len(Tanggal) > 0 Then
            strTgl = Left(Tanggal, 10)
        End If

        ToDate = strTgl
    End Function

    ''' <summary>
    ''' The value goes through CDate and a fixed "dd-MM-yyyy" string before being split, so the
    ''' pieces are in a known order whatever the input layout. Assigning them to Integers drops
    ''' leading zeros: day "05" is printed as 5, followed by the month name and the year.
    ''' </summary>
    Public Function TglIndo(ByVal Tanggal As String)
        Dim intDay As Integer, intMonth As Integer, intYear As Integer
        Dim strArr() As String

        If Len(Tanggal) = 0 Then
            TglIndo = Tanggal
            Exit Function
        End If

        Tanggal = Format(CDate(Tanggal), "dd-MM-yyyy")
        strArr = Split(Tanggal, "-")
        intDay = strArr(0) : intMonth = strArr(1) : intYear = strArr(2)
        TglIndo = intDay & " " & NamaBulan(intMonth) & " " & intYear
    End Function

End Module
