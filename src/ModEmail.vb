' Sends one email through SmtpClient using the Mail* settings held in ModConfig, and reports
' failure in a ClsResult rather than by throwing. Recipients, CC, BCC, their display names and
' attachment paths are each comma-separated lists, split by ParmCnt and GetParm. The Nth name is
' paired with the Nth address.
Imports System.Net.Mail

Public Module ModEmail

    Public Function SendEmail(ByVal StrTo As String, ByVal StrToNama As String, ByVal StrJudul As String, ByVal StrHtml As String, Optional StrUrlEmail As String = "", Optional StrCc As String = "", Optional StrCcNama As String = "", Optional StrBcc As String = "", Optional StrBccNama As String = "", Optional StrFileAttachment As String = "", Optional IsHTML As Boolean = True) As ClsResult
        Dim R As New ClsResult  ' harus di New'kan
        Dim I, ITo As Integer
        Dim MailAttach As Attachment
        Dim MailMsg As MailMessage
        Dim From As System.Net.Mail.MailAddress
        Dim SmtpMailer As SmtpClient
        Dim xBCCNama, xBCCAlamat, xJudul, xTo, xToNama, xWebMsg, xCC, xCCNama, xFileAttachment As String
        Dim xIsHTML As Boolean
        Dim xToAddress, xCCAddress, xBCCAddress As System.Net.Mail.MailAddress
        Dim FUserName As String

        I = 0
        With R
            Try
                '=======================================
                'Jika server SMTP dengan authentifikasi username-password, masukkan disini
                '=======================================
                FUserName = MailSMTPUser

                xJudul = StrJudul
                xTo = StrTo
                xWebMsg = StrHtml
                xIsHTML = IsHTML
                xToNama = StrToNama
                xCC = StrCc
                xCCNama = StrCcNama
                xBCCAlamat = StrBcc
                xBCCNama = StrBccNama
                xFileAttachment = StrFileAttachment

                I = 2
                ITo = 0

                ' MailAddress parses the combined "Name <address>" text into a display name and an
                ' address.
                From =
                    New System.Net.Mail.MailAddress(MailFromName & " <" & FUserName & ">")

                I = 3
                MailMsg = New MailMessage()
                MailMsg.IsBodyHtml = xIsHTML
                MailMsg.From = From

                '======================================
                'Tambahkan subyek dan isi disini
                '======================================
                MailMsg.Subject = xJudul
                MailMsg.Body = xWebMsg

                '==========================================================
                'Tambahkan alamat-alamat yang ditujukan kirim email ini
                '==========================================================

                I = 6
                ' There is no length check here, unlike CC and BCC: Split of an empty StrTo still
                ' yields one empty entry, which To.Add rejects, so the send fails at step 6. For
                ' example, StrTo "a@x, b@y" with StrToNama "A, B" gives "A <a@x>" and "B <b@y>".
                For ITo = 1 To ParmCnt(xTo)
                    If Len(xToNama) > 0 Then
                        xToAddress = New System.Net.Mail.MailAddress(GetParm(xToNama, ITo) & " <" & GetParm(xTo, ITo) & ">")
                        MailMsg.To.Add(xToAddress)
                    Else
                        MailMsg.To.Add(GetParm(xTo, ITo))
                    End If
                Next

                '==========================================
                'Tembuskan surat elektronik
                '==========================================

                I = 7
                ' The Len check matters because an empty string would still count as one entry and
                ' make Add fail.
                If Len(xCC) > 0 Then
                    For ITo = 1 To ParmCnt(xCC)
                        If Len(xCCNama) > 0 Then
                            xCCAddress = New System.Net.Mail.MailAddress(GetParm(xCCNama, ITo) & " <" & GetParm(xCC, ITo) & ">")
                            MailMsg.CC.Add(xCCAddress)
                        Else
                            MailMsg.CC.Add(GetParm(xCC, ITo))
                        End If
                    Next
                End If

                '==========================================
                'sembunyikan alamat email ini dari yg lain
                '==========================================
                I = 8
                If Len(xBccAlamat) > 0 Then
                    For ITo = 1 To ParmCnt(xBccAlamat)
                        If Len(xBCCNama) > 0 Then
                            xBCCAddress = New System.Net.Mail.MailAddress(GetParm(xBCCNama, ITo) & " <" & GetParm(xBCCAlamat, ITo) & ">")
                            MailMsg.Bcc.Add(xBCCAddress)
                        Else
                            MailMsg.Bcc.Add(GetParm(xBccAlamat, ITo))
                        End If
                    Next
                End If

                '===========================================
                'Tambahkan file attachment jika ada
                '===========================================
                I = 9
                If Len(xFileAttachment) > 0 Then
                    For ITo = 1 To ParmCnt(xFileAttachment)
                        ' Each path is opened as a file when the Attachment is created, so a
                        ' missing file fails at step 9, before anything is sent.
                        MailAttach = New System.Net.Mail.Attachment(
                            GetParm(xFileAttachment, ITo))
                        MailMsg.Attachments.Add(MailAttach)
                    Next
                End If

                '========================================
                'kirim emailnya
                '========================================
                I = 10
                SmtpMailer = New SmtpClient()
                '==============================
                'XAuth
                '==============================
                SmtpMailer.UseDefaultCredentials = MailSMTPUseDefaultCredentials
                SmtpMailer.Credentials =
                    New System.Net.NetworkCredential(MailSMTPUser, MailSMTPPassword)
                SmtpMailer.Port = MailSMTPPort
                ' The text "True" held by MailSMTPEnableSsl is converted to Boolean here.
                SmtpMailer.EnableSsl = MailSMTPEnableSsl
                SmtpMailer.Host = MailSMTPServer
                I = 11
                SmtpMailer.Send(MailMsg)
            Catch ex As Exception
                ' The step number in the message shows how far the send got.
                .IsError = True
                .ErrMessage = "SendEmail | Step - " & I & " | " & ex.Message
            Finally
                ' Disposing the attachments closes their files, sent or not.
                If MailMsg IsNot Nothing Then MailMsg.Attachments.Dispose()
            End Try
        End With
        Return R
    End Function

    ''' <summary>
    ''' Counts comma-separated items, empty ones included. For example, "a,b,,c" gives 4, and an
    ''' empty string gives 1.
    ''' </summary>
    Public Function ParmCnt(ByVal data As String) As Integer
        ' Menghitung Jumlah Parameter yang dibatasi tanda koma
        On Error Resume Next
        Dim parm() As String
        parm = Split(data, ",")
        ParmCnt = parm.Count
    End Function

    ''' <summary>
    ''' The index ke starts at 1. If it is beyond the list, the failing array access is skipped by
    ''' Resume Next and "" is returned. Only one leading space is removed, so "a,  b" with ke 2
    ''' gives " b".
    ''' </summary>
    Public Function GetParm(ByVal data As String, ByVal ke As Integer) As String
        ' Mengambil salah satu parameter dan parameter yg dipisahkan tanda koma. Hapus spasi didepannya
        On Error Resume Next
        Dim parm() As String, Hasil As String
        Hasil = ""
        parm = Split(data, ",")
        Hasil = parm(ke - 1)
        If Left(Hasil, 1) = " " Then
            Hasil = Right(Hasil, Len(Hasil) - 1)
        End If
        GetParm = Hasil
    End Function

End Module
