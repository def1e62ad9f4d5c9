<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogFileLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PingComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisablePowerSavingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreventCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizedToNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorNoNetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendCommandsOutComPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendNetConnectRestoredEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendHourlyEmailImOkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(12, 36)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(560, 360)
        Me.TextBox1.TabIndex = 2
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(12, 410)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(100, 30)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(128, 410)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(100, 30)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SoundToolStripMenuItem, Me.ComPortToolStripMenuItem, Me.LogFileLocationToolStripMenuItem, Me.EmailSettingsToolStripMenuItem, Me.OtherSettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 24)
        Me.MenuStrip1.TabIndex = 3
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
        'SoundToolStripMenuItem
        '
        Me.SoundToolStripMenuItem.Name = "SoundToolStripMenuItem"
        Me.SoundToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.SoundToolStripMenuItem.Text = "Sound"
        '
        'ComPortToolStripMenuItem
        '
        Me.ComPortToolStripMenuItem.Name = "ComPortToolStripMenuItem"
        Me.ComPortToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.ComPortToolStripMenuItem.Text = "Com Port"
        '
        'LogFileLocationToolStripMenuItem
        '
        Me.LogFileLocationToolStripMenuItem.Name = "LogFileLocationToolStripMenuItem"
        Me.LogFileLocationToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.LogFileLocationToolStripMenuItem.Text = "Log File Location"
        '
        'EmailSettingsToolStripMenuItem
        '
        Me.EmailSettingsToolStripMenuItem.Name = "EmailSettingsToolStripMenuItem"
        Me.EmailSettingsToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.EmailSettingsToolStripMenuItem.Text = "Email Settings"
        '
        'OtherSettingsToolStripMenuItem
        '
        Me.OtherSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PingComputerToolStripMenuItem, Me.DisablePowerSavingToolStripMenuItem, Me.PreventCloseToolStripMenuItem, Me.MinimizedToNormalToolStripMenuItem, Me.ColorNoNetworkToolStripMenuItem, Me.SendCommandsOutComPortToolStripMenuItem, Me.SendNetConnectRestoredEmailToolStripMenuItem, Me.SendHourlyEmailImOkToolStripMenuItem})
        Me.OtherSettingsToolStripMenuItem.Name = "OtherSettingsToolStripMenuItem"
        Me.OtherSettingsToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.OtherSettingsToolStripMenuItem.Text = "Other Settings"
        '
        'PingComputerToolStripMenuItem
        '
        Me.PingComputerToolStripMenuItem.Name = "PingComputerToolStripMenuItem"
        Me.PingComputerToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.PingComputerToolStripMenuItem.Text = "Ping Computer"
        '
        'DisablePowerSavingToolStripMenuItem
        '
        Me.DisablePowerSavingToolStripMenuItem.CheckOnClick = True
        Me.DisablePowerSavingToolStripMenuItem.Name = "DisablePowerSavingToolStripMenuItem"
        Me.DisablePowerSavingToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.DisablePowerSavingToolStripMenuItem.Tag = "DisablePowerSaving"
        Me.DisablePowerSavingToolStripMenuItem.Text = "Disable Power Saving"
        '
        'PreventCloseToolStripMenuItem
        '
        Me.PreventCloseToolStripMenuItem.CheckOnClick = True
        Me.PreventCloseToolStripMenuItem.Name = "PreventCloseToolStripMenuItem"
        Me.PreventCloseToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.PreventCloseToolStripMenuItem.Tag = "PreventClose"
        Me.PreventCloseToolStripMenuItem.Text = "Prevent Closing From Task Manager"
        '
        'MinimizedToNormalToolStripMenuItem
        '
        Me.MinimizedToNormalToolStripMenuItem.CheckOnClick = True
        Me.MinimizedToNormalToolStripMenuItem.Name = "MinimizedToNormalToolStripMenuItem"
        Me.MinimizedToNormalToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.MinimizedToNormalToolStripMenuItem.Tag = "MinimizedToNormal"
        Me.MinimizedToNormalToolStripMenuItem.Text = "Restore Window When Connection Is Lost"
        '
        'ColorNoNetworkToolStripMenuItem
        '
        Me.ColorNoNetworkToolStripMenuItem.CheckOnClick = True
        Me.ColorNoNetworkToolStripMenuItem.Name = "ColorNoNetworkToolStripMenuItem"
        Me.ColorNoNetworkToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.ColorNoNetworkToolStripMenuItem.Tag = "ColorNoNetwork"
        Me.ColorNoNetworkToolStripMenuItem.Text = "Change Color When Connection Is Lost"
        '
        'SendCommandsOutComPortToolStripMenuItem
        '
        Me.SendCommandsOutComPortToolStripMenuItem.CheckOnClick = True
        Me.SendCommandsOutComPortToolStripMenuItem.Name = "SendCommandsOutComPortToolStripMenuItem"
        Me.SendCommandsOutComPortToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SendCommandsOutComPortToolStripMenuItem.Tag = "SendCommandsOutComPort"
        Me.SendCommandsOutComPortToolStripMenuItem.Text = "Send Commands Out COM Port When Connection Is Lost"
        '
        'SendNetConnectRestoredEmailToolStripMenuItem
        '
        Me.SendNetConnectRestoredEmailToolStripMenuItem.CheckOnClick = True
        Me.SendNetConnectRestoredEmailToolStripMenuItem.Name = "SendNetConnectRestoredEmailToolStripMenuItem"
        Me.SendNetConnectRestoredEmailToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SendNetConnectRestoredEmailToolStripMenuItem.Tag = "SendNetConnectRestoredEmail"
        Me.SendNetConnectRestoredEmailToolStripMenuItem.Text = "Send Email When Connection Is Restored"
        '
        'SendHourlyEmailImOkToolStripMenuItem
        '
        Me.SendHourlyEmailImOkToolStripMenuItem.CheckOnClick = True
        Me.SendHourlyEmailImOkToolStripMenuItem.Name = "SendHourlyEmailImOkToolStripMenuItem"
        Me.SendHourlyEmailImOkToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SendHourlyEmailImOkToolStripMenuItem.Tag = "SendHourlyEmailImOk"
        Me.SendHourlyEmailImOkToolStripMenuItem.Text = "Send Hourly Email"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.RegisterToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ViewHelpToolStripMenuItem.Text = "View Help"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 452)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check Network Connection"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogFileLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PingComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisablePowerSavingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreventCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizedToNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorNoNetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendCommandsOutComPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendNetConnectRestoredEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendHourlyEmailImOkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
