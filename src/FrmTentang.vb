''' <summary>
''' About box: the application title, the product description, this computer's id and the
''' registration state. Registrasi opens the registration form through FrmUtamaX.
''' </summary>
Public Class FrmTentang

    Private Sub FrmTentang_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' mStep records the last step reached, so a failure message can tell whether setting the
        ' title and icon or filling the labels failed.
        Dim mStep As Integer = 0
        Try
            mStep = 1
            Me.Text = GetJudul("Tentang", True)
            Me.Icon = FrmUtamaX.Icon

            mStep = 2
            LblJudul.Text = GetJudul("")
            ' IIf evaluates both branches, so InfoRegistrasi is read even when SdhRegistrasi is
            ' False; the fallback text shows when not registered.
            TxtInfo.Text = InfoSoftware & vbCrLf & vbCrLf &
                           "ID Komputer : " & HardwareId & vbCrLf &
                           "Registrasi  : " & IIf(SdhRegistrasi, InfoRegistrasi, "Not Registered")

        Catch ex As Exception
            MsgBox("FrmTentang_Load step " & mStep & " : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub
    Private Sub CmdRegistrasi_Click(sender As System.Object, e As System.EventArgs) Handles CmdRegistrasi.Click
        Try
            ' Any error from SecRegister is shown as a message here rather than passed on, and the
            ' about box stays open.
            FrmUtamaX.SecRegister()
        Catch ex As Exception
            MsgBox("CmdRegistrasi_Click : " & ex.Message, MsgBoxStyle.Information, NamaAplikasi)
        End Try
    End Sub
    Private Sub CmdTutup_Click(sender As System.Object, e As System.EventArgs) Handles CmdTutup.Click
        Me.Close()
    End Sub

End Class
