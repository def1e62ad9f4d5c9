<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComPort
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComPort))
        Me.lblComPort = New System.Windows.Forms.Label()
        Me.lstComPorts = New System.Windows.Forms.ListBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.lstBaudRate = New System.Windows.Forms.ListBox()
        Me.lblTestMessage = New System.Windows.Forms.Label()
        Me.txtTestMessage = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.chkAddCRLF = New System.Windows.Forms.CheckBox()
        Me.txtTestMessage2 = New System.Windows.Forms.TextBox()
        Me.lblTestMessage2 = New System.Windows.Forms.Label()
        Me.txtTestMessage3 = New System.Windows.Forms.TextBox()
        Me.lblTestMessage3 = New System.Windows.Forms.Label()
        Me.txtTestMessage4 = New System.Windows.Forms.TextBox()
        Me.lblTestMessage4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lstTime = New System.Windows.Forms.ListBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtInputFromComPort = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblComPort
        '
        Me.lblComPort.AutoSize = True
        Me.lblComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComPort.Location = New System.Drawing.Point(44, 55)
        Me.lblComPort.Name = "lblComPort"
        Me.lblComPort.Size = New System.Drawing.Size(63, 16)
        Me.lblComPort.TabIndex = 0
        Me.lblComPort.Text = "Com Port"
        '
        'lstComPorts
        '
        Me.lstComPorts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstComPorts.FormattingEnabled = True
        Me.lstComPorts.ItemHeight = 16
        Me.lstComPorts.Location = New System.Drawing.Point(122, 55)
        Me.lstComPorts.Name = "lstComPorts"
        Me.lstComPorts.Size = New System.Drawing.Size(99, 68)
        Me.lstComPorts.TabIndex = 1
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaudRate.Location = New System.Drawing.Point(274, 55)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(72, 16)
        Me.lblBaudRate.TabIndex = 2
        Me.lblBaudRate.Text = "Baud Rate"
        '
        'lstBaudRate
        '
        Me.lstBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBaudRate.FormattingEnabled = True
        Me.lstBaudRate.ItemHeight = 16
        Me.lstBaudRate.Location = New System.Drawing.Point(367, 55)
        Me.lstBaudRate.Name = "lstBaudRate"
        Me.lstBaudRate.Size = New System.Drawing.Size(99, 68)
        Me.lstBaudRate.TabIndex = 2
        '
        'lblTestMessage
        '
        Me.lblTestMessage.AutoSize = True
        Me.lblTestMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestMessage.Location = New System.Drawing.Point(44, 165)
        Me.lblTestMessage.Name = "lblTestMessage"
        Me.lblTestMessage.Size = New System.Drawing.Size(137, 16)
        Me.lblTestMessage.TabIndex = 4
        Me.lblTestMessage.Text = "Command / message"
        '
        'txtTestMessage
        '
        Me.txtTestMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestMessage.Location = New System.Drawing.Point(204, 162)
        Me.txtTestMessage.Name = "txtTestMessage"
        Me.txtTestMessage.Size = New System.Drawing.Size(306, 22)
        Me.txtTestMessage.TabIndex = 3
        '
        'btnSend
        '
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(349, 419)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(129, 34)
        Me.btnSend.TabIndex = 9
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'chkAddCRLF
        '
        Me.chkAddCRLF.AutoSize = True
        Me.chkAddCRLF.Checked = True
        Me.chkAddCRLF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddCRLF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddCRLF.Location = New System.Drawing.Point(88, 427)
        Me.chkAddCRLF.Name = "chkAddCRLF"
        Me.chkAddCRLF.Size = New System.Drawing.Size(214, 20)
        Me.chkAddCRLF.TabIndex = 8
        Me.chkAddCRLF.Text = "Add CRLF after each command"
        Me.chkAddCRLF.UseVisualStyleBackColor = True
        '
        'txtTestMessage2
        '
        Me.txtTestMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestMessage2.Location = New System.Drawing.Point(204, 211)
        Me.txtTestMessage2.Name = "txtTestMessage2"
        Me.txtTestMessage2.Size = New System.Drawing.Size(306, 22)
        Me.txtTestMessage2.TabIndex = 4
        '
        'lblTestMessage2
        '
        Me.lblTestMessage2.AutoSize = True
        Me.lblTestMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestMessage2.Location = New System.Drawing.Point(44, 214)
        Me.lblTestMessage2.Name = "lblTestMessage2"
        Me.lblTestMessage2.Size = New System.Drawing.Size(137, 16)
        Me.lblTestMessage2.TabIndex = 8
        Me.lblTestMessage2.Text = "Command / message"
        '
        'txtTestMessage3
        '
        Me.txtTestMessage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestMessage3.Location = New System.Drawing.Point(204, 263)
        Me.txtTestMessage3.Name = "txtTestMessage3"
        Me.txtTestMessage3.Size = New System.Drawing.Size(306, 22)
        Me.txtTestMessage3.TabIndex = 5
        '
        'lblTestMessage3
        '
        Me.lblTestMessage3.AutoSize = True
        Me.lblTestMessage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestMessage3.Location = New System.Drawing.Point(44, 266)
        Me.lblTestMessage3.Name = "lblTestMessage3"
        Me.lblTestMessage3.Size = New System.Drawing.Size(137, 16)
        Me.lblTestMessage3.TabIndex = 10
        Me.lblTestMessage3.Text = "Command / message"
        '
        'txtTestMessage4
        '
        Me.txtTestMessage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestMessage4.Location = New System.Drawing.Point(204, 314)
        Me.txtTestMessage4.Name = "txtTestMessage4"
        Me.txtTestMessage4.Size = New System.Drawing.Size(306, 22)
        Me.txtTestMessage4.TabIndex = 6
        '
        'lblTestMessage4
        '
        Me.lblTestMessage4.AutoSize = True
        Me.lblTestMessage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestMessage4.Location = New System.Drawing.Point(44, 317)
        Me.lblTestMessage4.Name = "lblTestMessage4"
        Me.lblTestMessage4.Size = New System.Drawing.Size(137, 16)
        Me.lblTestMessage4.TabIndex = 12
        Me.lblTestMessage4.Text = "Command / message"
        '
        'lstTime
        '
        Me.lstTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTime.FormattingEnabled = True
        Me.lstTime.ItemHeight = 16
        Me.lstTime.Location = New System.Drawing.Point(276, 362)
        Me.lstTime.Name = "lstTime"
        Me.lstTime.Size = New System.Drawing.Size(41, 20)
        Me.lstTime.TabIndex = 7
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(44, 362)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(226, 16)
        Me.lblTime.TabIndex = 15
        Me.lblTime.Text = "Time between commands (seconds)"
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeconds.Location = New System.Drawing.Point(346, 362)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(63, 16)
        Me.lblSeconds.TabIndex = 16
        Me.lblSeconds.Text = "1 second"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(805, 24)
        Me.MenuStrip1.TabIndex = 17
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
        'txtInputFromComPort
        '
        Me.txtInputFromComPort.Location = New System.Drawing.Point(580, 55)
        Me.txtInputFromComPort.Multiline = True
        Me.txtInputFromComPort.Name = "txtInputFromComPort"
        Me.txtInputFromComPort.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInputFromComPort.Size = New System.Drawing.Size(179, 398)
        Me.txtInputFromComPort.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtInputFromComPort, "Response from COM port")
        '
        'frmComPort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 495)
        Me.Controls.Add(Me.txtInputFromComPort)
        Me.Controls.Add(Me.lblSeconds)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lstTime)
        Me.Controls.Add(Me.txtTestMessage4)
        Me.Controls.Add(Me.lblTestMessage4)
        Me.Controls.Add(Me.txtTestMessage3)
        Me.Controls.Add(Me.lblTestMessage3)
        Me.Controls.Add(Me.txtTestMessage2)
        Me.Controls.Add(Me.lblTestMessage2)
        Me.Controls.Add(Me.chkAddCRLF)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.txtTestMessage)
        Me.Controls.Add(Me.lblTestMessage)
        Me.Controls.Add(Me.lstBaudRate)
        Me.Controls.Add(Me.lblBaudRate)
        Me.Controls.Add(Me.lstComPorts)
        Me.Controls.Add(Me.lblComPort)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComPort"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Com Port Setup and Test"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComPort As System.Windows.Forms.Label
    Friend WithEvents lstComPorts As System.Windows.Forms.ListBox
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents lstBaudRate As System.Windows.Forms.ListBox
    Friend WithEvents lblTestMessage As System.Windows.Forms.Label
    Friend WithEvents txtTestMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents chkAddCRLF As System.Windows.Forms.CheckBox
    Friend WithEvents txtTestMessage2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTestMessage2 As System.Windows.Forms.Label
    Friend WithEvents txtTestMessage3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTestMessage3 As System.Windows.Forms.Label
    Friend WithEvents txtTestMessage4 As System.Windows.Forms.TextBox
    Friend WithEvents lblTestMessage4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lstTime As System.Windows.Forms.ListBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtInputFromComPort As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
