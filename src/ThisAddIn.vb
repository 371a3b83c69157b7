Public Class ThisAddIn

    Private Sub ThisAddIn_Startup() Handles Me.Startup
        ' FrmUtamaX hides itself on Load; its TimerStart then runs InitApp and SecInit and opens
        ' FrmTentang. Show also creates the handle that Me.Invoke in SecTalrinix_Log needs.
        FrmUtamaX.Show()
    End Sub

    Private Sub ThisAddIn_Shutdown() Handles Me.Shutdown
    End Sub

End Class
