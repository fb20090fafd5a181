Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents settPassword As System.Windows.Forms.TextBox
    Friend WithEvents settUsername As System.Windows.Forms.TextBox
    Friend WithEvents lnk_welvotro As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_newaccount As System.Windows.Forms.Label
    Friend WithEvents settRememberPassword As System.Windows.Forms.CheckBox
    Friend WithEvents img_signin As System.Windows.Forms.PictureBox
    Friend WithEvents txt_password As System.Windows.Forms.Label
    Friend WithEvents txt_username As System.Windows.Forms.Label
    Friend WithEvents txt_loginText As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogin))
        Me.txt_loginText = New System.Windows.Forms.Label
        Me.settPassword = New System.Windows.Forms.TextBox
        Me.txt_password = New System.Windows.Forms.Label
        Me.settUsername = New System.Windows.Forms.TextBox
        Me.txt_username = New System.Windows.Forms.Label
        Me.lnk_welvotro = New System.Windows.Forms.LinkLabel
        Me.txt_newaccount = New System.Windows.Forms.Label
        Me.settRememberPassword = New System.Windows.Forms.CheckBox
        Me.img_signin = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'txt_loginText
        '
        Me.txt_loginText.BackColor = System.Drawing.Color.Transparent
        Me.txt_loginText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_loginText.ForeColor = System.Drawing.Color.White
        Me.txt_loginText.Location = New System.Drawing.Point(16, 9)
        Me.txt_loginText.Name = "txt_loginText"
        Me.txt_loginText.Size = New System.Drawing.Size(248, 24)
        Me.txt_loginText.TabIndex = 2
        Me.txt_loginText.Text = "welvotro.example Account Information"
        '
        'settPassword
        '
        Me.settPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settPassword.Location = New System.Drawing.Point(112, 78)
        Me.settPassword.Name = "settPassword"
        Me.settPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.settPassword.Size = New System.Drawing.Size(136, 22)
        Me.settPassword.TabIndex = 2
        Me.settPassword.Text = "password"
        '
        'txt_password
        '
        Me.txt_password.BackColor = System.Drawing.Color.Transparent
        Me.txt_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_password.Location = New System.Drawing.Point(40, 80)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.Size = New System.Drawing.Size(72, 14)
        Me.txt_password.TabIndex = 23
        Me.txt_password.Text = "Password:"
        Me.txt_password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'settUsername
        '
        Me.settUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settUsername.Location = New System.Drawing.Point(112, 48)
        Me.settUsername.Name = "settUsername"
        Me.settUsername.Size = New System.Drawing.Size(136, 22)
        Me.settUsername.TabIndex = 1
        Me.settUsername.Text = "username"
        '
        'txt_username
        '
        Me.txt_username.BackColor = System.Drawing.Color.Transparent
        Me.txt_username.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_username.Location = New System.Drawing.Point(40, 56)
        Me.txt_username.Name = "txt_username"
        Me.txt_username.Size = New System.Drawing.Size(72, 12)
        Me.txt_username.TabIndex = 21
        Me.txt_username.Text = "Username:"
        Me.txt_username.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnk_welvotro
        '
        Me.lnk_welvotro.BackColor = System.Drawing.Color.Transparent
        Me.lnk_welvotro.Location = New System.Drawing.Point(180, 164)
        Me.lnk_welvotro.Name = "lnk_welvotro"
        Me.lnk_welvotro.Size = New System.Drawing.Size(72, 17)
        Me.lnk_welvotro.TabIndex = 25
        Me.lnk_welvotro.TabStop = True
        Me.lnk_welvotro.Text = "clicking here"
        '
        'txt_newaccount
        '
        Me.txt_newaccount.BackColor = System.Drawing.Color.Transparent
        Me.txt_newaccount.Location = New System.Drawing.Point(32, 164)
        Me.txt_newaccount.Name = "txt_newaccount"
        Me.txt_newaccount.Size = New System.Drawing.Size(160, 16)
        Me.txt_newaccount.TabIndex = 26
        Me.txt_newaccount.Text = "You can create an account by "
        Me.txt_newaccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'settRememberPassword
        '
        Me.settRememberPassword.BackColor = System.Drawing.Color.Transparent
        Me.settRememberPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settRememberPassword.Location = New System.Drawing.Point(112, 108)
        Me.settRememberPassword.Name = "settRememberPassword"
        Me.settRememberPassword.Size = New System.Drawing.Size(144, 16)
        Me.settRememberPassword.TabIndex = 3
        Me.settRememberPassword.Text = "Remember Password"
        '
        'img_signin
        '
        Me.img_signin.BackgroundImage = CType(resources.GetObject("img_signin.BackgroundImage"), System.Drawing.Image)
        Me.img_signin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_signin.Location = New System.Drawing.Point(176, 128)
        Me.img_signin.Name = "img_signin"
        Me.img_signin.Size = New System.Drawing.Size(77, 25)
        Me.img_signin.TabIndex = 27
        Me.img_signin.TabStop = False
        '
        'frmLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(288, 186)
        Me.Controls.Add(Me.img_signin)
        Me.Controls.Add(Me.settRememberPassword)
        Me.Controls.Add(Me.lnk_welvotro)
        Me.Controls.Add(Me.txt_newaccount)
        Me.Controls.Add(Me.settPassword)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.settUsername)
        Me.Controls.Add(Me.txt_username)
        Me.Controls.Add(Me.txt_loginText)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.Text = ".myLink Login"
        Me.ResumeLayout(False)

    End Sub

End Class
