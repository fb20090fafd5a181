<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdatesoft
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents myLink_wb As AxSHDocVw.AxWebBrowser
    Friend WithEvents settOpacity As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUpdatesoft))
        Me.myLink_wb = New AxSHDocVw.AxWebBrowser
        Me.settOpacity = New System.Windows.Forms.TextBox
        CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'myLink_wb
        '
        Me.myLink_wb.Enabled = True
        Me.myLink_wb.Location = New System.Drawing.Point(32, 10)
        Me.myLink_wb.OcxState = CType(resources.GetObject("myLink_wb.OcxState"), System.Windows.Forms.AxHost.State)
        Me.myLink_wb.Size = New System.Drawing.Size(248, 100)
        Me.myLink_wb.TabIndex = 0
        '
        'settOpacity
        '
        Me.settOpacity.Location = New System.Drawing.Point(544, 8)
        Me.settOpacity.Name = "settOpacity"
        Me.settOpacity.Size = New System.Drawing.Size(27, 20)
        Me.settOpacity.TabIndex = 70
        Me.settOpacity.Text = "100"
        '
        'frmUpdatesoft
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(576, 118)
        Me.Controls.Add(Me.settOpacity)
        Me.Controls.Add(Me.myLink_wb)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdatesoft"
        Me.Text = "fabrikam .updateSOFT v1.0"
        CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
