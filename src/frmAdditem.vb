Option Strict Off
Option Explicit On
Imports System
Public Class frmAdditem
  Inherits System.Windows.Forms.Form

  Dim myAppURL, myAppVersion As String

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Private Sub frmAdditem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '//Get Our Settings:
    Dim myMainForm As New frmMain
    ' As on the add-category form, the base URL comes from a temporary frmMain.
    myAppURL = myMainForm.AppURL
    myAppVersion = myMainForm.AppVersion
    myMainForm.Dispose()

    '//Load Settings
    LoadSettings(Me, "user.conf")
    LoadSettings(Me, "myLink.conf")
    ' Opacity works out to the setting divided by 100, as the 0.1 terms cancel.
    Me.Opacity = 0.1 + (CDbl(settOpacity.Text) / 100) - 0.1

    '//Set Layout
    Me.SetBounds( _
      System.Windows.Forms.Screen.GetBounds(Me).Width - 296, _
      System.Windows.Forms.Screen.GetBounds(Me).Height - 250, _
      296, _
      220)

    ' The 296 by 220 form sits at the right screen edge, 30 pixels above the bottom, while its
    ' browser opens the add-link page with encoded credentials.
    Me.myLink_wb.Navigate(myAppURL & "mylink_addlink.asp?u=" & System.Net.WebUtility.UrlEncode(settUsername.Text) & "&p=" & System.Net.WebUtility.UrlEncode(settPassword.Text))
  End Sub

End Class
