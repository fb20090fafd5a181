Public Class frmSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form Settings"
    'ON LOAD new positions are set.
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' Positions:
        'places the window at the lower right of the screen
        Me.SetBounds(((System.Windows.Forms.Screen.GetBounds(Me).Width) - 466), System.Windows.Forms.Screen.GetBounds(Me).Height - 304, 466, 274)

        '' LOAD FROM CONFIG FILE : SETTINGS:
        LoadSettings(Me, "myLink.conf")

        ''SET OPACITY CONTROLS
        hbarOpacity.Value = Me.settOpacity.Text - 10
        ' Adding and removing 0.1 cancels out: text "80" gives opacity 0.8, with the scrollbar at
        ' 70.
        Me.Opacity = 0.1 + CDbl(settOpacity.Text) / 100 - 0.1
    End Sub
    'ON SCROLL OPACITY SCROLLBAR UPDATES
    Private Sub hbarOpacity_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hbarOpacity.Scroll
        Me.Opacity = 0.1 + CDbl(hbarOpacity.Value) / 100
        settOpacity.Text = hbarOpacity.Value

        ' Keeps the text at scrollbar value plus 10, matching the load step: bar 70 gives opacity
        ' 0.8 and text "80".
        settOpacity.Text = Me.Opacity.ToString * 100

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://www.portal.example/firefly.asp?s=members")
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        SaveSettings(Me, "myLink.conf")
        ' Hiding instead of closing keeps the form and its values for the next showing.
        Me.Hide()
    End Sub

#End Region

End Class
