<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegisterNow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegisterNow))
        Me.btnRegisterNow = New System.Windows.Forms.Button()
        Me.txtRegisterNow = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtRegistrationCode = New System.Windows.Forms.TextBox()
        Me.btnRegistrationCode = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'btnRegisterNow
        '
        Me.btnRegisterNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegisterNow.Location = New System.Drawing.Point(103, 102)
        Me.btnRegisterNow.Name = "btnRegisterNow"
        Me.btnRegisterNow.Size = New System.Drawing.Size(145, 30)
        Me.btnRegisterNow.TabIndex = 0
        Me.btnRegisterNow.Text = "Register / Buy Now"
        Me.btnRegisterNow.UseVisualStyleBackColor = True
        '
        'txtRegisterNow
        '
        Me.txtRegisterNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegisterNow.Location = New System.Drawing.Point(103, 56)
        Me.txtRegisterNow.Name = "txtRegisterNow"
        Me.txtRegisterNow.Size = New System.Drawing.Size(455, 22)
        Me.txtRegisterNow.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtRegisterNow, "website")
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(318, 324)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(81, 28)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtRegistrationCode
        '
        Me.txtRegistrationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistrationCode.Location = New System.Drawing.Point(103, 199)
        Me.txtRegistrationCode.Name = "txtRegistrationCode"
        Me.txtRegistrationCode.Size = New System.Drawing.Size(455, 22)
        Me.txtRegistrationCode.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtRegistrationCode, "Enter Registration Code")
        '
        'btnRegistrationCode
        '
        Me.btnRegistrationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistrationCode.Location = New System.Drawing.Point(103, 244)
        Me.btnRegistrationCode.Name = "btnRegistrationCode"
        Me.btnRegistrationCode.Size = New System.Drawing.Size(186, 30)
        Me.btnRegistrationCode.TabIndex = 4
        Me.btnRegistrationCode.Text = "Submit Registration Code"
        Me.btnRegistrationCode.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(308, 244)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(250, 64)
        Me.WebBrowser1.TabIndex = 5
        Me.WebBrowser1.Visible = False
        '
        'frmRegisterNow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 401)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.btnRegistrationCode)
        Me.Controls.Add(Me.txtRegistrationCode)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtRegisterNow)
        Me.Controls.Add(Me.btnRegisterNow)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegisterNow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check Network Software - 10 day trial has ended"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRegisterNow As System.Windows.Forms.Button
    Friend WithEvents txtRegisterNow As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtRegistrationCode As System.Windows.Forms.TextBox
    Friend WithEvents btnRegistrationCode As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
