<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me.SSTab = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptLWLewat = New System.Windows.Forms.RadioButton()
        Me.OptLWLebih = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptJam = New System.Windows.Forms.RadioButton()
        Me.OptPukul = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CboZonaWaktu = New System.Windows.Forms.ComboBox()
        Me.TxtWita = New System.Windows.Forms.TextBox()
        Me.TxtWit = New System.Windows.Forms.TextBox()
        Me.TxtWib = New System.Windows.Forms.TextBox()
        Me.TxtPemisahJam = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TxtSabtu = New System.Windows.Forms.TextBox()
        Me.TxtJumat = New System.Windows.Forms.TextBox()
        Me.TxtKamis = New System.Windows.Forms.TextBox()
        Me.TxtRabu = New System.Windows.Forms.TextBox()
        Me.TxtSelasa = New System.Windows.Forms.TextBox()
        Me.TxtSenin = New System.Windows.Forms.TextBox()
        Me.TxtMinggu = New System.Windows.Forms.TextBox()
        Me.CmbHariPertama = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TxtDesember = New System.Windows.Forms.TextBox()
        Me.TxtNovember = New System.Windows.Forms.TextBox()
        Me.TxtOktober = New System.Windows.Forms.TextBox()
        Me.TxtSeptember = New System.Windows.Forms.TextBox()
        Me.TxtAgustus = New System.Windows.Forms.TextBox()
        Me.TxtJuli = New System.Windows.Forms.TextBox()
        Me.TxtJuni = New System.Windows.Forms.TextBox()
        Me.TxtMei = New System.Windows.Forms.TextBox()
        Me.TxtApril = New System.Windows.Forms.TextBox()
        Me.TxtMaret = New System.Windows.Forms.TextBox()
        Me.TxtFebruari = New System.Windows.Forms.TextBox()
        Me.TxtJanuari = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.OptKomaLebihDan = New System.Windows.Forms.RadioButton()
        Me.OptKomaLebihLebih = New System.Windows.Forms.RadioButton()
        Me.OptKomaLebihKoma = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.OptStlhMataUangTidak = New System.Windows.Forms.RadioButton()
        Me.OptStlhMataUangYa = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OptAngkaLaluTerbilangTidak = New System.Windows.Forms.RadioButton()
        Me.OptAngkaLaluTerbilangYa = New System.Windows.Forms.RadioButton()
        Me.TxtTitikKoma = New System.Windows.Forms.TextBox()
        Me.TxtMataUangSimbol = New System.Windows.Forms.TextBox()
        Me.TxtMataUang = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.OptIndentTidak = New System.Windows.Forms.RadioButton()
        Me.OptIndentYa = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.OptSblmGarisDatarTidak = New System.Windows.Forms.RadioButton()
        Me.OptSblmGarisDatarYa = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.OptFormatHariBulan3 = New System.Windows.Forms.RadioButton()
        Me.OptFormatHariBulan2 = New System.Windows.Forms.RadioButton()
        Me.OptFormatHariBulan1 = New System.Windows.Forms.RadioButton()
        Me.OptFormatHariBulan0 = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.OptGrsDatarTidak = New System.Windows.Forms.RadioButton()
        Me.OptGrsDatarYa = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.OptPlusTengahJudulTidak = New System.Windows.Forms.RadioButton()
        Me.OptPlusTengahJudulYa = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.OptPlusTengahTidak = New System.Windows.Forms.RadioButton()
        Me.OptPlusTengahYa = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.CmdSimpan = New System.Windows.Forms.Button()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.SSTab1.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab)
        Me.SSTab1.Controls.Add(Me.TabPage2)
        Me.SSTab1.Controls.Add(Me.TabPage3)
        Me.SSTab1.Controls.Add(Me.TabPage4)
        Me.SSTab1.Controls.Add(Me.TabPage5)
        Me.SSTab1.Location = New System.Drawing.Point(10, 11)
        Me.SSTab1.Margin = New System.Windows.Forms.Padding(2)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(548, 353)
        Me.SSTab1.TabIndex = 0
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.Panel2)
        Me.SSTab.Controls.Add(Me.Panel1)
        Me.SSTab.Controls.Add(Me.Label39)
        Me.SSTab.Controls.Add(Me.CboZonaWaktu)
        Me.SSTab.Controls.Add(Me.TxtWita)
        Me.SSTab.Controls.Add(Me.TxtWit)
        Me.SSTab.Controls.Add(Me.TxtWib)
        Me.SSTab.Controls.Add(Me.TxtPemisahJam)
        Me.SSTab.Controls.Add(Me.Label38)
        Me.SSTab.Controls.Add(Me.Label37)
        Me.SSTab.Controls.Add(Me.Label24)
        Me.SSTab.Controls.Add(Me.Label23)
        Me.SSTab.Controls.Add(Me.Label22)
        Me.SSTab.Controls.Add(Me.Label21)
        Me.SSTab.Location = New System.Drawing.Point(4, 22)
        Me.SSTab.Margin = New System.Windows.Forms.Padding(2)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.Padding = New System.Windows.Forms.Padding(2)
        Me.SSTab.Size = New System.Drawing.Size(540, 327)
        Me.SSTab.TabIndex = 0
        Me.SSTab.Text = "Waktu     "
        Me.SSTab.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OptLWLewat)
        Me.Panel2.Controls.Add(Me.OptLWLebih)
        Me.Panel2.Location = New System.Drawing.Point(244, 67)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(153, 21)
        Me.Panel2.TabIndex = 2
        '
        'OptLWLewat
        '
        Me.OptLWLewat.AutoSize = True
        Me.OptLWLewat.Location = New System.Drawing.Point(94, 2)
        Me.OptLWLewat.Margin = New System.Windows.Forms.Padding(2)
        Me.OptLWLewat.Name = "OptLWLewat"
        Me.OptLWLewat.Size = New System.Drawing.Size(54, 17)
        Me.OptLWLewat.TabIndex = 1
        Me.OptLWLewat.TabStop = True
        Me.OptLWLewat.Text = "Lewat"
        Me.OptLWLewat.UseVisualStyleBackColor = True
        '
        'OptLWLebih
        '
        Me.OptLWLebih.AutoSize = True
        Me.OptLWLebih.Location = New System.Drawing.Point(3, 2)
        Me.OptLWLebih.Margin = New System.Windows.Forms.Padding(2)
        Me.OptLWLebih.Name = "OptLWLebih"
        Me.OptLWLebih.Size = New System.Drawing.Size(51, 17)
        Me.OptLWLebih.TabIndex = 0
        Me.OptLWLebih.TabStop = True
        Me.OptLWLebih.Text = "Lebih"
        Me.OptLWLebih.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OptJam)
        Me.Panel1.Controls.Add(Me.OptPukul)
        Me.Panel1.Location = New System.Drawing.Point(244, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(153, 24)
        Me.Panel1.TabIndex = 1
        '
        'OptJam
        '
        Me.OptJam.AutoSize = True
        Me.OptJam.Location = New System.Drawing.Point(94, 2)
        Me.OptJam.Margin = New System.Windows.Forms.Padding(2)
        Me.OptJam.Name = "OptJam"
        Me.OptJam.Size = New System.Drawing.Size(44, 17)
        Me.OptJam.TabIndex = 1
        Me.OptJam.TabStop = True
        Me.OptJam.Text = "Jam"
        Me.OptJam.UseVisualStyleBackColor = True
        '
        'OptPukul
        '
        Me.OptPukul.AutoSize = True
        Me.OptPukul.Location = New System.Drawing.Point(3, 2)
        Me.OptPukul.Margin = New System.Windows.Forms.Padding(2)
        Me.OptPukul.Name = "OptPukul"
        Me.OptPukul.Size = New System.Drawing.Size(52, 17)
        Me.OptPukul.TabIndex = 0
        Me.OptPukul.TabStop = True
        Me.OptPukul.Text = "Pukul"
        Me.OptPukul.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(28, 98)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 13)
        Me.Label39.TabIndex = 58
        Me.Label39.Text = "Zona Waktu"
        '
        'CboZonaWaktu
        '
        Me.CboZonaWaktu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboZonaWaktu.FormattingEnabled = True
        Me.CboZonaWaktu.Items.AddRange(New Object() {"WIB", "WITA", "WIT"})
        Me.CboZonaWaktu.Location = New System.Drawing.Point(245, 94)
        Me.CboZonaWaktu.Margin = New System.Windows.Forms.Padding(2)
        Me.CboZonaWaktu.Name = "CboZonaWaktu"
        Me.CboZonaWaktu.Size = New System.Drawing.Size(92, 21)
        Me.CboZonaWaktu.TabIndex = 3
        '
        'TxtWita
        '
        Me.TxtWita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtWita.Location = New System.Drawing.Point(245, 186)
        Me.TxtWita.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtWita.Name = "TxtWita"
        Me.TxtWita.Size = New System.Drawing.Size(270, 20)
        Me.TxtWita.TabIndex = 6
        '
        'TxtWit
        '
        Me.TxtWit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtWit.Location = New System.Drawing.Point(245, 156)
        Me.TxtWit.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtWit.Name = "TxtWit"
        Me.TxtWit.Size = New System.Drawing.Size(270, 20)
        Me.TxtWit.TabIndex = 5
        '
        'TxtWib
        '
        Me.TxtWib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtWib.Location = New System.Drawing.Point(245, 129)
        Me.TxtWib.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtWib.Name = "TxtWib"
        Me.TxtWib.Size = New System.Drawing.Size(270, 20)
        Me.TxtWib.TabIndex = 4
        '
        'TxtPemisahJam
        '
        Me.TxtPemisahJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPemisahJam.Location = New System.Drawing.Point(245, 13)
        Me.TxtPemisahJam.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPemisahJam.Name = "TxtPemisahJam"
        Me.TxtPemisahJam.Size = New System.Drawing.Size(92, 20)
        Me.TxtPemisahJam.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(28, 191)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(101, 13)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Kepanjangan WITA"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(28, 161)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(94, 13)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Kepanjangan WIT"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(28, 129)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 13)
        Me.Label24.TabIndex = 54
        Me.Label24.Text = "Kepanjangan WIB"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(28, 71)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 13)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "Info tambahan jam"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(28, 44)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 13)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "Penyebutan Waktu"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(28, 18)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "Pemisah Jam"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TxtSabtu)
        Me.TabPage2.Controls.Add(Me.TxtJumat)
        Me.TabPage2.Controls.Add(Me.TxtKamis)
        Me.TabPage2.Controls.Add(Me.TxtRabu)
        Me.TabPage2.Controls.Add(Me.TxtSelasa)
        Me.TabPage2.Controls.Add(Me.TxtSenin)
        Me.TabPage2.Controls.Add(Me.TxtMinggu)
        Me.TabPage2.Controls.Add(Me.CmbHariPertama)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(540, 327)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hari     "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TxtSabtu
        '
        Me.TxtSabtu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtSabtu.Location = New System.Drawing.Point(207, 200)
        Me.TxtSabtu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSabtu.Name = "TxtSabtu"
        Me.TxtSabtu.Size = New System.Drawing.Size(252, 20)
        Me.TxtSabtu.TabIndex = 7
        '
        'TxtJumat
        '
        Me.TxtJumat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJumat.Location = New System.Drawing.Point(207, 173)
        Me.TxtJumat.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJumat.Name = "TxtJumat"
        Me.TxtJumat.Size = New System.Drawing.Size(252, 20)
        Me.TxtJumat.TabIndex = 6
        '
        'TxtKamis
        '
        Me.TxtKamis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtKamis.Location = New System.Drawing.Point(207, 146)
        Me.TxtKamis.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKamis.Name = "TxtKamis"
        Me.TxtKamis.Size = New System.Drawing.Size(252, 20)
        Me.TxtKamis.TabIndex = 5
        '
        'TxtRabu
        '
        Me.TxtRabu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtRabu.Location = New System.Drawing.Point(207, 119)
        Me.TxtRabu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtRabu.Name = "TxtRabu"
        Me.TxtRabu.Size = New System.Drawing.Size(252, 20)
        Me.TxtRabu.TabIndex = 4
        '
        'TxtSelasa
        '
        Me.TxtSelasa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtSelasa.Location = New System.Drawing.Point(207, 93)
        Me.TxtSelasa.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSelasa.Name = "TxtSelasa"
        Me.TxtSelasa.Size = New System.Drawing.Size(252, 20)
        Me.TxtSelasa.TabIndex = 3
        '
        'TxtSenin
        '
        Me.TxtSenin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtSenin.Location = New System.Drawing.Point(207, 66)
        Me.TxtSenin.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSenin.Name = "TxtSenin"
        Me.TxtSenin.Size = New System.Drawing.Size(252, 20)
        Me.TxtSenin.TabIndex = 2
        '
        'TxtMinggu
        '
        Me.TxtMinggu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtMinggu.Location = New System.Drawing.Point(207, 40)
        Me.TxtMinggu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMinggu.Name = "TxtMinggu"
        Me.TxtMinggu.Size = New System.Drawing.Size(252, 20)
        Me.TxtMinggu.TabIndex = 1
        '
        'CmbHariPertama
        '
        Me.CmbHariPertama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHariPertama.FormattingEnabled = True
        Me.CmbHariPertama.Items.AddRange(New Object() {"Minggu", "Senin", "Selasa", "Rabu", "Kamis", "Jumat", "Sabtu"})
        Me.CmbHariPertama.Location = New System.Drawing.Point(207, 15)
        Me.CmbHariPertama.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbHariPertama.Name = "CmbHariPertama"
        Me.CmbHariPertama.Size = New System.Drawing.Size(252, 21)
        Me.CmbHariPertama.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(29, 200)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Sabtu"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(28, 173)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Jumat"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 146)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Kamis"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 119)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Rabu"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 93)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Selasa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 66)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Senin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Minggu"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Hari Pertama"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TxtDesember)
        Me.TabPage3.Controls.Add(Me.TxtNovember)
        Me.TabPage3.Controls.Add(Me.TxtOktober)
        Me.TabPage3.Controls.Add(Me.TxtSeptember)
        Me.TabPage3.Controls.Add(Me.TxtAgustus)
        Me.TabPage3.Controls.Add(Me.TxtJuli)
        Me.TabPage3.Controls.Add(Me.TxtJuni)
        Me.TabPage3.Controls.Add(Me.TxtMei)
        Me.TabPage3.Controls.Add(Me.TxtApril)
        Me.TabPage3.Controls.Add(Me.TxtMaret)
        Me.TabPage3.Controls.Add(Me.TxtFebruari)
        Me.TabPage3.Controls.Add(Me.TxtJanuari)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(540, 327)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Bulan     "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TxtDesember
        '
        Me.TxtDesember.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtDesember.Location = New System.Drawing.Point(207, 286)
        Me.TxtDesember.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDesember.Name = "TxtDesember"
        Me.TxtDesember.Size = New System.Drawing.Size(252, 20)
        Me.TxtDesember.TabIndex = 11
        '
        'TxtNovember
        '
        Me.TxtNovember.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtNovember.Location = New System.Drawing.Point(207, 259)
        Me.TxtNovember.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtNovember.Name = "TxtNovember"
        Me.TxtNovember.Size = New System.Drawing.Size(252, 20)
        Me.TxtNovember.TabIndex = 10
        '
        'TxtOktober
        '
        Me.TxtOktober.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtOktober.Location = New System.Drawing.Point(207, 235)
        Me.TxtOktober.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOktober.Name = "TxtOktober"
        Me.TxtOktober.Size = New System.Drawing.Size(252, 20)
        Me.TxtOktober.TabIndex = 9
        '
        'TxtSeptember
        '
        Me.TxtSeptember.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtSeptember.Location = New System.Drawing.Point(207, 210)
        Me.TxtSeptember.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSeptember.Name = "TxtSeptember"
        Me.TxtSeptember.Size = New System.Drawing.Size(252, 20)
        Me.TxtSeptember.TabIndex = 8
        '
        'TxtAgustus
        '
        Me.TxtAgustus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtAgustus.Location = New System.Drawing.Point(207, 186)
        Me.TxtAgustus.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAgustus.Name = "TxtAgustus"
        Me.TxtAgustus.Size = New System.Drawing.Size(252, 20)
        Me.TxtAgustus.TabIndex = 7
        '
        'TxtJuli
        '
        Me.TxtJuli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJuli.Location = New System.Drawing.Point(207, 162)
        Me.TxtJuli.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJuli.Name = "TxtJuli"
        Me.TxtJuli.Size = New System.Drawing.Size(252, 20)
        Me.TxtJuli.TabIndex = 6
        '
        'TxtJuni
        '
        Me.TxtJuni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJuni.Location = New System.Drawing.Point(207, 137)
        Me.TxtJuni.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJuni.Name = "TxtJuni"
        Me.TxtJuni.Size = New System.Drawing.Size(252, 20)
        Me.TxtJuni.TabIndex = 5
        '
        'TxtMei
        '
        Me.TxtMei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtMei.Location = New System.Drawing.Point(207, 113)
        Me.TxtMei.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMei.Name = "TxtMei"
        Me.TxtMei.Size = New System.Drawing.Size(252, 20)
        Me.TxtMei.TabIndex = 4
        '
        'TxtApril
        '
        Me.TxtApril.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtApril.Location = New System.Drawing.Point(207, 89)
        Me.TxtApril.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtApril.Name = "TxtApril"
        Me.TxtApril.Size = New System.Drawing.Size(252, 20)
        Me.TxtApril.TabIndex = 3
        '
        'TxtMaret
        '
        Me.TxtMaret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtMaret.Location = New System.Drawing.Point(207, 64)
        Me.TxtMaret.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMaret.Name = "TxtMaret"
        Me.TxtMaret.Size = New System.Drawing.Size(252, 20)
        Me.TxtMaret.TabIndex = 2
        '
        'TxtFebruari
        '
        Me.TxtFebruari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtFebruari.Location = New System.Drawing.Point(207, 40)
        Me.TxtFebruari.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFebruari.Name = "TxtFebruari"
        Me.TxtFebruari.Size = New System.Drawing.Size(252, 20)
        Me.TxtFebruari.TabIndex = 1
        '
        'TxtJanuari
        '
        Me.TxtJanuari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJanuari.Location = New System.Drawing.Point(207, 15)
        Me.TxtJanuari.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJanuari.Name = "TxtJanuari"
        Me.TxtJanuari.Size = New System.Drawing.Size(252, 20)
        Me.TxtJanuari.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(28, 286)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 13)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Desember"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(28, 259)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "November"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(28, 235)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "Oktober"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(28, 210)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 13)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "September"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(28, 186)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = "Agustus"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(28, 162)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 13)
        Me.Label31.TabIndex = 45
        Me.Label31.Text = "Juli"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(28, 137)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 13)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "Juni"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(28, 113)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Mei"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(28, 89)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(27, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "April"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(28, 64)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 13)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Maret"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(28, 40)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "Februari"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(28, 15)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Januari"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.TxtTitikKoma)
        Me.TabPage4.Controls.Add(Me.TxtMataUangSimbol)
        Me.TabPage4.Controls.Add(Me.TxtMataUang)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(540, 327)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Angka dan Uang  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.OptKomaLebihDan)
        Me.Panel5.Controls.Add(Me.OptKomaLebihLebih)
        Me.Panel5.Controls.Add(Me.OptKomaLebihKoma)
        Me.Panel5.Location = New System.Drawing.Point(245, 151)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 20)
        Me.Panel5.TabIndex = 5
        '
        'OptKomaLebihDan
        '
        Me.OptKomaLebihDan.AutoSize = True
        Me.OptKomaLebihDan.Location = New System.Drawing.Point(139, 2)
        Me.OptKomaLebihDan.Margin = New System.Windows.Forms.Padding(2)
        Me.OptKomaLebihDan.Name = "OptKomaLebihDan"
        Me.OptKomaLebihDan.Size = New System.Drawing.Size(45, 17)
        Me.OptKomaLebihDan.TabIndex = 2
        Me.OptKomaLebihDan.TabStop = True
        Me.OptKomaLebihDan.Text = "Dan"
        Me.OptKomaLebihDan.UseVisualStyleBackColor = True
        '
        'OptKomaLebihLebih
        '
        Me.OptKomaLebihLebih.AutoSize = True
        Me.OptKomaLebihLebih.Location = New System.Drawing.Point(68, 2)
        Me.OptKomaLebihLebih.Margin = New System.Windows.Forms.Padding(2)
        Me.OptKomaLebihLebih.Name = "OptKomaLebihLebih"
        Me.OptKomaLebihLebih.Size = New System.Drawing.Size(51, 17)
        Me.OptKomaLebihLebih.TabIndex = 1
        Me.OptKomaLebihLebih.TabStop = True
        Me.OptKomaLebihLebih.Text = "Lebih"
        Me.OptKomaLebihLebih.UseVisualStyleBackColor = True
        '
        'OptKomaLebihKoma
        '
        Me.OptKomaLebihKoma.AutoSize = True
        Me.OptKomaLebihKoma.Location = New System.Drawing.Point(2, 2)
        Me.OptKomaLebihKoma.Margin = New System.Windows.Forms.Padding(2)
        Me.OptKomaLebihKoma.Name = "OptKomaLebihKoma"
        Me.OptKomaLebihKoma.Size = New System.Drawing.Size(52, 17)
        Me.OptKomaLebihKoma.TabIndex = 0
        Me.OptKomaLebihKoma.TabStop = True
        Me.OptKomaLebihKoma.Text = "Koma"
        Me.OptKomaLebihKoma.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.OptStlhMataUangTidak)
        Me.Panel4.Controls.Add(Me.OptStlhMataUangYa)
        Me.Panel4.Location = New System.Drawing.Point(245, 97)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 20)
        Me.Panel4.TabIndex = 3
        '
        'OptStlhMataUangTidak
        '
        Me.OptStlhMataUangTidak.AutoSize = True
        Me.OptStlhMataUangTidak.Location = New System.Drawing.Point(67, 2)
        Me.OptStlhMataUangTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptStlhMataUangTidak.Name = "OptStlhMataUangTidak"
        Me.OptStlhMataUangTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptStlhMataUangTidak.TabIndex = 1
        Me.OptStlhMataUangTidak.TabStop = True
        Me.OptStlhMataUangTidak.Text = "Tidak"
        Me.OptStlhMataUangTidak.UseVisualStyleBackColor = True
        '
        'OptStlhMataUangYa
        '
        Me.OptStlhMataUangYa.AutoSize = True
        Me.OptStlhMataUangYa.Location = New System.Drawing.Point(2, 2)
        Me.OptStlhMataUangYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptStlhMataUangYa.Name = "OptStlhMataUangYa"
        Me.OptStlhMataUangYa.Size = New System.Drawing.Size(38, 17)
        Me.OptStlhMataUangYa.TabIndex = 0
        Me.OptStlhMataUangYa.TabStop = True
        Me.OptStlhMataUangYa.Text = "Ya"
        Me.OptStlhMataUangYa.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.OptAngkaLaluTerbilangTidak)
        Me.Panel3.Controls.Add(Me.OptAngkaLaluTerbilangYa)
        Me.Panel3.Location = New System.Drawing.Point(245, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 20)
        Me.Panel3.TabIndex = 0
        '
        'OptAngkaLaluTerbilangTidak
        '
        Me.OptAngkaLaluTerbilangTidak.AutoSize = True
        Me.OptAngkaLaluTerbilangTidak.Location = New System.Drawing.Point(67, 2)
        Me.OptAngkaLaluTerbilangTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptAngkaLaluTerbilangTidak.Name = "OptAngkaLaluTerbilangTidak"
        Me.OptAngkaLaluTerbilangTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptAngkaLaluTerbilangTidak.TabIndex = 1
        Me.OptAngkaLaluTerbilangTidak.TabStop = True
        Me.OptAngkaLaluTerbilangTidak.Text = "Tidak"
        Me.OptAngkaLaluTerbilangTidak.UseVisualStyleBackColor = True
        '
        'OptAngkaLaluTerbilangYa
        '
        Me.OptAngkaLaluTerbilangYa.AutoSize = True
        Me.OptAngkaLaluTerbilangYa.Location = New System.Drawing.Point(2, 2)
        Me.OptAngkaLaluTerbilangYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptAngkaLaluTerbilangYa.Name = "OptAngkaLaluTerbilangYa"
        Me.OptAngkaLaluTerbilangYa.Size = New System.Drawing.Size(38, 17)
        Me.OptAngkaLaluTerbilangYa.TabIndex = 0
        Me.OptAngkaLaluTerbilangYa.TabStop = True
        Me.OptAngkaLaluTerbilangYa.Text = "Ya"
        Me.OptAngkaLaluTerbilangYa.UseVisualStyleBackColor = True
        '
        'TxtTitikKoma
        '
        Me.TxtTitikKoma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtTitikKoma.Location = New System.Drawing.Point(245, 124)
        Me.TxtTitikKoma.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTitikKoma.Name = "TxtTitikKoma"
        Me.TxtTitikKoma.Size = New System.Drawing.Size(102, 20)
        Me.TxtTitikKoma.TabIndex = 4
        '
        'TxtMataUangSimbol
        '
        Me.TxtMataUangSimbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtMataUangSimbol.Location = New System.Drawing.Point(245, 69)
        Me.TxtMataUangSimbol.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMataUangSimbol.Name = "TxtMataUangSimbol"
        Me.TxtMataUangSimbol.Size = New System.Drawing.Size(102, 20)
        Me.TxtMataUangSimbol.TabIndex = 2
        '
        'TxtMataUang
        '
        Me.TxtMataUang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtMataUang.Location = New System.Drawing.Point(245, 44)
        Me.TxtMataUang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMataUang.Name = "TxtMataUang"
        Me.TxtMataUang.Size = New System.Drawing.Size(102, 20)
        Me.TxtMataUang.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 158)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Info Tambahan Angka"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 131)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 13)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Informasi Setelah Uang"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 104)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 13)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Spasi Setelah Mata Uang"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 76)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Simbol Mata Uang"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 44)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Mata Uang"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 13)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Set Posisi Uraian dan Angka"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel11)
        Me.TabPage5.Controls.Add(Me.Panel10)
        Me.TabPage5.Controls.Add(Me.Panel9)
        Me.TabPage5.Controls.Add(Me.Panel8)
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Controls.Add(Me.Panel6)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(540, 327)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Minuta/Salinan "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.OptIndentTidak)
        Me.Panel11.Controls.Add(Me.OptIndentYa)
        Me.Panel11.Location = New System.Drawing.Point(231, 158)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(297, 20)
        Me.Panel11.TabIndex = 5
        '
        'OptIndentTidak
        '
        Me.OptIndentTidak.AutoSize = True
        Me.OptIndentTidak.Location = New System.Drawing.Point(53, 0)
        Me.OptIndentTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptIndentTidak.Name = "OptIndentTidak"
        Me.OptIndentTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptIndentTidak.TabIndex = 1
        Me.OptIndentTidak.Text = "Tidak"
        Me.OptIndentTidak.UseVisualStyleBackColor = True
        '
        'OptIndentYa
        '
        Me.OptIndentYa.AutoSize = True
        Me.OptIndentYa.Location = New System.Drawing.Point(2, 0)
        Me.OptIndentYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptIndentYa.Name = "OptIndentYa"
        Me.OptIndentYa.Size = New System.Drawing.Size(38, 17)
        Me.OptIndentYa.TabIndex = 0
        Me.OptIndentYa.Text = "Ya"
        Me.OptIndentYa.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.OptSblmGarisDatarTidak)
        Me.Panel10.Controls.Add(Me.OptSblmGarisDatarYa)
        Me.Panel10.Location = New System.Drawing.Point(231, 127)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(297, 20)
        Me.Panel10.TabIndex = 4
        '
        'OptSblmGarisDatarTidak
        '
        Me.OptSblmGarisDatarTidak.AutoSize = True
        Me.OptSblmGarisDatarTidak.Location = New System.Drawing.Point(53, 3)
        Me.OptSblmGarisDatarTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptSblmGarisDatarTidak.Name = "OptSblmGarisDatarTidak"
        Me.OptSblmGarisDatarTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptSblmGarisDatarTidak.TabIndex = 1
        Me.OptSblmGarisDatarTidak.Text = "Tidak"
        Me.OptSblmGarisDatarTidak.UseVisualStyleBackColor = True
        '
        'OptSblmGarisDatarYa
        '
        Me.OptSblmGarisDatarYa.AutoSize = True
        Me.OptSblmGarisDatarYa.Location = New System.Drawing.Point(2, 3)
        Me.OptSblmGarisDatarYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptSblmGarisDatarYa.Name = "OptSblmGarisDatarYa"
        Me.OptSblmGarisDatarYa.Size = New System.Drawing.Size(38, 17)
        Me.OptSblmGarisDatarYa.TabIndex = 0
        Me.OptSblmGarisDatarYa.Text = "Ya"
        Me.OptSblmGarisDatarYa.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.OptFormatHariBulan3)
        Me.Panel9.Controls.Add(Me.OptFormatHariBulan2)
        Me.Panel9.Controls.Add(Me.OptFormatHariBulan1)
        Me.Panel9.Controls.Add(Me.OptFormatHariBulan0)
        Me.Panel9.Location = New System.Drawing.Point(231, 96)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(297, 20)
        Me.Panel9.TabIndex = 3
        '
        'OptFormatHariBulan3
        '
        Me.OptFormatHariBulan3.AutoSize = True
        Me.OptFormatHariBulan3.Location = New System.Drawing.Point(213, 2)
        Me.OptFormatHariBulan3.Margin = New System.Windows.Forms.Padding(2)
        Me.OptFormatHariBulan3.Name = "OptFormatHariBulan3"
        Me.OptFormatHariBulan3.Size = New System.Drawing.Size(77, 17)
        Me.OptFormatHariBulan3.TabIndex = 3
        Me.OptFormatHariBulan3.Text = "Lowercase"
        Me.OptFormatHariBulan3.UseVisualStyleBackColor = True
        '
        'OptFormatHariBulan2
        '
        Me.OptFormatHariBulan2.AutoSize = True
        Me.OptFormatHariBulan2.Location = New System.Drawing.Point(135, 2)
        Me.OptFormatHariBulan2.Margin = New System.Windows.Forms.Padding(2)
        Me.OptFormatHariBulan2.Name = "OptFormatHariBulan2"
        Me.OptFormatHariBulan2.Size = New System.Drawing.Size(77, 17)
        Me.OptFormatHariBulan2.TabIndex = 2
        Me.OptFormatHariBulan2.Text = "Uppercase"
        Me.OptFormatHariBulan2.UseVisualStyleBackColor = True
        '
        'OptFormatHariBulan1
        '
        Me.OptFormatHariBulan1.AutoSize = True
        Me.OptFormatHariBulan1.Location = New System.Drawing.Point(53, 2)
        Me.OptFormatHariBulan1.Margin = New System.Windows.Forms.Padding(2)
        Me.OptFormatHariBulan1.Name = "OptFormatHariBulan1"
        Me.OptFormatHariBulan1.Size = New System.Drawing.Size(79, 17)
        Me.OptFormatHariBulan1.TabIndex = 1
        Me.OptFormatHariBulan1.Text = "Propercase"
        Me.OptFormatHariBulan1.UseVisualStyleBackColor = True
        '
        'OptFormatHariBulan0
        '
        Me.OptFormatHariBulan0.AutoSize = True
        Me.OptFormatHariBulan0.Location = New System.Drawing.Point(2, 2)
        Me.OptFormatHariBulan0.Margin = New System.Windows.Forms.Padding(2)
        Me.OptFormatHariBulan0.Name = "OptFormatHariBulan0"
        Me.OptFormatHariBulan0.Size = New System.Drawing.Size(51, 17)
        Me.OptFormatHariBulan0.TabIndex = 0
        Me.OptFormatHariBulan0.Text = "None"
        Me.OptFormatHariBulan0.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.OptGrsDatarTidak)
        Me.Panel8.Controls.Add(Me.OptGrsDatarYa)
        Me.Panel8.Location = New System.Drawing.Point(231, 68)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(297, 20)
        Me.Panel8.TabIndex = 2
        '
        'OptGrsDatarTidak
        '
        Me.OptGrsDatarTidak.AutoSize = True
        Me.OptGrsDatarTidak.Location = New System.Drawing.Point(53, 2)
        Me.OptGrsDatarTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptGrsDatarTidak.Name = "OptGrsDatarTidak"
        Me.OptGrsDatarTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptGrsDatarTidak.TabIndex = 1
        Me.OptGrsDatarTidak.Text = "Tidak"
        Me.OptGrsDatarTidak.UseVisualStyleBackColor = True
        '
        'OptGrsDatarYa
        '
        Me.OptGrsDatarYa.AutoSize = True
        Me.OptGrsDatarYa.Location = New System.Drawing.Point(2, 2)
        Me.OptGrsDatarYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptGrsDatarYa.Name = "OptGrsDatarYa"
        Me.OptGrsDatarYa.Size = New System.Drawing.Size(38, 17)
        Me.OptGrsDatarYa.TabIndex = 0
        Me.OptGrsDatarYa.Text = "Ya"
        Me.OptGrsDatarYa.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.OptPlusTengahJudulTidak)
        Me.Panel7.Controls.Add(Me.OptPlusTengahJudulYa)
        Me.Panel7.Location = New System.Drawing.Point(231, 42)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(297, 20)
        Me.Panel7.TabIndex = 1
        '
        'OptPlusTengahJudulTidak
        '
        Me.OptPlusTengahJudulTidak.AutoSize = True
        Me.OptPlusTengahJudulTidak.Location = New System.Drawing.Point(53, 2)
        Me.OptPlusTengahJudulTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptPlusTengahJudulTidak.Name = "OptPlusTengahJudulTidak"
        Me.OptPlusTengahJudulTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptPlusTengahJudulTidak.TabIndex = 1
        Me.OptPlusTengahJudulTidak.Text = "Tidak"
        Me.OptPlusTengahJudulTidak.UseVisualStyleBackColor = True
        '
        'OptPlusTengahJudulYa
        '
        Me.OptPlusTengahJudulYa.AutoSize = True
        Me.OptPlusTengahJudulYa.Location = New System.Drawing.Point(2, 2)
        Me.OptPlusTengahJudulYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptPlusTengahJudulYa.Name = "OptPlusTengahJudulYa"
        Me.OptPlusTengahJudulYa.Size = New System.Drawing.Size(38, 17)
        Me.OptPlusTengahJudulYa.TabIndex = 0
        Me.OptPlusTengahJudulYa.Text = "Ya"
        Me.OptPlusTengahJudulYa.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.OptPlusTengahTidak)
        Me.Panel6.Controls.Add(Me.OptPlusTengahYa)
        Me.Panel6.Location = New System.Drawing.Point(231, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(297, 20)
        Me.Panel6.TabIndex = 0
        '
        'OptPlusTengahTidak
        '
        Me.OptPlusTengahTidak.AutoSize = True
        Me.OptPlusTengahTidak.Location = New System.Drawing.Point(53, 0)
        Me.OptPlusTengahTidak.Margin = New System.Windows.Forms.Padding(2)
        Me.OptPlusTengahTidak.Name = "OptPlusTengahTidak"
        Me.OptPlusTengahTidak.Size = New System.Drawing.Size(52, 17)
        Me.OptPlusTengahTidak.TabIndex = 1
        Me.OptPlusTengahTidak.Text = "Tidak"
        Me.OptPlusTengahTidak.UseVisualStyleBackColor = True
        '
        'OptPlusTengahYa
        '
        Me.OptPlusTengahYa.AutoSize = True
        Me.OptPlusTengahYa.Location = New System.Drawing.Point(2, 0)
        Me.OptPlusTengahYa.Margin = New System.Windows.Forms.Padding(2)
        Me.OptPlusTengahYa.Name = "OptPlusTengahYa"
        Me.OptPlusTengahYa.Size = New System.Drawing.Size(38, 17)
        Me.OptPlusTengahYa.TabIndex = 0
        Me.OptPlusTengahYa.Text = "Ya"
        Me.OptPlusTengahYa.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(28, 158)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "Atur Indent Otomatis"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(28, 129)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(175, 13)
        Me.Label17.TabIndex = 78
        Me.Label17.Text = "Tambah Spasi Sebelum Garis Datar"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(28, 103)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 13)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Format Hari Bulan"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(28, 75)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 13)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "Garis Datar Pakai Line"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(28, 47)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Plus Tengahkan Judul"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(28, 18)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "Plus Tengahkan"
        '
        'TimerStart
        '
        Me.TimerStart.Enabled = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel12.Controls.Add(Me.CmdSimpan)
        Me.Panel12.Controls.Add(Me.CmdTutup)
        Me.Panel12.Location = New System.Drawing.Point(-8, 376)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(582, 67)
        Me.Panel12.TabIndex = 11
        '
        'CmdSimpan
        '
        Me.CmdSimpan.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSimpan.Location = New System.Drawing.Point(391, 13)
        Me.CmdSimpan.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSimpan.Name = "CmdSimpan"
        Me.CmdSimpan.Size = New System.Drawing.Size(83, 29)
        Me.CmdSimpan.TabIndex = 11
        Me.CmdSimpan.Text = "&Simpan"
        Me.CmdSimpan.UseVisualStyleBackColor = False
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(479, 13)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 12
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'FrmSetting
        '
        Me.AcceptButton = Me.CmdSimpan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(567, 430)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.SSTab1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting talriNix Ms Word"
        Me.TopMost = True
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.SSTab.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents SSTab As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbHariPertama As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtWita As System.Windows.Forms.TextBox
    Friend WithEvents TxtWit As System.Windows.Forms.TextBox
    Friend WithEvents TxtWib As System.Windows.Forms.TextBox
    Friend WithEvents TxtPemisahJam As System.Windows.Forms.TextBox
    Friend WithEvents TxtMinggu As System.Windows.Forms.TextBox
    Friend WithEvents TxtSabtu As System.Windows.Forms.TextBox
    Friend WithEvents TxtJumat As System.Windows.Forms.TextBox
    Friend WithEvents TxtKamis As System.Windows.Forms.TextBox
    Friend WithEvents TxtRabu As System.Windows.Forms.TextBox
    Friend WithEvents TxtSelasa As System.Windows.Forms.TextBox
    Friend WithEvents TxtSenin As System.Windows.Forms.TextBox
    Friend WithEvents TxtDesember As System.Windows.Forms.TextBox
    Friend WithEvents TxtNovember As System.Windows.Forms.TextBox
    Friend WithEvents TxtOktober As System.Windows.Forms.TextBox
    Friend WithEvents TxtSeptember As System.Windows.Forms.TextBox
    Friend WithEvents TxtAgustus As System.Windows.Forms.TextBox
    Friend WithEvents TxtJuli As System.Windows.Forms.TextBox
    Friend WithEvents TxtJuni As System.Windows.Forms.TextBox
    Friend WithEvents TxtMei As System.Windows.Forms.TextBox
    Friend WithEvents TxtApril As System.Windows.Forms.TextBox
    Friend WithEvents TxtMaret As System.Windows.Forms.TextBox
    Friend WithEvents TxtFebruari As System.Windows.Forms.TextBox
    Friend WithEvents TxtJanuari As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitikKoma As System.Windows.Forms.TextBox
    Friend WithEvents TxtMataUangSimbol As System.Windows.Forms.TextBox
    Friend WithEvents TxtMataUang As System.Windows.Forms.TextBox
    Friend WithEvents CboZonaWaktu As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OptJam As System.Windows.Forms.RadioButton
    Friend WithEvents OptPukul As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OptLWLewat As System.Windows.Forms.RadioButton
    Friend WithEvents OptLWLebih As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents OptKomaLebihDan As System.Windows.Forms.RadioButton
    Friend WithEvents OptKomaLebihLebih As System.Windows.Forms.RadioButton
    Friend WithEvents OptKomaLebihKoma As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents OptStlhMataUangTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptStlhMataUangYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents OptAngkaLaluTerbilangTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptAngkaLaluTerbilangYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents OptIndentTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptIndentYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents OptSblmGarisDatarTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptSblmGarisDatarYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents OptFormatHariBulan3 As System.Windows.Forms.RadioButton
    Friend WithEvents OptFormatHariBulan2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptFormatHariBulan1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptFormatHariBulan0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents OptGrsDatarTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptGrsDatarYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents OptPlusTengahJudulTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptPlusTengahJudulYa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents OptPlusTengahTidak As System.Windows.Forms.RadioButton
    Friend WithEvents OptPlusTengahYa As System.Windows.Forms.RadioButton
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents CmdSimpan As System.Windows.Forms.Button
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
End Class
