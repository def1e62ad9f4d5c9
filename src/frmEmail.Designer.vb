<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmail))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblBody = New System.Windows.Forms.Label()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.lblServer = New System.Windows.Forms.Label()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkUseWindowsCredentials = New System.Windows.Forms.CheckBox()
        Me.chkSendComputerName = New System.Windows.Forms.CheckBox()
        Me.chkSendIpAddress = New System.Windows.Forms.CheckBox()
        Me.btnTestEmail = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblTo2 = New System.Windows.Forms.Label()
        Me.txtTo2 = New System.Windows.Forms.TextBox()
        Me.lblFrom2 = New System.Windows.Forms.Label()
        Me.txtFrom2 = New System.Windows.Forms.TextBox()
        Me.lblSubject2 = New System.Windows.Forms.Label()
        Me.txtSubject2 = New System.Windows.Forms.TextBox()
        Me.lblBody2 = New System.Windows.Forms.Label()
        Me.txtBody2 = New System.Windows.Forms.TextBox()
        Me.lblServer2 = New System.Windows.Forms.Label()
        Me.txtServer2 = New System.Windows.Forms.TextBox()
        Me.lblPort2 = New System.Windows.Forms.Label()
        Me.txtPort2 = New System.Windows.Forms.TextBox()
        Me.lblUsername2 = New System.Windows.Forms.Label()
        Me.txtUsername2 = New System.Windows.Forms.TextBox()
        Me.lblPassword2 = New System.Windows.Forms.Label()
        Me.txtPassword2 = New System.Windows.Forms.TextBox()
        Me.chkUseWindowsCredentials2 = New System.Windows.Forms.CheckBox()
        Me.chkSendComputerName2 = New System.Windows.Forms.CheckBox()
        Me.chkSendIpAddress2 = New System.Windows.Forms.CheckBox()
        Me.btnTestEmail2 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(520, 420)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnTestEmail)
        Me.TabPage1.Controls.Add(Me.chkSendIpAddress)
        Me.TabPage1.Controls.Add(Me.chkSendComputerName)
        Me.TabPage1.Controls.Add(Me.chkUseWindowsCredentials)
        Me.TabPage1.Controls.Add(Me.txtPassword)
        Me.TabPage1.Controls.Add(Me.lblPassword)
        Me.TabPage1.Controls.Add(Me.txtUsername)
        Me.TabPage1.Controls.Add(Me.lblUsername)
        Me.TabPage1.Controls.Add(Me.txtPort)
        Me.TabPage1.Controls.Add(Me.lblPort)
        Me.TabPage1.Controls.Add(Me.txtServer)
        Me.TabPage1.Controls.Add(Me.lblServer)
        Me.TabPage1.Controls.Add(Me.txtBody)
        Me.TabPage1.Controls.Add(Me.lblBody)
        Me.TabPage1.Controls.Add(Me.txtSubject)
        Me.TabPage1.Controls.Add(Me.lblSubject)
        Me.TabPage1.Controls.Add(Me.txtFrom)
        Me.TabPage1.Controls.Add(Me.lblFrom)
        Me.TabPage1.Controls.Add(Me.txtTo)
        Me.TabPage1.Controls.Add(Me.lblTo)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(512, 394)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Network Connection Restored"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(20, 23)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 0
        Me.lblTo.Text = "To"
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(140, 20)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(340, 20)
        Me.txtTo.TabIndex = 1
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(20, 53)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 2
        Me.lblFrom.Text = "From"
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(140, 50)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(340, 20)
        Me.txtFrom.TabIndex = 3
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(20, 83)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(46, 13)
        Me.lblSubject.TabIndex = 4
        Me.lblSubject.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(140, 80)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(340, 20)
        Me.txtSubject.TabIndex = 5
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Location = New System.Drawing.Point(20, 113)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(28, 13)
        Me.lblBody.TabIndex = 6
        Me.lblBody.Text = "Body"
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(140, 110)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(340, 60)
        Me.txtBody.TabIndex = 7
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.Location = New System.Drawing.Point(20, 183)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(70, 13)
        Me.lblServer.TabIndex = 8
        Me.lblServer.Text = "SMTP Server"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(140, 180)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(340, 20)
        Me.txtServer.TabIndex = 9
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(20, 213)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(28, 13)
        Me.lblPort.TabIndex = 10
        Me.lblPort.Text = "Port"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(140, 210)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(340, 20)
        Me.txtPort.TabIndex = 11
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(20, 243)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(52, 13)
        Me.lblUsername.TabIndex = 12
        Me.lblUsername.Text = "Username"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(140, 240)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(340, 20)
        Me.txtUsername.TabIndex = 13
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(20, 273)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(52, 13)
        Me.lblPassword.TabIndex = 14
        Me.lblPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(140, 270)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(340, 20)
        Me.txtPassword.TabIndex = 15
        '
        'chkUseWindowsCredentials
        '
        Me.chkUseWindowsCredentials.AutoSize = True
        Me.chkUseWindowsCredentials.Location = New System.Drawing.Point(140, 300)
        Me.chkUseWindowsCredentials.Name = "chkUseWindowsCredentials"
        Me.chkUseWindowsCredentials.Size = New System.Drawing.Size(162, 17)
        Me.chkUseWindowsCredentials.TabIndex = 16
        Me.chkUseWindowsCredentials.Text = "Use Windows credentials"
        Me.chkUseWindowsCredentials.UseVisualStyleBackColor = True
        '
        'chkSendComputerName
        '
        Me.chkSendComputerName.AutoSize = True
        Me.chkSendComputerName.Location = New System.Drawing.Point(140, 325)
        Me.chkSendComputerName.Name = "chkSendComputerName"
        Me.chkSendComputerName.Size = New System.Drawing.Size(132, 17)
        Me.chkSendComputerName.TabIndex = 17
        Me.chkSendComputerName.Text = "Send computer name"
        Me.chkSendComputerName.UseVisualStyleBackColor = True
        '
        'chkSendIpAddress
        '
        Me.chkSendIpAddress.AutoSize = True
        Me.chkSendIpAddress.Location = New System.Drawing.Point(140, 350)
        Me.chkSendIpAddress.Name = "chkSendIpAddress"
        Me.chkSendIpAddress.Size = New System.Drawing.Size(114, 17)
        Me.chkSendIpAddress.TabIndex = 18
        Me.chkSendIpAddress.Text = "Send IP address"
        Me.chkSendIpAddress.UseVisualStyleBackColor = True
        '
        'btnTestEmail
        '
        Me.btnTestEmail.Location = New System.Drawing.Point(360, 330)
        Me.btnTestEmail.Name = "btnTestEmail"
        Me.btnTestEmail.Size = New System.Drawing.Size(120, 30)
        Me.btnTestEmail.TabIndex = 19
        Me.btnTestEmail.Text = "Send Test Email"
        Me.btnTestEmail.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnTestEmail2)
        Me.TabPage2.Controls.Add(Me.chkSendIpAddress2)
        Me.TabPage2.Controls.Add(Me.chkSendComputerName2)
        Me.TabPage2.Controls.Add(Me.chkUseWindowsCredentials2)
        Me.TabPage2.Controls.Add(Me.txtPassword2)
        Me.TabPage2.Controls.Add(Me.lblPassword2)
        Me.TabPage2.Controls.Add(Me.txtUsername2)
        Me.TabPage2.Controls.Add(Me.lblUsername2)
        Me.TabPage2.Controls.Add(Me.txtPort2)
        Me.TabPage2.Controls.Add(Me.lblPort2)
        Me.TabPage2.Controls.Add(Me.txtServer2)
        Me.TabPage2.Controls.Add(Me.lblServer2)
        Me.TabPage2.Controls.Add(Me.txtBody2)
        Me.TabPage2.Controls.Add(Me.lblBody2)
        Me.TabPage2.Controls.Add(Me.txtSubject2)
        Me.TabPage2.Controls.Add(Me.lblSubject2)
        Me.TabPage2.Controls.Add(Me.txtFrom2)
        Me.TabPage2.Controls.Add(Me.lblFrom2)
        Me.TabPage2.Controls.Add(Me.txtTo2)
        Me.TabPage2.Controls.Add(Me.lblTo2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(512, 394)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hourly Email"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblTo2
        '
        Me.lblTo2.AutoSize = True
        Me.lblTo2.Location = New System.Drawing.Point(20, 23)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(16, 13)
        Me.lblTo2.TabIndex = 0
        Me.lblTo2.Text = "To"
        '
        'txtTo2
        '
        Me.txtTo2.Location = New System.Drawing.Point(140, 20)
        Me.txtTo2.Name = "txtTo2"
        Me.txtTo2.Size = New System.Drawing.Size(340, 20)
        Me.txtTo2.TabIndex = 1
        '
        'lblFrom2
        '
        Me.lblFrom2.AutoSize = True
        Me.lblFrom2.Location = New System.Drawing.Point(20, 53)
        Me.lblFrom2.Name = "lblFrom2"
        Me.lblFrom2.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom2.TabIndex = 2
        Me.lblFrom2.Text = "From"
        '
        'txtFrom2
        '
        Me.txtFrom2.Location = New System.Drawing.Point(140, 50)
        Me.txtFrom2.Name = "txtFrom2"
        Me.txtFrom2.Size = New System.Drawing.Size(340, 20)
        Me.txtFrom2.TabIndex = 3
        '
        'lblSubject2
        '
        Me.lblSubject2.AutoSize = True
        Me.lblSubject2.Location = New System.Drawing.Point(20, 83)
        Me.lblSubject2.Name = "lblSubject2"
        Me.lblSubject2.Size = New System.Drawing.Size(46, 13)
        Me.lblSubject2.TabIndex = 4
        Me.lblSubject2.Text = "Subject"
        '
        'txtSubject2
        '
        Me.txtSubject2.Location = New System.Drawing.Point(140, 80)
        Me.txtSubject2.Name = "txtSubject2"
        Me.txtSubject2.Size = New System.Drawing.Size(340, 20)
        Me.txtSubject2.TabIndex = 5
        '
        'lblBody2
        '
        Me.lblBody2.AutoSize = True
        Me.lblBody2.Location = New System.Drawing.Point(20, 113)
        Me.lblBody2.Name = "lblBody2"
        Me.lblBody2.Size = New System.Drawing.Size(28, 13)
        Me.lblBody2.TabIndex = 6
        Me.lblBody2.Text = "Body"
        '
        'txtBody2
        '
        Me.txtBody2.Location = New System.Drawing.Point(140, 110)
        Me.txtBody2.Multiline = True
        Me.txtBody2.Name = "txtBody2"
        Me.txtBody2.Size = New System.Drawing.Size(340, 60)
        Me.txtBody2.TabIndex = 7
        '
        'lblServer2
        '
        Me.lblServer2.AutoSize = True
        Me.lblServer2.Location = New System.Drawing.Point(20, 183)
        Me.lblServer2.Name = "lblServer2"
        Me.lblServer2.Size = New System.Drawing.Size(70, 13)
        Me.lblServer2.TabIndex = 8
        Me.lblServer2.Text = "SMTP Server"
        '
        'txtServer2
        '
        Me.txtServer2.Location = New System.Drawing.Point(140, 180)
        Me.txtServer2.Name = "txtServer2"
        Me.txtServer2.Size = New System.Drawing.Size(340, 20)
        Me.txtServer2.TabIndex = 9
        '
        'lblPort2
        '
        Me.lblPort2.AutoSize = True
        Me.lblPort2.Location = New System.Drawing.Point(20, 213)
        Me.lblPort2.Name = "lblPort2"
        Me.lblPort2.Size = New System.Drawing.Size(28, 13)
        Me.lblPort2.TabIndex = 10
        Me.lblPort2.Text = "Port"
        '
        'txtPort2
        '
        Me.txtPort2.Location = New System.Drawing.Point(140, 210)
        Me.txtPort2.Name = "txtPort2"
        Me.txtPort2.Size = New System.Drawing.Size(340, 20)
        Me.txtPort2.TabIndex = 11
        '
        'lblUsername2
        '
        Me.lblUsername2.AutoSize = True
        Me.lblUsername2.Location = New System.Drawing.Point(20, 243)
        Me.lblUsername2.Name = "lblUsername2"
        Me.lblUsername2.Size = New System.Drawing.Size(52, 13)
        Me.lblUsername2.TabIndex = 12
        Me.lblUsername2.Text = "Username"
        '
        'txtUsername2
        '
        Me.txtUsername2.Location = New System.Drawing.Point(140, 240)
        Me.txtUsername2.Name = "txtUsername2"
        Me.txtUsername2.Size = New System.Drawing.Size(340, 20)
        Me.txtUsername2.TabIndex = 13
        '
        'lblPassword2
        '
        Me.lblPassword2.AutoSize = True
        Me.lblPassword2.Location = New System.Drawing.Point(20, 273)
        Me.lblPassword2.Name = "lblPassword2"
        Me.lblPassword2.Size = New System.Drawing.Size(52, 13)
        Me.lblPassword2.TabIndex = 14
        Me.lblPassword2.Text = "Password"
        '
        'txtPassword2
        '
        Me.txtPassword2.Location = New System.Drawing.Point(140, 270)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(340, 20)
        Me.txtPassword2.TabIndex = 15
        '
        'chkUseWindowsCredentials2
        '
        Me.chkUseWindowsCredentials2.AutoSize = True
        Me.chkUseWindowsCredentials2.Location = New System.Drawing.Point(140, 300)
        Me.chkUseWindowsCredentials2.Name = "chkUseWindowsCredentials2"
        Me.chkUseWindowsCredentials2.Size = New System.Drawing.Size(162, 17)
        Me.chkUseWindowsCredentials2.TabIndex = 16
        Me.chkUseWindowsCredentials2.Text = "Use Windows credentials"
        Me.chkUseWindowsCredentials2.UseVisualStyleBackColor = True
        '
        'chkSendComputerName2
        '
        Me.chkSendComputerName2.AutoSize = True
        Me.chkSendComputerName2.Location = New System.Drawing.Point(140, 325)
        Me.chkSendComputerName2.Name = "chkSendComputerName2"
        Me.chkSendComputerName2.Size = New System.Drawing.Size(132, 17)
        Me.chkSendComputerName2.TabIndex = 17
        Me.chkSendComputerName2.Text = "Send computer name"
        Me.chkSendComputerName2.UseVisualStyleBackColor = True
        '
        'chkSendIpAddress2
        '
        Me.chkSendIpAddress2.AutoSize = True
        Me.chkSendIpAddress2.Location = New System.Drawing.Point(140, 350)
        Me.chkSendIpAddress2.Name = "chkSendIpAddress2"
        Me.chkSendIpAddress2.Size = New System.Drawing.Size(114, 17)
        Me.chkSendIpAddress2.TabIndex = 18
        Me.chkSendIpAddress2.Text = "Send IP address"
        Me.chkSendIpAddress2.UseVisualStyleBackColor = True
        '
        'btnTestEmail2
        '
        Me.btnTestEmail2.Location = New System.Drawing.Point(360, 330)
        Me.btnTestEmail2.Name = "btnTestEmail2"
        Me.btnTestEmail2.Size = New System.Drawing.Size(120, 30)
        Me.btnTestEmail2.TabIndex = 19
        Me.btnTestEmail2.Text = "Send Test Email"
        Me.btnTestEmail2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(544, 24)
        Me.MenuStrip1.TabIndex = 1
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
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 468)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblBody As System.Windows.Forms.Label
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkUseWindowsCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendComputerName As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendIpAddress As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestEmail As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblTo2 As System.Windows.Forms.Label
    Friend WithEvents txtTo2 As System.Windows.Forms.TextBox
    Friend WithEvents lblFrom2 As System.Windows.Forms.Label
    Friend WithEvents txtFrom2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject2 As System.Windows.Forms.Label
    Friend WithEvents txtSubject2 As System.Windows.Forms.TextBox
    Friend WithEvents lblBody2 As System.Windows.Forms.Label
    Friend WithEvents txtBody2 As System.Windows.Forms.TextBox
    Friend WithEvents lblServer2 As System.Windows.Forms.Label
    Friend WithEvents txtServer2 As System.Windows.Forms.TextBox
    Friend WithEvents lblPort2 As System.Windows.Forms.Label
    Friend WithEvents txtPort2 As System.Windows.Forms.TextBox
    Friend WithEvents lblUsername2 As System.Windows.Forms.Label
    Friend WithEvents txtUsername2 As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword2 As System.Windows.Forms.Label
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents chkUseWindowsCredentials2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendComputerName2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendIpAddress2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestEmail2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
