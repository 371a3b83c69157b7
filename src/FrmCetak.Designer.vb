<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCetak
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.TxtDefaultPrinter = New System.Windows.Forms.TextBox()
        Me.CmbGantiPrinter = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.CmbKertas = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbPrinter = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdCetakBawah = New System.Windows.Forms.Button()
        Me.CmdCetakAtas = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtJmlKertas = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtJmlHal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.CmdSimpanSetting = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(203, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(361, 221)
        Me.Panel1.TabIndex = 8
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.TxtDefaultPrinter)
        Me.Frame1.Controls.Add(Me.CmbGantiPrinter)
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(12, 11)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame1.Size = New System.Drawing.Size(339, 51)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Dicetak ke Printer"
        '
        'TxtDefaultPrinter
        '
        Me.TxtDefaultPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDefaultPrinter.Location = New System.Drawing.Point(8, 18)
        Me.TxtDefaultPrinter.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDefaultPrinter.Name = "TxtDefaultPrinter"
        Me.TxtDefaultPrinter.ReadOnly = True
        Me.TxtDefaultPrinter.Size = New System.Drawing.Size(242, 22)
        Me.TxtDefaultPrinter.TabIndex = 1
        '
        'CmbGantiPrinter
        '
        Me.CmbGantiPrinter.ForeColor = System.Drawing.Color.Black
        Me.CmbGantiPrinter.Location = New System.Drawing.Point(254, 17)
        Me.CmbGantiPrinter.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbGantiPrinter.Name = "CmbGantiPrinter"
        Me.CmbGantiPrinter.Size = New System.Drawing.Size(77, 25)
        Me.CmbGantiPrinter.TabIndex = 2
        Me.CmbGantiPrinter.Text = "Ganti Printer"
        Me.CmbGantiPrinter.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.CmbKertas)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.CmbPrinter)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(13, 70)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame2.Size = New System.Drawing.Size(180, 119)
        Me.Frame2.TabIndex = 11
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Jenis Printer && Ukuran Kertas"
        '
        'CmbKertas
        '
        Me.CmbKertas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKertas.FormattingEnabled = True
        Me.CmbKertas.Items.AddRange(New Object() {"A3 29.7x42 cm", "A3+ 29.7x43 cm", "Letter 21.59x27.94 cm", "Folio 21.59x33.02 cm"})
        Me.CmbKertas.Location = New System.Drawing.Point(8, 84)
        Me.CmbKertas.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbKertas.Name = "CmbKertas"
        Me.CmbKertas.Size = New System.Drawing.Size(162, 21)
        Me.CmbKertas.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 67)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Ukuran Kertas"
        '
        'CmbPrinter
        '
        Me.CmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinter.FormattingEnabled = True
        Me.CmbPrinter.Items.AddRange(New Object() {"Dot Matrix/Duplex", "LaserJet/DeskJet [Depan]", "LaserJet/DeskJet [Belakang]"})
        Me.CmbPrinter.Location = New System.Drawing.Point(8, 38)
        Me.CmbPrinter.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbPrinter.Name = "CmbPrinter"
        Me.CmbPrinter.Size = New System.Drawing.Size(162, 21)
        Me.CmbPrinter.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Jenis Printer"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmdCetakBawah)
        Me.GroupBox1.Controls.Add(Me.CmdCetakAtas)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(13, 204)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 94)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cetak Semua"
        '
        'CmdCetakBawah
        '
        Me.CmdCetakBawah.ForeColor = System.Drawing.Color.Black
        Me.CmdCetakBawah.Location = New System.Drawing.Point(9, 54)
        Me.CmdCetakBawah.Name = "CmdCetakBawah"
        Me.CmdCetakBawah.Size = New System.Drawing.Size(162, 25)
        Me.CmdCetakBawah.TabIndex = 12
        Me.CmdCetakBawah.Text = "Cetak Bagian Belakang"
        Me.CmdCetakBawah.UseVisualStyleBackColor = True
        '
        'CmdCetakAtas
        '
        Me.CmdCetakAtas.ForeColor = System.Drawing.Color.Black
        Me.CmdCetakAtas.Location = New System.Drawing.Point(9, 22)
        Me.CmdCetakAtas.Name = "CmdCetakAtas"
        Me.CmdCetakAtas.Size = New System.Drawing.Size(162, 25)
        Me.CmdCetakAtas.TabIndex = 11
        Me.CmdCetakAtas.Text = "Cetak Bagian Depan"
        Me.CmdCetakAtas.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtJmlKertas)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtJmlHal)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(362, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 51)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Jumlah Halaman && Kertas"
        '
        'TxtJmlKertas
        '
        Me.TxtJmlKertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJmlKertas.Location = New System.Drawing.Point(154, 20)
        Me.TxtJmlKertas.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJmlKertas.Name = "TxtJmlKertas"
        Me.TxtJmlKertas.ReadOnly = True
        Me.TxtJmlKertas.Size = New System.Drawing.Size(37, 20)
        Me.TxtJmlKertas.TabIndex = 12
        Me.TxtJmlKertas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(112, 23)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Kertas"
        '
        'TxtJmlHal
        '
        Me.TxtJmlHal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtJmlHal.Location = New System.Drawing.Point(61, 20)
        Me.TxtJmlHal.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtJmlHal.Name = "TxtJmlHal"
        Me.TxtJmlHal.ReadOnly = True
        Me.TxtJmlHal.Size = New System.Drawing.Size(37, 20)
        Me.TxtJmlHal.TabIndex = 9
        Me.TxtJmlHal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Halaman"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.LblStatus)
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(13, 306)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame5.Size = New System.Drawing.Size(552, 67)
        Me.Frame5.TabIndex = 23
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Informasi"
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.ForeColor = System.Drawing.Color.Blue
        Me.LblStatus.Location = New System.Drawing.Point(5, 15)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(535, 44)
        Me.LblStatus.TabIndex = 0
        Me.LblStatus.Tag = "Pastikan printer sudah benar dan disiapkan kertas sesuai jumlah kertas yang dibut" & _
    "uhkan. Untuk mencetak bisa per lembar atau langsung sekaligus semua bagian depan" & _
    "/belakang."
        Me.LblStatus.Text = "Pastikan printer sudah benar dan disiapkan kertas sesuai jumlah kertas yang dibutu" & _
    "hkan. Untuk mencetak bisa per lembar atau langsung sekaligus semua bagian depan/" & _
    "belakang."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel2.Controls.Add(Me.CmdTutup)
        Me.Panel2.Controls.Add(Me.CmdSimpanSetting)
        Me.Panel2.Location = New System.Drawing.Point(-7, 385)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(591, 68)
        Me.Panel2.TabIndex = 25
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(488, 10)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 14
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdSimpanSetting
        '
        Me.CmdSimpanSetting.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSimpanSetting.ForeColor = System.Drawing.Color.Black
        Me.CmdSimpanSetting.Location = New System.Drawing.Point(20, 10)
        Me.CmdSimpanSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSimpanSetting.Name = "CmdSimpanSetting"
        Me.CmdSimpanSetting.Size = New System.Drawing.Size(111, 29)
        Me.CmdSimpanSetting.TabIndex = 5
        Me.CmdSimpanSetting.Text = "Simpan Setting"
        Me.CmdSimpanSetting.UseVisualStyleBackColor = False
        '
        'FrmCetak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(576, 437)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCetak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Minuta/Salinan Akta"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtDefaultPrinter As System.Windows.Forms.TextBox
    Friend WithEvents CmbGantiPrinter As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbKertas As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdCetakBawah As System.Windows.Forms.Button
    Friend WithEvents CmdCetakAtas As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtJmlHal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtJmlKertas As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CmdSimpanSetting As System.Windows.Forms.Button
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Private WithEvents TombolBaru As System.Windows.Forms.Button
End Class
