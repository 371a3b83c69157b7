' A dialog that turns a date typed as day, month and year into Indonesian text and types it at the
' current selection of the host add-in's application. On load it stops if InitApp fails, sets the
' order radio buttons from Cfg.Opsi.AngkaLaluTerbilang, and fills the three boxes with today's
' date. The uraian checkbox enables and resets those radio buttons from the same setting. Proses
' validates the boxes, builds the "tanggal ..." text with the chosen extras, inserts it and
' closes.
Imports System.Windows.Forms
Public Class FrmTerbilangTgl

    Private Sub FrmTerbilangTgl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tStep As Integer = 0
        Try
            tStep = 1
            ' Close alone does not end this handler, so Exit Sub keeps the remaining steps from
            ' running on a form that is closing.
            If InitApp(True) = False Then
                Me.Close()
                Exit Sub
            End If

            tStep = 2
            Me.Icon = FrmUtamaX.Icon

            tStep = 3
            ' As in FrmSetting, any value but "0" (Ya, the number first) selects Setelah; "0" selects Sebelum.
            If Cfg.Opsi.AngkaLaluTerbilang <> "0" Then
                OptSebelum.Checked = False
                OptSetelah.Checked = True
            Else
                OptSetelah.Checked = False
                OptSebelum.Checked = True
            End If

            tStep = 4
            Dim hari As String
            Dim bulan As String

            hari = CStr(DateAndTime.Day(Now))
            bulan = CStr(Month(Now))


            ' Pads to two digits, so the 7th of March shows as "07" and "03".
            If CInt(hari) < 10 Then hari = "0" & hari
            If CInt(bulan) < 10 Then bulan = "0" & bulan

            tStep = 5
            TxtTgl.Text = hari
            TxtBulan.Text = bulan
            TxtTahun.Text = Year(Now)


        Catch ex As Exception
            MsgBox("FrmTerbilangTgl_Load step " & tStep & " : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub ChkTambahUraian_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTambahUraian.CheckedChanged
        Try
            ' When unchecked, both radio buttons are cleared and disabled, so OptSebelum.Checked
            ' reads False in CmdProses.
            If ChkTambahUraian.Checked = False Then
                OptSebelum.Checked = False
                OptSebelum.Enabled = False

                OptSetelah.Checked = False
                OptSetelah.Enabled = False

                Exit Sub
            End If

            OptSebelum.Enabled = True
            OptSetelah.Enabled = True
            ' Checking the box again restores the order from the setting, not the user's last
            ' choice.
            If Cfg.Opsi.AngkaLaluTerbilang <> "0" Then
                OptSetelah.Checked = True
                OptSebelum.Checked = False
            Else
                OptSetelah.Checked = False
                OptSebelum.Checked = True

            End If

        Catch ex As Exception
            MsgBox("ChkTambahUraian_CheckedChanged : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdProses_Click(sender As Object, e As EventArgs) Handles CmdProses.Click
        Dim tStep As Integer = 0
        Try
            tStep = 1
            Dim hasil As String = ""
            Dim uraian As String = ""

            tStep = 2
            CmdProses.Focus()

            tStep = 3
            ' Fields are checked day, month, then year; only the first empty one is reported and
            ' focused.
            If Len(TxtTgl.Text) = 0 Then
                MsgBox("Tanggal harus diisi", vbInformation, NamaAplikasi)
                TxtTgl.Focus()
                Exit Sub
            End If

            If Len(TxtBulan.Text) = 0 Then
                MsgBox("Bulan harus diisi", vbInformation, NamaAplikasi)
                TxtBulan.Focus()
                Exit Sub
            End If

            If Len(TxtTahun.Text) = 0 Then
                MsgBox("Tahun harus diisi", vbInformation, NamaAplikasi)
                TxtTahun.Focus()
                Exit Sub
            End If


            tStep = 4
            ' The boxes are joined as year-month-day, so 2024-02-29 passes and 2023-02-29 is
            ' rejected.
            If IsDate(TxtTahun.Text & "-" & TxtBulan.Text & "-" & TxtTgl.Text) = False Then
                MsgBox("Isian harus berisi tanggal yang benar", vbInformation, NamaAplikasi)
                TxtTgl.Focus()
                Exit Sub
            End If

            tStep = 5
            TerbilangTgl(TxtTahun.Text & "-" & TxtBulan.Text & "-" & TxtTgl.Text, hasil, OptSebelum.Checked, ChkTambahHari.Checked, ChkTambahTahun.Checked)

            tStep = 6
            ' With day 17, month 08, year 1945 and Sebelum chosen, the result is "tanggal" plus
            ' the spelled day, NamaBulan(8), the optional "tahun" and the spelled year, followed
            ' by "(17-08-1945)". Setelah puts the numeric form first and the words in parentheses.
            If ChkTambahUraian.Checked Then
                If ChkTambahTahun.Checked Then
                    uraian = Terbilang(CDbl(TxtTgl.Text)) & " " & NamaBulan(CInt(TxtBulan.Text)) & " tahun " & Terbilang(CDbl(TxtTahun.Text))
                Else
                    uraian = Terbilang(CDbl(TxtTgl.Text)) & " " & NamaBulan(CInt(TxtBulan.Text)) & " " & Terbilang(CDbl(TxtTahun.Text))
                End If
                If OptSebelum.Checked = True Then
                    hasil = "tanggal " & uraian & " (" & TxtTgl.Text & "-" & TxtBulan.Text & "-" & TxtTahun.Text & ")"
                Else
                    hasil = "tanggal " & TxtTgl.Text & "-" & TxtBulan.Text & "-" & TxtTahun.Text & " (" & uraian & ")"
                End If
            Else
                hasil = "tanggal " & TxtTgl.Text & "-" & TxtBulan.Text & "-" & TxtTahun.Text
            End If


            tStep = 7
            If ChkTambahHari.Checked = True Then
                ' The weekday is prepended before proper-casing, so it is capitalized together
                ' with the rest.
                hasil = NamaHari(CDate(TxtTahun.Text & "-" & TxtBulan.Text & "-" & TxtTgl.Text)) & ", " & hasil
            End If

            tStep = 8
            If ChkPropercase.Checked = True Then
                ' ProperCase capitalizes the first letter of each word, including "tanggal".
                hasil = StrConv(hasil, VbStrConv.ProperCase)
            End If

            tStep = 9
            ' Sisipkan pada lokasi kursor
            Globals.ThisAddIn.Application.Selection.TypeText(hasil)
            ' The form closes only after the insertion succeeds; on an exception the message shows
            ' and the form stays open.
            Me.Close()

        Catch ex As Exception
            MsgBox("CmdProses_Click step " & tStep & " : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdTutup_Click(sender As Object, e As EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub

    Private Sub TxtAngka_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTahun.KeyPress, TxtBulan.KeyPress, TxtTgl.KeyPress
        ' Any key that ApaAngka rejects is swallowed through Handled, which keeps the three date
        ' boxes to the characters it accepts. Length is not limited here, so CmdProses still
        ' validates the date.
        If ApaAngka(Asc(e.KeyChar), False) = False Then e.Handled = True
    End Sub

End Class
