<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProsesMinutaSalinan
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
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.ChkPPAT = New System.Windows.Forms.CheckBox
        Me.ChkSalinan = New System.Windows.Forms.CheckBox
        Me.ChkMinuta = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.TxtJmlJudul = New System.Windows.Forms.TextBox
        Me.TxtJmlHal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.TxtPanjangGaris2 = New System.Windows.Forms.TextBox
        Me.TxtPanjangGaris1 = New System.Windows.Forms.TextBox
        Me.TxtSudut = New System.Windows.Forms.TextBox
        Me.TxtPosGrsTutupBawah = New System.Windows.Forms.TextBox
        Me.TxtPosGrsTutupAtas = New System.Windows.Forms.TextBox
        Me.ChkCheckIndent = New System.Windows.Forms.CheckBox
        Me.ChkGarisPinggir = New System.Windows.Forms.CheckBox
        Me.ChkGarisDatar = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.ChkPosNoHalTanpa = New System.Windows.Forms.CheckBox
        Me.ChkPosNoHalAtas = New System.Windows.Forms.CheckBox
        Me.ChkPosNoHalBawah = New System.Windows.Forms.CheckBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.TxtKet = New System.Windows.Forms.TextBox
        Me.TxtNotaris = New System.Windows.Forms.TextBox
        Me.TxtBatasKiriNamaNotaris = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ChkModel2 = New System.Windows.Forms.CheckBox
        Me.ChkModel1 = New System.Windows.Forms.CheckBox
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.ChkBiru = New System.Windows.Forms.CheckBox
        Me.ChkMerah = New System.Windows.Forms.CheckBox
        Me.ChkHitam = New System.Windows.Forms.CheckBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.TxtBahasaBaris2 = New System.Windows.Forms.TextBox
        Me.TxtBahasaBaris1 = New System.Windows.Forms.TextBox
        Me.ChkBhsIng = New System.Windows.Forms.CheckBox
        Me.ChkBhsInd = New System.Windows.Forms.CheckBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.ChkStempel = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtStempelHal = New System.Windows.Forms.NumericUpDown
        Me.TxtBatasKiri = New System.Windows.Forms.NumericUpDown
        Me.TxtBatasAtas = New System.Windows.Forms.NumericUpDown
        Me.CmbPosisiCap = New System.Windows.Forms.ComboBox
        Me.ChkCap = New System.Windows.Forms.CheckBox
        Me.ChkTampilNamaNotaris = New System.Windows.Forms.CheckBox
        Me.ChkHasilKeFileTemp = New System.Windows.Forms.CheckBox
        Me.ChkTampilTutupSalinan = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmdTutup = New System.Windows.Forms.Button
        Me.CmdProses = New System.Windows.Forms.Button
        Me.CmdSimpan = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkRataKanan = New System.Windows.Forms.CheckBox
        Me.ChkRataTengah = New System.Windows.Forms.CheckBox
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame8.SuspendLayout()
        CType(Me.TxtStempelHal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBatasKiri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBatasAtas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.ChkPPAT)
        Me.Frame1.Controls.Add(Me.ChkSalinan)
        Me.Frame1.Controls.Add(Me.ChkMinuta)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(219, 49)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Proses Akta"
        '
        'ChkPPAT
        '
        Me.ChkPPAT.AutoSize = True
        Me.ChkPPAT.Location = New System.Drawing.Point(154, 20)
        Me.ChkPPAT.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPPAT.Name = "ChkPPAT"
        Me.ChkPPAT.Size = New System.Drawing.Size(54, 17)
        Me.ChkPPAT.TabIndex = 3
        Me.ChkPPAT.Text = "PPAT"
        Me.ChkPPAT.UseVisualStyleBackColor = True
        '
        'ChkSalinan
        '
        Me.ChkSalinan.AutoSize = True
        Me.ChkSalinan.Location = New System.Drawing.Point(83, 20)
        Me.ChkSalinan.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkSalinan.Name = "ChkSalinan"
        Me.ChkSalinan.Size = New System.Drawing.Size(61, 17)
        Me.ChkSalinan.TabIndex = 2
        Me.ChkSalinan.Text = "Salinan"
        Me.ChkSalinan.UseVisualStyleBackColor = True
        '
        'ChkMinuta
        '
        Me.ChkMinuta.AutoSize = True
        Me.ChkMinuta.Location = New System.Drawing.Point(14, 20)
        Me.ChkMinuta.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMinuta.Name = "ChkMinuta"
        Me.ChkMinuta.Size = New System.Drawing.Size(58, 17)
        Me.ChkMinuta.TabIndex = 1
        Me.ChkMinuta.Text = "Minuta"
        Me.ChkMinuta.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.TxtJmlJudul)
        Me.Frame2.Controls.Add(Me.TxtJmlHal)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(237, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(295, 49)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Informasi"
        '
        'TxtJmlJudul
        '
        Me.TxtJmlJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJmlJudul.Location = New System.Drawing.Point(222, 19)
        Me.TxtJmlJudul.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJmlJudul.Name = "TxtJmlJudul"
        Me.TxtJmlJudul.ReadOnly = True
        Me.TxtJmlJudul.Size = New System.Drawing.Size(36, 20)
        Me.TxtJmlJudul.TabIndex = 5
        Me.TxtJmlJudul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtJmlHal
        '
        Me.TxtJmlHal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJmlHal.Location = New System.Drawing.Point(85, 19)
        Me.TxtJmlHal.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJmlHal.Name = "TxtJmlHal"
        Me.TxtJmlHal.ReadOnly = True
        Me.TxtJmlHal.Size = New System.Drawing.Size(36, 20)
        Me.TxtJmlHal.TabIndex = 4
        Me.TxtJmlHal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Jml Baris Judul"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Jml Halaman"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.TxtPanjangGaris2)
        Me.Frame3.Controls.Add(Me.TxtPanjangGaris1)
        Me.Frame3.Controls.Add(Me.TxtSudut)
        Me.Frame3.Controls.Add(Me.TxtPosGrsTutupBawah)
        Me.Frame3.Controls.Add(Me.TxtPosGrsTutupAtas)
        Me.Frame3.Controls.Add(Me.ChkCheckIndent)
        Me.Frame3.Controls.Add(Me.ChkGarisPinggir)
        Me.Frame3.Controls.Add(Me.ChkGarisDatar)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.ForeColor = System.Drawing.Color.Black
        Me.Frame3.Location = New System.Drawing.Point(12, 68)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame3.Size = New System.Drawing.Size(286, 91)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Garis Akta"
        '
        'TxtPanjangGaris2
        '
        Me.TxtPanjangGaris2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPanjangGaris2.Location = New System.Drawing.Point(237, 62)
        Me.TxtPanjangGaris2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPanjangGaris2.Name = "TxtPanjangGaris2"
        Me.TxtPanjangGaris2.Size = New System.Drawing.Size(36, 20)
        Me.TxtPanjangGaris2.TabIndex = 13
        '
        'TxtPanjangGaris1
        '
        Me.TxtPanjangGaris1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPanjangGaris1.Location = New System.Drawing.Point(198, 62)
        Me.TxtPanjangGaris1.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPanjangGaris1.Name = "TxtPanjangGaris1"
        Me.TxtPanjangGaris1.Size = New System.Drawing.Size(36, 20)
        Me.TxtPanjangGaris1.TabIndex = 12
        '
        'TxtSudut
        '
        Me.TxtSudut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtSudut.Location = New System.Drawing.Point(159, 62)
        Me.TxtSudut.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSudut.Name = "TxtSudut"
        Me.TxtSudut.Size = New System.Drawing.Size(36, 20)
        Me.TxtSudut.TabIndex = 11
        '
        'TxtPosGrsTutupBawah
        '
        Me.TxtPosGrsTutupBawah.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPosGrsTutupBawah.Location = New System.Drawing.Point(237, 38)
        Me.TxtPosGrsTutupBawah.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPosGrsTutupBawah.Name = "TxtPosGrsTutupBawah"
        Me.TxtPosGrsTutupBawah.Size = New System.Drawing.Size(36, 20)
        Me.TxtPosGrsTutupBawah.TabIndex = 9
        '
        'TxtPosGrsTutupAtas
        '
        Me.TxtPosGrsTutupAtas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtPosGrsTutupAtas.Location = New System.Drawing.Point(237, 14)
        Me.TxtPosGrsTutupAtas.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPosGrsTutupAtas.Name = "TxtPosGrsTutupAtas"
        Me.TxtPosGrsTutupAtas.Size = New System.Drawing.Size(36, 20)
        Me.TxtPosGrsTutupAtas.TabIndex = 7
        '
        'ChkCheckIndent
        '
        Me.ChkCheckIndent.AutoSize = True
        Me.ChkCheckIndent.Location = New System.Drawing.Point(14, 63)
        Me.ChkCheckIndent.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkCheckIndent.Name = "ChkCheckIndent"
        Me.ChkCheckIndent.Size = New System.Drawing.Size(90, 17)
        Me.ChkCheckIndent.TabIndex = 10
        Me.ChkCheckIndent.Text = "Check Indent"
        Me.ChkCheckIndent.UseVisualStyleBackColor = True
        '
        'ChkGarisPinggir
        '
        Me.ChkGarisPinggir.AutoSize = True
        Me.ChkGarisPinggir.Location = New System.Drawing.Point(14, 41)
        Me.ChkGarisPinggir.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkGarisPinggir.Name = "ChkGarisPinggir"
        Me.ChkGarisPinggir.Size = New System.Drawing.Size(85, 17)
        Me.ChkGarisPinggir.TabIndex = 8
        Me.ChkGarisPinggir.Text = "Garis Pinggir"
        Me.ChkGarisPinggir.UseVisualStyleBackColor = True
        '
        'ChkGarisDatar
        '
        Me.ChkGarisDatar.AutoSize = True
        Me.ChkGarisDatar.Location = New System.Drawing.Point(14, 20)
        Me.ChkGarisDatar.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkGarisDatar.Name = "ChkGarisDatar"
        Me.ChkGarisDatar.Size = New System.Drawing.Size(79, 17)
        Me.ChkGarisDatar.TabIndex = 6
        Me.ChkGarisDatar.Text = "Garis Datar"
        Me.ChkGarisDatar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(116, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Sudut"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(116, 40)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Pos Grs Tutup Bawah"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(116, 17)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Pos Grs Tutup Atas"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.ChkPosNoHalTanpa)
        Me.Frame4.Controls.Add(Me.ChkPosNoHalAtas)
        Me.Frame4.Controls.Add(Me.ChkPosNoHalBawah)
        Me.Frame4.ForeColor = System.Drawing.Color.Black
        Me.Frame4.Location = New System.Drawing.Point(308, 68)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame4.Size = New System.Drawing.Size(100, 91)
        Me.Frame4.TabIndex = 20
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "No Halaman"
        '
        'ChkPosNoHalTanpa
        '
        Me.ChkPosNoHalTanpa.AutoSize = True
        Me.ChkPosNoHalTanpa.Location = New System.Drawing.Point(14, 63)
        Me.ChkPosNoHalTanpa.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPosNoHalTanpa.Name = "ChkPosNoHalTanpa"
        Me.ChkPosNoHalTanpa.Size = New System.Drawing.Size(57, 17)
        Me.ChkPosNoHalTanpa.TabIndex = 18
        Me.ChkPosNoHalTanpa.Text = "Tanpa"
        Me.ChkPosNoHalTanpa.UseVisualStyleBackColor = True
        '
        'ChkPosNoHalAtas
        '
        Me.ChkPosNoHalAtas.AutoSize = True
        Me.ChkPosNoHalAtas.Location = New System.Drawing.Point(14, 42)
        Me.ChkPosNoHalAtas.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPosNoHalAtas.Name = "ChkPosNoHalAtas"
        Me.ChkPosNoHalAtas.Size = New System.Drawing.Size(47, 17)
        Me.ChkPosNoHalAtas.TabIndex = 16
        Me.ChkPosNoHalAtas.Text = "Atas"
        Me.ChkPosNoHalAtas.UseVisualStyleBackColor = True
        '
        'ChkPosNoHalBawah
        '
        Me.ChkPosNoHalBawah.AutoSize = True
        Me.ChkPosNoHalBawah.Location = New System.Drawing.Point(14, 21)
        Me.ChkPosNoHalBawah.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPosNoHalBawah.Name = "ChkPosNoHalBawah"
        Me.ChkPosNoHalBawah.Size = New System.Drawing.Size(59, 17)
        Me.ChkPosNoHalBawah.TabIndex = 14
        Me.ChkPosNoHalBawah.Text = "Bawah"
        Me.ChkPosNoHalBawah.UseVisualStyleBackColor = True
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.TxtKet)
        Me.Frame5.Controls.Add(Me.TxtNotaris)
        Me.Frame5.Controls.Add(Me.TxtBatasKiriNamaNotaris)
        Me.Frame5.Controls.Add(Me.Label6)
        Me.Frame5.Controls.Add(Me.Label5)
        Me.Frame5.Controls.Add(Me.ChkModel2)
        Me.Frame5.Controls.Add(Me.ChkModel1)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(12, 166)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame5.Size = New System.Drawing.Size(396, 98)
        Me.Frame5.TabIndex = 26
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Informasi Notaris"
        '
        'TxtKet
        '
        Me.TxtKet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtKet.Location = New System.Drawing.Point(119, 45)
        Me.TxtKet.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKet.Name = "TxtKet"
        Me.TxtKet.Size = New System.Drawing.Size(262, 20)
        Me.TxtKet.TabIndex = 32
        '
        'TxtNotaris
        '
        Me.TxtNotaris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtNotaris.Location = New System.Drawing.Point(119, 21)
        Me.TxtNotaris.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtNotaris.Name = "TxtNotaris"
        Me.TxtNotaris.Size = New System.Drawing.Size(262, 20)
        Me.TxtNotaris.TabIndex = 31
        '
        'TxtBatasKiriNamaNotaris
        '
        Me.TxtBatasKiriNamaNotaris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBatasKiriNamaNotaris.Location = New System.Drawing.Point(119, 69)
        Me.TxtBatasKiriNamaNotaris.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasKiriNamaNotaris.Name = "TxtBatasKiriNamaNotaris"
        Me.TxtBatasKiriNamaNotaris.Size = New System.Drawing.Size(36, 20)
        Me.TxtBatasKiriNamaNotaris.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(157, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "CM"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(61, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Batas Kiri"
        '
        'ChkModel2
        '
        Me.ChkModel2.AutoSize = True
        Me.ChkModel2.Location = New System.Drawing.Point(14, 42)
        Me.ChkModel2.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkModel2.Name = "ChkModel2"
        Me.ChkModel2.Size = New System.Drawing.Size(64, 17)
        Me.ChkModel2.TabIndex = 20
        Me.ChkModel2.Text = "Model 2"
        Me.ChkModel2.UseVisualStyleBackColor = True
        '
        'ChkModel1
        '
        Me.ChkModel1.AutoSize = True
        Me.ChkModel1.Location = New System.Drawing.Point(14, 21)
        Me.ChkModel1.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkModel1.Name = "ChkModel1"
        Me.ChkModel1.Size = New System.Drawing.Size(64, 17)
        Me.ChkModel1.TabIndex = 19
        Me.ChkModel1.Text = "Model 1"
        Me.ChkModel1.UseVisualStyleBackColor = True
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.ChkBiru)
        Me.Frame6.Controls.Add(Me.ChkMerah)
        Me.Frame6.Controls.Add(Me.ChkHitam)
        Me.Frame6.ForeColor = System.Drawing.Color.Black
        Me.Frame6.Location = New System.Drawing.Point(414, 166)
        Me.Frame6.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame6.Size = New System.Drawing.Size(117, 98)
        Me.Frame6.TabIndex = 33
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Warna Garis Pinggir"
        '
        'ChkBiru
        '
        Me.ChkBiru.AutoSize = True
        Me.ChkBiru.Location = New System.Drawing.Point(12, 67)
        Me.ChkBiru.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkBiru.Name = "ChkBiru"
        Me.ChkBiru.Size = New System.Drawing.Size(44, 17)
        Me.ChkBiru.TabIndex = 24
        Me.ChkBiru.Text = "Biru"
        Me.ChkBiru.UseVisualStyleBackColor = True
        '
        'ChkMerah
        '
        Me.ChkMerah.AutoSize = True
        Me.ChkMerah.Location = New System.Drawing.Point(12, 46)
        Me.ChkMerah.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMerah.Name = "ChkMerah"
        Me.ChkMerah.Size = New System.Drawing.Size(56, 17)
        Me.ChkMerah.TabIndex = 23
        Me.ChkMerah.Text = "Merah"
        Me.ChkMerah.UseVisualStyleBackColor = True
        '
        'ChkHitam
        '
        Me.ChkHitam.AutoSize = True
        Me.ChkHitam.Location = New System.Drawing.Point(12, 24)
        Me.ChkHitam.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkHitam.Name = "ChkHitam"
        Me.ChkHitam.Size = New System.Drawing.Size(53, 17)
        Me.ChkHitam.TabIndex = 22
        Me.ChkHitam.Text = "Hitam"
        Me.ChkHitam.UseVisualStyleBackColor = True
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me.TxtBahasaBaris2)
        Me.Frame7.Controls.Add(Me.TxtBahasaBaris1)
        Me.Frame7.Controls.Add(Me.ChkBhsIng)
        Me.Frame7.Controls.Add(Me.ChkBhsInd)
        Me.Frame7.ForeColor = System.Drawing.Color.Black
        Me.Frame7.Location = New System.Drawing.Point(12, 275)
        Me.Frame7.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame7.Size = New System.Drawing.Size(520, 78)
        Me.Frame7.TabIndex = 37
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Kalimat Penutup"
        '
        'TxtBahasaBaris2
        '
        Me.TxtBahasaBaris2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBahasaBaris2.Location = New System.Drawing.Point(119, 45)
        Me.TxtBahasaBaris2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBahasaBaris2.Name = "TxtBahasaBaris2"
        Me.TxtBahasaBaris2.Size = New System.Drawing.Size(387, 20)
        Me.TxtBahasaBaris2.TabIndex = 28
        '
        'TxtBahasaBaris1
        '
        Me.TxtBahasaBaris1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBahasaBaris1.Location = New System.Drawing.Point(119, 21)
        Me.TxtBahasaBaris1.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBahasaBaris1.Name = "TxtBahasaBaris1"
        Me.TxtBahasaBaris1.Size = New System.Drawing.Size(387, 20)
        Me.TxtBahasaBaris1.TabIndex = 27
        '
        'ChkBhsIng
        '
        Me.ChkBhsIng.AutoSize = True
        Me.ChkBhsIng.Location = New System.Drawing.Point(14, 46)
        Me.ChkBhsIng.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkBhsIng.Name = "ChkBhsIng"
        Me.ChkBhsIng.Size = New System.Drawing.Size(71, 17)
        Me.ChkBhsIng.TabIndex = 26
        Me.ChkBhsIng.Text = "Bahasa 2"
        Me.ChkBhsIng.UseVisualStyleBackColor = True
        '
        'ChkBhsInd
        '
        Me.ChkBhsInd.AutoSize = True
        Me.ChkBhsInd.Location = New System.Drawing.Point(14, 23)
        Me.ChkBhsInd.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkBhsInd.Name = "ChkBhsInd"
        Me.ChkBhsInd.Size = New System.Drawing.Size(71, 17)
        Me.ChkBhsInd.TabIndex = 25
        Me.ChkBhsInd.Text = "Bahasa 1"
        Me.ChkBhsInd.UseVisualStyleBackColor = True
        '
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.ChkStempel)
        Me.Frame8.Controls.Add(Me.Label12)
        Me.Frame8.Controls.Add(Me.Label11)
        Me.Frame8.Controls.Add(Me.Label10)
        Me.Frame8.Controls.Add(Me.Label9)
        Me.Frame8.Controls.Add(Me.Label8)
        Me.Frame8.Controls.Add(Me.TxtStempelHal)
        Me.Frame8.Controls.Add(Me.TxtBatasKiri)
        Me.Frame8.Controls.Add(Me.TxtBatasAtas)
        Me.Frame8.Controls.Add(Me.CmbPosisiCap)
        Me.Frame8.Controls.Add(Me.ChkCap)
        Me.Frame8.Controls.Add(Me.ChkTampilNamaNotaris)
        Me.Frame8.Controls.Add(Me.ChkHasilKeFileTemp)
        Me.Frame8.Controls.Add(Me.ChkTampilTutupSalinan)
        Me.Frame8.ForeColor = System.Drawing.Color.Black
        Me.Frame8.Location = New System.Drawing.Point(12, 361)
        Me.Frame8.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame8.Size = New System.Drawing.Size(520, 123)
        Me.Frame8.TabIndex = 42
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Fitur Plus"
        '
        'ChkStempel
        '
        Me.ChkStempel.AutoSize = True
        Me.ChkStempel.Location = New System.Drawing.Point(253, 23)
        Me.ChkStempel.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkStempel.Name = "ChkStempel"
        Me.ChkStempel.Size = New System.Drawing.Size(64, 17)
        Me.ChkStempel.TabIndex = 34
        Me.ChkStempel.Text = "Stempel"
        Me.ChkStempel.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(327, 68)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Halaman"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label11.Location = New System.Drawing.Point(327, 24)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Batas Atas"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label10.Location = New System.Drawing.Point(327, 45)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Batas Kiri"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(464, 47)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "CM"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(464, 24)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "CM"
        '
        'TxtStempelHal
        '
        Me.TxtStempelHal.Location = New System.Drawing.Point(402, 67)
        Me.TxtStempelHal.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtStempelHal.Name = "TxtStempelHal"
        Me.TxtStempelHal.Size = New System.Drawing.Size(59, 20)
        Me.TxtStempelHal.TabIndex = 37
        '
        'TxtBatasKiri
        '
        Me.TxtBatasKiri.Location = New System.Drawing.Point(402, 45)
        Me.TxtBatasKiri.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasKiri.Name = "TxtBatasKiri"
        Me.TxtBatasKiri.Size = New System.Drawing.Size(59, 20)
        Me.TxtBatasKiri.TabIndex = 36
        '
        'TxtBatasAtas
        '
        Me.TxtBatasAtas.Location = New System.Drawing.Point(402, 23)
        Me.TxtBatasAtas.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBatasAtas.Name = "TxtBatasAtas"
        Me.TxtBatasAtas.Size = New System.Drawing.Size(59, 20)
        Me.TxtBatasAtas.TabIndex = 35
        '
        'CmbPosisiCap
        '
        Me.CmbPosisiCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPosisiCap.FormattingEnabled = True
        Me.CmbPosisiCap.Items.AddRange(New Object() {"Diawal dan akhir", "Ditengah saja", "Diawal s/d akhir"})
        Me.CmbPosisiCap.Location = New System.Drawing.Point(60, 87)
        Me.CmbPosisiCap.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbPosisiCap.Name = "CmbPosisiCap"
        Me.CmbPosisiCap.Size = New System.Drawing.Size(131, 21)
        Me.CmbPosisiCap.TabIndex = 33
        '
        'ChkCap
        '
        Me.ChkCap.AutoSize = True
        Me.ChkCap.Location = New System.Drawing.Point(14, 89)
        Me.ChkCap.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkCap.Name = "ChkCap"
        Me.ChkCap.Size = New System.Drawing.Size(45, 17)
        Me.ChkCap.TabIndex = 32
        Me.ChkCap.Text = "Cap"
        Me.ChkCap.UseVisualStyleBackColor = True
        '
        'ChkTampilNamaNotaris
        '
        Me.ChkTampilNamaNotaris.AutoSize = True
        Me.ChkTampilNamaNotaris.Location = New System.Drawing.Point(14, 67)
        Me.ChkTampilNamaNotaris.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTampilNamaNotaris.Name = "ChkTampilNamaNotaris"
        Me.ChkTampilNamaNotaris.Size = New System.Drawing.Size(138, 17)
        Me.ChkTampilNamaNotaris.TabIndex = 31
        Me.ChkTampilNamaNotaris.Text = "Tampilkan nama notaris"
        Me.ChkTampilNamaNotaris.UseVisualStyleBackColor = True
        '
        'ChkHasilKeFileTemp
        '
        Me.ChkHasilKeFileTemp.AutoSize = True
        Me.ChkHasilKeFileTemp.Location = New System.Drawing.Point(14, 45)
        Me.ChkHasilKeFileTemp.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkHasilKeFileTemp.Name = "ChkHasilKeFileTemp"
        Me.ChkHasilKeFileTemp.Size = New System.Drawing.Size(173, 17)
        Me.ChkHasilKeFileTemp.TabIndex = 30
        Me.ChkHasilKeFileTemp.Text = "Hasil disimpan ke file temporary"
        Me.ChkHasilKeFileTemp.UseVisualStyleBackColor = True
        '
        'ChkTampilTutupSalinan
        '
        Me.ChkTampilTutupSalinan.AutoSize = True
        Me.ChkTampilTutupSalinan.Location = New System.Drawing.Point(14, 23)
        Me.ChkTampilTutupSalinan.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTampilTutupSalinan.Name = "ChkTampilTutupSalinan"
        Me.ChkTampilTutupSalinan.Size = New System.Drawing.Size(153, 17)
        Me.ChkTampilTutupSalinan.TabIndex = 29
        Me.ChkTampilTutupSalinan.Text = "Tampilkan kalimat penutup"
        Me.ChkTampilTutupSalinan.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Controls.Add(Me.CmdProses)
        Me.Panel1.Controls.Add(Me.CmdSimpan)
        Me.Panel1.Location = New System.Drawing.Point(-6, 497)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 66)
        Me.Panel1.TabIndex = 43
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(454, 11)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 43
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdProses
        '
        Me.CmdProses.BackColor = System.Drawing.SystemColors.Control
        Me.CmdProses.Location = New System.Drawing.Point(357, 11)
        Me.CmdProses.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdProses.Name = "CmdProses"
        Me.CmdProses.Size = New System.Drawing.Size(83, 29)
        Me.CmdProses.TabIndex = 42
        Me.CmdProses.Text = "&Proses"
        Me.CmdProses.UseVisualStyleBackColor = False
        '
        'CmdSimpan
        '
        Me.CmdSimpan.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSimpan.Location = New System.Drawing.Point(18, 11)
        Me.CmdSimpan.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSimpan.Name = "CmdSimpan"
        Me.CmdSimpan.Size = New System.Drawing.Size(110, 29)
        Me.CmdSimpan.TabIndex = 41
        Me.CmdSimpan.Text = "&Simpan Setting"
        Me.CmdSimpan.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkRataKanan)
        Me.GroupBox1.Controls.Add(Me.ChkRataTengah)
        Me.GroupBox1.Location = New System.Drawing.Point(414, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(117, 91)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posisi No Halaman"
        '
        'ChkRataKanan
        '
        Me.ChkRataKanan.AutoSize = True
        Me.ChkRataKanan.Location = New System.Drawing.Point(12, 42)
        Me.ChkRataKanan.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkRataKanan.Name = "ChkRataKanan"
        Me.ChkRataKanan.Size = New System.Drawing.Size(83, 17)
        Me.ChkRataKanan.TabIndex = 19
        Me.ChkRataKanan.Text = "Rata Kanan"
        Me.ChkRataKanan.UseVisualStyleBackColor = True
        '
        'ChkRataTengah
        '
        Me.ChkRataTengah.AutoSize = True
        Me.ChkRataTengah.Location = New System.Drawing.Point(12, 21)
        Me.ChkRataTengah.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkRataTengah.Name = "ChkRataTengah"
        Me.ChkRataTengah.Size = New System.Drawing.Size(89, 17)
        Me.ChkRataTengah.TabIndex = 18
        Me.ChkRataTengah.Text = "Rata Tengah"
        Me.ChkRataTengah.UseVisualStyleBackColor = True
        '
        'FrmProsesMinutaSalinan
        '
        Me.AcceptButton = Me.CmdProses
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(545, 546)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProsesMinutaSalinan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proses Minuta dan Salinan"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        CType(Me.TxtStempelHal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBatasKiri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBatasAtas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChkModel2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModel1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBiru As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMerah As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHitam As System.Windows.Forms.CheckBox
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBhsIng As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBhsInd As System.Windows.Forms.CheckBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkSalinan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMinuta As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPPAT As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCheckIndent As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGarisPinggir As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGarisDatar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCap As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTampilNamaNotaris As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHasilKeFileTemp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTampilTutupSalinan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPosNoHalTanpa As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPosNoHalAtas As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPosNoHalBawah As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtStempelHal As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxtBatasKiri As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxtBatasAtas As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbPosisiCap As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkStempel As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtPanjangGaris2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPanjangGaris1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSudut As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosGrsTutupBawah As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosGrsTutupAtas As System.Windows.Forms.TextBox
    Friend WithEvents TxtJmlJudul As System.Windows.Forms.TextBox
    Friend WithEvents TxtJmlHal As System.Windows.Forms.TextBox
    Friend WithEvents TxtKet As System.Windows.Forms.TextBox
    Friend WithEvents TxtNotaris As System.Windows.Forms.TextBox
    Friend WithEvents TxtBatasKiriNamaNotaris As System.Windows.Forms.TextBox
    Friend WithEvents TxtBahasaBaris2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBahasaBaris1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents CmdProses As System.Windows.Forms.Button
    Friend WithEvents CmdSimpan As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkRataKanan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRataTengah As System.Windows.Forms.CheckBox
End Class
