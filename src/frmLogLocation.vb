''' <summary>
''' Lets the user choose a new log file and keeps that choice. The save dialog only picks a path.
''' Its FileOk handler proves the file is writable with a test line, then switches the shared
''' strLogFileLocation and notes the change in frmMain's text box. A flag set there tells the
''' closing handler whether to write the path to the registry, so closing without a successful pick
''' leaves the stored setting alone.
''' </summary>
Public Class frmLogLocation
    ''' <summary>
    ''' True only after a test write to a newly chosen file has succeeded. It is reset to False each
    ''' time the form loads.
    ''' </summary>
    Dim blnSaveToRegistry As Boolean

    Private Sub frmLogLocation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'save to the registry
        Try
            If blnSaveToRegistry Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Check Network Connection\LogFile", _
                                              "Name", strLogFileLocation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Registry Setting")
        End Try
    End Sub

    Private Sub frmLogLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnSaveToRegistry = False
        lblNewLocation.Visible = False
        lblLocation.Text = "Current Location: " & strLogFileLocation
        ToolTip1.SetToolTip(lblLocation, strLogFileLocation)
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.FileName = "Check Network Connection.txt"
        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt"
        ' The dialog result is ignored because accepting raises FileOk, which does all the work,
        ' while Cancel changes nothing.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim myStreamWriter As System.IO.StreamWriter
        Try
            If SaveFileDialog1.FileName <> "" Then
                lblNewLocation.Visible = True
                lblNewLocation.Text = "New Location: " & SaveFileDialog1.FileName
                ToolTip1.SetToolTip(lblNewLocation, SaveFileDialog1.FileName)
                'Update file
                myStreamWriter = System.IO.File.AppendText(SaveFileDialog1.FileName)
                myStreamWriter.WriteLine(Now() & " - Test write.")
                myStreamWriter.Close()
                strLogFileLocation = SaveFileDialog1.FileName
                frmMain.TextBox1.Text = frmMain.TextBox1.Text & Now() & " - New File: " & strLogFileLocation & ControlChars.NewLine
                blnSaveToRegistry = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error writing to file")
        End Try
    End Sub

End Class
