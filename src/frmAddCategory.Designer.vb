Option Strict Off
Option Explicit On
Partial Class frmAddCategory
#Region "Windows Form Designer generated code "
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddCategory))
    Me.txt_title = New System.Windows.Forms.Label()
    Me.myLink_wb = New AxSHDocVw.AxWebBrowser
    Me.settPassword = New System.Windows.Forms.TextBox()
    Me.settUsername = New System.Windows.Forms.TextBox()
    Me.settOpacity = New System.Windows.Forms.TextBox()
    CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'txt_title
    '
    Me.txt_title.BackColor = System.Drawing.Color.Transparent
    Me.txt_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_title.ForeColor = System.Drawing.Color.White
    Me.txt_title.Location = New System.Drawing.Point(8, 9)
    Me.txt_title.Name = "txt_title"
    Me.txt_title.Size = New System.Drawing.Size(272, 24)
    Me.txt_title.TabIndex = 2
    Me.txt_title.Text = "Add a bookmark category from here"
    '
    'myLink_wb
    '
    Me.myLink_wb.Enabled = True
    Me.myLink_wb.Location = New System.Drawing.Point(8, 48)
    Me.myLink_wb.OcxState = CType(resources.GetObject("myLink_wb.OcxState"),System.Windows.Forms.AxHost.State)
    Me.myLink_wb.Size = New System.Drawing.Size(276, 128)
    Me.myLink_wb.TabIndex = 3
    '
    'settPassword
    '
    Me.settPassword.Location = New System.Drawing.Point(480, 96)
    Me.settPassword.Name = "settPassword"
    Me.settPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.settPassword.Size = New System.Drawing.Size(88, 20)
    Me.settPassword.TabIndex = 87
    Me.settPassword.Text = "password"
    '
    'settUsername
    '
    Me.settUsername.Location = New System.Drawing.Point(480, 72)
    Me.settUsername.Name = "settUsername"
    Me.settUsername.Size = New System.Drawing.Size(88, 20)
    Me.settUsername.TabIndex = 86
    Me.settUsername.Text = "username"
    '
    'settOpacity
    '
    Me.settOpacity.Location = New System.Drawing.Point(536, 48)
    Me.settOpacity.Name = "settOpacity"
    Me.settOpacity.Size = New System.Drawing.Size(27, 20)
    Me.settOpacity.TabIndex = 85
    Me.settOpacity.Text = "100"
    '
    'frmAddCategory
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.ClientSize = New System.Drawing.Size(576, 186)
    Me.Controls.Add(Me.settPassword)
    Me.Controls.Add(Me.settUsername)
    Me.Controls.Add(Me.settOpacity)
    Me.Controls.Add(Me.myLink_wb)
    Me.Controls.Add(Me.txt_title)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmAddCategory"
    Me.Text = "Add a Category"
    CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
	Friend WithEvents txt_title As System.Windows.Forms.Label
	Friend WithEvents myLink_wb As AxSHDocVw.AxWebBrowser
	Friend WithEvents settPassword As System.Windows.Forms.TextBox
	Friend WithEvents settUsername As System.Windows.Forms.TextBox
    Friend WithEvents settOpacity As System.Windows.Forms.TextBox
#End Region 
End Class
