''' <summary>
''' Drives the main form through a monitoring session on a window thread of its own, checking its
''' reaction to a reachable and an unreachable ping target, to power saving and to close requests.
''' Each test clears the settings, opens the form with StartMain and then sets the module's shared
''' ping variables directly before calling the form's own checks, so the order of these assignments
''' and calls decides what each check sees.
''' </summary>
Public Class MonitoringTests

    <Fact>
    Public Sub LossAndRestoreAreShownLoggedAndColoured()
        RunOnUiThread(Sub()
                          Dim strLogFile As String = ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          ' The no-network colour option is turned on first; the red background
                          ' asserted after the loss depends on it.
                          frmStarted.ColorNoNetworkToolStripMenuItem.PerformClick()
                          blnPingComputer = True
                          strPingComputer = "127.0.0.1"

                          frmStarted.btnStart.PerformClick()
                          Assert.Contains("Network connection is up", IO.File.ReadAllText(strLogFile))

                          ' The .invalid top-level domain never resolves, so the next check fails,
                          ' and the message must name the host in both the text box and the log.
                          strPingComputer = "nohost.invalid"
                          frmStarted.CheckNetworkConnection()
                          Assert.Contains("Network connection lost - no response from nohost.invalid", frmStarted.TextBox1.Text)
                          Assert.Contains("Network connection lost - no response from nohost.invalid", IO.File.ReadAllText(strLogFile))
                          Assert.Equal(Color.Red, frmStarted.BackColor)

                          ' Going back to loopback turns the next check into a recovery, which is
                          ' logged as restored and sets the background back to ColorOfForm.
                          strPingComputer = "127.0.0.1"
                          frmStarted.CheckNetworkConnection()
                          Assert.Contains("Network connection restored", IO.File.ReadAllText(strLogFile))
                          Assert.Equal(ColorOfForm, frmStarted.BackColor)

                          frmStarted.btnStop.PerformClick()
                          Assert.Contains("Monitoring stopped", IO.File.ReadAllText(strLogFile))
                      End Sub)
    End Sub

    <Fact>
    Public Sub PowerSavingIsDisabledWhileMonitoring()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          frmStarted.DisablePowerSavingToolStripMenuItem.PerformClick()

                          frmStarted.btnStart.PerformClick()
                          ' The stand-in returns the state set before, here by the start.
                          Assert.Equal(PowerManagement.EXECUTION_STATE.ES_CONTINUOUS Or PowerManagement.EXECUTION_STATE.ES_DISPLAY_REQUIRED Or PowerManagement.EXECUTION_STATE.ES_SYSTEM_REQUIRED, PowerManagement.DisablePowerSaving())
                          frmStarted.btnStop.PerformClick()
                          Assert.Equal(PowerManagement.EXECUTION_STATE.ES_CONTINUOUS, PowerManagement.DisablePowerSaving())
                          Assert.DoesNotContain("power saving -", frmStarted.TextBox1.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub OnlyATaskManagerCloseIsPreventedWhenChosen()
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          ' OnFormClosing is protected, so it is called through reflection with
                          ' hand-made event arguments, and the form is not actually closed or
                          ' disposed.
                          Dim mthClosing = GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                          Dim evtTaskManager As New FormClosingEventArgs(CloseReason.TaskManagerClosing, False)
                          Dim evtUser As New FormClosingEventArgs(CloseReason.UserClosing, False)

                          mthClosing.Invoke(frmStarted, {evtTaskManager})
                          ' Without the menu option, even a task manager close is let through.
                          Assert.False(evtTaskManager.Cancel)

                          frmStarted.PreventCloseToolStripMenuItem.PerformClick()
                          mthClosing.Invoke(frmStarted, {evtTaskManager})
                          mthClosing.Invoke(frmStarted, {evtUser})
                          ' With the option on, only the TaskManagerClosing reason is cancelled,
                          ' and a user close still goes ahead.
                          Assert.True(evtTaskManager.Cancel)
                          Assert.False(evtUser.Cancel)
                      End Sub)
    End Sub

End Class
