Imports System.Net
Imports System.Net.Sockets
Imports lorraLor

''' <summary>
''' Exercises the registration form's send path, SendEmail's recipient lists and numbered failure
''' steps, and the ParmCnt and GetParm list helpers, all against a loopback SMTP listener that
''' records what the client sent.
''' </summary>
Public Class RegistrasiTests

    ''' <summary>A one-mail SMTP server on 127.0.0.1 on a free port: gives what the client sent once it quits.</summary>
    Private Shared Function Smtp(ByRef port As Integer) As Task(Of String)
        ' Port 0 lets the system choose a free port, and reading LocalEndpoint after Start hands
        ' the real number back through the ByRef argument, so callers must use port only after
        ' Smtp returns.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        port = CType(l.LocalEndpoint, IPEndPoint).Port
        ' The session runs on a pool thread so the calling thread stays free to drive the client;
        ' the task completes when the client sends QUIT or closes the connection.
        Return Task.Run(Function()
                            ' Only one connection is accepted, so each mail needs a fresh call to
                            ' Smtp.
                            Using c As TcpClient = l.AcceptTcpClient(), r As New IO.StreamReader(c.GetStream()), w As New IO.StreamWriter(c.GetStream())
                                w.AutoFlush = True
                                w.NewLine = vbCrLf
                                ' got keeps every line received, commands, headers and body alike,
                                ' which is what the tests search with Contains.
                                Dim got As New Text.StringBuilder, line As String, data As Boolean = False
                                ' The greeting goes out before any read, because an SMTP client
                                ' waits for it before sending its first command.
                                w.WriteLine("220 test")
                                Do
                                    line = r.ReadLine()
                                    ' A closed connection also ends the loop, so the task still
                                    ' finishes with whatever arrived.
                                    If line Is Nothing Then Exit Do
                                    got.AppendLine(line)
                                    ' Inside DATA no body line is answered until the lone dot that
                                    ' ends the message; answering each line would put the client
                                    ' out of step.
                                    If data Then
                                        If line = "." Then data = False : w.WriteLine("250 ok")
                                    ElseIf line = "DATA" Then
                                        ' 354 tells the client to start sending the message body.
                                        data = True : w.WriteLine("354 go")
                                    Else
                                        ' Every command other than DATA and QUIT is accepted with
                                        ' 250; QUIT gets 221, and the loop condition then ends the
                                        ' session.
                                        w.WriteLine(If(line = "QUIT", "221 bye", "250 ok"))
                                    End If
                                Loop Until line = "QUIT"
                                ' Stopping the listener after the session releases the port.
                                l.Stop()
                                Return got.ToString()
                            End Using
                        End Function)
    End Function

    ''' <summary>
    ''' Single throws if the registration form did not open or is open twice, failing the calling
    ''' test at once.
    ''' </summary>
    Private Shared Function OpenRegistrasi() As FrmRegistrasi
        Host.Start()
        Registrasi()
        Return Application.OpenForms.OfType(Of FrmRegistrasi)().Single()
    End Function

    <Fact>
    Public Sub KirimSavesTheProfileAndMailsTheOrderToTheServerOfTheEmailSection()
        ' ModConfig is touched only on the UI thread: its first use creates FrmUtamaX and its timers.
        Host.Run(Sub()
                     Host.Start()
                     Dim port As Integer
                     ' Smtp must be called before the port is written to the ini, because Smtp is
                     ' what fills port.
                     Dim mail As Task(Of String) = Smtp(port)
                     ' The Email section is pointed at the loopback listener without SSL or
                     ' default credentials, then reloaded with LoadConfig so the send uses these
                     ' values.
                     WriteINI("Email", "MailSMTPServer", "127.0.0.1")
                     WriteINI("Email", "MailSMTPPort", port)
                     WriteINI("Email", "MailSMTPEnableSsl", "False")
                     WriteINI("Email", "MailSMTPUseDefaultCredentials", "False")
                     Assert.True(LoadConfig(False))
                     Dim f As FrmRegistrasi = OpenRegistrasi()
                     ' TxtTgl, TxtCaraBayar, TxtKeBank and TxtLayanan are left as the form opens
                     ' them, so the send depends on their opening values; the mail and profile
                     ' show two of them, Internet Banking and Notaris & PPAT.
                     f.TxtJmlUang.Text = "2.000.000"
                     f.TxtDariBank.Text = "Bank BRI"
                     f.TxtNamaPengirim.Text = "Siti"
                     f.TxtNamaPT.Text = "Siti Aminah"
                     f.TxtAlamat1.Text = "Jl. Merdeka 10"
                     f.TxtAlamat2.Text = "Bandung"
                     f.TxtJmlAkta.Text = "40"
                     f.TxtNoTelp.Text = "0812"
                     f.TxtEmail.Text = "siti@notaris.example"
                     f.TxtWebsite.Text = "notaris.example"
                     f.CmdKirim.PerformClick()
                     ' After a successful send the button stays disabled, so the order cannot be
                     ' mailed twice from the same form.
                     Assert.Equal("Email sudah terkirim dan akan segera diproses", f.LblProgres.Text)
                     Assert.False(f.CmdKirim.Enabled)
                     f.Close()
                     ' A fresh FileIni reads the file on disk, so the check sees what Kirim wrote
                     ' to the Profil section.
                     Dim ini As New FileIni
                     ini.Load(INIFileName, False)
                     Assert.Equal({"Siti Aminah", "Jl. Merdeka 10", "Bandung", "Notaris & PPAT", "0812", "siti@notaris.example", "notaris.example"},
                                  {"Nama", "Alamat1", "Alamat2", "Layanan", "NoHP", "Email", "Website"}.Select(Function(k) ini.GetKeyValue("Profil", k, "?")))
                     ' The ten-second limit makes a client that never sends QUIT fail the test
                     ' instead of hanging it.
                     Assert.True(mail.Wait(10000))
                     ' The two RCPT lines show the order goes both to a fixed recipient and to the
                     ' address typed in the form; the date and ID lines tie the body to today and
                     ' to this computer.
                     For Each s As String In {"RCPT TO:<budi.santoso@mailhost.example>", "RCPT TO:<siti@notaris.example>", "Subject: Order talriNix Ms Word - Siti Aminah",
                                              "Tgl Transfer  : " & Now.ToString("dd-MMM-yyyy"), "Cara Bayar    : Internet Banking", "Dari Bank     : Bank BRI",
                                              "Alamat        : Jl. Merdeka 10 - Bandung", "Jumlah akta   : 40 per bulan", "ID Komputer   : " & HardwareId}
                         Assert.Contains(s, mail.Result)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub KirimChecksTheTwelveRequiredBoxesInOrderAndSendsNothingUntilAllAreFilled()
        Host.Run(Sub()
                     Dim f As FrmRegistrasi = OpenRegistrasi()
                     ' boxes and names are parallel arrays: boxes(i) is the control whose empty
                     ' value produces the message built from names(i), listed in the order Kirim
                     ' checks them.
                     Dim boxes As Control() = {f.TxtTgl, f.TxtJmlUang, f.TxtCaraBayar, f.TxtKeBank, f.TxtDariBank, f.TxtNamaPengirim,
                                               f.TxtNamaPT, f.TxtAlamat1, f.TxtLayanan, f.TxtJmlAkta, f.TxtNoTelp, f.TxtEmail}
                     Dim names As String() = {"tanggal transfer", "jumlah uang", "cara bayar", "ke bank", "dari bank", "nama pengirim",
                                              "nama Notaris/PPAT", "alamat", "layanan", "jumlah akta per bulan", "nomor HP", "email"}
                     For Each b As Control In boxes
                         ' Combo boxes are emptied with SelectedIndex -1 and text boxes by
                         ' clearing their text, so every required box starts empty.
                         If TypeOf b Is ComboBox Then CType(b, ComboBox).SelectedIndex = -1 Else b.Text = ""
                     Next
                     ' In round i, boxes 0 to i-1 are filled, so the message must name box i and
                     ' focus must move to it; this proves the checks run in this order and stop at
                     ' the first empty box.
                     For i As Integer = 0 To 11
                         Assert.Equal({"Isian " & names(i) & " wajib diisi"}, Host.Answer("OK", Sub() f.CmdKirim.PerformClick()))
                         Assert.Same(boxes(i), f.ActiveControl)
                         ' Filling the box with x, or choosing a combo box's first item, lets the
                         ' next click reach the following check.
                         If TypeOf boxes(i) Is ComboBox Then CType(boxes(i), ComboBox).SelectedIndex = 0 Else boxes(i).Text = "x"
                     Next
                     ' The loop fills the last box without clicking again, and every click only
                     ' showed a message, so the button is still enabled and LblProgres still
                     ' empty.
                     Assert.True(f.CmdKirim.Enabled)
                     Assert.Equal("", f.LblProgres.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub SendEmailAddressesCcAndBccListsAndReportsTheFailingStep()
        Host.Run(Sub()
                     Host.Start()
                     MailSMTPServer = "127.0.0.1"
                     MailSMTPEnableSsl = False
                     MailSMTPUseDefaultCredentials = False
                     For Each withNames As Boolean In {True, False}
                         ' Smtp assigns MailSMTPPort through its ByRef argument, so each round
                         ' gets its own listener on a new port.
                         Dim mail As Task(Of String) = Smtp(MailSMTPPort)
                         ' Lists are comma separated, with or without a space, and names pair with
                         ' addresses by position; round one names the To and CC addresses, round
                         ' two leaves them unnamed and gives a name to the BCC address only.
                         Dim r As ClsResult = SendEmail("a@x.example, b@x.example", If(withNames, "Ani", ""), "Judul", "Isi", "",
                                                        "c@x.example,d@x.example", If(withNames, "Cici,Dedi", ""), "e@x.example", If(withNames, "", "Eko"), "", False)
                         Assert.False(r.IsError, r.ErrMessage)
                         Assert.True(mail.Wait(10000))
                         ' Each address from To, CC and BCC becomes one RCPT command in that
                         ' order, with the space after the comma dropped.
                         Assert.Equal({"a@x.example", "b@x.example", "c@x.example", "d@x.example", "e@x.example"},
                                      mail.Result.Split(ChrW(10)).Where(Function(l) l.StartsWith("RCPT TO:<")).Select(Function(l) l.Substring(9).TrimEnd(">"c)))
                         Assert.Equal(withNames, mail.Result.Contains("Ani") AndAlso mail.Result.Contains("Cici") AndAlso mail.Result.Contains("Dedi"))
                         ' The BCC name never reaches the server, not even in round two where it
                         ' is paired with the BCC address.
                         Assert.DoesNotContain("Eko", mail.Result)
                     Next
                     ' A missing attachment file makes SendEmail fail before connecting and report
                     ' step 9.
                     Assert.StartsWith("SendEmail | Step - 9 | ", SendEmail("a@x.example", "", "J", "I", StrFileAttachment:="tidakada.pdf").ErrMessage)
                     ' Binding port 0 and stopping at once leaves a port with nothing listening,
                     ' so the connection is refused.
                     Dim closed As New TcpListener(IPAddress.Loopback, 0)
                     closed.Start()
                     MailSMTPPort = CType(closed.LocalEndpoint, IPEndPoint).Port
                     closed.Stop()
                     ' GetTempFileName creates a real empty file, so the failure comes from the
                     ' connection (step 11) and not from the attachment.
                     Dim lampiran As String = IO.Path.GetTempFileName()
                     Dim refused As ClsResult = SendEmail("a@x.example", "", "J", "I", StrFileAttachment:=lampiran)
                     Assert.True(refused.IsError)
                     Assert.StartsWith("SendEmail | Step - 11 | ", refused.ErrMessage)
                     ' The unsent mail's attachment is closed again.
                     IO.File.Open(lampiran, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
                     ' ParmCnt counts commas plus one, so an empty item still counts and an empty
                     ' string counts as one item.
                     Assert.Equal({4, 1}, {ParmCnt("a,b,,c"), ParmCnt("")})
                     ' GetParm is 1-based and removes only one of the two spaces after the comma;
                     ' an index past the last item gives an empty string.
                     Assert.Equal({"a", " b", ""}, {GetParm("a,  b", 1), GetParm("a,  b", 2), GetParm("a,  b", 3)})
                 End Sub)
    End Sub

End Class
