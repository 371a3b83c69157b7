<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtility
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
        Me.CmdHapusGarisDatar = New System.Windows.Forms.Button()
        Me.CmdHapusGarisPinggir = New System.Windows.Forms.Button()
        Me.CmdHapusBarisKosong = New System.Windows.Forms.Button()
        Me.CmdHapusTrackChanges = New System.Windows.Forms.Button()
        Me.CmdHapusTabStops = New System.Windows.Forms.Button()
        Me.CmdOdbcManager = New System.Windows.Forms.Button()
        Me.CmdSetting = New System.Windows.Forms.Button()
        Me.CmdRegionalOptional = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdTutup = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdHapusGarisDatar
        '
        Me.CmdHapusGarisDatar.Location = New System.Drawing.Point(12, 12)
        Me.CmdHapusGarisDatar.Name = "CmdHapusGarisDatar"
        Me.CmdHapusGarisDatar.Size = New System.Drawing.Size(274, 29)
        Me.CmdHapusGarisDatar.TabIndex = 0
        Me.CmdHapusGarisDatar.Text = "Hapus Garis &Datar"
        Me.CmdHapusGarisDatar.UseVisualStyleBackColor = True
        '
        'CmdHapusGarisPinggir
        '
        Me.CmdHapusGarisPinggir.Location = New System.Drawing.Point(12, 47)
        Me.CmdHapusGarisPinggir.Name = "CmdHapusGarisPinggir"
        Me.CmdHapusGarisPinggir.Size = New System.Drawing.Size(274, 29)
        Me.CmdHapusGarisPinggir.TabIndex = 1
        Me.CmdHapusGarisPinggir.Text = "Hapus Garis &Pinggir"
        Me.CmdHapusGarisPinggir.UseVisualStyleBackColor = True
        '
        'CmdHapusBarisKosong
        '
        Me.CmdHapusBarisKosong.Location = New System.Drawing.Point(12, 93)
        Me.CmdHapusBarisKosong.Name = "CmdHapusBarisKosong"
        Me.CmdHapusBarisKosong.Size = New System.Drawing.Size(274, 29)
        Me.CmdHapusBarisKosong.TabIndex = 2
        Me.CmdHapusBarisKosong.Text = "Hapus Baris &Kosong di Akhir Akta"
        Me.CmdHapusBarisKosong.UseVisualStyleBackColor = True
        '
        'CmdHapusTrackChanges
        '
        Me.CmdHapusTrackChanges.Location = New System.Drawing.Point(12, 128)
        Me.CmdHapusTrackChanges.Name = "CmdHapusTrackChanges"
        Me.CmdHapusTrackChanges.Size = New System.Drawing.Size(274, 29)
        Me.CmdHapusTrackChanges.TabIndex = 3
        Me.CmdHapusTrackChanges.Text = "Hapus Track &Changes"
        Me.CmdHapusTrackChanges.UseVisualStyleBackColor = True
        '
        'CmdHapusTabStops
        '
        Me.CmdHapusTabStops.Location = New System.Drawing.Point(12, 163)
        Me.CmdHapusTabStops.Name = "CmdHapusTabStops"
        Me.CmdHapusTabStops.Size = New System.Drawing.Size(274, 29)
        Me.CmdHapusTabStops.TabIndex = 4
        Me.CmdHapusTabStops.Text = "Hapus Tab &Stops"
        Me.CmdHapusTabStops.UseVisualStyleBackColor = True
        '
        'CmdOdbcManager
        '
        Me.CmdOdbcManager.Location = New System.Drawing.Point(12, 259)
        Me.CmdOdbcManager.Name = "CmdOdbcManager"
        Me.CmdOdbcManager.Size = New System.Drawing.Size(274, 29)
        Me.CmdOdbcManager.TabIndex = 5
        Me.CmdOdbcManager.Text = "Buka ODBC Manager"
        Me.CmdOdbcManager.UseVisualStyleBackColor = True
        '
        'CmdSetting
        '
        Me.CmdSetting.Location = New System.Drawing.Point(12, 210)
        Me.CmdSetting.Name = "CmdSetting"
        Me.CmdSetting.Size = New System.Drawing.Size(274, 29)
        Me.CmdSetting.TabIndex = 6
        Me.CmdSetting.Text = "Setting talriNix Ms Word"
        Me.CmdSetting.UseVisualStyleBackColor = True
        '
        'CmdRegionalOptional
        '
        Me.CmdRegionalOptional.Location = New System.Drawing.Point(12, 294)
        Me.CmdRegionalOptional.Name = "CmdRegionalOptional"
        Me.CmdRegionalOptional.Size = New System.Drawing.Size(274, 29)
        Me.CmdRegionalOptional.TabIndex = 7
        Me.CmdRegionalOptional.Text = "Buka Regional and Language Windows"
        Me.CmdRegionalOptional.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdTutup)
        Me.Panel1.Location = New System.Drawing.Point(-7, 346)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(313, 70)
        Me.Panel1.TabIndex = 9
        '
        'CmdTutup
        '
        Me.CmdTutup.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTutup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdTutup.Location = New System.Drawing.Point(210, 12)
        Me.CmdTutup.Name = "CmdTutup"
        Me.CmdTutup.Size = New System.Drawing.Size(83, 29)
        Me.CmdTutup.TabIndex = 9
        Me.CmdTutup.Text = "&Tutup"
        Me.CmdTutup.UseVisualStyleBackColor = False
        '
        'FrmUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CmdTutup
        Me.ClientSize = New System.Drawing.Size(298, 398)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CmdRegionalOptional)
        Me.Controls.Add(Me.CmdSetting)
        Me.Controls.Add(Me.CmdOdbcManager)
        Me.Controls.Add(Me.CmdHapusTabStops)
        Me.Controls.Add(Me.CmdHapusTrackChanges)
        Me.Controls.Add(Me.CmdHapusBarisKosong)
        Me.Controls.Add(Me.CmdHapusGarisPinggir)
        Me.Controls.Add(Me.CmdHapusGarisDatar)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUtility"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utility"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdHapusGarisDatar As System.Windows.Forms.Button
    Friend WithEvents CmdHapusGarisPinggir As System.Windows.Forms.Button
    Friend WithEvents CmdHapusBarisKosong As System.Windows.Forms.Button
    Friend WithEvents CmdHapusTrackChanges As System.Windows.Forms.Button
    Friend WithEvents CmdHapusTabStops As System.Windows.Forms.Button
    Friend WithEvents CmdOdbcManager As System.Windows.Forms.Button
    Friend WithEvents CmdSetting As System.Windows.Forms.Button
    Friend WithEvents CmdRegionalOptional As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdTutup As System.Windows.Forms.Button
End Class
