' Lets the user ping a typed host and keeps the ping settings between runs in the strPingComputer,
' strPingEmail and blnPingComputer variables. Loading fills the text box and two check boxes from
' them, the check box handlers write them back on each change, and closing copies the text box
' into strPingComputer and saves all three to the current user's registry.
Option Strict On
Option Explicit On

Public Class frmPing

    Private Sub btnPing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPing.Click
        Try
            ' Errors such as a name that cannot be resolved raise an exception, which the Catch
            ' shows instead of the "NOT received" message.
            Dim blnPingResult As Boolean = My.Computer.Network.Ping(txtPing.Text)

            If blnPingResult = True Then
                MsgBox("Response received from " & txtPing.Text, MsgBoxStyle.Information, "Ping")
            Else
                MsgBox("Response NOT received from " & txtPing.Text, MsgBoxStyle.Exclamation, "Ping")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Ping")
        End Try
    End Sub

    Private Sub frmPing_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The address is copied first so the stored variable matches what is saved, even if the
        ' registry write fails.
        strPingComputer = txtPing.Text

        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Ping", "PingAddress", strPingComputer)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Ping", "PingEmail", strPingEmail)

            If blnPingComputer = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Ping", "PingComputer", "True")
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Ping", "PingComputer", "False")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Ping Settings")
        End Try
    End Sub

    Private Sub frmPing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty stored address leaves the text box at its designer default.
        If strPingComputer <> "" Then
            txtPing.Text = strPingComputer
        End If

        'Email
        If strPingEmail = "True" Then
            ' Any stored value other than exactly "True" leaves the box unchecked.
            chkPingEmail.Checked = True
        Else
            chkPingEmail.Checked = False
        End If

        'Enable
        If blnPingComputer = True Then
            chkPingComputer.Checked = True
        Else
            chkPingComputer.Checked = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub chkPingComputer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPingComputer.CheckedChanged
        If chkPingComputer.Checked = True Then
            blnPingComputer = True
        Else
            blnPingComputer = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub chkPingEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPingEmail.CheckedChanged
        If chkPingEmail.Checked = True Then
            ' The email flag is stored as the text "True" or "False", the form that the load
            ' handler compares against.
            strPingEmail = "True"
        Else
            strPingEmail = "False"
        End If
    End Sub
End Class
