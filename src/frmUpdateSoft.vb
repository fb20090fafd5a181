''' <summary>
''' Restores saved control values, places the window near the screen's lower right, and opens an
''' update page given the version read from a temporary frmMain.
''' </summary>
Public Class frmUpdatesoft
    Dim myAppVersion As String
    Dim myAppURL As String

    Private Sub frmUpdatesoft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        modSettings.LoadSettings(Me, "myLink.conf")
        ' Runs after LoadSettings so the restored value is used; the two 0.1 terms cancel, so 80
        ' gives 0.8.
        Me.Opacity = 0.1 + CDbl(Me.settOpacity.Text) / 100 - 0.1
        Dim tmpfrmMain As New frmMain
        myAppVersion = tmpfrmMain.AppVersion
        myAppURL = tmpfrmMain.AppURL
        tmpfrmMain.Dispose()
        Me.SetBounds(Screen.GetBounds(Me).Width - 296, Screen.GetBounds(Me).Height - 182, 296, 152)
        Me.myLink_wb.Navigate("http://www.fabrikam.example/updatesoft/updatesoft.asp?p=mylink&v=" & myAppVersion)
    End Sub
End Class
