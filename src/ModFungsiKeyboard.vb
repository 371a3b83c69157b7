' Gives function keys F2 to F12, plus menu commands for files, help and registration, each an
' action: open a form, run a Word built-in command by its control id, or call formatting routines.
' Form openers first search Application.OpenForms and create a new instance only when none of that
' type is open, so a repeated key press does not open a second copy. Application here is the
' Windows Forms class, while Word itself is reached through Globals.ThisAddIn.Application.
Imports Microsoft.Office.Tools.Word
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon
Imports System.Windows.Forms

Module ModFungsiKeyboard

    Public Sub FungsiF2()
        If (Not Application.OpenForms.OfType(Of FrmSettingAkta)().Any()) Then
            Dim frmSetingAkta As New FrmSettingAkta
            frmSetingAkta.Show()
        End If
    End Sub
    Public Sub FungsiF3()
        TengahkanKata_Cara2()
    End Sub
    Public Sub FungsiF4()

        If (Not Application.OpenForms.OfType(Of FrmTerbilangAngka)().Any()) Then
            Dim frmAngka As New FrmTerbilangAngka
            frmAngka.Show()
        End If

    End Sub
    Public Sub FungsiF5()

        If (Not Application.OpenForms.OfType(Of FrmTerbilangTgl)().Any()) Then
            Dim frmTgl As New FrmTerbilangTgl
            frmTgl.Show()
        End If

    End Sub
    Public Sub FungsiF6()
        ' ExecuteMso triggers Word's own ribbon control with this id, just as a click would.
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("MailMergeResultsPreview")
    End Sub
    Public Sub FungsiF7()
        GarisDatar1Baris_Cara2(True)
    End Sub
    Public Sub FungsiF8()

        HapusGarisPinggir_Cara2()
        ' Processes pending window messages between the two removal routines, which run in this
        ' order.
        Application.DoEvents()

        HapusGarisDatar_Cara2()

    End Sub
    Public Sub FungsiF9()
        If (Not Application.OpenForms.OfType(Of FrmProsesMinutaSalinan)().Any()) Then
            Dim frmProses As New FrmProsesMinutaSalinan
            frmProses.Show()
        End If
    End Sub
    Public Sub FungsiF10()

        ' Mono keeps a form closed in its own Load (the page-count refusal) in OpenForms, disposed.
        If (Not Application.OpenForms.OfType(Of FrmCetak)().Any(Function(f) Not f.IsDisposed)) Then
            Dim frmCetakBaru As New FrmCetak
            frmCetakBaru.Show()
        End If

    End Sub
    Public Sub FungsiF11()

        If (Not Application.OpenForms.OfType(Of FrmCetakFormPPAT)().Any()) Then
            Dim frmPPAT As New FrmCetakFormPPAT
            frmPPAT.Show()
        End If

    End Sub
    Public Sub FungsiF12()

        If (Not Application.OpenForms.OfType(Of FrmUtility)().Any()) Then
            Dim frmUtil As New FrmUtility
            frmUtil.Show()
        End If

    End Sub

    Public Sub BuatFileBaru()
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("FileNewDefault")
    End Sub
    Public Sub BukaFile()
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("FileOpen")
    End Sub
    Public Sub SimpanFile()
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("FileSave")
    End Sub
    Public Sub SaveAsFile()
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("FileSaveAs")
    End Sub

    Public Sub TentangTalriNix()
        If (Not Application.OpenForms.OfType(Of FrmTentang)().Any()) Then
            Dim frmAbout As New FrmTentang
            frmAbout.Show()
        End If
    End Sub
    Public Sub VideoPanduan()
        Dim _Url As String
        _Url = "http://video.example/panduan"
        OpenUrl(_Url)
    End Sub
    Public Sub BukuPanduan()
        Dim _path As String = "c:\talriNix\lorraLor\Panduan.pdf"
        ' Checking first turns a missing guide into a message instead of an exception from
        ' Process.Start inside OpenUrl.
        If (Not FileDirExist(_path)) Then
            MsgBox("File '" & _path & "' tidak ditemukan", MsgBoxStyle.Information, NamaAplikasi)
            Return
        End If
        OpenUrl(_path)

    End Sub
    Public Sub Registrasi()

        Try

            ' When SdhRegistrasi is True, only a notice is shown and no form opens.
            If (SdhRegistrasi = True) Then
                MsgBox("Aplikasi " & NamaAplikasi & " ini sudah diregistrasi", MsgBoxStyle.Information, NamaAplikasi)
                Return

            Else

                If (Not Application.OpenForms.OfType(Of FrmRegistrasi)().Any()) Then
                    Dim newfrmregis As New FrmRegistrasi
                    newfrmregis.Show()
                Else
                    ' An already open registration form is left as is, without being brought to
                    ' the front.
                    Return
                End If

            End If

        Catch ex As Exception
            ' Any exception from opening the form is reported here rather than passed to the
            ' caller.
            MsgBox("Registrasi : " & ex.Message)
        End Try

    End Sub


End Module
