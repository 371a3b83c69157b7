<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistrasi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegistrasi))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Frame1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.TxtPesanTransfer = New System.Windows.Forms.TextBox()
        Me.TxtNamaPengirim = New System.Windows.Forms.TextBox()
        Me.TxtDariBank = New System.Windows.Forms.TextBox()
        Me.TxtJmlUang = New System.Windows.Forms.TextBox()
        Me.TxtTgl = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtKeBank = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtCaraBayar = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.TxtIdKomputer = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtWebsite = New System.Windows.Forms.TextBox()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.TxtNoTelp = New System.Windows.Forms.TextBox()
        Me.TxtJmlAkta = New System.Windows.Forms.TextBox()
        Me.TxtAlamat2 = New System.Windows.Forms.TextBox()
        Me.TxtAlamat1 = New System.Windows.Forms.TextBox()
        Me.TxtNamaPT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtLayanan = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmdKirim = New System.Windows.Forms.Button()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.LblProgres = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Frame1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(592, 407)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Frame1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Frame1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Frame1.Location = New System.Drawing.Point(-8, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(603, 66)
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.TxtPesanTransfer)
        Me.Frame2.Controls.Add(Me.TxtNamaPengirim)
        Me.Frame2.Controls.Add(Me.TxtDariBank)
        Me.Frame2.Controls.Add(Me.TxtJmlUang)
        Me.Frame2.Controls.Add(Me.TxtTgl)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.TxtKeBank)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.TxtCaraBayar)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Location = New System.Drawing.Point(9, 70)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame2.Size = New System.Drawing.Size(281, 289)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        '
        'TxtPesanTransfer
        '
        Me.TxtPesanTransfer.Location = New System.Drawing.Point(86, 192)
        Me.TxtPesanTransfer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPesanTransfer.Multiline = True
        Me.TxtPesanTransfer.Name = "TxtPesanTransfer"
        Me.TxtPesanTransfer.Size = New System.Drawing.Size(186, 86)
        Me.TxtPesanTransfer.TabIndex = 28
        Me.TxtPesanTransfer.Text = "Pemesanan lisensi talriNix Ms Word untuk 1 komputer"
        '
        'TxtNamaPengirim
        '
        Me.TxtNamaPengirim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtNamaPengirim.Location = New System.Drawing.Point(86, 165)
        Me.TxtNamaPengirim.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNamaPengirim.Name = "TxtNamaPengirim"
        Me.TxtNamaPengirim.Size = New System.Drawing.Size(186, 20)
        Me.TxtNamaPengirim.TabIndex = 5
        '
        'TxtDariBank
        '
        Me.TxtDariBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtDariBank.Location = New System.Drawing.Point(86, 139)
        Me.TxtDariBank.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDariBank.Name = "TxtDariBank"
        Me.TxtDariBank.Size = New System.Drawing.Size(186, 20)
        Me.TxtDariBank.TabIndex = 4
        '
        'TxtJmlUang
        '
        Me.TxtJmlUang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJmlUang.Location = New System.Drawing.Point(86, 66)
        Me.TxtJmlUang.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtJmlUang.Name = "TxtJmlUang"
        Me.TxtJmlUang.Size = New System.Drawing.Size(186, 20)
        Me.TxtJmlUang.TabIndex = 1
        Me.TxtJmlUang.Text = "2.000.000"
        '
        'TxtTgl
        '
        Me.TxtTgl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtTgl.Location = New System.Drawing.Point(86, 42)
        Me.TxtTgl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTgl.Name = "TxtTgl"
        Me.TxtTgl.Size = New System.Drawing.Size(186, 20)
        Me.TxtTgl.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 194)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Pesan"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 168)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Nama Pengirim"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 142)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Dari Bank"
        '
        'TxtKeBank
        '
        Me.TxtKeBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtKeBank.FormattingEnabled = True
        Me.TxtKeBank.Items.AddRange(New Object() {"BCA, 111-222-3333, Budi Santoso", "Mandiri, 444-555666-7777, Budi Santoso", "BNI, 888-9999-000, Budi Santoso"})
        Me.TxtKeBank.Location = New System.Drawing.Point(86, 115)
        Me.TxtKeBank.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtKeBank.Name = "TxtKeBank"
        Me.TxtKeBank.Size = New System.Drawing.Size(186, 21)
        Me.TxtKeBank.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 118)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Ke Bank"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 93)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Cara Bayar"
        '
        'TxtCaraBayar
        '
        Me.TxtCaraBayar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtCaraBayar.FormattingEnabled = True
        Me.TxtCaraBayar.Items.AddRange(New Object() {"Internet Banking", "SMS Banking", "Transfer ATM", "Lainnya"})
        Me.TxtCaraBayar.Location = New System.Drawing.Point(86, 91)
        Me.TxtCaraBayar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCaraBayar.Name = "TxtCaraBayar"
        Me.TxtCaraBayar.Size = New System.Drawing.Size(186, 21)
        Me.TxtCaraBayar.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Jumlah Uang"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 42)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Tgl Transfer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Informasi Transfer :"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.TxtIdKomputer)
        Me.Frame3.Controls.Add(Me.Label19)
        Me.Frame3.Controls.Add(Me.TxtWebsite)
        Me.Frame3.Controls.Add(Me.TxtEmail)
        Me.Frame3.Controls.Add(Me.TxtNoTelp)
        Me.Frame3.Controls.Add(Me.TxtJmlAkta)
        Me.Frame3.Controls.Add(Me.TxtAlamat2)
        Me.Frame3.Controls.Add(Me.TxtAlamat1)
        Me.Frame3.Controls.Add(Me.TxtNamaPT)
        Me.Frame3.Controls.Add(Me.Label18)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.TxtLayanan)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Location = New System.Drawing.Point(298, 70)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame3.Size = New System.Drawing.Size(284, 289)
        Me.Frame3.TabIndex = 28
        Me.Frame3.TabStop = False
        '
        'TxtIdKomputer
        '
        Me.TxtIdKomputer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtIdKomputer.Location = New System.Drawing.Point(86, 244)
        Me.TxtIdKomputer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtIdKomputer.Name = "TxtIdKomputer"
        Me.TxtIdKomputer.ReadOnly = True
        Me.TxtIdKomputer.Size = New System.Drawing.Size(188, 20)
        Me.TxtIdKomputer.TabIndex = 38
        Me.TxtIdKomputer.Text = "XXXXX-XXXXX-XXXXX-XXXXX"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 249)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "ID Komputer"
        '
        'TxtWebsite
        '
        Me.TxtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtWebsite.Location = New System.Drawing.Point(86, 220)
        Me.TxtWebsite.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtWebsite.Name = "TxtWebsite"
        Me.TxtWebsite.Size = New System.Drawing.Size(188, 20)
        Me.TxtWebsite.TabIndex = 14
        '
        'TxtEmail
        '
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtEmail.Location = New System.Drawing.Point(86, 194)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(188, 20)
        Me.TxtEmail.TabIndex = 13
        '
        'TxtNoTelp
        '
        Me.TxtNoTelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtNoTelp.Location = New System.Drawing.Point(86, 170)
        Me.TxtNoTelp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNoTelp.Name = "TxtNoTelp"
        Me.TxtNoTelp.Size = New System.Drawing.Size(188, 20)
        Me.TxtNoTelp.TabIndex = 12
        '
        'TxtJmlAkta
        '
        Me.TxtJmlAkta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJmlAkta.Location = New System.Drawing.Point(86, 145)
        Me.TxtJmlAkta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtJmlAkta.Name = "TxtJmlAkta"
        Me.TxtJmlAkta.Size = New System.Drawing.Size(60, 20)
        Me.TxtJmlAkta.TabIndex = 11
        '
        'TxtAlamat2
        '
        Me.TxtAlamat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtAlamat2.Location = New System.Drawing.Point(86, 93)
        Me.TxtAlamat2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAlamat2.Name = "TxtAlamat2"
        Me.TxtAlamat2.Size = New System.Drawing.Size(188, 20)
        Me.TxtAlamat2.TabIndex = 9
        '
        'TxtAlamat1
        '
        Me.TxtAlamat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtAlamat1.Location = New System.Drawing.Point(86, 67)
        Me.TxtAlamat1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAlamat1.Name = "TxtAlamat1"
        Me.TxtAlamat1.Size = New System.Drawing.Size(188, 20)
        Me.TxtAlamat1.TabIndex = 8
        '
        'TxtNamaPT
        '
        Me.TxtNamaPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtNamaPT.Location = New System.Drawing.Point(86, 42)
        Me.TxtNamaPT.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNamaPT.Name = "TxtNamaPT"
        Me.TxtNamaPT.Size = New System.Drawing.Size(188, 20)
        Me.TxtNamaPT.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 225)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Website"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 199)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Email"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 173)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "No HP"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(148, 147)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "per bulan"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 147)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Jumlah Akta"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 123)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Layanan"
        '
        'TxtLayanan
        '
        Me.TxtLayanan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtLayanan.FormattingEnabled = True
        Me.TxtLayanan.Items.AddRange(New Object() {"Notaris & PPAT", "Notaris", "PPAT", "Konsultan Hukum", "Law Firm", "Lainnya"})
        Me.TxtLayanan.Location = New System.Drawing.Point(86, 120)
        Me.TxtLayanan.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLayanan.Name = "TxtLayanan"
        Me.TxtLayanan.Size = New System.Drawing.Size(188, 21)
        Me.TxtLayanan.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 71)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Alamat"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 45)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Nama"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(148, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Informasi Notaris/PPAT :"
        '
        'CmdKirim
        '
        Me.CmdKirim.BackColor = System.Drawing.SystemColors.Control
        Me.CmdKirim.Location = New System.Drawing.Point(403, 369)
        Me.CmdKirim.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmdKirim.Name = "CmdKirim"
        Me.CmdKirim.Size = New System.Drawing.Size(83, 29)
        Me.CmdKirim.TabIndex = 15
        Me.CmdKirim.Text = "&Kirim"
        Me.CmdKirim.UseVisualStyleBackColor = False
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(499, 369)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 16
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'LblProgres
        '
        Me.LblProgres.Location = New System.Drawing.Point(10, 371)
        Me.LblProgres.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblProgres.MaximumSize = New System.Drawing.Size(394, 35)
        Me.LblProgres.Name = "LblProgres"
        Me.LblProgres.Size = New System.Drawing.Size(357, 29)
        Me.LblProgres.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(-3, -2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(601, 62)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(572, 45)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'FrmRegistrasi
        '
        Me.AcceptButton = Me.CmdKirim
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(592, 407)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblProgres)
        Me.Controls.Add(Me.CmdTutup)
        Me.Controls.Add(Me.CmdKirim)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRegistrasi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "talriNix Ms Word"
        Me.TopMost = True
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtCaraBayar As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtKeBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtLayanan As System.Windows.Forms.ComboBox
    Friend WithEvents CmdKirim As System.Windows.Forms.Button
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents LblProgres As System.Windows.Forms.Label
    Friend WithEvents TxtNamaPengirim As System.Windows.Forms.TextBox
    Friend WithEvents TxtDariBank As System.Windows.Forms.TextBox
    Friend WithEvents TxtJmlUang As System.Windows.Forms.TextBox
    Friend WithEvents TxtTgl As System.Windows.Forms.TextBox
    Friend WithEvents TxtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoTelp As System.Windows.Forms.TextBox
    Friend WithEvents TxtJmlAkta As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlamat2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlamat1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNamaPT As System.Windows.Forms.TextBox
    Friend WithEvents TxtPesanTransfer As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdKomputer As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents Frame1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
