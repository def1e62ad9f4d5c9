''' <summary>
''' Shows a read-only help text about the program's monitoring, email, COM port, ping, log and
''' autostart features, and opens the program's web page when its link is clicked. The text is
''' assembled on load, and the link handler works independently of it.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text is built in several appends while the box is editable, then locked at the end
        ' of the load.
        RichTextBox1.ReadOnly = False
        RichTextBox1.Text = "This program monitors the network connection of this computer.  If the network connection is lost then the user is informed via a status textbox and optional sound (WAV file) and/or background color change.  The user can also receive an email when the network connection is restored.  Another option is to receive an hourly email informing the user that the network connection is working.  The network connection is checked every 60 seconds.  It is recommended to test the email after entering the email settings. There are two tabs in the email settings section. One for the email if network connection is restored and the other for the hourly email.  There is an option to send commands out a COM port if the network connection is lost."
        RichTextBox1.Text = RichTextBox1.Text & "  Normal operation just checks if the computer is connected to a network.  The computer could be connected to a LAN but not have internet access.  The program would report that the network connection is working.  If you want to check internet access or you just want to monitor a remote computer then use the ping option (Other Settings -> Ping Computer).  This program can prevent the task manager from closing this program and can prevent the computer from going to sleep. There is a log file."
        RichTextBox1.Text = RichTextBox1.Text & ControlChars.NewLine + ControlChars.NewLine + "There is one command line argument: autostart.  This will start the network connection monitoring immediately."
        ' The two newlines set the address apart on its own line, where the box can detect it as a
        ' link.
        RichTextBox1.Text = RichTextBox1.Text & ControlChars.NewLine + ControlChars.NewLine + "www.netmonitor-tools.example"
        RichTextBox1.ReadOnly = True
        ' A read-only RichTextBox takes on the gray control background, so white is set after
        ' ReadOnly to keep it looking like a page.
        RichTextBox1.BackColor = Color.White
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub RichTextBox1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' Opens the same fixed address in the default browser whatever link text was clicked,
        ' since e.LinkText is not used.
        System.Diagnostics.Process.Start("http://www.netmonitor-tools.example/")
    End Sub

End Class
