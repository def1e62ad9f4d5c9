''' <summary>
''' Checks how the main form starts when the registration key holds the hash code of a date a set
''' number of days from today. Each test writes the key after ResetSettings and before StartMain,
''' because the form reads it while it starts.
''' </summary>
Public Class TrialTests

    <Fact>
    Public Sub LaterStartInsideTheTrialSaysTheDaysLeft()
        RunOnUiThread(Sub()
                          ResetSettings()
                          ' With the date three days ahead, the form's text box must report three
                          ' days left.
                          Registry.SetValue("HKEY_CURRENT_USER\" & strTestKey & "\Registration", "Key", DateAdd(DateInterval.Day, 3, Today).GetHashCode.ToString)
                          Assert.Contains("Trial: 3 days left", StartMain().TextBox1.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub EndedTrialOpensRegisterNowAndUnregisteredDoesNotGoOn()
        Dim strTitle As String = ""
        RunOnUiThread(Sub()
                          ResetSettings()
                          ' With the date eleven days ahead, the start must treat the trial as
                          ' ended and show the register dialog, which the watcher records and
                          ' leaves through Exit.
                          Registry.SetValue("HKEY_CURRENT_USER\" & strTestKey & "\Registration", "Key", DateAdd(DateInterval.Day, 11, Today).GetHashCode.ToString)
                          WhenDialogOpens(Sub(frmDialog)
                                              strTitle = frmDialog.Text
                                              DirectCast(frmDialog, frmRegisterNow).btnExit.PerformClick()
                                          End Sub)
                          ' StartMain blocks while the register dialog is shown; after Exit the
                          ' form comes back disposed, without having written any trial line.
                          Dim frmStarted As frmMain = StartMain()
                          Assert.True(frmStarted.IsDisposed)
                          Assert.DoesNotContain("Trial", frmStarted.TextBox1.Text)
                      End Sub)
        Assert.Equal("Check Network Software - 10 day trial has ended", strTitle)
        ' bytRegistrationIsValid is read after the thread ends and stays 0 when the user leaves
        ' unregistered.
        Assert.Equal(0, bytRegistrationIsValid)
    End Sub

End Class
