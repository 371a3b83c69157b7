<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTentang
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
        Me.LblJudul = New System.Windows.Forms.Label()
        Me.TxtInfo = New System.Windows.Forms.TextBox()
        Me.CmdRegistrasi = New System.Windows.Forms.Button()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblJudul
        '
        Me.LblJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJudul.Location = New System.Drawing.Point(12, 9)
        Me.LblJudul.Name = "LblJudul"
        Me.LblJudul.Size = New System.Drawing.Size(436, 25)
        Me.LblJudul.TabIndex = 0
        Me.LblJudul.Text = "talriNix Ms Word"
        '
        'TxtInfo
        '
        Me.TxtInfo.BackColor = System.Drawing.Color.White
        Me.TxtInfo.Location = New System.Drawing.Point(12, 40)
        Me.TxtInfo.Multiline = True
        Me.TxtInfo.Name = "TxtInfo"
        Me.TxtInfo.ReadOnly = True
        Me.TxtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtInfo.Size = New System.Drawing.Size(436, 230)
        Me.TxtInfo.TabIndex = 3
        Me.TxtInfo.TabStop = False
        '
        'CmdRegistrasi
        '
        Me.CmdRegistrasi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRegistrasi.Location = New System.Drawing.Point(269, 282)
        Me.CmdRegistrasi.Name = "CmdRegistrasi"
        Me.CmdRegistrasi.Size = New System.Drawing.Size(83, 29)
        Me.CmdRegistrasi.TabIndex = 1
        Me.CmdRegistrasi.Text = "&Registrasi"
        Me.CmdRegistrasi.UseVisualStyleBackColor = False
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.Location = New System.Drawing.Point(365, 282)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 2
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'FrmTentang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(460, 323)
        Me.Controls.Add(Me.CmdTutup)
        Me.Controls.Add(Me.CmdRegistrasi)
        Me.Controls.Add(Me.TxtInfo)
        Me.Controls.Add(Me.LblJudul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTentang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tentang"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblJudul As System.Windows.Forms.Label
    Friend WithEvents TxtInfo As System.Windows.Forms.TextBox
    Friend WithEvents CmdRegistrasi As System.Windows.Forms.Button
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
End Class
