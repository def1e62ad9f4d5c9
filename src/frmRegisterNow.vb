''' <summary>
''' Handles entry and checking of a registration code. Submitting a code either matches it locally
''' against a fixed encrypted value, or sends it to a web page in the hidden browser whose loaded
''' text is then read in DocumentCompleted. A valid result sets the shared bytRegistrationIsValid
''' flag to 1, or 2 for reset codes, and writes a key to the current user's registry. The submit
''' button stays disabled while a check is pending and is re-enabled only when a check fails.
''' </summary>
Public Class frmRegisterNow

    Private Sub btnRegisterNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterNow.Click
        Process.Start("https://www.telvelia.com/CheckNetwork/")

    End Sub

    ''' <summary>
    ''' Set when the submitted code contains a capital "O"; only Load clears it, so it changes how
    ''' the next valid reply is stored.
    ''' </summary>
    Dim blnSpecialResetCode As Boolean

    Private Sub frmRegisterNow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If blnChangeFormTitle = True Then
            Me.Text = "Check Network Software"
        End If
        txtRegisterNow.Text = "https://www.telvelia.com/CheckNetwork/"
        bytRegistrationIsValid = 0
        blnSpecialResetCode = False
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub btnRegistrationCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrationCode.Click
        ' An empty code does nothing, so the button stays enabled.
        If txtRegistrationCode.Text <> "" Then
            btnRegistrationCode.Enabled = False
            ' A code matching this encrypted value is accepted locally, with no web request.
            If EncryptTheText(txtRegistrationCode.Text) = "4X/Tksm2km7QveH2M/XSPk2recbgqobbCohsxekTJjt3Uf7/17QBvOCM6fdTfoOT" Then
                SpecialProblemCodeEntered()
                Exit Sub
            End If
            If txtRegistrationCode.Text.Contains("O") = True Then
                blnSpecialResetCode = True
            End If
            Try
                ' Navigate returns before the page loads; the reply is handled in
                ' WebBrowser1_DocumentCompleted.
                WebBrowser1.Navigate("https://www.telvelia.com/CheckNetwork/register.php?KEY=" & txtRegistrationCode.Text)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Submit Registration Code")
                btnRegistrationCode.Enabled = True
            End Try

        End If
    End Sub

    Private Sub SpecialProblemCodeEntered()
        MsgBox("Code is valid.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Submit Registration Code")
        bytRegistrationIsValid = 1
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Registration", "Key", "2066794121")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Save Registry Setting")
        End Try

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim IsValidResponse As Integer
        ' InStr gives a 1-based position, or 0 when absent, and "Yes" is checked before "No", so a
        ' reply containing both counts as valid.
        Dim strResponse As String = WebBrowser1.Document.Body.InnerText
        IsValidResponse = InStr(strResponse, "Yes")
        If IsValidResponse > 0 Then
            MsgBox("Code is valid.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Submit Registration Code")
            bytRegistrationIsValid = 1
            Try
                If blnSpecialResetCode = True Then
                    Dim d1 As Date
                    ' For reset codes the stored key is the hash of the date ten days after today,
                    ' instead of the fixed value.
                    d1 = DateAdd(DateInterval.Day, 10, Today)
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Registration", "Key", d1.GetHashCode.ToString)
                    ' Status 2 marks this reset case, and Exit Sub skips the fixed-value write
                    ' below.
                    bytRegistrationIsValid = 2
                    Exit Sub
                End If
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\Registration", "Key", "2066794121")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Save Registry Setting")
            End Try

        Else
            IsValidResponse = InStr(strResponse, "No")
            If IsValidResponse > 0 Then
                MsgBox("Code is not valid!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Submit Registration Code")
            Else
                MsgBox("An error occured while verifying your registration code." & vbCrLf & vbCrLf & strResponse, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Submit Registration Code")
            End If
            txtRegistrationCode.Focus()
            ' Re-enabled only on failure so the user can retry; after success the button stays
            ' disabled.
            btnRegistrationCode.Enabled = True

        End If
    End Sub
End Class
