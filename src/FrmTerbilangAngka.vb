''' <summary>
''' Dialog that turns the number typed in TxtAngka into words and types them at the current Word
''' selection through the add-in's application object. Load runs InitApp and closes the form if that
''' fails, then copies the main form's icon and the configured time zone into CboJam.
''' CmdProses_Click picks a conversion from the checked option button, optionally fixes casing,
''' inserts the text and closes the form.
''' </summary>
Public Class FrmTerbilangAngka

    Private Sub FrmTerbilangAngka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '1.init app
            If InitApp(True) = False Then : Me.Close() : Exit Sub : End If

            '--Init Form--------------------------------------------------------------------
            '2.icon
            Me.Icon = FrmUtamaX.Icon

            '3.set nilai cbojam
            ' On a DropDownList combo this only selects when the value matches WIB, WITA or WIT.
            CboJam.Text = Cfg.Opsi.ZonaWaktu
        Catch ex As Exception
            MsgBox("FrmTerbilangAngka_Load : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdProses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProses.Click
        ' hasil stays empty unless a conversion runs, so if no option button is checked an empty
        ' string is typed.
        Dim hasil As String = ""
        ' step_ke records the last stage reached so the error message can name it.
        Dim step_ke As Integer
        Try
            Dim WApp As Microsoft.Office.Interop.Word.Application = Globals.ThisAddIn.Application
            step_ke = 1
            CmdProses.Focus()
            Application.DoEvents()

            step_ke = 2
            ' Each option is checked in turn, and a False return refocuses the input and leaves
            ' without typing anything.
            If OptionButton1.Checked Then
                If TerbilangPlus(TxtAngka.Text, "Uang", hasil) = False Then
                    TxtAngka.Focus()
                    Exit Sub
                End If
            End If

            step_ke = 3
            If OptionButton2.Checked Then
                If TerbilangJam(TxtAngka.Text, hasil, CboJam.Text) = False Then
                    TxtAngka.Focus()
                    Exit Sub
                End If
            End If

            step_ke = 4
            If OptionButton3.Checked Then
                If TerbilangPlus(TxtAngka.Text, "M2", hasil) = False Then
                    TxtAngka.Focus()
                    Exit Sub
                End If
            End If

            step_ke = 5
            If OptionButton4.Checked Then
                If TerbilangPlus(TxtAngka.Text, "None", hasil) = False Then
                    TxtAngka.Focus()
                    Exit Sub
                End If
            End If

            step_ke = 6
            If ChkPropercase.Checked Then
                ' ProperCase turns " wib " into " Wib ", so the replacements restore the
                ' upper-case zones and lower-case m², but only where a space sits on both sides.
                hasil = StrConv(hasil, VbStrConv.ProperCase)
                hasil = Replace(hasil, " Wib ", " WIB ")
                hasil = Replace(hasil, " Wita ", " WITA ")
                hasil = Replace(hasil, " Wit ", " WIT ")
                hasil = Replace(hasil, " M² ", " m² ")
            End If

            step_ke = 7
            ' Typing comes before Close, so a Word failure leaves the form open with step 7
            ' reported.
            WApp.Selection.TypeText(hasil)
            step_ke = 8
            Me.Close()
            WApp = Nothing
        Catch ex As Exception
            MsgBox("CmdProses_Click step " & step_ke & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub

    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub

    Private Sub TxtAngka_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAngka.KeyPress
        'jika huruf maka di handle / tdk boleh diketik.
        If ApaAngka(Asc(e.KeyChar), False) = False Then
            ' Setting Handled discards any key that ApaAngka rejects.
            e.Handled = True
        End If
    End Sub
End Class
