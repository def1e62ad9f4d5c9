Public Class MainWindowTests

    <Fact>
    Public Sub FirstStartBeginsTrialAndMenuOpensEachForm()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          Dim strOpened As String = ""

                          Assert.Contains("Trial: 10 days left", frmStarted.TextBox1.Text)
                          Assert.Equal(DateAdd(DateInterval.Day, 10, Today).GetHashCode.ToString, Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\Registration", "Key", Nothing))

                          For Each mnuItem As ToolStripMenuItem In {frmStarted.SoundToolStripMenuItem, frmStarted.ComPortToolStripMenuItem, frmStarted.LogFileLocationToolStripMenuItem, frmStarted.EmailSettingsToolStripMenuItem, frmStarted.PingComputerToolStripMenuItem, frmStarted.ViewHelpToolStripMenuItem, frmStarted.RegisterToolStripMenuItem}
                              WhenDialogOpens(Sub(frmDialog) strOpened = strOpened & frmDialog.Name & ":" & frmDialog.Text & ";")
                              mnuItem.PerformClick()
                          Next

                          Assert.Equal("frmSound:Sound;frmComPort:Com Port Setup and Test;frmLogLocation:Log File Location;frmEmail:Email Settings;frmPing:Ping Computer;frmHelp:View Help;frmRegisterNow:Check Network Software;", strOpened)
                      End Sub)
    End Sub

End Class
