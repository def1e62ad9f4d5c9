<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSound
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSound))
        Me.lstSounds = New System.Windows.Forms.ListBox()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnFindWavFile = New System.Windows.Forms.Button()
        Me.lblWaveFile = New System.Windows.Forms.Label()
        Me.btnPlayCustomWav = New System.Windows.Forms.Button()
        Me.chkSound1a = New System.Windows.Forms.CheckBox()
        Me.chkSound2a = New System.Windows.Forms.CheckBox()
        Me.chkSound1b = New System.Windows.Forms.CheckBox()
        Me.chkSound2b = New System.Windows.Forms.CheckBox()
        Me.btnFindWavFile2 = New System.Windows.Forms.Button()
        Me.lblWaveFile2 = New System.Windows.Forms.Label()
        Me.btnPlayCustomWav2 = New System.Windows.Forms.Button()
        Me.chkSound1c = New System.Windows.Forms.CheckBox()
        Me.chkSound2c = New System.Windows.Forms.CheckBox()
        Me.lblWaveSound1 = New System.Windows.Forms.Label()
        Me.lblWaveSound2 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sound1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sound2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstSounds
        '
        Me.lstSounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSounds.FormattingEnabled = True
        Me.lstSounds.ItemHeight = 16
        Me.lstSounds.Location = New System.Drawing.Point(42, 39)
        Me.lstSounds.Margin = New System.Windows.Forms.Padding(4)
        Me.lstSounds.Name = "lstSounds"
        Me.lstSounds.Size = New System.Drawing.Size(175, 116)
        Me.lstSounds.TabIndex = 0
        '
        'btnPlay
        '
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Location = New System.Drawing.Point(298, 83)
        Me.btnPlay.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(121, 33)
        Me.btnPlay.TabIndex = 1
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnFindWavFile
        '
        Me.btnFindWavFile.Location = New System.Drawing.Point(42, 227)
        Me.btnFindWavFile.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFindWavFile.Name = "btnFindWavFile"
        Me.btnFindWavFile.Size = New System.Drawing.Size(121, 32)
        Me.btnFindWavFile.TabIndex = 2
        Me.btnFindWavFile.Text = "Find WAV file"
        Me.btnFindWavFile.UseVisualStyleBackColor = True
        '
        'lblWaveFile
        '
        Me.lblWaveFile.AutoSize = True
        Me.lblWaveFile.Location = New System.Drawing.Point(39, 277)
        Me.lblWaveFile.Name = "lblWaveFile"
        Me.lblWaveFile.Size = New System.Drawing.Size(0, 16)
        Me.lblWaveFile.TabIndex = 3
        '
        'btnPlayCustomWav
        '
        Me.btnPlayCustomWav.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayCustomWav.Location = New System.Drawing.Point(42, 314)
        Me.btnPlayCustomWav.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlayCustomWav.Name = "btnPlayCustomWav"
        Me.btnPlayCustomWav.Size = New System.Drawing.Size(121, 33)
        Me.btnPlayCustomWav.TabIndex = 4
        Me.btnPlayCustomWav.Text = "Play"
        Me.btnPlayCustomWav.UseVisualStyleBackColor = True
        Me.btnPlayCustomWav.Visible = False
        '
        'chkSound1a
        '
        Me.chkSound1a.AutoSize = True
        Me.chkSound1a.Location = New System.Drawing.Point(482, 90)
        Me.chkSound1a.Name = "chkSound1a"
        Me.chkSound1a.Size = New System.Drawing.Size(97, 20)
        Me.chkSound1a.TabIndex = 5
        Me.chkSound1a.Text = "Set sound 1"
        Me.chkSound1a.UseVisualStyleBackColor = True
        '
        'chkSound2a
        '
        Me.chkSound2a.AutoSize = True
        Me.chkSound2a.Location = New System.Drawing.Point(598, 90)
        Me.chkSound2a.Name = "chkSound2a"
        Me.chkSound2a.Size = New System.Drawing.Size(97, 20)
        Me.chkSound2a.TabIndex = 6
        Me.chkSound2a.Text = "Set sound 2"
        Me.chkSound2a.UseVisualStyleBackColor = True
        '
        'chkSound1b
        '
        Me.chkSound1b.AutoSize = True
        Me.chkSound1b.Location = New System.Drawing.Point(243, 321)
        Me.chkSound1b.Name = "chkSound1b"
        Me.chkSound1b.Size = New System.Drawing.Size(97, 20)
        Me.chkSound1b.TabIndex = 7
        Me.chkSound1b.Text = "Set sound 1"
        Me.chkSound1b.UseVisualStyleBackColor = True
        Me.chkSound1b.Visible = False
        '
        'chkSound2b
        '
        Me.chkSound2b.AutoSize = True
        Me.chkSound2b.Location = New System.Drawing.Point(355, 321)
        Me.chkSound2b.Name = "chkSound2b"
        Me.chkSound2b.Size = New System.Drawing.Size(97, 20)
        Me.chkSound2b.TabIndex = 8
        Me.chkSound2b.Text = "Set sound 2"
        Me.chkSound2b.UseVisualStyleBackColor = True
        Me.chkSound2b.Visible = False
        '
        'btnFindWavFile2
        '
        Me.btnFindWavFile2.Location = New System.Drawing.Point(42, 397)
        Me.btnFindWavFile2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFindWavFile2.Name = "btnFindWavFile2"
        Me.btnFindWavFile2.Size = New System.Drawing.Size(121, 32)
        Me.btnFindWavFile2.TabIndex = 9
        Me.btnFindWavFile2.Text = "Find WAV file"
        Me.btnFindWavFile2.UseVisualStyleBackColor = True
        '
        'lblWaveFile2
        '
        Me.lblWaveFile2.AutoSize = True
        Me.lblWaveFile2.Location = New System.Drawing.Point(39, 449)
        Me.lblWaveFile2.Name = "lblWaveFile2"
        Me.lblWaveFile2.Size = New System.Drawing.Size(0, 16)
        Me.lblWaveFile2.TabIndex = 10
        '
        'btnPlayCustomWav2
        '
        Me.btnPlayCustomWav2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayCustomWav2.Location = New System.Drawing.Point(42, 490)
        Me.btnPlayCustomWav2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlayCustomWav2.Name = "btnPlayCustomWav2"
        Me.btnPlayCustomWav2.Size = New System.Drawing.Size(121, 33)
        Me.btnPlayCustomWav2.TabIndex = 11
        Me.btnPlayCustomWav2.Text = "Play"
        Me.btnPlayCustomWav2.UseVisualStyleBackColor = True
        Me.btnPlayCustomWav2.Visible = False
        '
        'chkSound1c
        '
        Me.chkSound1c.AutoSize = True
        Me.chkSound1c.Location = New System.Drawing.Point(243, 497)
        Me.chkSound1c.Name = "chkSound1c"
        Me.chkSound1c.Size = New System.Drawing.Size(97, 20)
        Me.chkSound1c.TabIndex = 12
        Me.chkSound1c.Text = "Set sound 1"
        Me.chkSound1c.UseVisualStyleBackColor = True
        Me.chkSound1c.Visible = False
        '
        'chkSound2c
        '
        Me.chkSound2c.AutoSize = True
        Me.chkSound2c.Location = New System.Drawing.Point(355, 497)
        Me.chkSound2c.Name = "chkSound2c"
        Me.chkSound2c.Size = New System.Drawing.Size(97, 20)
        Me.chkSound2c.TabIndex = 13
        Me.chkSound2c.Text = "Set sound 2"
        Me.chkSound2c.UseVisualStyleBackColor = True
        Me.chkSound2c.Visible = False
        '
        'lblWaveSound1
        '
        Me.lblWaveSound1.AutoSize = True
        Me.lblWaveSound1.Location = New System.Drawing.Point(79, 555)
        Me.lblWaveSound1.Name = "lblWaveSound1"
        Me.lblWaveSound1.Size = New System.Drawing.Size(60, 16)
        Me.lblWaveSound1.TabIndex = 14
        Me.lblWaveSound1.Text = "Sound 1:"
        Me.ToolTip1.SetToolTip(Me.lblWaveSound1, "No network connection")
        '
        'lblWaveSound2
        '
        Me.lblWaveSound2.AutoSize = True
        Me.lblWaveSound2.Location = New System.Drawing.Point(79, 571)
        Me.lblWaveSound2.Name = "lblWaveSound2"
        Me.lblWaveSound2.Size = New System.Drawing.Size(60, 16)
        Me.lblWaveSound2.TabIndex = 15
        Me.lblWaveSound2.Text = "Sound 2:"
        Me.ToolTip1.SetToolTip(Me.lblWaveSound2, "Good network connection")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PlayToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(743, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sound1ToolStripMenuItem, Me.Sound2ToolStripMenuItem})
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.PlayToolStripMenuItem.Text = "&Play"
        '
        'Sound1ToolStripMenuItem
        '
        Me.Sound1ToolStripMenuItem.Name = "Sound1ToolStripMenuItem"
        Me.Sound1ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Sound1ToolStripMenuItem.Text = "Sound 1"
        '
        'Sound2ToolStripMenuItem
        '
        Me.Sound2ToolStripMenuItem.Name = "Sound2ToolStripMenuItem"
        Me.Sound2ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Sound2ToolStripMenuItem.Text = "Sound 2"
        '
        'frmSound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 612)
        Me.Controls.Add(Me.lblWaveSound2)
        Me.Controls.Add(Me.lblWaveSound1)
        Me.Controls.Add(Me.chkSound2c)
        Me.Controls.Add(Me.chkSound1c)
        Me.Controls.Add(Me.btnPlayCustomWav2)
        Me.Controls.Add(Me.lblWaveFile2)
        Me.Controls.Add(Me.btnFindWavFile2)
        Me.Controls.Add(Me.chkSound2b)
        Me.Controls.Add(Me.chkSound1b)
        Me.Controls.Add(Me.chkSound2a)
        Me.Controls.Add(Me.chkSound1a)
        Me.Controls.Add(Me.btnPlayCustomWav)
        Me.Controls.Add(Me.lblWaveFile)
        Me.Controls.Add(Me.btnFindWavFile)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lstSounds)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSound"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sound"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSounds As System.Windows.Forms.ListBox
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnFindWavFile As System.Windows.Forms.Button
    Friend WithEvents lblWaveFile As System.Windows.Forms.Label
    Friend WithEvents btnPlayCustomWav As System.Windows.Forms.Button
    Friend WithEvents chkSound1a As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound2a As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound1b As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound2b As System.Windows.Forms.CheckBox
    Friend WithEvents btnFindWavFile2 As System.Windows.Forms.Button
    Friend WithEvents lblWaveFile2 As System.Windows.Forms.Label
    Friend WithEvents btnPlayCustomWav2 As System.Windows.Forms.Button
    Friend WithEvents chkSound1c As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound2c As System.Windows.Forms.CheckBox
    Friend WithEvents lblWaveSound1 As System.Windows.Forms.Label
    Friend WithEvents lblWaveSound2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sound1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sound2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
