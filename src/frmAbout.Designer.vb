Option Strict Off
Option Explicit On
Partial Class frmAbout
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
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
    Me.txt_devby = New System.Windows.Forms.Label()
    Me.txt_version = New System.Windows.Forms.Label()
    Me.link_torvavio = New System.Windows.Forms.Label()
    Me.settOpacity = New System.Windows.Forms.TextBox()
    Me.txt_released = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'txt_devby
    '
    Me.txt_devby.BackColor = System.Drawing.Color.Transparent
    Me.txt_devby.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_devby.Location = New System.Drawing.Point(16, 344)
    Me.txt_devby.Name = "txt_devby"
    Me.txt_devby.Size = New System.Drawing.Size(272, 16)
    Me.txt_devby.TabIndex = 0
    Me.txt_devby.Text = "developed by torvavio solutions"
    Me.txt_devby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txt_version
    '
    Me.txt_version.BackColor = System.Drawing.Color.Transparent
    Me.txt_version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_version.ForeColor = System.Drawing.Color.White
    Me.txt_version.Location = New System.Drawing.Point(24, 288)
    Me.txt_version.Name = "txt_version"
    Me.txt_version.Size = New System.Drawing.Size(256, 16)
    Me.txt_version.TabIndex = 2
    Me.txt_version.Text = "loading"
    Me.txt_version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'link_torvavio
    '
    Me.link_torvavio.AllowDrop = True
    Me.link_torvavio.BackColor = System.Drawing.Color.Transparent
    Me.link_torvavio.Cursor = System.Windows.Forms.Cursors.Hand
    Me.link_torvavio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.link_torvavio.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.link_torvavio.Location = New System.Drawing.Point(68, 360)
    Me.link_torvavio.Name = "link_torvavio"
    Me.link_torvavio.Size = New System.Drawing.Size(168, 16)
    Me.link_torvavio.TabIndex = 3
    Me.link_torvavio.Text = "http://www.torvavio.com"
    Me.link_torvavio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'settOpacity
    '
    Me.settOpacity.Location = New System.Drawing.Point(560, 8)
    Me.settOpacity.Name = "settOpacity"
    Me.settOpacity.Size = New System.Drawing.Size(27, 20)
    Me.settOpacity.TabIndex = 73
    Me.settOpacity.Text = "100"
    '
    'txt_released
    '
    Me.txt_released.BackColor = System.Drawing.Color.Transparent
    Me.txt_released.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_released.ForeColor = System.Drawing.Color.Gray
    Me.txt_released.Location = New System.Drawing.Point(24, 304)
    Me.txt_released.Name = "txt_released"
    Me.txt_released.Size = New System.Drawing.Size(256, 16)
    Me.txt_released.TabIndex = 74
    Me.txt_released.Text = "loading"
    Me.txt_released.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'frmAbout
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.White
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.ClientSize = New System.Drawing.Size(602, 384)
    Me.Controls.Add(Me.txt_released)
    Me.Controls.Add(Me.settOpacity)
    Me.Controls.Add(Me.link_torvavio)
    Me.Controls.Add(Me.txt_version)
    Me.Controls.Add(Me.txt_devby)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmAbout"
    Me.Text = "about .myLink"
    Me.ResumeLayout(False)

  End Sub
	Friend WithEvents link_torvavio As System.Windows.Forms.Label
	Friend WithEvents settOpacity As System.Windows.Forms.TextBox
	Friend WithEvents txt_version As System.Windows.Forms.Label
	Friend WithEvents txt_devby As System.Windows.Forms.Label
	Friend WithEvents txt_released As System.Windows.Forms.Label
#End Region 
End Class
