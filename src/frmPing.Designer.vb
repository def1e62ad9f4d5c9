<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPing))
        Me.lblPing = New System.Windows.Forms.Label()
        Me.txtPing = New System.Windows.Forms.TextBox()
        Me.btnPing = New System.Windows.Forms.Button()
        Me.chkPingComputer = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chkPingEmail = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPing
        '
        Me.lblPing.AutoSize = True
        Me.lblPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPing.Location = New System.Drawing.Point(49, 69)
        Me.lblPing.Name = "lblPing"
        Me.lblPing.Size = New System.Drawing.Size(131, 20)
        Me.lblPing.TabIndex = 0
        Me.lblPing.Text = "Computer to ping"
        '
        'txtPing
        '
        Me.txtPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPing.Location = New System.Drawing.Point(204, 66)
        Me.txtPing.Name = "txtPing"
        Me.txtPing.Size = New System.Drawing.Size(221, 26)
        Me.txtPing.TabIndex = 1
        Me.txtPing.Text = "8.8.8.8"
        '
        'btnPing
        '
        Me.btnPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPing.Location = New System.Drawing.Point(139, 224)
        Me.btnPing.Name = "btnPing"
        Me.btnPing.Size = New System.Drawing.Size(123, 33)
        Me.btnPing.TabIndex = 2
        Me.btnPing.Text = "Ping"
        Me.btnPing.UseVisualStyleBackColor = True
        '
        'chkPingComputer
        '
        Me.chkPingComputer.AutoSize = True
        Me.chkPingComputer.Location = New System.Drawing.Point(139, 131)
        Me.chkPingComputer.Name = "chkPingComputer"
        Me.chkPingComputer.Size = New System.Drawing.Size(205, 17)
        Me.chkPingComputer.TabIndex = 3
        Me.chkPingComputer.Text = "Ping computer during connection test."
        Me.chkPingComputer.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(482, 24)
        Me.MenuStrip1.TabIndex = 4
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
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(302, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(123, 33)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkPingEmail
        '
        Me.chkPingEmail.AutoSize = True
        Me.chkPingEmail.Location = New System.Drawing.Point(140, 169)
        Me.chkPingEmail.Name = "chkPingEmail"
        Me.chkPingEmail.Size = New System.Drawing.Size(199, 17)
        Me.chkPingEmail.TabIndex = 6
        Me.chkPingEmail.Text = "Attempt to send email if no response."
        Me.chkPingEmail.UseVisualStyleBackColor = True
        '
        'frmPing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 306)
        Me.Controls.Add(Me.chkPingEmail)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkPingComputer)
        Me.Controls.Add(Me.btnPing)
        Me.Controls.Add(Me.txtPing)
        Me.Controls.Add(Me.lblPing)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ping Computer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPing As System.Windows.Forms.Label
    Friend WithEvents txtPing As System.Windows.Forms.TextBox
    Friend WithEvents btnPing As System.Windows.Forms.Button
    Friend WithEvents chkPingComputer As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkPingEmail As System.Windows.Forms.CheckBox
End Class
