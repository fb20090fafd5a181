Option Strict On
Imports System.Windows.Forms

Public Class frmLogin
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses full screen bounds, not the working area. On 1920x1080 the form spans x 1624-1920
        ' and y 830-1050, leaving 30 pixels below.
        Me.SetBounds(Screen.GetBounds(Me).Width - 296, Screen.GetBounds(Me).Height - 250, 296, 220)
        LoadSettings(Me, "user.conf")
    End Sub

    ''' <summary>
    ''' Cancelling a person's close only hides the form, so it is kept and can be shown again instead
    ''' of being disposed; the program's exit or the end of the Windows session closes it.
    ''' </summary>
    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Or e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub lnk_welvotro_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_welvotro.LinkClicked
        System.Diagnostics.Process.Start("http://www.welvotro.example/firefly.asp?s=jointoday")
    End Sub

    Private Sub img_signin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles img_signin.Click
        ' Save settings..
        SaveSettings(Me, "user.conf")

        ' open main form ..
        Me.Hide()
        Dim myMainForm As New frmMain
        myMainForm.myIconShown = 1
        myMainForm.Show()
    End Sub

End Class
