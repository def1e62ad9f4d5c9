' Lets the user choose two alert sounds and saves them to the current user's registry when the
' form closes. Each sound can be a named Windows system sound from the list or one of two browsed
' WAV files. Each slot has three check boxes: a takes the list selection, b the first WAV path and
' c the second. Checking one writes strSound1 or strSound2 and unchecks the other two, so they act
' like a radio group. Every check box handler then refreshes that slot's label, and the browse
' buttons show the play button and b or c boxes once a file has been picked.
Imports System.Media
Public Class frmSound

    ''' <summary>
    ''' Only non-empty values are written, so an empty slot leaves whatever the registry key already
    ''' held. Both values sit under one key as Sound1 and Sound2, and a write failure only shows a
    ''' message without cancelling the close.
    ''' </summary>
    Private Sub frmSound_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'save sounds if set
            If strSound1 <> "" Then _
               My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\sampledev.example\" & "Check Network Connection\Sound", "Sound1", strSound1)
            If strSound2 <> "" Then _
               My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\sampledev.example\" & "Check Network Connection\Sound", "Sound2", strSound2)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Sound Settings")
        End Try
    End Sub

    ''' <summary>
    ''' Items are added only while the list is empty, so a reused form does not get duplicates.
    ''' Their order fixes the indexes 0 to 4 that btnPlay_Click and the two "a" check box handlers
    ''' map back to names, so all three must change together.
    ''' </summary>
    Private Sub frmSound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If lstSounds.Items.Count = 0 Then
            lstSounds.Items.Add("Asterisk")
            lstSounds.Items.Add("Beep")
            lstSounds.Items.Add("Exclamation")
            lstSounds.Items.Add("Hand")
            lstSounds.Items.Add("Question")
        End If

        ' The labels show the values held before the form opened, for example "Sound 1: Beep".
        lblWaveSound1.Text = "Sound 1: " & strSound1
        lblWaveSound2.Text = "Sound 2: " & strSound2
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' With nothing selected the index is -1, which matches no case, so nothing plays.
        Select Case lstSounds.SelectedIndex
            Case 0
                My.Computer.Audio.PlaySystemSound(SystemSounds.Asterisk)
            Case 1
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Case 2
                My.Computer.Audio.PlaySystemSound(SystemSounds.Exclamation)
            Case 3
                My.Computer.Audio.PlaySystemSound(SystemSounds.Hand)
            Case 4
                My.Computer.Audio.PlaySystemSound(SystemSounds.Question)
        End Select
    End Sub
    ''' <summary>
    ''' FileName is cleared before the dialog so that Cancel leaves it empty and the block below is
    ''' skipped; the dialog result itself is not checked.
    ''' </summary>
    Private Sub btnFindWavFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindWavFile.Click
        OpenFileDialog1.Title = "Open WAV file"
        OpenFileDialog1.Filter = "Wave files (*.wav)|*.wav"
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            lblWaveFile.Text = OpenFileDialog1.FileName
            'show play button
            btnPlayCustomWav.Visible = True
            chkSound1b.Visible = True
            chkSound2b.Visible = True
            Try
                ' The chosen file plays at once as a preview; a file that cannot be played raises
                ' here and only shows a message.
                My.Computer.Audio.Play(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The label text is both what is shown and the stored path that chkSound1b and chkSound2b
    ''' read.
    ''' </summary>
    Private Sub btnPlayCustomWav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayCustomWav.Click
        Try
            My.Computer.Audio.Play(lblWaveFile.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as btnFindWavFile_Click, but for the second file, feeding lblWaveFile2 and the c
    ''' check boxes.
    ''' </summary>
    Private Sub btnFindWavFile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindWavFile2.Click
        OpenFileDialog1.Title = "Open WAV file"
        OpenFileDialog1.Filter = "Wave files (*.wav)|*.wav"
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            lblWaveFile2.Text = OpenFileDialog1.FileName
            'show play button
            btnPlayCustomWav2.Visible = True
            chkSound1c.Visible = True
            chkSound2c.Visible = True
            Try
                My.Computer.Audio.Play(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
            End Try
        End If
    End Sub
    Private Sub btnPlayCustomWav2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayCustomWav2.Click
        Try
            My.Computer.Audio.Play(lblWaveFile2.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub
    ''' <summary>
    ''' Maps the list index to its name, e.g. index 1 stores "Beep" in strSound1. Unchecking changes
    ''' nothing stored, so the slot keeps its last value.
    ''' </summary>
    Private Sub chkSound1a_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound1a.CheckedChanged
        Dim Index As Integer

        'set sound 1
        If chkSound1a.Checked = True Then
            Index = lstSounds.SelectedIndex
            If Index = -1 Then
                'user hasn't selected a computer sound
                MsgBox("No sound selected", MsgBoxStyle.Exclamation, "Set sound 1")
                ' Setting Checked to False re-enters this handler on its False branch, which only
                ' refreshes the label; Exit Sub then skips the label line in this call.
                chkSound1a.Checked = False
                Exit Sub
            Else
                Select Case Index
                    Case 0
                        strSound1 = "Asterisk"
                    Case 1
                        strSound1 = "Beep"
                    Case 2
                        strSound1 = "Exclamation"
                    Case 3
                        strSound1 = "Hand"
                    Case 4
                        strSound1 = "Question"
                End Select
                ' Clearing the other boxes raises their handlers, which take the False branch and
                ' only rewrite the label, so the handlers do not loop.
                chkSound1b.Checked = False
                chkSound1c.Checked = False
            End If
        End If
        lblWaveSound1.Text = "Sound 1: " & strSound1
    End Sub
    Private Sub chkSound1b_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound1b.CheckedChanged
        'set sound 1
        If chkSound1b.Checked = True Then
            ' Takes the path as the label shows it, so it is only a real path after a file was
            ' picked.
            strSound1 = lblWaveFile.Text
            chkSound1a.Checked = False
            chkSound1c.Checked = False
        End If
        lblWaveSound1.Text = "Sound 1: " & strSound1
    End Sub
    Private Sub chkSound1c_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound1c.CheckedChanged
        'set sound 1
        If chkSound1c.Checked = True Then
            ' Reads the second file's label, the same source chkSound2c uses.
            strSound1 = lblWaveFile2.Text
            chkSound1a.Checked = False
            chkSound1b.Checked = False
        End If
        lblWaveSound1.Text = "Sound 1: " & strSound1
    End Sub
    ''' <summary>
    ''' Mirror of chkSound1a_CheckedChanged for strSound2 and the slot 2 boxes.
    ''' </summary>
    Private Sub chkSound2a_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound2a.CheckedChanged
        Dim Index As Integer

        'set sound 2
        If chkSound2a.Checked = True Then
            Index = lstSounds.SelectedIndex
            If Index = -1 Then
                'user hasn't selected a computer sound
                MsgBox("No sound selected", MsgBoxStyle.Exclamation, "Set sound 2")
                chkSound2a.Checked = False
                Exit Sub
            Else
                Select Case Index
                    Case 0
                        strSound2 = "Asterisk"
                    Case 1
                        strSound2 = "Beep"
                    Case 2
                        strSound2 = "Exclamation"
                    Case 3
                        strSound2 = "Hand"
                    Case 4
                        strSound2 = "Question"
                End Select
                chkSound2b.Checked = False
                chkSound2c.Checked = False
            End If
        End If
        lblWaveSound2.Text = "Sound 2: " & strSound2
    End Sub
    Private Sub chkSound2b_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound2b.CheckedChanged
        'set sound 2
        If chkSound2b.Checked = True Then
            ' Both slots can read the same label, so Sound1 and Sound2 may hold the same file.
            strSound2 = lblWaveFile.Text
            chkSound2a.Checked = False
            chkSound2c.Checked = False
        End If
        lblWaveSound2.Text = "Sound 2: " & strSound2
    End Sub
    Private Sub chkSound2c_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound2c.CheckedChanged
        'set sound 2
        If chkSound2c.Checked = True Then
            ' Uses the second WAV path for slot 2 and clears the other two slot 2 boxes.
            strSound2 = lblWaveFile2.Text
            chkSound2a.Checked = False
            chkSound2b.Checked = False
        End If
        lblWaveSound2.Text = "Sound 2: " & strSound2
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Plays whatever Sound 1 currently holds, including a choice made on this form before it is
    ''' saved.
    ''' </summary>
    Private Sub Sound1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sound1ToolStripMenuItem.Click
        'play sound 1
        PlaySound1()
    End Sub
    Private Sub Sound2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sound2ToolStripMenuItem.Click
        'play sound 2
        PlaySound2()
    End Sub

End Class
