' Prints the active Word document as a booklet, two pages side by side on each sheet face, so that
' folded sheets read in order. On load the form checks that the page count is a multiple of 4,
' fills in the settings and builds one button per sheet face in BuatTombol. Each button's Tag
' holds the page pair and its TabIndex holds its position, and CetakAkta uses both. CetakSemuaAkta
' prints every first face or every second face in one pass. Printer and paper choices are kept in
' the ModConfig.Cfg.Cetak settings through SimpanSettingCetak.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools.Word
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office

Public Class FrmCetak

    ''' <summary>
    ''' WKe records the last step reached, so the error message shows which step failed.
    ''' </summary>
    Private Sub FrmCetak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WKe As Integer = 0
        Dim xJmlHal As Integer
        Try
            Dim WApp As Microsoft.Office.Interop.Word.Application = Globals.ThisAddIn.Application
            WKe = 1
            xJmlHal = WApp.Selection.Information(Microsoft.Office.Interop.Word.WdInformation.wdNumberOfPagesInDocument)
            ' A booklet sheet carries four pages, two per face, so any other count is refused
            ' before anything else is set up.
            If xJmlHal Mod 4 <> 0 Then
                MsgBox("Jumlah halaman wajib minimal 4 halaman atau kelipatan 4, misal 8, 12, 16, 20, 24, dan sebagainya." & vbCrLf & vbCrLf & "Silahkan 'Proses Minuta/Salinan' dulu atau tambahkan halaman secara manual dengan isi baris-baris kosong supaya jumlah halamannya jadi kelipatan 4 lembar.", MsgBoxStyle.Information, NamaAplikasi)
                Me.Close()
                Exit Sub
            End If

            WKe = 2
            ' If InitApp reports failure, the form closes without showing anything.
            If Not InitApp(True) Then Me.Close() : Exit Sub
            WKe = 3
            Me.Text = ModConfig.GetJudul("Cetak Minuta/Salinan Akta", True)
            Me.Icon = ModConfig.FrmUtamaX.Icon

            WKe = 4
            ' Val turns the stored index into a number, so an empty stored setting selects index
            ' 0.
            CmbPrinter.SelectedIndex = Val(ModConfig.Cfg.Cetak.PrinterListIndex)

            WKe = 5
            CmbKertas.SelectedIndex = Val(ModConfig.Cfg.Cetak.KertasListIndex)
            WKe = 6
            TxtDefaultPrinter.Text = WApp.ActivePrinter

            WKe = 7
            TxtJmlHal.Text = WApp.Selection.Information(Microsoft.Office.Interop.Word.WdInformation.wdNumberOfPagesInDocument)
            ' Sheet count is pages divided by 4, for example 12 pages give 3 sheets.
            TxtJmlKertas.Text = Int(TxtJmlHal.Text / 4)

            WKe = 8
            BuatTombol()

            WApp = Nothing
            WKe = 9
            ' This runs after the combo boxes are set, so the Tag text replaces any description
            ' that CmbPrinter_SelectedIndexChanged wrote during loading.
            LblStatus.Text = LblStatus.Tag

        Catch ex As Exception
            MsgBox("Form_Load step " & WKe & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub


    ''' <summary>
    ''' The dialog opens on the printer named in the text box, and the name it holds afterwards goes
    ''' back into that box for CetakAkta to use.
    ''' </summary>
    Private Sub CmbGantiPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGantiPrinter.Click
        Dim xprn As PrintDialog
        Try
            xprn = New PrintDialog
            xprn.PrinterSettings.PrinterName = TxtDefaultPrinter.Text
            xprn.ShowDialog()
            TxtDefaultPrinter.Text = xprn.PrinterSettings.PrinterName
        Catch ex As Exception
            MsgBox("CmbGantiPrinter_Click : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    Private Sub TombolBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TombolBaru.Click
        Dim WKe As Integer = 0
        Try
            WKe = 1
            ' Without registration nothing is printed, even if registration then succeeds; the
            ' user has to click again.
            If SdhRegistrasi = False Then
                If MsgBox("Untuk pakai fitur ini, software talriNix Ms Word harus sudah diregistasi. Apakah ingin proses registrasi sekarang?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Registrasi talriNix Ms Word") = MsgBoxResult.Yes Then
                    Call Registrasi()
                End If
                Exit Sub
            End If

            WKe = 2
            ' BuatTombol set TabIndex to 100 plus the button's position, so subtracting 100 gives
            ' the number that CetakAkta uses to find the button again.
            Dim TML As Button = sender
            Call CetakAkta(TML.TabIndex - 100, TML.Tag)

        Catch ex As Exception
            MsgBox("TombolBaru_Click : " & ex.Message, MsgBoxStyle.Information, lorraLor.NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdCetakAtas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCetakAtas.Click
        Call CetakSemuaAkta(1)
    End Sub

    Private Sub CmdCetakBawah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCetakBawah.Click
        Call CetakSemuaAkta(2)
    End Sub

    ''' <summary>
    ''' Lays out N/2 buttons for N pages, two per row. Odd buttons go on the left and each even
    ''' button goes to its right. Each button's Tag pairs page i with its mirror page N-i+1.
    ''' </summary>
    Sub BuatTombol()
        Dim WKe As Integer = 0
        Dim X_Caption As String
        Dim xHal1 As Integer
        Dim i As Integer
        Dim xRB As String
        Dim xTopControl As Integer
        Dim xLeftControl As Integer
        Dim xH As Integer
        Dim xW As Integer
        Dim ii As Integer
        Dim xKolom1 As Integer
        Dim xKolom2 As Integer

        Try
            WKe = 1

            If Not IsNumeric(TxtJmlHal.Text) Then
                MsgBox("Jumlah halaman wajib minimal 4 halaman atau kelipatan 4, misal 8, 12, 16, 20, 24, dan sebagainya.", MsgBoxStyle.Information, NamaAplikasi)
                Me.Close()
                Exit Sub
            Else
                If TxtJmlHal.Text < 4 Then
                    MsgBox("Jumlah halaman wajib minimal 4 halaman atau kelipatan 4, misal 8, 12, 16, 20, 24, dan sebagainya.", MsgBoxStyle.Information, NamaAplikasi)
                    Me.Close()
                    Exit Sub
                End If
            End If

            If TxtJmlHal.Text Mod 4 <> 0 Then
                MsgBox("Jumlah halaman wajib minimal 4 halaman atau kelipatan 4, misal 8, 12, 16, 20, 24, dan sebagainya.", MsgBoxStyle.Information, NamaAplikasi)
                Exit Sub
            End If

            WKe = 2
            Me.Panel1.Controls.Clear()
            xH = 25
            xW = 160
            xTopControl = 10
            xLeftControl = 10
            ii = 5
            X_Caption = ""
            xRB = ""

            ' The page count is already a multiple of 4 here, so halving it is exact, for example
            ' 8 pages give 4 buttons.
            xHal1 = CInt(TxtJmlHal.Text) / 2
            xKolom1 = 0
            xKolom2 = 0
            WKe = 3
            For i = 1 To xHal1
                TombolBaru = New Button()
                With TombolBaru
                    If i Mod 2 = 0 Then
                        xRB = " B "
                    Else
                        xRB = " D "
                    End If
                    ' Odd buttons (" D ") put the mirror page first and even buttons (" B ") put
                    ' page i first. For 8 pages the Tags come out as "8,1", "2,7", "6,3" and
                    ' "4,5", with buttons 1–2 on sheet 1 and 3–4 on sheet 2.
                    If xRB = " D " Then
                        xKolom2 = TxtJmlHal.Text - i + 1
                        xKolom1 = i
                        X_Caption = " Kertas " & Math.Ceiling(i / 2) & xRB & ": Hal " & xKolom2 & " && " & xKolom1
                    Else
                        xKolom2 = i
                        xKolom1 = TxtJmlHal.Text - i + 1
                        X_Caption = " Kertas " & Math.Ceiling(i / 2) & xRB & ": Hal " & xKolom2 & " && " & xKolom1
                    End If
                    .Name = "TombolCetak" & i
                    .Text = X_Caption
                    .TabIndex = 100 + i
                    ' The Tag is passed unchanged as Word's page list, so it must stay as
                    ' comma-separated page numbers.
                    .Tag = xKolom2 & "," & xKolom1
                    .Height = xH
                    .Width = xW

                    .Top = xTopControl
                    .Left = xLeftControl

                    .TextAlign = ContentAlignment.MiddleLeft
                    .BackColor = Color.Orange

                    ' After an even button the next row starts lower, and this button moves one
                    ' width plus the gap to the right of its odd partner.
                    If i Mod 2 = 0 Then
                        xTopControl += xH + ii
                        .Left += .Width + ii
                    End If

                    ' TombolBaru is bound with Handles, so it must be a WithEvents field. Each new
                    ' assignment moves that binding to the new button, and AddHandler adds a
                    ' second handler that stays on each button.
                    AddHandler TombolBaru.Click, AddressOf TombolBaru_Click
                End With
                Me.Panel1.Controls.Add(TombolBaru)
            Next
            ' The last button still carries both the Handles binding and the added handler, and
            ' removing one leaves every button with a single click handler.
            If TombolBaru IsNot Nothing Then
                RemoveHandler TombolBaru.Click, AddressOf TombolBaru_Click
            End If

        Catch ex As Exception
            MsgBox("BuatTombol step " & WKe & " : " & ex.Message, MsgBoxStyle.Information, lorraLor.NamaAplikasi)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one sheet face, the pages in ListHalamanCetak side by side, then marks button number
    ''' HalamanKe as done.
    ''' </summary>
    Sub CetakAkta(ByVal HalamanKe As String, ByVal ListHalamanCetak As String)
        Dim WKe As Integer = 0
        Dim xW As Integer
        Dim xH As Integer
        Dim TML As Button

        Try
            WKe = 1
            ' Paper sizes are in twips, 1440 per inch; for example 12240 / 1440 = 8.5 in = 21.59
            ' cm. Any unrecognised paper name falls back to A3.
            xW = 16839
            xH = 23814

            Dim WApp As Microsoft.Office.Interop.Word.Application = Globals.ThisAddIn.Application

            WKe = 2
            Select Case CmbKertas.Text
                Case "Folio 21.59x33.02 cm"
                    xW = 12240
                    xH = 18720
                Case "Letter 21.59x27.94 cm"
                    xW = 12240
                    xH = 15840
                Case "A3 29.7x42 cm"
                    xW = 16839
                    xH = 23814
                Case "A3+ 29.7x43 cm"
                    xW = 16840
                    xH = 24948
                Case "Ukuran 29.5x39.0 cm"
                    xW = 16727
                    xH = 22680
                Case Else
                    xW = 16839
                    xH = 23814
            End Select

            ' This sets Word's active printer for the whole application, not only for this print
            ' job.
            WApp.ActivePrinter = TxtDefaultPrinter.Text

            WKe = 3
            ' Two zoom columns and one row put both pages of the list on one face, scaled to the
            ' chosen paper size.
            WApp.Application.PrintOut(Background:=True, Range:=WdPrintOutRange.wdPrintRangeOfPages, Item:=WdPrintOutItem.wdPrintDocumentContent, Copies:=1, Pages:=ListHalamanCetak, PageType:=WdPrintOutPages.wdPrintAllPages, PrintToFile:=False, Collate:=True, FileName:="", PrintZoomColumn:=2, PrintZoomRow:=1, PrintZoomPaperWidth:=xW, PrintZoomPaperHeight:=xH)

            WKe = 4
            ' The check mark is appended only once, so printing the same face again leaves the
            ' caption unchanged.
            TML = Panel1.Controls.Item("TombolCetak" & HalamanKe)
            TML.BackColor = Color.LightGreen
            If InStr(TML.Text, ChrW(8730)) = 0 Then
                TML.Text &= " " & ChrW(8730)
            End If
            WApp = Nothing

        Catch ex As Exception
            MsgBox("CetakAkta step " & WKe & " : " & ex.Message, MsgBoxStyle.Information, lorraLor.NamaAplikasi)
        End Try
    End Sub
    ''' <summary>
    ''' Choice 1 prints the odd buttons (1, 3, 5, …) and choice 2 the even ones (2, 4, …), so one
    ''' side of every sheet can be printed before the other.
    ''' </summary>
    Sub CetakSemuaAkta(ByVal Pilihan As Integer)
        Dim WKe As Integer = 0
        Dim j As Integer
        Dim TML As Button
        Dim i As Integer
        Dim TML2 As Button
        Try
            WKe = 1
            If SdhRegistrasi = False Then
                If MsgBox("Untuk pakai fitur ini, software talriNix Ms Word harus sudah diregistasi. Apakah ingin proses registrasi sekarang?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Registrasi talriNix Ms Word") = MsgBoxResult.Yes Then
                    Call Registrasi()
                End If
                Exit Sub
            End If

            Select Case Pilihan
                Case 1
                    ' The upper bound is pages / 2, the number of buttons, for example 8 pages
                    ' print buttons 1 and 3.
                    For j = 1 To TxtJmlHal.Text / 2 Step 2
                        TML = Panel1.Controls.Item("TombolCetak" & j)
                        Call CetakAkta(j, TML.Tag)
                    Next
                Case 2
                    For i = 2 To TxtJmlHal.Text / 2 Step 2
                        TML2 = Panel1.Controls.Item("TombolCetak" & i)
                        Call CetakAkta(i, TML2.Tag)
                    Next
            End Select

        Catch ex As Exception
            MsgBox("CetakSemuaAkta step " & WKe & " : " & ex.Message, MsgBoxStyle.Information, lorraLor.NamaAplikasi)
        End Try

    End Sub

    Private Sub CmbPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPrinter.SelectedIndexChanged
        Try
            ' A printer type not listed here leaves the status text as it was.
            Select Case CmbPrinter.Text
                Case "Dot Matrix/Duplex"
                    LblStatus.Text = "Jenis printer dot matrix atau laser yang punya fasilitas duplex." & vbCrLf & "Contoh Dot Matrix : Epson LQ-2180, Epson LQ-2170" & vbCrLf & "Contoh LaserJet : Xerox DP 2065, Xerox DP 3035, HP 8150 ND"
                Case "LaserJet/DeskJet [Depan]"
                    LblStatus.Text = "Jenis printer deskJet atau laserjet yang dapat menggunakan kertas A3 dan posisi penyimpan kertas di depan printer." & vbCrLf & "Contoh : HP DeskJet 7100, HP DeskJet 1280"
                Case "LaserJet/DeskJet [Belakang]"
                    LblStatus.Text = "Jenis printer deskJet atau laserjet yang dapat menggunakan kertas A3 dan posisi penyimpan kertas di belakang printer. " & vbCrLf & "Contoh : Canon iX4000, Epson Stylus Photo 1390"
            End Select
        Catch ex As Exception
            MsgBox("CmbPrinter_SelectedIndexChanged : " & ex.Message, MsgBoxStyle.Information, lorraLor.NamaAplikasi)
        End Try
    End Sub

    Private Sub FrmCetak_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub CmdSimpanSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSimpanSetting.Click
        If SimpanSettingCetak() Then LblStatus.Text = "Simpan setting berhasil"
    End Sub

    ''' <summary>
    ''' Writes the combo indices into Cfg and, unless SekalianKeFile is False, saves them through
    ''' SimpanConfigCetak. Returns False if that save fails or any step throws an error.
    ''' </summary>
    Function SimpanSettingCetak(Optional ByVal SekalianKeFile As Boolean = True) As Boolean
        Dim WKe As Integer = 0
        Dim Hasil As Boolean = False
        Try
            WKe = 1
            Cfg.Cetak.PrinterListIndex = CmbPrinter.SelectedIndex
            Cfg.Cetak.KertasListIndex = CmbKertas.SelectedIndex
            WKe = 2
            If SekalianKeFile Then
                If Not SimpanConfigCetak() Then Return Hasil
            End If
            Hasil = True
        Catch ex As Exception
            MsgBox("SimpanSettingCetak step " & WKe & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
        Return Hasil
    End Function

    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub
End Class
