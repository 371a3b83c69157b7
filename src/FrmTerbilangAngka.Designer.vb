<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTerbilangAngka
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OptionButton4 = New System.Windows.Forms.RadioButton()
        Me.OptionButton3 = New System.Windows.Forms.RadioButton()
        Me.CboJam = New System.Windows.Forms.ComboBox()
        Me.OptionButton2 = New System.Windows.Forms.RadioButton()
        Me.OptionButton1 = New System.Windows.Forms.RadioButton()
        Me.TxtAngka = New System.Windows.Forms.TextBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.ChkPropercase = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.CmdProses = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(293, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Angka (diisi tanpa pemisah). Jam 1205 = jam 12 lebih 5 menit"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.OptionButton4)
        Me.Frame1.Controls.Add(Me.OptionButton3)
        Me.Frame1.Controls.Add(Me.CboJam)
        Me.Frame1.Controls.Add(Me.OptionButton2)
        Me.Frame1.Controls.Add(Me.OptionButton1)
        Me.Frame1.Location = New System.Drawing.Point(10, 73)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame1.Size = New System.Drawing.Size(324, 60)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Jenis Angka"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(236, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "2"
        '
        'OptionButton4
        '
        Me.OptionButton4.AutoSize = True
        Me.OptionButton4.Location = New System.Drawing.Point(255, 26)
        Me.OptionButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.OptionButton4.Name = "OptionButton4"
        Me.OptionButton4.Size = New System.Drawing.Size(51, 17)
        Me.OptionButton4.TabIndex = 4
        Me.OptionButton4.Text = "&None"
        Me.OptionButton4.UseVisualStyleBackColor = True
        '
        'OptionButton3
        '
        Me.OptionButton3.AutoSize = True
        Me.OptionButton3.Location = New System.Drawing.Point(211, 26)
        Me.OptionButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.OptionButton3.Name = "OptionButton3"
        Me.OptionButton3.Size = New System.Drawing.Size(33, 17)
        Me.OptionButton3.TabIndex = 3
        Me.OptionButton3.Text = "&m"
        Me.OptionButton3.UseVisualStyleBackColor = True
        '
        'CboJam
        '
        Me.CboJam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJam.FormattingEnabled = True
        Me.CboJam.Items.AddRange(New Object() {"WIB", "WITA", "WIT"})
        Me.CboJam.Location = New System.Drawing.Point(110, 26)
        Me.CboJam.Margin = New System.Windows.Forms.Padding(2)
        Me.CboJam.Name = "CboJam"
        Me.CboJam.Size = New System.Drawing.Size(92, 21)
        Me.CboJam.TabIndex = 5
        '
        'OptionButton2
        '
        Me.OptionButton2.AutoSize = True
        Me.OptionButton2.Location = New System.Drawing.Point(64, 26)
        Me.OptionButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.OptionButton2.Name = "OptionButton2"
        Me.OptionButton2.Size = New System.Drawing.Size(44, 17)
        Me.OptionButton2.TabIndex = 2
        Me.OptionButton2.Text = "&Jam"
        Me.OptionButton2.UseVisualStyleBackColor = True
        '
        'OptionButton1
        '
        Me.OptionButton1.AutoSize = True
        Me.OptionButton1.Checked = True
        Me.OptionButton1.Location = New System.Drawing.Point(12, 26)
        Me.OptionButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.OptionButton1.Name = "OptionButton1"
        Me.OptionButton1.Size = New System.Drawing.Size(51, 17)
        Me.OptionButton1.TabIndex = 1
        Me.OptionButton1.TabStop = True
        Me.OptionButton1.Text = "&Uang"
        Me.OptionButton1.UseVisualStyleBackColor = True
        '
        'TxtAngka
        '
        Me.TxtAngka.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAngka.Location = New System.Drawing.Point(10, 37)
        Me.TxtAngka.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAngka.Name = "TxtAngka"
        Me.TxtAngka.Size = New System.Drawing.Size(324, 26)
        Me.TxtAngka.TabIndex = 0
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.ChkPropercase)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frame3.Location = New System.Drawing.Point(10, 144)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(2)
        Me.Frame3.Size = New System.Drawing.Size(324, 47)
        Me.Frame3.TabIndex = 6
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Opsi &Lainnya"
        '
        'ChkPropercase
        '
        Me.ChkPropercase.Checked = True
        Me.ChkPropercase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPropercase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkPropercase.Location = New System.Drawing.Point(10, 21)
        Me.ChkPropercase.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPropercase.Name = "ChkPropercase"
        Me.ChkPropercase.Size = New System.Drawing.Size(239, 17)
        Me.ChkPropercase.TabIndex = 0
        Me.ChkPropercase.Text = "Set propercase (kapital semua awal kata)"
        Me.ChkPropercase.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Controls.Add(Me.CmdProses)
        Me.Panel1.Location = New System.Drawing.Point(-5, 207)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 59)
        Me.Panel1.TabIndex = 8
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(256, 11)
        Me.CmdTutup.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 9
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'CmdProses
        '
        Me.CmdProses.BackColor = System.Drawing.SystemColors.Control
        Me.CmdProses.Location = New System.Drawing.Point(168, 11)
        Me.CmdProses.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdProses.Name = "CmdProses"
        Me.CmdProses.Size = New System.Drawing.Size(83, 29)
        Me.CmdProses.TabIndex = 8
        Me.CmdProses.Text = "&Proses"
        Me.CmdProses.UseVisualStyleBackColor = False
        '
        'FrmTerbilangAngka
        '
        Me.AcceptButton = Me.CmdProses
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(345, 258)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.TxtAngka)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTerbilangAngka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terbilang Angka"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents CboJam As System.Windows.Forms.ComboBox
    Friend WithEvents OptionButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAngka As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPropercase As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
    Friend WithEvents CmdProses As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
