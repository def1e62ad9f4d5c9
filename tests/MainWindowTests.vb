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

    <Fact>
    Public Sub ValuesSavedByTheFormsAreReadBackAtNextStart()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()

                          WhenDialogOpens(Sub(frmDialog)
                                              DirectCast(frmDialog, frmPing).txtPing.Text = "127.0.0.1"
                                              DirectCast(frmDialog, frmPing).chkPingComputer.Checked = True
                                          End Sub)
                          frmStarted.PingComputerToolStripMenuItem.PerformClick()
                          WhenDialogOpens(Sub(frmDialog)
                                              DirectCast(frmDialog, frmSound).lstSounds.SelectedIndex = 1
                                              DirectCast(frmDialog, frmSound).chkSound1a.Checked = True
                                          End Sub)
                          frmStarted.SoundToolStripMenuItem.PerformClick()
                          WhenDialogOpens(Sub(frmDialog)
                                              DirectCast(frmDialog, frmComPort).txtTestMessage2.Text = "ATH"
                                              DirectCast(frmDialog, frmComPort).chkAddCRLF.Checked = True
                                          End Sub)
                          frmStarted.ComPortToolStripMenuItem.PerformClick()
                          frmStarted.ColorNoNetworkToolStripMenuItem.PerformClick()
                      End Sub)

        ClearSharedVariables()
        RunOnUiThread(Sub()
                          Dim frmStarted As frmMain = StartMain()

                          Assert.Equal("127.0.0.1", strPingComputer)
                          Assert.True(blnPingComputer)
                          Assert.Equal("Beep", strSound1)
                          Assert.Equal("ATH", strCommand2)
                          Assert.Equal("9600", strBaudRate)
                          Assert.Equal("Yes", strComPortCRLF)
                          Assert.True(frmStarted.ColorNoNetworkToolStripMenuItem.Checked)
                          Assert.Equal("True", strColorNoNetwork)
                      End Sub)
    End Sub

End Class
