' Connects buttons on a custom Office ribbon to actions through Click handlers bound with Handles.
' All but one handler call a parameterless routine from outside this class. The ribbon keeps no
' state and passes nothing from the event arguments, so each routine must find what it needs, such
' as the active document, on its own. The remaining handler asks the host application to run one
' of its built-in commands by identifier. No handler depends on another having run first.
Imports Microsoft.Office.Tools.Ribbon

Public Class Ribbon1

    ''' <summary>
    ''' Nothing runs when the ribbon loads, so the controls keep the state the designer gave them.
    ''' </summary>
    Private Sub talriNixRibbon_Load(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each Handles clause names a designer control field, so renaming or removing a button in the
    ''' designer stops its handler from compiling until the name here matches.
    ''' </summary>
    Private Sub A_Baru_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles A_Baru.Click
        BuatFileBaru()
    End Sub

    Private Sub A_Buka_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles A_Buka.Click
        BukaFile()
    End Sub

    Private Sub A_Simpan_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles A_Simpan.Click
        SimpanFile()
    End Sub

    Private Sub A_SimpanPlus_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles A_SimpanPlus.Click
        SaveAsFile()
    End Sub

    Private Sub B_SettingAkta_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles B_SettingAkta.Click
        FungsiF2()
    End Sub

    Private Sub B_Tengahkan_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles B_Tengahkan.Click
        FungsiF3()
    End Sub

    Private Sub C_TerbilangAngka_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles C_TerbilangAngka.Click
        FungsiF4()
    End Sub

    Private Sub C_TerbilangTgl_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles C_TerbilangTgl.Click
        FungsiF5()
    End Sub

    Private Sub D_PilihSumber_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles D_PilihSumber.Click
        ' ExecuteMso looks up the built-in mail merge recipient command by this exact identifier
        ' string. An identifier the host does not recognise fails only when the button is clicked,
        ' never at compile time.
        Globals.ThisAddIn.Application.CommandBars.ExecuteMso("MailMergeRecepientsUseExistingList")
    End Sub

    Private Sub D_PreviewHasil_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles D_PreviewHasil.Click
        ' Unlike the data source button above, previewing goes through a routine in this add-in
        ' rather than a built-in host command.
        FungsiF6()
    End Sub
    Private Sub E_GarisDatar1_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles E_GarisDatar1.Click
        FungsiF7()
    End Sub

    Private Sub E_GarisDatarSemua_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles E_GarisDatarSemua.Click
        GarisDatarSemuaHal_Cara2()
    End Sub

    Private Sub E_HapusGaris_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles E_HapusGaris.Click
        FungsiF8()
    End Sub

    Private Sub F_ProsesAkta_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles F_ProsesAkta.Click
        FungsiF9()
    End Sub

    Private Sub F_CetakAkta_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles F_CetakAkta.Click
        FungsiF10()
    End Sub

    Private Sub F_CetakPPAT_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles F_CetakPPAT.Click
        FungsiF11()
    End Sub

    Private Sub G_Utility_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles G_Utility.Click
        FungsiF12()
    End Sub

    Private Sub H_Tentang_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles H_Tentang.Click
        TentangTalriNix()
    End Sub

    Private Sub H_VideoPanduan_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles H_VideoPanduan.Click
        VideoPanduan()
    End Sub

    Private Sub H_BukuPanduan_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles H_BukuPanduan.Click
        BukuPanduan()
    End Sub

    ''' <summary>
    ''' Like the other buttons in this group, this one forwards the click with no arguments, so any
    ''' result or error handling happens inside the called routine.
    ''' </summary>
    Private Sub H_Registrasi_Click(sender As System.Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles H_Registrasi.Click
        Registrasi()
    End Sub
End Class
