' Shared helpers and settings used by the program's forms. Public fields hold the settings as
' strings, which the methods read to play the two alert sounds, write status lines to the main
' window and the log file, send email and keep the computer awake. SendEmail can append the
' computer name and the result of GetIpAddress to the message body. It reports success or failure
' only through WriteToLog, so strLogFileLocation must be set for those results to reach the file
' and not just the window.
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography

Module Module1


    ''' <summary>
    ''' Wraps the Windows call that says whether the system and display must stay on. The private
    ''' constructor means only the shared methods can be used.
    ''' </summary>
    Public Class PowerManagement
        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The values match the Windows execution-state flags, and Flags lets them be combined with
        ''' Or.
        ''' </summary>
        <Flags()>  _
        Public Enum EXECUTION_STATE
            ES_CONTINUOUS = &H80000000
            ES_USER_PRESENT = &H4
            ES_DISPLAY_REQUIRED = &H2
            ES_SYSTEM_REQUIRED = &H1
        End Enum

        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        Private Class NativeMethods
            ''' <summary>
            ''' Returns the thread's previous execution state, or zero if the call fails.
            ''' </summary>
            <DllImport("kernel32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>  _
            Friend Shared Function SetThreadExecutionState(ByVal esFlags As EXECUTION_STATE) As EXECUTION_STATE
            End Function
        End Class


        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        Public Shared Function DisablePowerSaving() As EXECUTION_STATE
            ' With ES_CONTINUOUS the request stays in force until the next call, instead of only
            ' resetting the idle timer once. The setting belongs to the calling thread.
            Return NativeMethods.SetThreadExecutionState(EXECUTION_STATE.ES_DISPLAY_REQUIRED Or EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_CONTINUOUS)
        End Function


        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        '************************************************************************************************************
        Public Shared Function EnablePowerSaving() As EXECUTION_STATE
            ' ES_CONTINUOUS on its own clears the display and system flags set earlier, so sleep
            ' and screen blanking can resume. Call it on the same thread that called
            ' DisablePowerSaving.
            Return NativeMethods.SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS)
        End Function


    End Class

    ''' <summary>
    ''' Each holds either one of the system sound names matched in PlaySound1 and PlaySound2 or a
    ''' path to a sound file. An empty string means that method's default.
    ''' </summary>
    Public strSound1 As String, strSound2 As String
    ''' <summary>
    ''' Settings for the first email. The port is kept as text and converted with Val in SendEmail,
    ''' and the credentials flag counts only when it is exactly "True".
    ''' </summary>
    Public strTo As String, strFrom As String, strSubject As String, strBody As String, strServer As String, strMailUsername As String, strMailPassword As String, strMailPort As String, strMailUseWindowsCredentials As String
    ''' <summary>
    ''' Settings for the second email, in the same layout as the first set.
    ''' </summary>
    Public strTo2 As String, strFrom2 As String, strSubject2 As String, strBody2 As String, strServer2 As String, strMailUsername2 As String, strMailPassword2 As String, strMailPort2 As String, strMailUseWindowsCredentials2 As String
    Public strDisablePowerSaving As String, strPreventClose As String, strMinimizedToNormal As String, strColorNoNetwork As String, strLogFileLocation As String, strSendHourlyEmailImOk As String, strSendComputerName As String, strSendComputerName2 As String, strSendIpAddress As String, strSendIpAddress2 As String, strSendNetConnectRestoredEmail As String
    Public strComPort As String, strBaudRate As String, strCommand1 As String, strCommand2 As String, strCommand3 As String, strCommand4 As String, strComPortWaitTime As String, strComPortCRLF As String, strSendCommandsOutComPort As String
    Public strPingIt As String, strPingEmail As String, strPingComputer As String

    Public blnPingComputer As Boolean, blnSendComputerName As Boolean, blnSendComputerName2 As Boolean, blnSendIpAddress As Boolean, blnSendIpAddress2 As Boolean, blnChangeFormTitle As Boolean
    Public bytRegistrationIsValid As Byte
    Public ColorOfForm As Color


    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    Public Sub PlaySound1()
        ' The default is written back to the field, so later reads also see "Hand".
        If strSound1 = "" Then strSound1 = "Hand"
        Select Case strSound1
            Case Is = "Asterisk"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
            Case Is = "Beep"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Case Is = "Exclamation"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
            Case Is = "Hand"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Hand)
            Case Is = "Question"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Question)
            ' Any other value is treated as a file path. My.Computer.Audio.Play plays only .wav
            ' files, so a missing file or another format throws and lands in the Catch.
            Case Else
                Try
                    My.Computer.Audio.Play(strSound1)
                Catch ex As Exception
                    ' The error goes only to the window, not to the log file.
                    frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " - Error playing Sound 1" & vbCrLf
                End Try
        End Select

    End Sub


    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    Public Sub PlaySound2()
        ' Same logic as PlaySound1, but the default for an empty setting is "Exclamation".
        If strSound2 = "" Then strSound2 = "Exclamation"
        Select Case strSound2
            Case Is = "Asterisk"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
            Case Is = "Beep"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Case Is = "Exclamation"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
            Case Is = "Hand"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Hand)
            Case Is = "Question"
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Question)
            Case Else
                Try
                    My.Computer.Audio.Play(strSound2)
                Catch ex As Exception
                    frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " - Error playing Sound 2" & vbCrLf
                End Try
        End Select

    End Sub

    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    Public Function EncryptTheText(strText As String) As String
        ' This passphrase must match the one in DecryptTheText, or text saved with one cannot be
        ' read back with the other.
        Dim strPassword As String = "ENCRYPTION_PASSWORD_PLACEHOLDER"
        Dim Tdes As New Simple3Des(strPassword)
        Dim CipherText As String = Tdes.EncryptData(strText)
        Return CipherText
    End Function

    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    Public Function DecryptTheText(strText As String) As String
        Dim strPassword As String = "ENCRYPTION_PASSWORD_PLACEHOLDER"
        Dim Tdes As New Simple3Des(strPassword)
        ' Expects text produced by EncryptTheText.
        Dim PlainText As String = Tdes.DecryptData(strText)

        Return PlainText
    End Function

    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    '************************************************************************************************************
    Public Function GetIpAddress() As String

        ' Declares 11 slots (0 to 10), but only 0 to 9 get the "N," placeholder, so slot 10 stays
        ' Nothing. Array.Sort puts Nothing first and Array.Reverse moves it last, where the read
        ' loop never reaches. Each entry builds up as "flag,IP,description,gateway,...", and its
        ' first character acts as a rank.
        Dim ServerAdapterAddresses(10) As String
        Dim intLoop1 As Integer
        For intLoop1 = 0 To 9
            ServerAdapterAddresses(intLoop1) = "N,"
        Next

        Dim strFull As String = ""
        Dim strFull2 As String = ""
        Dim Num As Integer, Num2 As Integer, Num3 As Integer
        Dim strSend As String = ""

        Dim strChar As String = ""
        Num = 0
        Num2 = 0
        Num3 = 0
        Dim NumOnly As Integer = 0

        Try
            Dim strHostName As String
            strHostName = System.Net.Dns.GetHostName()
            Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(strHostName)

            Dim AddrList As System.Net.IPAddress() = ipEntry.AddressList()

            ' Each IPv4 address gets its own slot. IPv6 addresses are skipped.
            For Each IPAddress As System.Net.IPAddress In AddrList


                If (IPAddress.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork) Then


                    ServerAdapterAddresses(Num) = ServerAdapterAddresses(Num) & IPAddress.ToString & ","
                    ' Searches every adapter for the one that owns this address, to get its
                    ' description and gateways.
                    For Each n As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                        For Each u As UnicastIPAddressInformation In n.GetIPProperties().UnicastAddresses
                            If (u.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork AndAlso _
                                IPAddress.Equals(u.Address)) Then
                                strFull2 = n.Description
                                ServerAdapterAddresses(Num) = ServerAdapterAddresses(Num) & strFull2 & ","

                                ' A "VIRTUAL" match lowers the rank character by one, for example
                                ' "N" becomes "M". A loopback match lowers it again, so a virtual
                                ' loopback adapter ends at "L". The search covers the whole entry,
                                ' including the description just added.
                                Num2 = InStr(UCase(ServerAdapterAddresses(Num)), "VIRTUAL")
                                If Num2 > 0 Then
                                    strChar = Mid(ServerAdapterAddresses(Num), 1, 1)
                                    NumOnly = Asc(strChar)
                                    NumOnly = NumOnly - 1
                                    strChar = Chr(NumOnly)
                                    ServerAdapterAddresses(Num) = strChar & Mid(ServerAdapterAddresses(Num), 2)
                                End If
                                Num2 = InStr(UCase(ServerAdapterAddresses(Num)), "LOOPBACK")
                                If Num2 > 0 Then
                                    strChar = Mid(ServerAdapterAddresses(Num), 1, 1)
                                    NumOnly = Asc(strChar)
                                    NumOnly = NumOnly - 1
                                    strChar = Chr(NumOnly)
                                    ServerAdapterAddresses(Num) = strChar & Mid(ServerAdapterAddresses(Num), 2)
                                End If

                                Dim ipInterfaceProperties As IPInterfaceProperties = n.GetIPProperties()
                                For Each gatewayIpAddressInformation As System.Net.NetworkInformation.GatewayIPAddressInformation In ipInterfaceProperties.GatewayAddresses
                                    ' Each gateway raises the rank by one, so an adapter with one
                                    ' gateway goes from "N" to "O", and one with two gateways goes
                                    ' to "P".
                                    ServerAdapterAddresses(Num) = ServerAdapterAddresses(Num) & gatewayIpAddressInformation.Address.ToString & ","
                                    strChar = Mid(ServerAdapterAddresses(Num), 1, 1)
                                    NumOnly = Asc(strChar)
                                    NumOnly = NumOnly + 1
                                    strChar = Chr(NumOnly)
                                    ServerAdapterAddresses(Num) = strChar & Mid(ServerAdapterAddresses(Num), 2)
                                Next

                            End If
                        Next
                    Next
                    Num += 1
                    ' Caps the index so writes stay within the ten initialized slots.
                    If Num > 9 Then Num = 9
                End If

            Next
            ' Sorting and then reversing gives descending order by rank character. Adapters with
            ' gateways come first, plain ones next and virtual or loopback ones last, with ties
            ' ordered by the IP text.
            Array.Sort(ServerAdapterAddresses)
            Array.Reverse(ServerAdapterAddresses)
            strFull = ""
            For intLoop1 = 0 To 9
                If ServerAdapterAddresses(intLoop1) = "N," Then
                    'do nothing
                Else
                    strChar = ServerAdapterAddresses(intLoop1)
                    Dim [String] = Split(strChar, ",")
                    ' Num is now the count of IPv4 addresses found, capped at 9. With a single
                    ' address only the IP is kept; otherwise each line is IP, tab, description.
                    If Num = 1 Then
                        strFull = strFull & [String](1) & vbCrLf
                    Else
                        strFull = strFull & [String](1) & vbTab & [String](2) & vbCrLf
                    End If
                End If
            Next

            ' The first line is always kept, even if it is virtual. Later lines are dropped when
            ' they contain VIRTUAL or LOOPBACK. Because strFull ends with vbCrLf, Split yields a
            ' trailing empty element, which is kept and counted.
            Dim [StringFull] = Split(strFull, vbCrLf)
            strSend = StringFull(0) & vbCrLf
            Num = 1
            For intLoop1 = 1 To [StringFull].Length - 1
                Num2 = InStr(UCase([StringFull](intLoop1)), "VIRTUAL")
                Num3 = InStr(UCase([StringFull](intLoop1)), "LOOPBACK")
                If Num2 < 1 And Num3 < 1 Then
                    strSend = strSend & [StringFull](intLoop1) & vbCrLf
                    Num += 1
                End If
            Next

            If Num = 2 Then
                Num2 = InStr(strSend, vbTab)
                If Num2 > 0 Then
                    strSend = Mid(strSend, 1, Num2 - 1)
                End If
            End If


        Catch ex As Exception
            ' After an error, the result is whatever strSend held at that point, which is "" if
            ' the failure came before the lines were built.
            frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " Get IP address - " & ex.Message & vbCrLf
        End Try
        Return strSend

    End Function

    '************************************************************************************************************
    '************************************************************************************************************
    ' The program's own registry key. The settings of each form are kept in a subkey of it.
    Public Const strRegistryKey As String = "HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection"

    '************************************************************************************************************
    '************************************************************************************************************
    ' A status line in the main window, and the same line appended to the log file.
    Public Sub WriteToLog(ByVal strText As String)
        ' The window line is written first, so it still appears when the file write fails.
        frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " - " & strText & vbCrLf
        Try
            ' AppendAllText creates the file if it is missing. An empty or invalid path throws,
            ' and that error is shown only in the window.
            System.IO.File.AppendAllText(strLogFileLocation, Now() & " - " & strText & vbCrLf)
        Catch ex As Exception
            frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " - Error writing to log file - " & ex.Message & vbCrLf
        End Try
    End Sub

    '************************************************************************************************************
    '************************************************************************************************************
    ' Every email goes out here: the restored email, the hourly email and the test emails.
    Public Sub SendEmail(ByVal strMailTo As String, ByVal strMailFrom As String, ByVal strMailSubject As String, ByVal strMailBody As String, ByVal strMailServer As String, ByVal strPort As String, ByVal strUsername As String, ByVal strPassword As String, ByVal strUseWindowsCredentials As String, ByVal blnComputerName As Boolean, ByVal blnIpAddress As Boolean)
        Try
            ' The name and IP address go after the caller's body, each on its own line.
            If blnComputerName Then strMailBody = strMailBody & vbCrLf & "Computer name: " & My.Computer.Name
            If blnIpAddress Then strMailBody = strMailBody & vbCrLf & "IP address: " & GetIpAddress()

            ' Val reads leading digits, so "587" gives 587 and "" gives 0. Using disposes the
            ' client once the send finishes or fails.
            Using smtp As New System.Net.Mail.SmtpClient(strMailServer, Val(strPort))
                ' Only the exact text "True" selects Windows credentials. Any other value, "true"
                ' included, uses the username and password.
                If strUseWindowsCredentials = "True" Then
                    smtp.UseDefaultCredentials = True
                Else
                    smtp.Credentials = New System.Net.NetworkCredential(strUsername, strPassword)
                End If
                ' Server, authentication or address failures throw and are written to the log
                ' below. The caller is not told whether sending worked.
                smtp.Send(strMailFrom, strMailTo, strMailSubject, strMailBody)
            End Using
            WriteToLog("Email sent to " & strMailTo)
        Catch ex As Exception
            WriteToLog("Email error - " & ex.Message)
        End Try
    End Sub

End Module
