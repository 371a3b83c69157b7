''' <summary>
''' Hidden startup form that configures the registration component, checks registration at launch
''' and re-checks it periodically, logging progress and errors to LblInfo. TimerStart runs the
''' startup once: InitApp, a random re-check threshold, then SecInit, which ends by requesting the
''' hardware ID. The component answers through its Log event: a hardware-ID result triggers
''' CekRegister, and any other successful result marks the app registered. Each successful result
''' enables TimerCekRegistrasi, which counts ticks in Ke until it reaches NilaiAcak, then re-runs
''' CekRegister.
''' </summary>
Public Class FrmUtama
    Private Ke As Integer
    Private NilaiAcak As Integer
    ''' <summary>
    ''' Holds the last logged error-output pair so that repeated identical Log results add no
    ''' duplicate lines to LblInfo.
    ''' </summary>
    Private PesanTerakhir As String = ""
    Private WithEvents SecTalrinix As New ClsIxrovelRegister()

    Delegate Sub dlgTimerEnable(ByVal enable As Boolean)
    ''' <summary>
    ''' Target of dlgTimerEnable, so the Log handler can switch the timer on the form's thread
    ''' through Invoke.
    ''' </summary>
    Private Sub TimerEnable(ByVal BisaTidak As Boolean)
        'Mengatur enable tidaknya timer
        TimerCekRegistrasi.Enabled = BisaTidak
    End Sub

    Private Sub FrmUtama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        ' The form stays hidden; the visible window at startup is FrmTentang, opened by
        ' TimerStart.
        Me.Hide()
    End Sub
    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        Dim DebugKe As Integer = 0
        Try
            'Ini adalah form utama, ketika aplikasi aktif pertamakali
            'maka dipanggil TimerStart disini, ketika berjalan sendiri
            'maka Timer yang ini tidak bekerja, hanya akan tertutup
            'dengan sendirinya
            DebugKe = 1
            ' Disabled first so the startup sequence runs only once, even if a later step fails.
            TimerStart.Enabled = False
            DebugKe = 2
            'Inisialisasi default aplikasi
            If InitApp(True) = False Then
                Close()
                Return
            End If
            DebugKe = 3
            'Mendapatkan data acak untuk menentukan kapan cek ulang registrasi
            'Cek ulang registrasi ditentukan secara acak agar ulit dihapus fungsi ini
            NilaiAcak = AngkaAcak(150, 300)
            DebugKe = 4
            'Inisialisasi komponen registrasi aplikasi
            SecInit()
            DebugKe = 5
            'Buka form registrasi
            DipanggilFrmUtama = True
            Dim Tentang As New FrmTentang
            Tentang.Show()
        Catch ex As Exception
            LblInfo.Text += vbNewLine & "TimerStart_Tick : " & ex.Message
        End Try
    End Sub
    Public Sub SecInit()
        Try
            '****************************************************************
            'Dari sini ke bawah adalah fungsi registrasi aplikasi
            '****************************************************************
            With SecTalrinix
                .NamaPT = Cfg.Profil.Nama
                .Email = Cfg.Profil.Email
                .NamaAplikasi = NamaAplikasi
                .Pengacak = KodePengacak
                .IsiPlus = InfoSoftware
                ' Called last, after every property is set. Its result comes back through the Log
                ' event, not as a return value.
                .GetHardwareID()
            End With
        Catch ex As Exception
            LblInfo.Text += vbNewLine & "SecInit : " & ex.Message
        End Try
    End Sub
    Public Sub SecRegister()
        Try
            Dim TmpConfigRegistrasi As New FrmRegistrasi
            TmpConfigRegistrasi.Show()
        Catch ex As Exception
            LblInfo.Text += vbNewLine & "SecRegister : " & ex.Message
        End Try
    End Sub
    Private Sub SecTalrinix_Log(ByVal sender As Object, ByVal e As MyEventArgs) Handles SecTalrinix.Log
        Try
            If e.IsError = False Then
                Dim TmpOutput As String
                If e.Jenis = JenisAktifitas.AcGetHardware Then
                    '-- Tampilkan ID unit komputer ini
                    HardwareId = e.Output
                    If PesanTerakhir <> e.ErrorMsg & "-" & e.Output Then
                        LblInfo.Text += vbNewLine & "ID Komputer : " & HardwareId
                        PesanTerakhir = e.ErrorMsg + "-" + e.Output
                    End If
                    '-- Cek apakah sudah pernah registrasi
                    If Len(HardwareId) > 0 Then
                        SecTalrinix.CekRegister()
                    End If
                Else
                    TmpOutput = e.Output
                    SdhRegistrasi = True
                    InfoRegistrasi = TmpOutput
                    Me.Text = GetJudul("Form Utama", True)
                End If
                ' Invoke marshals the call to the form's thread, in case Log is raised from
                ' another thread. The error branch below leaves the timer as it was.
                Me.Invoke(New dlgTimerEnable(AddressOf TimerEnable), True)
            Else
                'Ada masalah
                SdhRegistrasi = False
                If PesanTerakhir <> e.ErrorMsg & "-" & e.Output Then
                    LblInfo.Text += vbNewLine & "SecTalrinix_Log : " & e.ErrorMsg
                    PesanTerakhir = e.ErrorMsg + "-" + e.Output
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            LblInfo.Text += vbNewLine & "SecTalrinix_Log : " & ex.Message
        End Try
    End Sub
    Private Sub TimerCekRegistrasi_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCekRegistrasi.Tick
        Try
            'Cek ulang registrasi
            If Ke >= NilaiAcak Then
                Ke = 0
                NilaiAcak = AngkaAcak(150, 300)
                Me.Text = GetJudul("Form Utama", True)
                LblInfo.Text += vbNewLine & "Cek ulang registrasi..."
                ' Cleared so that the result of this re-check is logged even if it matches the
                ' previous message.
                PesanTerakhir = ""
                SecTalrinix.CekRegister()
            Else
                Ke += 1
                LblProgres.Text = "Cek ulang registrasi dalam " & NilaiAcak + 1 - Ke & " detik..."
            End If
        Catch ex As Exception
            LblInfo.Text += vbNewLine & "TimerCekRegistrasi_Tick : " & ex.Message
        End Try
    End Sub
End Class
