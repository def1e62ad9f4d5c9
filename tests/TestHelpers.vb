<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Steps that the tests share. Each test runs on a thread of its own, which gets its own default
''' form instances (My.Forms), and starts from cleared settings, as a first start would.
''' </summary>
Public Module TestHelpers
    Public Const strTestKey As String = "Software\Telvelia.com\Check Network Connection"
    Public Const strSoundKey As String = "Software\sampledev.example\Check Network Connection"

    ''' <summary>The program's default form instances on this thread.</summary>
    Friend Function DefaultForms() As Global.CheckNetwork.My.MyProject.MyForms
        Return Global.CheckNetwork.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Runs the test body on a new STA thread and passes on its failure.
    ''' </summary>
    Public Sub RunOnUiThread(ByVal actTest As Action)
        Dim exFailure As Exception = Nothing
        Dim thrUi As New Threading.Thread(Sub()
                                              Try
                                                  actTest()
                                              Catch ex As Exception
                                                  exFailure = ex
                                              End Try
                                              For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                  frmOpen.Dispose()
                                              Next
                                          End Sub)
        thrUi.SetApartmentState(Threading.ApartmentState.STA)
        thrUi.IsBackground = True
        thrUi.Start()
        If Not thrUi.Join(120000) Then Throw New TimeoutException("The test's window thread did not finish.")
        If exFailure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFailure).Throw()
    End Sub

    ''' <summary>
    ''' Clears the program's registry keys and its shared variables, points the log file at a new
    ''' temporary file and returns that file's path.
    ''' </summary>
    Public Function ResetSettings() As String
        Dim strLogFile As String = IO.Path.GetTempFileName()
        Registry.CurrentUser.DeleteSubKeyTree(strTestKey, False)
        Registry.CurrentUser.DeleteSubKeyTree(strSoundKey, False)
        Registry.SetValue("HKEY_CURRENT_USER\" & strTestKey & "\LogFile", "Name", strLogFile)
        ClearSharedVariables()
        Return strLogFile
    End Function

    ''' <summary>Empties Module1's variables, as a new start of the program finds them.</summary>
    Public Sub ClearSharedVariables()
        For Each fldShared In GetType(frmMain).Assembly.GetType("CheckNetwork.Module1").GetFields()
            If Not fldShared.IsLiteral Then fldShared.SetValue(Nothing, Nothing)
        Next
    End Sub

    ''' <summary>Shows the main window as the program starts it, trial check included.</summary>
    Public Function StartMain() As frmMain
        Dim frmStarted As frmMain = DefaultForms.frmMain
        frmStarted.Show()
        Application.DoEvents()
        Return frmStarted
    End Function

    ''' <summary>
    ''' Once a new form (a dialog or message box) opens above the current one, runs actOnDialog
    ''' on it and closes it. Armed before the click that opens the dialog.
    ''' </summary>
    Public Sub WhenDialogOpens(ByVal actOnDialog As Action(Of Form))
        Dim frmBefore As Form = TopForm()
        Dim tmrWait As New Timer With {.Interval = 100}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frmTop As Form = TopForm()
                                     If frmTop Is Nothing OrElse frmTop Is frmBefore OrElse Not frmTop.Visible Then Exit Sub
                                     tmrWait.Stop()
                                     actOnDialog(frmTop)
                                     frmTop.Close()
                                 End Sub
        tmrWait.Start()
    End Sub

    Private Function TopForm() As Form
        If Application.OpenForms.Count = 0 Then Return Nothing
        Return Application.OpenForms(Application.OpenForms.Count - 1)
    End Function

    ''' <summary>The text of a message box: every text field of the box joined.</summary>
    Public Function MessageBoxText(ByVal frmBox As Form) As String
        Dim strText As String = frmBox.Text
        For Each fldText In frmBox.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fldText.FieldType Is GetType(String) Then strText = strText & " " & fldText.GetValue(frmBox)
        Next
        Return strText
    End Function

    ''' <summary>What the SMTP stand-in has received so far.</summary>
    Public Function ReceivedMail() As String
        Return IO.File.ReadAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("CHECKNETWORK_STUBS"), "smtp.log"))
    End Function
End Module
