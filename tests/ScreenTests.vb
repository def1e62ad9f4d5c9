''' <summary>
''' Opens each dialog from the main form's menu and works inside it through WhenDialogOpens, which
''' must be armed before the click that shows the dialog, because that click blocks until the dialog
''' closes. The callback runs within the dialog's message loop, then closes it. Values read inside
''' the dialog are copied to variables declared outside RunOnUiThread and checked after it returns,
''' together with what the dialog saved to the registry and the module variables.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub SoundChosenInTheListIsSetShownAndSavedOnClose()
        Dim strShown As String = ""
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          WhenDialogOpens(Sub(frmDialog)
                                              Dim frmSounds As frmSound = frmDialog
                                              frmSounds.chkSound1b.Checked = True
                                              frmSounds.lstSounds.SelectedIndex = 1
                                              ' The expected text shows that checking chkSound1a
                                              ' clears chkSound1b, and that the label for sound 1
                                              ' takes the name of list item 1, Beep.
                                              frmSounds.chkSound1a.Checked = True
                                              strShown = frmSounds.lblWaveSound1.Text & " " & frmSounds.chkSound1b.Checked & " " & frmSounds.chkSound1c.Checked
                                          End Sub)
                          frmStarted.SoundToolStripMenuItem.PerformClick()
                      End Sub)

        Assert.Equal("Sound 1: Beep False False", strShown)
        Assert.Equal("Beep", strSound1)
        ' The choice is saved under strSoundKey, not strTestKey, and only as Sound1; Sound2 stays
        ' absent.
        Assert.Equal("Beep", Registry.GetValue("HKEY_CURRENT_USER\" & strSoundKey & "\Sound", "Sound1", Nothing))
        Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\" & strSoundKey & "\Sound", "Sound2", Nothing))
    End Sub

    <Fact>
    Public Sub PingFormShowsSavedValuesPingsAndSavesThemAsText()
        Dim strShown As String = ""
        Dim strMessage As String = ""
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          ' These are set before the dialog opens, so the form shows them as
                          ' loaded values; PingEmail is held as the text "True" and is shown as a
                          ' checked box.
                          strPingComputer = "127.0.0.1"
                          strPingEmail = "True"
                          blnPingComputer = True
                          WhenDialogOpens(Sub(frmDialog)
                                              Dim frmPinger As frmPing = frmDialog
                                              strShown = frmPinger.txtPing.Text & " " & frmPinger.chkPingEmail.Checked & " " & frmPinger.chkPingComputer.Checked
                                              ' This second watcher is armed inside the dialog and
                                              ' catches the message box that btnPing opens. It
                                              ' reads the box's text with MessageBoxText and
                                              ' closes it, so the click returns and the next line
                                              ' runs.
                                              WhenDialogOpens(Sub(frmBox) strMessage = MessageBoxText(frmBox))
                                              frmPinger.btnPing.PerformClick()
                                              ' Unchecking after the ping makes the saved
                                              ' PingEmail "False" while the address and
                                              ' PingComputer keep their values; all three are
                                              ' stored as strings.
                                              frmPinger.chkPingEmail.Checked = False
                                          End Sub)
                          frmStarted.PingComputerToolStripMenuItem.PerformClick()
                      End Sub)

        Assert.Equal("127.0.0.1 True True", strShown)
        Assert.Contains("Response received from 127.0.0.1", strMessage)
        Assert.Equal("127.0.0.1", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\Ping", "PingAddress", Nothing))
        Assert.Equal("False", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\Ping", "PingEmail", Nothing))
        Assert.Equal("True", Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\Ping", "PingComputer", Nothing))
    End Sub

    <Fact>
    Public Sub LogFileConfirmedInTheDialogIsTestWrittenAndSaved()
        ' A GUID-named path in the temp folder does not exist yet, so the test write into it has
        ' to create the file.
        Dim strNewLog As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim strLabel As String = ""
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          ' Removing the LogFile key that ResetSettings wrote lets the first
                          ' opening of the dialog start with no saved name.
                          Registry.CurrentUser.DeleteSubKeyTree(strTestKey & "\LogFile")
                          WhenDialogOpens(Sub(frmDialog) strLabel = DirectCast(frmDialog, frmLogLocation).lblNewLocation.Text)
                          frmStarted.LogFileLocationToolStripMenuItem.PerformClick()
                          ' Closing the dialog without pressing Change saves nothing, so the Name
                          ' value stays absent.
                          Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\LogFile", "Name", Nothing))

                          WhenDialogOpens(Sub(frmDialog)
                                              ' btnChange opens a save-file dialog, which becomes
                                              ' the next top form. Its name box is found by its
                                              ' default text and its Save button by its caption,
                                              ' at any depth.
                                              WhenDialogOpens(Sub(frmFile)
                                                                  FindControl(frmFile, "Check Network Connection.txt").Text = strNewLog
                                                                  DirectCast(FindControl(frmFile, "Save"), Button).PerformClick()
                                                              End Sub)
                                              DirectCast(frmDialog, frmLogLocation).btnChange.PerformClick()
                                              strLabel = DirectCast(frmDialog, frmLogLocation).lblNewLocation.Text
                                          End Sub)
                          frmStarted.LogFileLocationToolStripMenuItem.PerformClick()
                          Assert.Contains("New File: " & strNewLog, frmStarted.TextBox1.Text)
                      End Sub)

        Assert.Equal("New Location: " & strNewLog, strLabel)
        Assert.Equal(strNewLog, strLogFileLocation)
        ' Confirming the file sets the label, strLogFileLocation and the registry to the same
        ' path, and writes a test line into the new file.
        Assert.Contains("Test write.", IO.File.ReadAllText(strNewLog))
        Assert.Equal(strNewLog, Registry.GetValue("HKEY_CURRENT_USER\" & strTestKey & "\LogFile", "Name", Nothing))
    End Sub

    <Fact>
    Public Sub HelpTextIsFilledInAndReadOnly()
        Dim rtbHelp As RichTextBox = Nothing
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          WhenDialogOpens(Sub(frmDialog) rtbHelp = DirectCast(frmDialog, frmHelp).RichTextBox1)
                          frmStarted.ViewHelpToolStripMenuItem.PerformClick()
                          ' The help text has to mention the 60-second check interval and
                          ' autostart, and must not be editable.
                          Assert.Contains("checked every 60 seconds", rtbHelp.Text)
                          Assert.Contains("autostart", rtbHelp.Text)
                          Assert.True(rtbHelp.ReadOnly)
                      End Sub)
    End Sub

    <Fact>
    Public Sub EmptyRegistrationCodeSendsNothing()
        Dim blnEnabled As Boolean
        RunOnUiThread(Sub()
                          ResetSettings()
                          Dim frmStarted As frmMain = StartMain()
                          WhenDialogOpens(Sub(frmDialog)
                                              ' Clicking with an empty code leaves the button
                                              ' enabled, which this test takes as nothing having
                                              ' been sent.
                                              DirectCast(frmDialog, frmRegisterNow).btnRegistrationCode.PerformClick()
                                              blnEnabled = DirectCast(frmDialog, frmRegisterNow).btnRegistrationCode.Enabled
                                          End Sub)
                          frmStarted.RegisterToolStripMenuItem.PerformClick()
                      End Sub)
        Assert.True(blnEnabled)
    End Sub

    ''' <summary>The control, at any depth, whose text is strText.</summary>
    Private Function FindControl(ByVal ctlParent As Control, ByVal strText As String) As Control
        ' The search is depth first in Controls order: a child's own text is tested before its
        ' descendants, the first match wins, and Nothing comes back when no control matches.
        For Each ctlChild As Control In ctlParent.Controls
            If ctlChild.Text = strText Then Return ctlChild
            Dim ctlFound As Control = FindControl(ctlChild, strText)
            If ctlFound IsNot Nothing Then Return ctlFound
        Next
        Return Nothing
    End Function

End Class
