Public Class frmComPort

    Private Sub frmComPort_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Turning the timer off here also ends any wait loop still running in btnSend_Click. The
        ' settings are saved on every close, including File > Exit.
        Timer1.Enabled = False 'turn time off

        'Save com port settings
        SaveComPortSettings()

    End Sub

    Private Sub frmComPort_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim intRow As Integer
        Dim intTime As Integer
        Dim strPortName As String

        txtInputFromComPort.Enabled = False

        lstComPorts.Items.Clear()

        'List ports
        For Each strPortName In My.Computer.Ports.SerialPortNames
            lstComPorts.Items.Add(strPortName)
        Next

        'If items were added to list, set selected index to first row in list
        If lstComPorts.Items.Count > 0 Then
            ' Start on the first port. A saved port found below replaces this choice.
            lstComPorts.SelectedIndex = 0
        End If

        'If a saved value is in list box, make it selected
        For intRow = 0 To lstComPorts.Items.Count - 1
            If strComPort = lstComPorts.Items(intRow) Then
                lstComPorts.SelectedIndex = intRow
            End If
        Next

        'Add Baud Rate options to list box
        lstBaudRate.Items.Clear()
        lstBaudRate.Items.Add("300")
        lstBaudRate.Items.Add("600")
        lstBaudRate.Items.Add("1200")
        lstBaudRate.Items.Add("2400")
        lstBaudRate.Items.Add("4800")
        lstBaudRate.Items.Add("9600")
        lstBaudRate.Items.Add("14400")
        lstBaudRate.Items.Add("19200")
        lstBaudRate.Items.Add("38400")
        lstBaudRate.Items.Add("57600")
        lstBaudRate.Items.Add("115200")
        lstBaudRate.Items.Add("128000")

        ' Index 5 is 9600 only while the list above keeps this order.
        lstBaudRate.SelectedIndex = 5 '(9600)

        'Load choices in list box
        For intRow = 0 To lstBaudRate.Items.Count - 1
            If strBaudRate = lstBaudRate.Items(intRow) Then
                lstBaudRate.SelectedIndex = intRow
            End If
        Next

        'Load list box
        lstTime.Items.Clear()
        For intTime = 1 To 60
            ' The items are strings, so the saved value is matched as text.
            lstTime.Items.Add(intTime.ToString) 'Issue 190
        Next
        lstTime.SelectedIndex = 0
        'If delay time was saved, display it
        intTime = Val(strComPortWaitTime)
        If intTime > 0 Then 'Issue 190
            ' The saved wait time is in milliseconds, so 5000 selects "5". A value not in the 1 to
            ' 60 list leaves the 1 second default selected.
            intTime = intTime / 1000
        End If
        For intRow = 0 To lstTime.Items.Count - 1
            If intTime.ToString = lstTime.Items(intRow) Then 'Issue 190
                lstTime.SelectedIndex = intRow
            End If
        Next

        'Default command to place into first message
        txtTestMessage.Text = "ATDT 555-555-5555"

        'Make sure these textboxes are empty at startup
        txtTestMessage2.Text = ""
        txtTestMessage3.Text = ""
        txtTestMessage4.Text = ""

        'Display saved commands
        If strCommand1 <> "" Then
            ' An empty saved command keeps the default dial string in the first box.
            txtTestMessage.Text = strCommand1
        End If
        If strCommand2 <> "" Then
            txtTestMessage2.Text = strCommand2
        End If
        If strCommand3 <> "" Then
            txtTestMessage3.Text = strCommand3
        End If
        If strCommand4 <> "" Then
            txtTestMessage4.Text = strCommand4
        End If


        'If add CRLF was previously saved as Yes then include it
        If strComPortCRLF = "Yes" Then
            chkAddCRLF.Checked = True
        Else
            chkAddCRLF.Checked = False
        End If


    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click

        ' The button stays disabled because DoEvents during the waits still handles clicks, and a
        ' second Send would start a nested send on the same port.
        btnSend.Enabled = False
        btnSend.Text = "Please wait"
        txtInputFromComPort.Enabled = True
        txtInputFromComPort.Text = ""

        Try
            'Open com port and send message
            Using sp As IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(lstComPorts.SelectedItem, lstBaudRate.SelectedItem)


                ' Raise DTR so that a modem waiting for a ready terminal accepts the commands.
                sp.DtrEnable = True

                If chkAddCRLF.Checked Then 'Issue 160
                    sp.Write(txtTestMessage.Text & vbCrLf)

                    ' ReadExisting only returns bytes already received, so right after a write it
                    ' often returns little or nothing.
                    txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                Else

                    sp.Write(txtTestMessage.Text)

                    txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                End If

                ' Convert the chosen seconds to milliseconds, for example "5" gives 5000.
                Timer1.Interval = Val(lstTime.SelectedItem) * 1000

                'Send command 2 without support for multi-line answers!
                'If reading answer back is concern use Timer instead with ReadExisting() method
                If txtTestMessage2.Text <> "" Then
                    Timer1.Enabled = True
                    ' DoEvents keeps the message loop running so that Timer1_Tick can fire and end
                    ' this wait. Without it the loop would never exit.
                    While (Timer1.Enabled = True)
                        'wait
                        Application.DoEvents()
                    End While

                    'send command
                    If chkAddCRLF.Checked Then 'Issue 160
                        sp.Write(txtTestMessage2.Text & vbCrLf)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    Else

                        sp.Write(txtTestMessage2.Text)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    End If

                End If

                'Send command 3 without support for multi-line answers! 
                'If reading answer is concern use Timer instead with ReadExisting() method
                If txtTestMessage3.Text <> "" Then
                    Timer1.Enabled = True
                    While (Timer1.Enabled = True)
                        'wait
                        Application.DoEvents()
                    End While

                    'send command
                    If chkAddCRLF.Checked Then 'Issue 160
                        sp.Write(txtTestMessage3.Text & vbCrLf)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    Else

                        sp.Write(txtTestMessage3.Text)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    End If
                End If

                'Send command 4 without support for multi-line answers!
                'If reading answer is concern use Timer instead with ReadExisting() method
                If txtTestMessage4.Text <> "" Then
                    Timer1.Enabled = True
                    While (Timer1.Enabled = True)
                        'wait
                        Application.DoEvents()
                    End While

                    'send command
                    If chkAddCRLF.Checked Then 'Issue 160
                        sp.Write(txtTestMessage4.Text & vbCrLf)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    Else

                        sp.Write(txtTestMessage4.Text)

                        txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                    End If
                End If

                'Listen for more responses for modem or router
                Timer1.Interval = 11000 'Wait length of time before Timer executes
                Timer1.Enabled = True   'Enable timer

                'Wait until Timer is finished
                While (Timer1.Enabled = True)
                    'wait
                    Application.DoEvents()
                End While

                txtInputFromComPort.Text = txtInputFromComPort.Text & sp.ReadExisting()

                ' Put the caret after the last reply.
                txtInputFromComPort.SelectionStart = txtInputFromComPort.TextLength

                sp.Close()

                MsgBox("Message was sent", vbInformation, "Send")

            End Using

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Send")

        End Try

        btnSend.Text = "Send"
        btnSend.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Every wait loop in btnSend_Click spins until this line turns the timer off, so each wait
        ' lasts exactly one interval.
        Timer1.Enabled = False 'Timer finished
    End Sub

    Private Sub lstTime_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstTime.SelectedIndexChanged

        ' Use the singular label for one second.
        If lstTime.SelectedItem = "1" Then
            lblSeconds.Text = "1 second"
        Else
            lblSeconds.Text = lstTime.SelectedItem & " seconds"
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveComPortSettings()

        ' With no ports listed there is no selection, so an empty name is stored.
        If lstComPorts.Items.Count > 0 Then
            strComPort = lstComPorts.SelectedItem

        Else
            strComPort = ""
        End If

        strBaudRate = lstBaudRate.SelectedItem

        strCommand1 = txtTestMessage.Text
        strCommand2 = txtTestMessage2.Text
        strCommand3 = txtTestMessage3.Text
        strCommand4 = txtTestMessage4.Text

        ' Store milliseconds, for example "5" gives 5000. The load step divides by 1000.
        strComPortWaitTime = Val(lstTime.SelectedItem) * 1000

        'Save checkbox add crlf
        If chkAddCRLF.Checked Then
            ' This must match the "Yes" test when the form loads. Any other value loads as
            ' unchecked.
            strComPortCRLF = "Yes"
        Else
            strComPortCRLF = "No"
        End If


        ' A registry failure only shows a message and does not stop the form from closing.
        Try

            'save in registry
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Com Port", strComPort)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Baud Rate", strBaudRate)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Command1", strCommand1)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Command2", strCommand2)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Command3", strCommand3)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Command4", strCommand4)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "Wait Time", strComPortWaitTime)


            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\ComPort", "CRLF", strComPortCRLF)

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Save Com Port Settings")
        End Try

    End Sub

End Class
