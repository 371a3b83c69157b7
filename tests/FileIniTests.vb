Imports lorraLor

Public Class FileIniTests

    <Fact>
    Public Sub ReadsValuesAndGivesTheDefaultForAMissingKeyOrSection()
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, "; comment" & vbCrLf & "[Akta]" & vbCrLf & " BatasKiri = 6 " & vbCrLf & "[Opsi]" & vbCrLf & "WIB=Barat" & vbCrLf)
        Dim ini As New FileIni
        ini.Load(path, False)
        ' Section and key names match regardless of case, and the spaces around " BatasKiri = 6 "
        ' are dropped from both the key and the value.
        Assert.Equal("6", ini.GetKeyValue("akta", "BATASKIRI", "x"))
        Assert.Equal("x", ini.GetKeyValue("Akta", "BatasKanan", "x"))
        ' WIB exists only under Opsi, so asking for it in a section the file lacks gives the
        ' default.
        Assert.Equal("y", ini.GetKeyValue("Hari", "WIB", "y"))
    End Sub

End Class
