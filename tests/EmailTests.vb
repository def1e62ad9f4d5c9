Public Class EmailTests

    <Fact>
    Public Sub TestEmailOfEachTabIsSentAndSettingsComeBack()
        Dim strStamp As String = Guid.NewGuid().ToString()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          WhenDialogOpens(Sub(frmDialog)
                                              Dim frmSettings As frmEmail = frmDialog
                                              frmSettings.txtTo.Text = "restored@example.invalid"
                                              frmSettings.txtFrom.Text = "app@example.invalid"
                                              frmSettings.txtSubject.Text = "Restored " & strStamp
                                              frmSettings.txtServer.Text = "127.0.0.1"
                                              frmSettings.txtPort.Text = "2525"
                                              frmSettings.txtUsername.Text = "user"
                                              frmSettings.txtPassword.Text = "secret1"
                                              frmSettings.chkSendComputerName.Checked = True
                                              frmSettings.chkSendIpAddress.Checked = True
                                              frmSettings.btnTestEmail.PerformClick()

                                              frmSettings.TabControl1.SelectedIndex = 1
                                              frmSettings.txtFrom2.Text = "app@example.invalid"
                                              frmSettings.txtSubject2.Text = "Hourly " & strStamp
                                              frmSettings.txtServer2.Text = "127.0.0.1"
                                              frmSettings.txtPort2.Text = "2525"
                                              frmSettings.btnTestEmail2.PerformClick()
                                              frmSettings.txtTo2.Text = "hourly@example.invalid"
                                              frmSettings.btnTestEmail2.PerformClick()
                                              frmSettings.chkUseWindowsCredentials2.Checked = True
                                          End Sub)
                          frmStarted.EmailSettingsToolStripMenuItem.PerformClick()

                          Assert.Contains("Email sent to restored@example.invalid", frmStarted.TextBox1.Text)
                          Assert.Contains("Email error", frmStarted.TextBox1.Text)
                          Assert.Contains("Email sent to hourly@example.invalid", frmStarted.TextBox1.Text)
                          Assert.Contains("Subject: Restored " & strStamp, ReceivedMail())
                          Assert.Contains("Computer name: " & Environment.MachineName, ReceivedMail())
                          Assert.Contains("IP address: ", ReceivedMail())
                          Assert.Contains("Subject: Hourly " & strStamp, ReceivedMail())
                          Assert.NotEqual("secret1", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\Email", "Password", ""))
                      End Sub)

        ClearSharedVariables()
        RunOnUiThread(Sub()
                          StartMain()
                          Assert.Equal("secret1", strMailPassword)
                          Assert.Equal("Restored " & strStamp, strSubject)
                          Assert.True(blnSendIpAddress)
                          Assert.Equal("hourly@example.invalid", strTo2)
                          Assert.Equal("True", strMailUseWindowsCredentials2)
                      End Sub)
    End Sub

    <Fact>
    Public Sub FailingPingAndRestoreSendSetOne()
        Dim strStamp As String = Guid.NewGuid().ToString()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          frmStarted.SendNetConnectRestoredEmailToolStripMenuItem.PerformClick()
                          strTo = "restored@example.invalid"
                          strFrom = "app@example.invalid"
                          strSubject = "Set one " & strStamp
                          strServer = "127.0.0.1"
                          strMailPort = "2525"
                          strPingEmail = "True"
                          blnPingComputer = True
                          strPingComputer = "nohost.invalid"

                          frmStarted.btnStart.PerformClick()
                          Assert.Contains("No response from nohost.invalid", ReceivedMail())

                          strPingComputer = "127.0.0.1"
                          frmStarted.CheckNetworkConnection()
                          Assert.Equal(2, Split(ReceivedMail(), "Subject: Set one " & strStamp).Length - 1)
                      End Sub)
    End Sub

    <Fact>
    Public Sub HourlyEmailIsSentOnceAnHourWhileUp()
        Dim strStamp As String = Guid.NewGuid().ToString()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          frmStarted.SendHourlyEmailImOkToolStripMenuItem.PerformClick()
                          strTo2 = "hourly@example.invalid"
                          strFrom2 = "app@example.invalid"
                          strSubject2 = "Hourly " & strStamp
                          strServer2 = "127.0.0.1"
                          strMailPort2 = "2525"

                          frmStarted.btnStart.PerformClick()
                          Assert.DoesNotContain(strStamp, ReceivedMail())

                          frmStarted.datNextHourlyEmail = Now
                          frmStarted.CheckNetworkConnection()
                          frmStarted.CheckNetworkConnection()
                          Assert.Equal(1, Split(ReceivedMail(), "Subject: Hourly " & strStamp).Length - 1)
                      End Sub)
    End Sub

End Class
