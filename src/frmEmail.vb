''' <summary>
''' Email settings. The first tab is the email sent when the network connection is restored, the
''' second the hourly email. Both are saved on every close.
''' </summary>
Public Class frmEmail

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTo.Text = strTo
        txtFrom.Text = strFrom
        txtSubject.Text = strSubject
        txtBody.Text = strBody
        txtServer.Text = strServer
        txtPort.Text = strMailPort
        txtUsername.Text = strMailUsername
        txtPassword.Text = strMailPassword
        chkUseWindowsCredentials.Checked = (strMailUseWindowsCredentials = "True")
        chkSendComputerName.Checked = blnSendComputerName
        chkSendIpAddress.Checked = blnSendIpAddress

        txtTo2.Text = strTo2
        txtFrom2.Text = strFrom2
        txtSubject2.Text = strSubject2
        txtBody2.Text = strBody2
        txtServer2.Text = strServer2
        txtPort2.Text = strMailPort2
        txtUsername2.Text = strMailUsername2
        txtPassword2.Text = strMailPassword2
        chkUseWindowsCredentials2.Checked = (strMailUseWindowsCredentials2 = "True")
        chkSendComputerName2.Checked = blnSendComputerName2
        chkSendIpAddress2.Checked = blnSendIpAddress2
    End Sub

    Private Sub frmEmail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        strTo = txtTo.Text
        strFrom = txtFrom.Text
        strSubject = txtSubject.Text
        strBody = txtBody.Text
        strServer = txtServer.Text
        strMailPort = txtPort.Text
        strMailUsername = txtUsername.Text
        strMailPassword = txtPassword.Text
        strMailUseWindowsCredentials = chkUseWindowsCredentials.Checked.ToString
        blnSendComputerName = chkSendComputerName.Checked
        strSendComputerName = blnSendComputerName.ToString
        blnSendIpAddress = chkSendIpAddress.Checked
        strSendIpAddress = blnSendIpAddress.ToString

        strTo2 = txtTo2.Text
        strFrom2 = txtFrom2.Text
        strSubject2 = txtSubject2.Text
        strBody2 = txtBody2.Text
        strServer2 = txtServer2.Text
        strMailPort2 = txtPort2.Text
        strMailUsername2 = txtUsername2.Text
        strMailPassword2 = txtPassword2.Text
        strMailUseWindowsCredentials2 = chkUseWindowsCredentials2.Checked.ToString
        blnSendComputerName2 = chkSendComputerName2.Checked
        strSendComputerName2 = blnSendComputerName2.ToString
        blnSendIpAddress2 = chkSendIpAddress2.Checked
        strSendIpAddress2 = blnSendIpAddress2.ToString

        ' The passwords are stored encrypted. The form still closes if saving fails.
        Try
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "To", strTo)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "From", strFrom)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Subject", strSubject)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Body", strBody)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Server", strServer)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Port", strMailPort)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Username", strMailUsername)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "Password", EncryptTheText(strMailPassword))
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "UseWindowsCredentials", strMailUseWindowsCredentials)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "SendComputerName", strSendComputerName)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email", "SendIpAddress", strSendIpAddress)

            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "To", strTo2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "From", strFrom2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Subject", strSubject2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Body", strBody2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Server", strServer2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Port", strMailPort2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Username", strMailUsername2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "Password", EncryptTheText(strMailPassword2))
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "UseWindowsCredentials", strMailUseWindowsCredentials2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "SendComputerName", strSendComputerName2)
            My.Computer.Registry.SetValue(strRegistryKey & "\Email2", "SendIpAddress", strSendIpAddress2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Email Settings")
        End Try
    End Sub

    Private Sub btnTestEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestEmail.Click
        SendEmail(txtTo.Text, txtFrom.Text, txtSubject.Text, txtBody.Text, txtServer.Text, txtPort.Text, txtUsername.Text, txtPassword.Text, chkUseWindowsCredentials.Checked.ToString, chkSendComputerName.Checked, chkSendIpAddress.Checked)
    End Sub

    Private Sub btnTestEmail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestEmail2.Click
        SendEmail(txtTo2.Text, txtFrom2.Text, txtSubject2.Text, txtBody2.Text, txtServer2.Text, txtPort2.Text, txtUsername2.Text, txtPassword2.Text, chkUseWindowsCredentials2.Checked.ToString, chkSendComputerName2.Checked, chkSendIpAddress2.Checked)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
