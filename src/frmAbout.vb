Option Strict Off
Option Explicit On
Imports System
Public Class frmAbout
  Inherits System.Windows.Forms.Form

  Private myAppVersion As String
  Private myAppDate As String

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '//Load Settings
    LoadSettings(Me, "myLink.conf")
    ' The two 0.1 terms cancel, so opacity is the setting over 100: 80 gives 0.8. A non-numeric
    ' setting makes CDbl throw.
    Me.Opacity = 0.1 + (CDbl(settOpacity.Text) / 100) - 0.1

    '//Get Publishing Info:
    Dim myMainForm As New frmMain
    ' A temporary frmMain is created only to read its version and date, then disposed straight
    ' away.
    myAppVersion = myMainForm.AppVersion
    myAppDate = myMainForm.AppDate
    myMainForm.Dispose()

    '//Set Layout
    Me.SetBounds( _
      System.Windows.Forms.Screen.GetBounds(Me).Width - 304, _
      System.Windows.Forms.Screen.GetBounds(Me).Height - 446, _
      304, _
      416)

    ' The bounds set above put the 304 by 416 form against the right screen edge, with its bottom
    ' 30 pixels (446 minus 416) above the screen bottom.
    Me.txt_version.Text = "Version " & myAppVersion
    Me.txt_released.Text = "Released: " & myAppDate
  End Sub

  Private Sub link_torvavio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles link_torvavio.Click
    Process.Start("http://www.torvavio.com")
  End Sub

End Class
