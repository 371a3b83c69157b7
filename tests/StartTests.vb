Imports lorraLor

Public Class StartTests

    <Fact>
    Public Sub StartupReadsTheIniComputesTheIdAndShowsTentangUnregistered()
        Host.Run(Sub()
                     Host.Start()
                     Assert.True(SudahInit)
                     Assert.Equal("Courier New", Cfg.Akta.JenisHuruf)
                     ' The ID is groups of four upper-case hex digits joined by hyphens, at least
                     ' two groups.
                     Assert.Matches("^[0-9A-F]{4}(-[0-9A-F]{4})+$", HardwareId)
                     Assert.False(SdhRegistrasi)
                     Assert.Contains("ID Komputer : " & HardwareId, FrmUtamaX.LblInfo.Text)
                     ' On an unregistered start the about form is already open, showing the ID and
                     ' Not Registered.
                     Dim about As FrmTentang = Application.OpenForms.OfType(Of FrmTentang)().Single()
                     Assert.Contains(HardwareId, about.TxtInfo.Text)
                     Assert.Contains("Not Registered", about.TxtInfo.Text)
                     about.CmdRegistrasi.PerformClick()
                     ' The registration form may open only after messages are processed, so the
                     ' test pumps until it appears.
                     Assert.True(PumpUntil(Function() Application.OpenForms.OfType(Of FrmRegistrasi)().Any()))
                     ' ToList copies the forms first, because closing one changes OpenForms during
                     ' the loop.
                     For Each f As FrmRegistrasi In Application.OpenForms.OfType(Of FrmRegistrasi)().ToList()
                         f.Close()
                     Next
                 End Sub)
    End Sub

End Class
