''' <summary>
''' Registration form that collects a payment-transfer report and the user's office profile, then
''' mails them as a plain-text order. Loading the form calls InitApp, sets the window title, icon
''' and default values, and shows HardwareId. The send button checks the required fields in a fixed
''' order, disables itself, writes the profile fields to an INI file through SimpanKeConfig, and
''' then sends the message through KirimEmail2. KirimEmail builds the same body but sends it through
''' CDO COM objects. Both senders report progress and errors in LblProgres, not in message boxes.
''' </summary>
Public Class FrmRegistrasi

    ''' <summary>
    ''' mStep records the last stage reached, so an error reads as "step N" and shows where loading
    ''' stopped. For example, "step 3" means a default value failed. If InitApp(True) returns False,
    ''' the form closes before any control is touched.
    ''' </summary>
    Private Sub FrmRegistrasi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim mStep As Integer = 0
        Try
            mStep = 1
            If Not InitApp(True) Then Me.Close() : Exit Sub

            mStep = 2
            Me.Text = GetJudul("Registrasi", True)
            Me.Icon = FrmUtamaX.Icon

            mStep = 3
            ' The "MMM" month abbreviation follows the current culture, so the prefilled date text
            ' depends on the machine's regional settings.
            TxtTgl.Text = Now.ToString("dd-MMM-yyyy")
            ' Items.Item(0) throws if a combo box has no items. That error is caught and reported
            ' as step 3, and the later defaults in this step are skipped.
            TxtCaraBayar.Text = TxtCaraBayar.Items.Item(0)
            TxtKeBank.Text = TxtKeBank.Items.Item(0)
            TxtLayanan.Text = TxtLayanan.Items.Item(0)
            TxtIdKomputer.Text = HardwareId

        Catch ex As Exception
            MsgBox("FrmRegistrasi_Load step " & mStep & " : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each check only tests for zero length, so whitespace passes. The first empty field found
    ''' shows its message, gets focus, and ends the handler. TxtAlamat2, TxtWebsite and
    ''' TxtPesanTransfer are not checked.
    ''' </summary>
    Private Sub CmdKirim_Click(sender As System.Object, e As System.EventArgs) Handles CmdKirim.Click
        Try

            If Len(TxtTgl.Text) = 0 Then MsgBox("Isian tanggal transfer wajib diisi", vbInformation, NamaAplikasi) : TxtTgl.Focus() : Exit Sub
            If Len(TxtJmlUang.Text) = 0 Then MsgBox("Isian jumlah uang wajib diisi", vbInformation, NamaAplikasi) : TxtJmlUang.Focus() : Exit Sub
            If Len(TxtCaraBayar.Text) = 0 Then MsgBox("Isian cara bayar wajib diisi", vbInformation, NamaAplikasi) : TxtCaraBayar.Focus() : Exit Sub
            If Len(TxtKeBank.Text) = 0 Then MsgBox("Isian ke bank wajib diisi", vbInformation, NamaAplikasi) : TxtKeBank.Focus() : Exit Sub
            If Len(TxtDariBank.Text) = 0 Then MsgBox("Isian dari bank wajib diisi", vbInformation, NamaAplikasi) : TxtDariBank.Focus() : Exit Sub
            If Len(TxtNamaPengirim.Text) = 0 Then MsgBox("Isian nama pengirim wajib diisi", vbInformation, NamaAplikasi) : TxtNamaPengirim.Focus() : Exit Sub

            If Len(TxtNamaPT.Text) = 0 Then MsgBox("Isian nama Notaris/PPAT wajib diisi", vbInformation, NamaAplikasi) : TxtNamaPT.Focus() : Exit Sub
            If Len(TxtAlamat1.Text) = 0 Then MsgBox("Isian alamat wajib diisi", vbInformation, NamaAplikasi) : TxtAlamat1.Focus() : Exit Sub
            If Len(TxtLayanan.Text) = 0 Then MsgBox("Isian layanan wajib diisi", vbInformation, NamaAplikasi) : TxtLayanan.Focus() : Exit Sub
            If Len(TxtJmlAkta.Text) = 0 Then MsgBox("Isian jumlah akta per bulan wajib diisi", vbInformation, NamaAplikasi) : TxtJmlAkta.Focus() : Exit Sub
            If Len(TxtNoTelp.Text) = 0 Then MsgBox("Isian nomor HP wajib diisi", vbInformation, NamaAplikasi) : TxtNoTelp.Focus() : Exit Sub
            If Len(TxtEmail.Text) = 0 Then MsgBox("Isian email wajib diisi", vbInformation, NamaAplikasi) : TxtEmail.Focus() : Exit Sub
            ' The button is disabled only after every check has passed. Disabling it stops
            ' repeated clicks from sending duplicate orders. This handler does not enable it
            ' again, including when saving or sending fails.
            CmdKirim.Enabled = False
            ' The profile is saved before the send is attempted, so it is kept even when the mail
            ' fails. SimpanKeConfig suppresses its own errors, so it never stops the send.
            SimpanKeConfig()
            KirimEmail2()

        Catch ex As Exception
            MsgBox("CmdKirim_Click : " & ex.Message, vbInformation, NamaAplikasi)
        End Try

    End Sub
    Private Sub CmdTutup_Click(sender As System.Object, e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The configuration fields must be set and committed with Update before the message takes
    ''' objConfig and calls send. COM errors from any stage land in the Catch block below.
    ''' </summary>
    Sub KirimEmail()
        Dim mStep As Integer = 0
        Dim objMessage, objConfig, fields, Link As Object

        Try
            mStep = 1

            mStep = 2
            LblProgres.Text = "Koneksi ke server . . . . ."

            objMessage = CreateObject("CDO.Message")
            objConfig = CreateObject("CDO.Configuration")
            fields = objConfig.Fields
            Link = "http://schemas.microsoft.com/cdo/configuration/"
            ' With CDO, sendusing 2 sends through a network SMTP server rather than a local pickup
            ' directory. The settings below then give the server's port, turn on basic
            ' authentication, set a 40-second connection timeout and turn off SSL.
            fields.Item(Link & "sendusing") = 2
            mStep = 3
            fields.Item(Link & "smtpserver") = "mail.ordershop.example"
            fields.Item(Link & "smtpserverport") = 587
            fields.Item(Link & "smtpauthenticate") = 1
            fields.Item(Link & "sendusername") = "order@ordershop.example"
            fields.Item(Link & "sendpassword") = "YOUR_SMTP_PASSWORD"
            fields.Item(Link & "smtpConnectionTimeout") = 40
            fields.Item(Link & "smtpusessl") = 0
            ' Update commits the field values to the configuration object. Values set without it
            ' are not used when the message is sent.
            fields.Update()

            LblProgres.Text = "Silahkan tunggu, sedang proses kirim email . . . . ."
            mStep = 4
            With objMessage
                .From = "ordershop.example<order@ordershop.example>"
                .To = "Budi Santoso<budi.santoso@mailhost.example>"
                ' The CC address is built as "Name<address>" from the firm-name and email boxes,
                ' so the sender also receives a copy.
                .CC = TxtNamaPT.Text & "<" & TxtEmail.Text & ">"
                .Bcc = ""
                .Subject = "Order talriNix Ms Word - " & TxtNamaPT.Text
                ' The two address lines are joined with " - ", so an empty TxtAlamat2 leaves a
                ' trailing " - " in the body.
                .TextBody = "Dear Tim talriNix," & vbCrLf &
                            vbCrLf & "INFORMASI TRANSFER : " &
                            vbCrLf & "Tgl Transfer  : " & TxtTgl.Text &
                            vbCrLf & "Jumlah Uang   : " & TxtJmlUang.Text &
                            vbCrLf & "Cara Bayar    : " & TxtCaraBayar.Text &
                            vbCrLf & "Ke Bank       : " & TxtKeBank.Text &
                            vbCrLf & "Dari Bank     : " & TxtDariBank.Text &
                            vbCrLf & "Nama Pengirim : " & TxtNamaPengirim.Text &
                            vbCrLf & "Pesan         : " & TxtPesanTransfer.Text &
                            vbCrLf &
                            vbCrLf & "INFORMASI NOTARIS/PPAT : " &
                            vbCrLf & "Nama          : " & TxtNamaPT.Text &
                            vbCrLf & "Alamat        : " & TxtAlamat1.Text & " - " & TxtAlamat2.Text &
                            vbCrLf & "Layanan       : " & TxtLayanan.Text &
                            vbCrLf & "Jumlah akta   : " & TxtJmlAkta.Text & " per bulan" &
                            vbCrLf & "No HP         : " & TxtNoTelp.Text &
                            vbCrLf & "Email         : " & TxtEmail.Text &
                            vbCrLf & "Website       : " & TxtWebsite.Text &
                            vbCrLf &
                            vbCrLf & "INFORMASI SOFTWARE : " &
                            vbCrLf & "Software      : talriNix Ms Word " & strVersi &
                            vbCrLf & "ID Hardware   : " & HardwareId
                .Configuration = objConfig
                .send()
            End With

            mStep = 5
            ' The COM references are cleared here, but only on success. After an exception they
            ' are left for the variables to go out of scope.
            objMessage = Nothing
            objConfig = Nothing

            fields = Nothing
            Link = Nothing


            LblProgres.Text = "Email sudah terkirim dan akan segera diproses"

        Catch ex As Exception
            ' Failures appear only in the label. No message box is shown, and the send button
            ' stays disabled.
            LblProgres.Text = "Error : " & ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' The body matches KirimEmail's except that the last line is labelled "ID Komputer". SendEmail
    ''' returns a ClsResult, so a mail failure can arrive as a flag rather than as an exception.
    ''' </summary>
    Sub KirimEmail2()
        Dim mStep As Integer = 0
        Dim hasil As ClsResult, strPesan As String
        Try
            mStep = 1
            LblProgres.Text = "Init ..."
            strPesan = "Dear Tim talriNix," & vbCrLf &
                        vbCrLf & "INFORMASI TRANSFER : " &
                        vbCrLf & "Tgl Transfer  : " & TxtTgl.Text &
                        vbCrLf & "Jumlah Uang   : " & TxtJmlUang.Text &
                        vbCrLf & "Cara Bayar    : " & TxtCaraBayar.Text &
                        vbCrLf & "Ke Bank       : " & TxtKeBank.Text &
                        vbCrLf & "Dari Bank     : " & TxtDariBank.Text &
                        vbCrLf & "Nama Pengirim : " & TxtNamaPengirim.Text &
                        vbCrLf & "Pesan         : " & TxtPesanTransfer.Text &
                        vbCrLf &
                        vbCrLf & "INFORMASI NOTARIS/PPAT : " &
                        vbCrLf & "Nama          : " & TxtNamaPT.Text &
                        vbCrLf & "Alamat        : " & TxtAlamat1.Text & " - " & TxtAlamat2.Text &
                        vbCrLf & "Layanan       : " & TxtLayanan.Text &
                        vbCrLf & "Jumlah akta   : " & TxtJmlAkta.Text & " per bulan" &
                        vbCrLf & "No HP         : " & TxtNoTelp.Text &
                        vbCrLf & "Email         : " & TxtEmail.Text &
                        vbCrLf & "Website       : " & TxtWebsite.Text &
                        vbCrLf &
                        vbCrLf & "INFORMASI SOFTWARE : " &
                        vbCrLf & "Software      : talriNix Ms Word " & strVersi &
                        vbCrLf & "ID Komputer   : " & HardwareId

            mStep = 2
            LblProgres.Text = "Koneksi ke server ..."
            ' The subject ends with the firm name. The user's email address and firm name are
            ' passed with the order, and every remaining argument is an empty string or False.
            hasil = SendEmail("budi.santoso@mailhost.example", "Budi Santoso", "Order talriNix Ms Word - " & TxtNamaPT.Text, strPesan, "", TxtEmail.Text, TxtNamaPT.Text, "", "", "", False)
            mStep = 3
            ' Both kinds of failure, the IsError flag and a thrown exception, produce the same
            ' "Kesalahan :" prefix in the label.
            If hasil.IsError Then
                LblProgres.Text = "Kesalahan : " & hasil.ErrMessage
            Else
                LblProgres.Text = "Email sudah terkirim dan akan segera diproses"
            End If

        Catch ex As Exception
            LblProgres.Text = "Kesalahan : " & ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' With On Error Resume Next, a failing WriteINI is skipped silently and the later writes still
    ''' run. INIFileName is set first because none of the WriteINI calls here names a file. Only the
    ''' profile fields are stored; the transfer details are not.
    ''' </summary>
    Sub SimpanKeConfig()
        On Error Resume Next
        INIFileName = xLokasi & "talriNix.ini"
        WriteINI("Profil", "Nama", TxtNamaPT.Text)
        WriteINI("Profil", "Alamat1", TxtAlamat1.Text)
        WriteINI("Profil", "Alamat2", TxtAlamat2.Text)
        WriteINI("Profil", "Layanan", TxtLayanan.Text)
        WriteINI("Profil", "NoHP", TxtNoTelp.Text)
        WriteINI("Profil", "Email", TxtEmail.Text)
        WriteINI("Profil", "Website", TxtWebsite.Text)
    End Sub

End Class
