<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCetakFormPPAT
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
        Me.CmbGantiPrinter = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.TxtDefaultPrinter = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.CmdGeserAtasBawah = New System.Windows.Forms.VScrollBar()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.CmdGeserKananKiri = New System.Windows.Forms.HScrollBar()
        Me.ChkCepat = New System.Windows.Forms.CheckBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.CmdCetak = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbGantiPrinter
        '
        Me.CmbGantiPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGantiPrinter.Location = New System.Drawing.Point(257, 17)
        Me.CmbGantiPrinter.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbGantiPrinter.Name = "CmbGantiPrinter"
        Me.CmbGantiPrinter.Size = New System.Drawing.Size(88, 25)
        Me.CmbGantiPrinter.TabIndex = 2
        Me.CmbGantiPrinter.Text = "Ganti Printer"
        Me.CmbGantiPrinter.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.TxtDefaultPrinter)
        Me.Frame1.Controls.Add(Me.CmbGantiPrinter)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(9, 10)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame1.Size = New System.Drawing.Size(358, 48)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Default Printer"
        '
        'TxtDefaultPrinter
        '
        Me.TxtDefaultPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDefaultPrinter.Location = New System.Drawing.Point(13, 18)
        Me.TxtDefaultPrinter.Name = "TxtDefaultPrinter"
        Me.TxtDefaultPrinter.Size = New System.Drawing.Size(239, 23)
        Me.TxtDefaultPrinter.TabIndex = 1
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Controls.Add(Me.ChkCepat)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(10, 63)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame2.Size = New System.Drawing.Size(357, 125)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Pengaturan Posisi Form PPAT"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.CmdGeserAtasBawah)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.Location = New System.Drawing.Point(212, 27)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame4.Size = New System.Drawing.Size(109, 81)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Atas/Bawah"
        '
        'CmdGeserAtasBawah
        '
        Me.CmdGeserAtasBawah.Location = New System.Drawing.Point(31, 22)
        Me.CmdGeserAtasBawah.Name = "CmdGeserAtasBawah"
        Me.CmdGeserAtasBawah.Size = New System.Drawing.Size(45, 46)
        Me.CmdGeserAtasBawah.TabIndex = 5
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.CmdGeserKananKiri)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.Location = New System.Drawing.Point(81, 27)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame3.Size = New System.Drawing.Size(105, 81)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Kiri/Kanan"
        '
        'CmdGeserKananKiri
        '
        Me.CmdGeserKananKiri.Location = New System.Drawing.Point(29, 29)
        Me.CmdGeserKananKiri.Name = "CmdGeserKananKiri"
        Me.CmdGeserKananKiri.Size = New System.Drawing.Size(46, 39)
        Me.CmdGeserKananKiri.TabIndex = 4
        '
        'ChkCepat
        '
        Me.ChkCepat.AutoSize = True
        Me.ChkCepat.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCepat.Location = New System.Drawing.Point(12, 27)
        Me.ChkCepat.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkCepat.Name = "ChkCepat"
        Me.ChkCepat.Size = New System.Drawing.Size(54, 17)
        Me.ChkCepat.TabIndex = 3
        Me.ChkCepat.Text = "C&epat"
        Me.ChkCepat.UseVisualStyleBackColor = True
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.LblStatus)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(10, 197)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame5.Size = New System.Drawing.Size(357, 58)
        Me.Frame5.TabIndex = 6
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Informasi"
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.Location = New System.Drawing.Point(4, 14)
        Me.LblStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblStatus.MaximumSize = New System.Drawing.Size(450, 0)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(349, 40)
        Me.LblStatus.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Controls.Add(Me.CmdCetak)
        Me.Panel1.Location = New System.Drawing.Point(-7, 270)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 54)
        Me.Panel1.TabIndex = 8
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(291, 9)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 9
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdCetak
        '
        Me.CmdCetak.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCetak.Location = New System.Drawing.Point(203, 9)
        Me.CmdCetak.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCetak.Name = "CmdCetak"
        Me.CmdCetak.Size = New System.Drawing.Size(83, 29)
        Me.CmdCetak.TabIndex = 8
        Me.CmdCetak.Text = "&Cetak"
        Me.CmdCetak.UseVisualStyleBackColor = False
        '
        'FrmCetakFormPPAT
        '
        Me.AcceptButton = Me.CmdCetak
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(378, 319)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCetakFormPPAT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Form PPAT"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbGantiPrinter As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCepat As System.Windows.Forms.CheckBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdGeserAtasBawah As System.Windows.Forms.VScrollBar
    Friend WithEvents CmdGeserKananKiri As System.Windows.Forms.HScrollBar
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents TxtDefaultPrinter As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents CmdCetak As System.Windows.Forms.Button
End Class
