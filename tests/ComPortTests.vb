Public Class ComPortTests

    <Fact>
    Public Sub SendShowsTheModemRepliesAndCloseSaves()
        Dim strReplies As String = ""
        Dim strMessage As String = ""
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          WhenDialogOpens(Sub(frmDialog)
                                              Dim frmPort As frmComPort = frmDialog
                                              frmPort.lstComPorts.SelectedItem = "/dev/ttyUSB9"
                                              frmPort.txtTestMessage.Text = "ATZ"
                                              frmPort.txtTestMessage2.Text = "ATH"
                                              frmPort.chkAddCRLF.Checked = True
                                              WhenDialogOpens(Sub(frmBox) strMessage = MessageBoxText(frmBox))
                                              frmPort.btnSend.PerformClick()
                                              strReplies = frmPort.txtInputFromComPort.Text
                                          End Sub)
                          frmStarted.ComPortToolStripMenuItem.PerformClick()
                      End Sub)

        Assert.Contains("ATZ" & vbCrLf & "OK", strReplies)
        Assert.Contains("ATH" & vbCrLf & "OK", strReplies)
        Assert.Contains("Message was sent", strMessage)
        Assert.Equal("/dev/ttyUSB9", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\ComPort", "Com Port", ""))
        Assert.Equal("Yes", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\ComPort", "CRLF", ""))
    End Sub

    <Fact>
    Public Sub LossSendsTheSavedCommands()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          frmStarted.SendCommandsOutComPortToolStripMenuItem.PerformClick()
                          strComPort = "/dev/ttyUSB9"
                          strBaudRate = "9600"
                          strCommand1 = "ATDT 555"
                          strCommand3 = "ATH"
                          strComPortWaitTime = "1000"
                          strComPortCRLF = "Yes"
                          blnPingComputer = True
                          strPingComputer = "nohost.invalid"

                          frmStarted.btnStart.PerformClick()

                          Assert.Contains("COM port reply: ATDT 555" & vbCrLf & "OK", frmStarted.TextBox1.Text)
                          Assert.Contains("COM port reply: ATH" & vbCrLf & "OK", frmStarted.TextBox1.Text)
                          Assert.Equal(2, Split(frmStarted.TextBox1.Text, "COM port reply").Length - 1)
                      End Sub)
    End Sub

End Class
