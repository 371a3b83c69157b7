Partial Class Ribbon1
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

        talriNix2.Position = Factory.RibbonPosition.BeforeOfficeId("TabHome")

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.talriNix2 = Me.Factory.CreateRibbonTab()
        Me.Group1 = Me.Factory.CreateRibbonGroup()
        Me.A_Baru = Me.Factory.CreateRibbonButton()
        Me.A_Buka = Me.Factory.CreateRibbonButton()
        Me.A_Simpan = Me.Factory.CreateRibbonButton()
        Me.A_SimpanPlus = Me.Factory.CreateRibbonButton()
        Me.Group2 = Me.Factory.CreateRibbonGroup()
        Me.B_SettingAkta = Me.Factory.CreateRibbonButton()
        Me.B_Tengahkan = Me.Factory.CreateRibbonButton()
        Me.Group3 = Me.Factory.CreateRibbonGroup()
        Me.C_TerbilangAngka = Me.Factory.CreateRibbonButton()
        Me.C_TerbilangTgl = Me.Factory.CreateRibbonButton()
        Me.Group4 = Me.Factory.CreateRibbonGroup()
        Me.D_PilihSumber = Me.Factory.CreateRibbonButton()
        Me.D_PreviewHasil = Me.Factory.CreateRibbonToggleButton()
        Me.Group5 = Me.Factory.CreateRibbonGroup()
        Me.E_GarisDatar1 = Me.Factory.CreateRibbonButton()
        Me.E_GarisDatarSemua = Me.Factory.CreateRibbonButton()
        Me.E_HapusGaris = Me.Factory.CreateRibbonButton()
        Me.Group6 = Me.Factory.CreateRibbonGroup()
        Me.F_ProsesAkta = Me.Factory.CreateRibbonButton()
        Me.F_CetakAkta = Me.Factory.CreateRibbonButton()
        Me.F_CetakPPAT = Me.Factory.CreateRibbonButton()
        Me.Group7 = Me.Factory.CreateRibbonGroup()
        Me.G_Utility = Me.Factory.CreateRibbonButton()
        Me.Group8 = Me.Factory.CreateRibbonGroup()
        Me.H_Tentang = Me.Factory.CreateRibbonButton()
        Me.H_VideoPanduan = Me.Factory.CreateRibbonButton()
        Me.H_BukuPanduan = Me.Factory.CreateRibbonButton()
        Me.H_Registrasi = Me.Factory.CreateRibbonButton()
        Me.talriNix2.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Group3.SuspendLayout()
        Me.Group4.SuspendLayout()
        Me.Group5.SuspendLayout()
        Me.Group6.SuspendLayout()
        Me.Group7.SuspendLayout()
        Me.Group8.SuspendLayout()
        '
        'talriNix2
        '
        Me.talriNix2.Groups.Add(Me.Group1)
        Me.talriNix2.Groups.Add(Me.Group2)
        Me.talriNix2.Groups.Add(Me.Group3)
        Me.talriNix2.Groups.Add(Me.Group4)
        Me.talriNix2.Groups.Add(Me.Group5)
        Me.talriNix2.Groups.Add(Me.Group6)
        Me.talriNix2.Groups.Add(Me.Group7)
        Me.talriNix2.Groups.Add(Me.Group8)
        Me.talriNix2.Label = "talriNix Ms Word 4"
        Me.talriNix2.Name = "talriNix2"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.A_Baru)
        Me.Group1.Items.Add(Me.A_Buka)
        Me.Group1.Items.Add(Me.A_Simpan)
        Me.Group1.Items.Add(Me.A_SimpanPlus)
        Me.Group1.Label = "Standar"
        Me.Group1.Name = "Group1"
        '
        'A_Baru
        '
        Me.A_Baru.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.A_Baru.Label = "Baru"
        Me.A_Baru.Name = "A_Baru"
        Me.A_Baru.OfficeImageId = "FileNewDefault"
        Me.A_Baru.ScreenTip = "Buat dokumen (file Ms Word) baru"
        Me.A_Baru.ShowImage = True
        '
        'A_Buka
        '
        Me.A_Buka.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.A_Buka.Label = "Buka"
        Me.A_Buka.Name = "A_Buka"
        Me.A_Buka.OfficeImageId = "FileOpen"
        Me.A_Buka.ScreenTip = "Buka dokumen (file Ms Word) yang sudah dibuat"
        Me.A_Buka.ShowImage = True
        '
        'A_Simpan
        '
        Me.A_Simpan.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.A_Simpan.Label = "Simpan"
        Me.A_Simpan.Name = "A_Simpan"
        Me.A_Simpan.OfficeImageId = "FileSave"
        Me.A_Simpan.ScreenTip = "Simpan file"
        Me.A_Simpan.ShowImage = True
        '
        'A_SimpanPlus
        '
        Me.A_SimpanPlus.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.A_SimpanPlus.Label = "Simpan+"
        Me.A_SimpanPlus.Name = "A_SimpanPlus"
        Me.A_SimpanPlus.OfficeImageId = "FileSaveAs"
        Me.A_SimpanPlus.ScreenTip = "Simpan file dengan format lain (Save As..)"
        Me.A_SimpanPlus.ShowImage = True
        '
        'Group2
        '
        Me.Group2.Items.Add(Me.B_SettingAkta)
        Me.Group2.Items.Add(Me.B_Tengahkan)
        Me.Group2.Label = "Setting"
        Me.Group2.Name = "Group2"
        '
        'B_SettingAkta
        '
        Me.B_SettingAkta.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.B_SettingAkta.Label = "Setting Akta (F2)"
        Me.B_SettingAkta.Name = "B_SettingAkta"
        Me.B_SettingAkta.OfficeImageId = "TableOptionsDialog"
        Me.B_SettingAkta.ScreenTip = "Setting akta"
        Me.B_SettingAkta.ShowImage = True
        Me.B_SettingAkta.SuperTip = "Shortcut keyboard tombol [F2]"
        '
        'B_Tengahkan
        '
        Me.B_Tengahkan.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.B_Tengahkan.Label = "Tengahkan (F3)"
        Me.B_Tengahkan.Name = "B_Tengahkan"
        Me.B_Tengahkan.OfficeImageId = "AlignCenter"
        Me.B_Tengahkan.ScreenTip = "Tengahkan tulisan dimana kursor aktif"
        Me.B_Tengahkan.ShowImage = True
        Me.B_Tengahkan.SuperTip = "Shortcut keyboard tombol [F3]"
        '
        'Group3
        '
        Me.Group3.Items.Add(Me.C_TerbilangAngka)
        Me.Group3.Items.Add(Me.C_TerbilangTgl)
        Me.Group3.Label = "Terbilang"
        Me.Group3.Name = "Group3"
        '
        'C_TerbilangAngka
        '
        Me.C_TerbilangAngka.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.C_TerbilangAngka.Label = "Angka (F4)"
        Me.C_TerbilangAngka.Name = "C_TerbilangAngka"
        Me.C_TerbilangAngka.OfficeImageId = "WordCount"
        Me.C_TerbilangAngka.ScreenTip = "Buat kalimat terbilang dari angka"
        Me.C_TerbilangAngka.ShowImage = True
        Me.C_TerbilangAngka.SuperTip = "Shortcut keyboard tombol [F4]"
        '
        'C_TerbilangTgl
        '
        Me.C_TerbilangTgl.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.C_TerbilangTgl.Label = "Tanggal (F5)"
        Me.C_TerbilangTgl.Name = "C_TerbilangTgl"
        Me.C_TerbilangTgl.OfficeImageId = "DateAndTimeInsert"
        Me.C_TerbilangTgl.ScreenTip = "Buat kalimat terbilang dari tanggal dan jam"
        Me.C_TerbilangTgl.ShowImage = True
        Me.C_TerbilangTgl.SuperTip = "Shortcut keyboard tombol [F5]"
        '
        'Group4
        '
        Me.Group4.Items.Add(Me.D_PilihSumber)
        Me.Group4.Items.Add(Me.D_PreviewHasil)
        Me.Group4.Label = "Mail Merge"
        Me.Group4.Name = "Group4"
        '
        'D_PilihSumber
        '
        Me.D_PilihSumber.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.D_PilihSumber.Label = "Pilih Sumber"
        Me.D_PilihSumber.Name = "D_PilihSumber"
        Me.D_PilihSumber.OfficeImageId = "MailMergeSelectRecipients"
        Me.D_PilihSumber.ScreenTip = "Pilih sumber untuk mail merge"
        Me.D_PilihSumber.ShowImage = True
        '
        'D_PreviewHasil
        '
        Me.D_PreviewHasil.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.D_PreviewHasil.Label = "Preview Hasil (F6)"
        Me.D_PreviewHasil.Name = "D_PreviewHasil"
        Me.D_PreviewHasil.OfficeImageId = "MailMergeResultsPreview"
        Me.D_PreviewHasil.ScreenTip = "Tampilkan hasil mail merge atau field"
        Me.D_PreviewHasil.ShowImage = True
        Me.D_PreviewHasil.SuperTip = "Shortcut keyboard tombol [F6]"
        '
        'Group5
        '
        Me.Group5.Items.Add(Me.E_GarisDatar1)
        Me.Group5.Items.Add(Me.E_GarisDatarSemua)
        Me.Group5.Items.Add(Me.E_HapusGaris)
        Me.Group5.Label = "Garis"
        Me.Group5.Name = "Group5"
        '
        'E_GarisDatar1
        '
        Me.E_GarisDatar1.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.E_GarisDatar1.Label = "Garis Datar 1 Baris (F7)"
        Me.E_GarisDatar1.Name = "E_GarisDatar1"
        Me.E_GarisDatar1.OfficeImageId = "EndOfLine"
        Me.E_GarisDatar1.ScreenTip = "Buat garis datar 1 baris"
        Me.E_GarisDatar1.ShowImage = True
        Me.E_GarisDatar1.SuperTip = "Shortcut keyboard tombol [F7]"
        '
        'E_GarisDatarSemua
        '
        Me.E_GarisDatarSemua.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.E_GarisDatarSemua.Label = "Garis Datar Semua Baris"
        Me.E_GarisDatarSemua.Name = "E_GarisDatarSemua"
        Me.E_GarisDatarSemua.OfficeImageId = "EndOfDocument"
        Me.E_GarisDatarSemua.ScreenTip = "Buat garis datar untuk semua baris di semua halaman"
        Me.E_GarisDatarSemua.ShowImage = True
        '
        'E_HapusGaris
        '
        Me.E_HapusGaris.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.E_HapusGaris.Label = "Hapus Garis Datar + Pinggir (F8)"
        Me.E_HapusGaris.Name = "E_HapusGaris"
        Me.E_HapusGaris.OfficeImageId = "BorderErase"
        Me.E_HapusGaris.ScreenTip = "Hapus semua garis datar dan garis pinggir"
        Me.E_HapusGaris.ShowImage = True
        Me.E_HapusGaris.SuperTip = "Shortcut keyboard tombol [F8]"
        '
        'Group6
        '
        Me.Group6.Items.Add(Me.F_ProsesAkta)
        Me.Group6.Items.Add(Me.F_CetakAkta)
        Me.Group6.Items.Add(Me.F_CetakPPAT)
        Me.Group6.Label = "Akta"
        Me.Group6.Name = "Group6"
        '
        'F_ProsesAkta
        '
        Me.F_ProsesAkta.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.F_ProsesAkta.Label = "Proses Minuta / Salinan (F9)"
        Me.F_ProsesAkta.Name = "F_ProsesAkta"
        Me.F_ProsesAkta.OfficeImageId = "ComAddInsDialog"
        Me.F_ProsesAkta.ScreenTip = "Memproses akta minuta atau salinan"
        Me.F_ProsesAkta.ShowImage = True
        Me.F_ProsesAkta.SuperTip = "Shortcut keyboard tombol [F9]"
        Me.F_ProsesAkta.Tag = "TextOutlineMoreLinesDialog"
        '
        'F_CetakAkta
        '
        Me.F_CetakAkta.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.F_CetakAkta.Label = "Cetak Minuta / Salinan (F10)"
        Me.F_CetakAkta.Name = "F_CetakAkta"
        Me.F_CetakAkta.OfficeImageId = "FilePrintQuick"
        Me.F_CetakAkta.ScreenTip = "Mencetak akta minuta atau salinan"
        Me.F_CetakAkta.ShowImage = True
        Me.F_CetakAkta.SuperTip = "Shortcut keyboard tombol [F10]"
        '
        'F_CetakPPAT
        '
        Me.F_CetakPPAT.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.F_CetakPPAT.Label = "Cetak Form PPAT (F11)"
        Me.F_CetakPPAT.Name = "F_CetakPPAT"
        Me.F_CetakPPAT.OfficeImageId = "FilePrint"
        Me.F_CetakPPAT.ScreenTip = "Mencetak form PPAT"
        Me.F_CetakPPAT.ShowImage = True
        Me.F_CetakPPAT.SuperTip = "Shortcut keyboard tombol [F11]"
        '
        'Group7
        '
        Me.Group7.Items.Add(Me.G_Utility)
        Me.Group7.Label = "Tools"
        Me.Group7.Name = "Group7"
        '
        'G_Utility
        '
        Me.G_Utility.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.G_Utility.Label = "Utility (F12)"
        Me.G_Utility.Name = "G_Utility"
        Me.G_Utility.OfficeImageId = "MoreControlsDialog"
        Me.G_Utility.ScreenTip = "Tampilkan utility (setting dsb)"
        Me.G_Utility.ShowImage = True
        Me.G_Utility.SuperTip = "Shortcut keyboard tombol [F12]"
        '
        'Group8
        '
        Me.Group8.Items.Add(Me.H_Tentang)
        Me.Group8.Items.Add(Me.H_VideoPanduan)
        Me.Group8.Items.Add(Me.H_BukuPanduan)
        Me.Group8.Items.Add(Me.H_Registrasi)
        Me.Group8.Label = "Bantuan"
        Me.Group8.Name = "Group8"
        '
        'H_Tentang
        '
        Me.H_Tentang.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.H_Tentang.Label = "Tentang"
        Me.H_Tentang.Name = "H_Tentang"
        Me.H_Tentang.OfficeImageId = "Info"
        Me.H_Tentang.ScreenTip = "Tentang talriNix Ms Word"
        Me.H_Tentang.ShowImage = True
        '
        'H_VideoPanduan
        '
        Me.H_VideoPanduan.Label = "Video Panduan"
        Me.H_VideoPanduan.Name = "H_VideoPanduan"
        Me.H_VideoPanduan.OfficeImageId = "ToolboxVideo"
        Me.H_VideoPanduan.ScreenTip = "Buka video panduan"
        Me.H_VideoPanduan.ShowImage = True
        '
        'H_BukuPanduan
        '
        Me.H_BukuPanduan.Label = "Buku Panduan"
        Me.H_BukuPanduan.Name = "H_BukuPanduan"
        Me.H_BukuPanduan.OfficeImageId = "Organizer"
        Me.H_BukuPanduan.ScreenTip = "Buka buku panduan"
        Me.H_BukuPanduan.ShowImage = True
        '
        'H_Registrasi
        '
        Me.H_Registrasi.Label = "Registrasi"
        Me.H_Registrasi.Name = "H_Registrasi"
        Me.H_Registrasi.OfficeImageId = "FileDocumentEncrypt"
        Me.H_Registrasi.ScreenTip = "Registrasi software talriNix Ms Word"
        Me.H_Registrasi.ShowImage = True
        '
        'Ribbon1
        '
        Me.Name = "Ribbon1"
        Me.RibbonType = "Microsoft.Word.Document"
        Me.Tabs.Add(Me.talriNix2)
        Me.talriNix2.ResumeLayout(False)
        Me.talriNix2.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.Group2.ResumeLayout(False)
        Me.Group2.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        Me.Group4.ResumeLayout(False)
        Me.Group4.PerformLayout()
        Me.Group5.ResumeLayout(False)
        Me.Group5.PerformLayout()
        Me.Group6.ResumeLayout(False)
        Me.Group6.PerformLayout()
        Me.Group7.ResumeLayout(False)
        Me.Group7.PerformLayout()
        Me.Group8.ResumeLayout(False)
        Me.Group8.PerformLayout()

    End Sub

    Friend WithEvents talriNix2 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group2 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group3 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group4 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group5 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group7 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group6 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Group8 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents A_Baru As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents A_Buka As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents A_Simpan As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents A_SimpanPlus As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents B_SettingAkta As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents B_Tengahkan As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents C_TerbilangAngka As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents C_TerbilangTgl As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents D_PilihSumber As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents E_GarisDatar1 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents E_GarisDatarSemua As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents F_ProsesAkta As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents E_HapusGaris As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents G_Utility As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents F_CetakPPAT As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents F_CetakAkta As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents H_Tentang As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents H_VideoPanduan As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents H_BukuPanduan As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents H_Registrasi As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents D_PreviewHasil As Microsoft.Office.Tools.Ribbon.RibbonToggleButton
End Class
