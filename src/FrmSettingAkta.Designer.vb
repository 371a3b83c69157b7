<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettingAkta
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
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.CmbJenisKertas = New System.Windows.Forms.ComboBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.TxtPanjang = New System.Windows.Forms.TextBox()
        Me.TxtLebar = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.TxtBatasBawah = New System.Windows.Forms.TextBox()
        Me.TxtBatasAtas = New System.Windows.Forms.TextBox()
        Me.TxtBatasKanan = New System.Windows.Forms.TextBox()
        Me.TxtBatasKiri = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.CmbFontPosition = New System.Windows.Forms.ComboBox()
        Me.CmbFontSizeGarisDatar = New System.Windows.Forms.ComboBox()
        Me.CmbFontSize = New System.Windows.Forms.ComboBox()
        Me.CmbFontType = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.ChkHapusTabStop = New System.Windows.Forms.CheckBox()
        Me.ChkTrackChanges = New System.Windows.Forms.CheckBox()
        Me.ChkHapusBaris = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdSimpanSetting = New System.Windows.Forms.Button()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.CmdProses = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.CmbJenisKertas)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(9, 10)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame1.Size = New System.Drawing.Size(268, 81)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Jenis Kertas"
        '
        'CmbJenisKertas
        '
        Me.CmbJenisKertas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbJenisKertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmbJenisKertas.FormattingEnabled = True
        Me.CmbJenisKertas.Items.AddRange(New Object() {"Standard 1 : 21 cm x 29.7 cm", "Standard 2 : 19.5 cm x 29.5 cm"})
        Me.CmbJenisKertas.Location = New System.Drawing.Point(11, 23)
        Me.CmbJenisKertas.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbJenisKertas.Name = "CmbJenisKertas"
        Me.CmbJenisKertas.Size = New System.Drawing.Size(243, 21)
        Me.CmbJenisKertas.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.TxtPanjang)
        Me.Frame2.Controls.Add(Me.TxtLebar)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(287, 10)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame2.Size = New System.Drawing.Size(266, 81)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ukuran Kertas"
        '
        'TxtPanjang
        '
        Me.TxtPanjang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPanjang.Location = New System.Drawing.Point(113, 48)
        Me.TxtPanjang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPanjang.Name = "TxtPanjang"
        Me.TxtPanjang.Size = New System.Drawing.Size(46, 20)
        Me.TxtPanjang.TabIndex = 3
        '
        'TxtLebar
        '
        Me.TxtLebar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtLebar.Location = New System.Drawing.Point(113, 22)
        Me.TxtLebar.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtLebar.Name = "TxtLebar"
        Me.TxtLebar.Size = New System.Drawing.Size(46, 20)
        Me.TxtLebar.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(164, 52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "CM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(164, 26)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "CM"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(8, 52)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Panjang"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Lebar"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.TxtBatasBawah)
        Me.Frame4.Controls.Add(Me.TxtBatasAtas)
        Me.Frame4.Controls.Add(Me.TxtBatasKanan)
        Me.Frame4.Controls.Add(Me.TxtBatasKiri)
        Me.Frame4.Controls.Add(Me.Label12)
        Me.Frame4.Controls.Add(Me.Label11)
        Me.Frame4.Controls.Add(Me.Label10)
        Me.Frame4.Controls.Add(Me.Label9)
        Me.Frame4.Controls.Add(Me.Label8)
        Me.Frame4.Controls.Add(Me.Label7)
        Me.Frame4.Controls.Add(Me.Label6)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(10, 102)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame4.Size = New System.Drawing.Size(268, 143)
        Me.Frame4.TabIndex = 6
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Margin"
        '
        'TxtBatasBawah
        '
        Me.TxtBatasBawah.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBatasBawah.Location = New System.Drawing.Point(100, 98)
        Me.TxtBatasBawah.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasBawah.Name = "TxtBatasBawah"
        Me.TxtBatasBawah.Size = New System.Drawing.Size(46, 20)
        Me.TxtBatasBawah.TabIndex = 7
        '
        'TxtBatasAtas
        '
        Me.TxtBatasAtas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBatasAtas.Location = New System.Drawing.Point(100, 73)
        Me.TxtBatasAtas.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasAtas.Name = "TxtBatasAtas"
        Me.TxtBatasAtas.Size = New System.Drawing.Size(46, 20)
        Me.TxtBatasAtas.TabIndex = 6
        '
        'TxtBatasKanan
        '
        Me.TxtBatasKanan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBatasKanan.Location = New System.Drawing.Point(100, 48)
        Me.TxtBatasKanan.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasKanan.Name = "TxtBatasKanan"
        Me.TxtBatasKanan.Size = New System.Drawing.Size(46, 20)
        Me.TxtBatasKanan.TabIndex = 5
        '
        'TxtBatasKiri
        '
        Me.TxtBatasKiri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBatasKiri.Location = New System.Drawing.Point(100, 24)
        Me.TxtBatasKiri.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasKiri.Name = "TxtBatasKiri"
        Me.TxtBatasKiri.Size = New System.Drawing.Size(46, 20)
        Me.TxtBatasKiri.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(7, 102)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Batas Bawah"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(7, 78)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Batas Atas"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(7, 53)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Batas Kanan"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(152, 105)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "CM"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(152, 78)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "CM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(152, 53)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "CM"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(152, 29)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "CM"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(7, 27)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Batas Kiri"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.CmbFontPosition)
        Me.Frame3.Controls.Add(Me.CmbFontSizeGarisDatar)
        Me.Frame3.Controls.Add(Me.CmbFontSize)
        Me.Frame3.Controls.Add(Me.CmbFontType)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(287, 102)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame3.Size = New System.Drawing.Size(266, 143)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Jenis dan Ukuran Huruf"
        '
        'CmbFontPosition
        '
        Me.CmbFontPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFontPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmbFontPosition.FormattingEnabled = True
        Me.CmbFontPosition.Items.AddRange(New Object() {"-3", "-2", "-1", "0", "1", "2", "3"})
        Me.CmbFontPosition.Location = New System.Drawing.Point(113, 108)
        Me.CmbFontPosition.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbFontPosition.Name = "CmbFontPosition"
        Me.CmbFontPosition.Size = New System.Drawing.Size(46, 21)
        Me.CmbFontPosition.TabIndex = 11
        '
        'CmbFontSizeGarisDatar
        '
        Me.CmbFontSizeGarisDatar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFontSizeGarisDatar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmbFontSizeGarisDatar.FormattingEnabled = True
        Me.CmbFontSizeGarisDatar.Items.AddRange(New Object() {"8", "9", "10", "11", "11,5", "12", "12,5", "13", "13,5", "14", "14,5", "15", "15,5", "16", "16,5", "17"})
        Me.CmbFontSizeGarisDatar.Location = New System.Drawing.Point(113, 81)
        Me.CmbFontSizeGarisDatar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbFontSizeGarisDatar.Name = "CmbFontSizeGarisDatar"
        Me.CmbFontSizeGarisDatar.Size = New System.Drawing.Size(46, 21)
        Me.CmbFontSizeGarisDatar.TabIndex = 10
        '
        'CmbFontSize
        '
        Me.CmbFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFontSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmbFontSize.FormattingEnabled = True
        Me.CmbFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "11,5", "12", "12,5", "13", "13,5", "14", "14,5", "15", "15,5", "16", "16,5", "17"})
        Me.CmbFontSize.Location = New System.Drawing.Point(113, 54)
        Me.CmbFontSize.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbFontSize.Name = "CmbFontSize"
        Me.CmbFontSize.Size = New System.Drawing.Size(46, 21)
        Me.CmbFontSize.TabIndex = 9
        '
        'CmbFontType
        '
        Me.CmbFontType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFontType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CmbFontType.FormattingEnabled = True
        Me.CmbFontType.Items.AddRange(New Object() {"Arial", "Arial Narrow", "Bookman Old Style", "Cambria", "Century Gothic", "Courier New", "Times New Roman"})
        Me.CmbFontType.Location = New System.Drawing.Point(113, 27)
        Me.CmbFontType.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbFontType.Name = "CmbFontType"
        Me.CmbFontType.Size = New System.Drawing.Size(142, 21)
        Me.CmbFontType.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(8, 111)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Batas Kiri"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label15.Location = New System.Drawing.Point(7, 84)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Ukuran Garis Datar"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(7, 58)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Ukuran Huruf"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(7, 32)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Jenis Huruf"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.ChkHapusTabStop)
        Me.Frame5.Controls.Add(Me.ChkTrackChanges)
        Me.Frame5.Controls.Add(Me.ChkHapusBaris)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(9, 255)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame5.Size = New System.Drawing.Size(544, 53)
        Me.Frame5.TabIndex = 7
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Opsi Lainnya"
        '
        'ChkHapusTabStop
        '
        Me.ChkHapusTabStop.AutoSize = True
        Me.ChkHapusTabStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkHapusTabStop.Location = New System.Drawing.Point(402, 25)
        Me.ChkHapusTabStop.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkHapusTabStop.Name = "ChkHapusTabStop"
        Me.ChkHapusTabStop.Size = New System.Drawing.Size(109, 17)
        Me.ChkHapusTabStop.TabIndex = 14
        Me.ChkHapusTabStop.Text = "Hapus Tab Stops"
        Me.ChkHapusTabStop.UseVisualStyleBackColor = True
        '
        'ChkTrackChanges
        '
        Me.ChkTrackChanges.AutoSize = True
        Me.ChkTrackChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkTrackChanges.Location = New System.Drawing.Point(214, 25)
        Me.ChkTrackChanges.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTrackChanges.Name = "ChkTrackChanges"
        Me.ChkTrackChanges.Size = New System.Drawing.Size(133, 17)
        Me.ChkTrackChanges.TabIndex = 13
        Me.ChkTrackChanges.Text = "Hapus Track Changes"
        Me.ChkTrackChanges.UseVisualStyleBackColor = True
        '
        'ChkHapusBaris
        '
        Me.ChkHapusBaris.AutoSize = True
        Me.ChkHapusBaris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkHapusBaris.Location = New System.Drawing.Point(12, 25)
        Me.ChkHapusBaris.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkHapusBaris.Name = "ChkHapusBaris"
        Me.ChkHapusBaris.Size = New System.Drawing.Size(122, 17)
        Me.ChkHapusBaris.TabIndex = 12
        Me.ChkHapusBaris.Text = "Hapus Baris Kosong"
        Me.ChkHapusBaris.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdSimpanSetting)
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Controls.Add(Me.CmdProses)
        Me.Panel1.Location = New System.Drawing.Point(-4, 328)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 64)
        Me.Panel1.TabIndex = 18
        '
        'CmdSimpanSetting
        '
        Me.CmdSimpanSetting.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSimpanSetting.Location = New System.Drawing.Point(16, 15)
        Me.CmdSimpanSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSimpanSetting.Name = "CmdSimpanSetting"
        Me.CmdSimpanSetting.Size = New System.Drawing.Size(110, 29)
        Me.CmdSimpanSetting.TabIndex = 18
        Me.CmdSimpanSetting.Text = "&Simpan Setting"
        Me.CmdSimpanSetting.UseVisualStyleBackColor = False
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(476, 15)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 20
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdProses
        '
        Me.CmdProses.BackColor = System.Drawing.SystemColors.Control
        Me.CmdProses.Location = New System.Drawing.Point(388, 15)
        Me.CmdProses.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdProses.Name = "CmdProses"
        Me.CmdProses.Size = New System.Drawing.Size(83, 29)
        Me.CmdProses.TabIndex = 19
        Me.CmdProses.Text = "&Proses"
        Me.CmdProses.UseVisualStyleBackColor = False
        '
        'FrmSettingAkta
        '
        Me.AcceptButton = Me.CmdProses
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(564, 386)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettingAkta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting Akta"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkHapusTabStop As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTrackChanges As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHapusBaris As System.Windows.Forms.CheckBox
    Friend WithEvents CmbJenisKertas As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFontPosition As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFontSizeGarisDatar As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFontType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPanjang As System.Windows.Forms.TextBox
    Friend WithEvents TxtLebar As System.Windows.Forms.TextBox
    Friend WithEvents TxtBatasBawah As System.Windows.Forms.TextBox
    Friend WithEvents TxtBatasAtas As System.Windows.Forms.TextBox
    Friend WithEvents TxtBatasKanan As System.Windows.Forms.TextBox
    Friend WithEvents TxtBatasKiri As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdSimpanSetting As System.Windows.Forms.Button
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents CmdProses As System.Windows.Forms.Button
End Class
