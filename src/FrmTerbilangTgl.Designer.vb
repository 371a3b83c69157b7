<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTerbilangTgl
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
        Me.TxtTahun = New System.Windows.Forms.TextBox()
        Me.TxtBulan = New System.Windows.Forms.TextBox()
        Me.TxtTgl = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.OptSebelum = New System.Windows.Forms.RadioButton()
        Me.OptSetelah = New System.Windows.Forms.RadioButton()
        Me.ChkTambahUraian = New System.Windows.Forms.CheckBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.ChkPropercase = New System.Windows.Forms.CheckBox()
        Me.ChkTambahHari = New System.Windows.Forms.CheckBox()
        Me.ChkTambahTahun = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.CmdProses = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.TxtTahun)
        Me.Frame1.Controls.Add(Me.TxtBulan)
        Me.Frame1.Controls.Add(Me.TxtTgl)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame1.Location = New System.Drawing.Point(10, 11)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame1.Size = New System.Drawing.Size(326, 59)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "T&anggal (dd/mm/yyyy)"
        '
        'TxtTahun
        '
        Me.TxtTahun.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTahun.Location = New System.Drawing.Point(89, 25)
        Me.TxtTahun.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTahun.MaxLength = 4
        Me.TxtTahun.Name = "TxtTahun"
        Me.TxtTahun.Size = New System.Drawing.Size(57, 23)
        Me.TxtTahun.TabIndex = 2
        '
        'TxtBulan
        '
        Me.TxtBulan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBulan.Location = New System.Drawing.Point(50, 25)
        Me.TxtBulan.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBulan.MaxLength = 2
        Me.TxtBulan.Name = "TxtBulan"
        Me.TxtBulan.Size = New System.Drawing.Size(35, 23)
        Me.TxtBulan.TabIndex = 1
        '
        'TxtTgl
        '
        Me.TxtTgl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTgl.Location = New System.Drawing.Point(11, 25)
        Me.TxtTgl.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTgl.MaxLength = 2
        Me.TxtTgl.Name = "TxtTgl"
        Me.TxtTgl.Size = New System.Drawing.Size(35, 23)
        Me.TxtTgl.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.OptSebelum)
        Me.Frame2.Controls.Add(Me.OptSetelah)
        Me.Frame2.Controls.Add(Me.ChkTambahUraian)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame2.Location = New System.Drawing.Point(10, 83)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame2.Size = New System.Drawing.Size(326, 78)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "&Uraian"
        '
        'OptSebelum
        '
        Me.OptSebelum.AutoSize = True
        Me.OptSebelum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.OptSebelum.Location = New System.Drawing.Point(172, 49)
        Me.OptSebelum.Margin = New System.Windows.Forms.Padding(2)
        Me.OptSebelum.Name = "OptSebelum"
        Me.OptSebelum.Size = New System.Drawing.Size(108, 17)
        Me.OptSebelum.TabIndex = 2
        Me.OptSebelum.TabStop = True
        Me.OptSebelum.Text = "Sebelum &Tanggal"
        Me.OptSebelum.UseVisualStyleBackColor = True
        '
        'OptSetelah
        '
        Me.OptSetelah.AutoSize = True
        Me.OptSetelah.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.OptSetelah.Location = New System.Drawing.Point(31, 49)
        Me.OptSetelah.Margin = New System.Windows.Forms.Padding(2)
        Me.OptSetelah.Name = "OptSetelah"
        Me.OptSetelah.Size = New System.Drawing.Size(103, 17)
        Me.OptSetelah.TabIndex = 1
        Me.OptSetelah.TabStop = True
        Me.OptSetelah.Text = "&Setelah Tanggal"
        Me.OptSetelah.UseVisualStyleBackColor = True
        '
        'ChkTambahUraian
        '
        Me.ChkTambahUraian.AutoSize = True
        Me.ChkTambahUraian.Checked = True
        Me.ChkTambahUraian.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTambahUraian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkTambahUraian.Location = New System.Drawing.Point(11, 26)
        Me.ChkTambahUraian.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTambahUraian.Name = "ChkTambahUraian"
        Me.ChkTambahUraian.Size = New System.Drawing.Size(202, 17)
        Me.ChkTambahUraian.TabIndex = 0
        Me.ChkTambahUraian.Text = "Tambahkan uraian (terbilang tanggal)"
        Me.ChkTambahUraian.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.ChkPropercase)
        Me.Frame3.Controls.Add(Me.ChkTambahHari)
        Me.Frame3.Controls.Add(Me.ChkTambahTahun)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame3.Location = New System.Drawing.Point(10, 170)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame3.Size = New System.Drawing.Size(326, 94)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Opsi &Lainnya"
        '
        'ChkPropercase
        '
        Me.ChkPropercase.AutoSize = True
        Me.ChkPropercase.Checked = True
        Me.ChkPropercase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPropercase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkPropercase.Location = New System.Drawing.Point(10, 66)
        Me.ChkPropercase.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPropercase.Name = "ChkPropercase"
        Me.ChkPropercase.Size = New System.Drawing.Size(221, 17)
        Me.ChkPropercase.TabIndex = 2
        Me.ChkPropercase.Text = "Set propercase (kapital semua awal kata)"
        Me.ChkPropercase.UseVisualStyleBackColor = True
        '
        'ChkTambahHari
        '
        Me.ChkTambahHari.AutoSize = True
        Me.ChkTambahHari.Checked = True
        Me.ChkTambahHari.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTambahHari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkTambahHari.Location = New System.Drawing.Point(10, 44)
        Me.ChkTambahHari.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTambahHari.Name = "ChkTambahHari"
        Me.ChkTambahHari.Size = New System.Drawing.Size(172, 17)
        Me.ChkTambahHari.TabIndex = 1
        Me.ChkTambahHari.Text = "Tambahkan hari di awal           "
        Me.ChkTambahHari.UseVisualStyleBackColor = True
        '
        'ChkTambahTahun
        '
        Me.ChkTambahTahun.AutoSize = True
        Me.ChkTambahTahun.Checked = True
        Me.ChkTambahTahun.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTambahTahun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkTambahTahun.Location = New System.Drawing.Point(10, 21)
        Me.ChkTambahTahun.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTambahTahun.Name = "ChkTambahTahun"
        Me.ChkTambahTahun.Size = New System.Drawing.Size(164, 17)
        Me.ChkTambahTahun.TabIndex = 0
        Me.ChkTambahTahun.Text = "Tambah tulisan tahun            "
        Me.ChkTambahTahun.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Controls.Add(Me.CmdProses)
        Me.Panel1.Location = New System.Drawing.Point(-5, 277)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 57)
        Me.Panel1.TabIndex = 12
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(258, 11)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 13
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdProses
        '
        Me.CmdProses.BackColor = System.Drawing.SystemColors.Control
        Me.CmdProses.Location = New System.Drawing.Point(170, 11)
        Me.CmdProses.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdProses.Name = "CmdProses"
        Me.CmdProses.Size = New System.Drawing.Size(83, 29)
        Me.CmdProses.TabIndex = 12
        Me.CmdProses.Text = "&Proses"
        Me.CmdProses.UseVisualStyleBackColor = False
        '
        'FrmTerbilangTgl
        '
        Me.AcceptButton = Me.CmdProses
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(347, 328)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTerbilangTgl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terbilang Tanggal"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTambahUraian As System.Windows.Forms.CheckBox
    Friend WithEvents OptSebelum As System.Windows.Forms.RadioButton
    Friend WithEvents OptSetelah As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTambahHari As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTambahTahun As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTahun As System.Windows.Forms.TextBox
    Friend WithEvents TxtBulan As System.Windows.Forms.TextBox
    Friend WithEvents TxtTgl As System.Windows.Forms.TextBox
    Friend WithEvents ChkPropercase As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents CmdProses As System.Windows.Forms.Button
End Class
