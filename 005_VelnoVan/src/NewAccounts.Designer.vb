<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewAccounts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BTN_OK = New System.Windows.Forms.Button()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtSmtpServer = New System.Windows.Forms.TextBox()
        Me.txtPOP3 = New System.Windows.Forms.TextBox()
        Me.txtSmtpPort = New System.Windows.Forms.TextBox()
        Me.txtPop3Port = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.BTN_CANCEL = New System.Windows.Forms.Button()
        Me.txtRETypePassword = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BTN_OK
        '
        Me.BTN_OK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BTN_OK.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.BTN_OK.Location = New System.Drawing.Point(111, 254)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(104, 24)
        Me.BTN_OK.TabIndex = 16
        Me.BTN_OK.Text = "Ok"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(296, 226)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(60, 16)
        Me.label8.TabIndex = 16
        Me.label8.Text = "POP3  Port"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(296, 194)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(60, 16)
        Me.label7.TabIndex = 12
        Me.label7.Text = "SMTP Port"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(3, 43)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(88, 16)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Account Name"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccountName
        '
        Me.txtAccountName.Location = New System.Drawing.Point(99, 43)
        Me.txtAccountName.MaxLength = 20
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Size = New System.Drawing.Size(310, 20)
        Me.txtAccountName.TabIndex = 1
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(99, 75)
        Me.txtUserName.MaxLength = 20
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(310, 20)
        Me.txtUserName.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(99, 103)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(309, 20)
        Me.txtPassword.TabIndex = 5
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(99, 158)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(308, 20)
        Me.txtEmail.TabIndex = 9
        '
        'txtSmtpServer
        '
        Me.txtSmtpServer.Location = New System.Drawing.Point(99, 190)
        Me.txtSmtpServer.MaxLength = 50
        Me.txtSmtpServer.Name = "txtSmtpServer"
        Me.txtSmtpServer.Size = New System.Drawing.Size(195, 20)
        Me.txtSmtpServer.TabIndex = 11
        '
        'txtPOP3
        '
        Me.txtPOP3.Location = New System.Drawing.Point(99, 222)
        Me.txtPOP3.MaxLength = 50
        Me.txtPOP3.Name = "txtPOP3"
        Me.txtPOP3.Size = New System.Drawing.Size(195, 20)
        Me.txtPOP3.TabIndex = 15
        '
        'txtSmtpPort
        '
        Me.txtSmtpPort.Location = New System.Drawing.Point(361, 191)
        Me.txtSmtpPort.MaxLength = 4
        Me.txtSmtpPort.Name = "txtSmtpPort"
        Me.txtSmtpPort.Size = New System.Drawing.Size(48, 20)
        Me.txtSmtpPort.TabIndex = 13
        '
        'txtPop3Port
        '
        Me.txtPop3Port.Location = New System.Drawing.Point(361, 221)
        Me.txtPop3Port.MaxLength = 4
        Me.txtPop3Port.Name = "txtPop3Port"
        Me.txtPop3Port.Size = New System.Drawing.Size(48, 20)
        Me.txtPop3Port.TabIndex = 17
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(19, 75)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(72, 16)
        Me.label2.TabIndex = 2
        Me.label2.Text = "User Name"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(27, 107)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(64, 16)
        Me.label3.TabIndex = 4
        Me.label3.Text = "Password"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(11, 158)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(80, 16)
        Me.label4.TabIndex = 8
        Me.label4.Text = "Email Address"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(11, 190)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(80, 16)
        Me.label5.TabIndex = 10
        Me.label5.Text = "SMTP_Server"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(11, 222)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(80, 16)
        Me.label6.TabIndex = 14
        Me.label6.Text = "POP3_Server"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_CANCEL
        '
        Me.BTN_CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CANCEL.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.BTN_CANCEL.Location = New System.Drawing.Point(267, 254)
        Me.BTN_CANCEL.Name = "BTN_CANCEL"
        Me.BTN_CANCEL.Size = New System.Drawing.Size(104, 24)
        Me.BTN_CANCEL.TabIndex = 17
        Me.BTN_CANCEL.Text = "Cancel"
        '
        'txtRETypePassword
        '
        Me.txtRETypePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRETypePassword.Location = New System.Drawing.Point(98, 132)
        Me.txtRETypePassword.MaxLength = 15
        Me.txtRETypePassword.Name = "txtRETypePassword"
        Me.txtRETypePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRETypePassword.Size = New System.Drawing.Size(309, 22)
        Me.txtRETypePassword.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(-12, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 18)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Re TypePassword"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NewAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 290)
        Me.Controls.Add(Me.txtRETypePassword)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BTN_OK)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtAccountName)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtSmtpServer)
        Me.Controls.Add(Me.txtPOP3)
        Me.Controls.Add(Me.txtSmtpPort)
        Me.Controls.Add(Me.txtPop3Port)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.BTN_CANCEL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewAccounts"
        Me.ShowInTaskbar = False
        Me.Text = "New Accounts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents BTN_OK As System.Windows.Forms.Button
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Public WithEvents txtAccountName As System.Windows.Forms.TextBox
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents txtEmail As System.Windows.Forms.TextBox
    Public WithEvents txtSmtpServer As System.Windows.Forms.TextBox
    Public WithEvents txtPOP3 As System.Windows.Forms.TextBox
    Public WithEvents txtSmtpPort As System.Windows.Forms.TextBox
    Public WithEvents txtPop3Port As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents BTN_CANCEL As System.Windows.Forms.Button
    Public WithEvents txtRETypePassword As System.Windows.Forms.TextBox
    Private WithEvents Label9 As System.Windows.Forms.Label
End Class
