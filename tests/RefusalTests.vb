Imports System.IO

<TestFixture>
Public Class RefusalTests
    Inherits Portal

    ''' <summary>Sends the main window's browser to a page of its own with the given title.</summary>
    Private Sub Visit(ByVal frm As frmMain, ByVal Title As String)
        ' Each title gets its own file in the test folder, so the loaded page's title is exactly
        ' that text.
        Dim file As String = Path.Combine(Folder, Title & ".html")
        System.IO.File.WriteAllText(file, "<html><head><title>" & Title & "</title></head></html>")
        frm.myLink_wb.Navigate(New Uri(file).AbsoluteUri)
        ' DocumentComplete is raised after the title events, so the title handlers have run when
        ' the wait ends.
        WaitFor(frm.myLink_wb)
    End Sub

    ''' <summary>
    ''' A "noaccess" title is expected to open one login and hide the main window, and a repeat to
    ''' open none. After another title, the next refusal, here "offline", opens a second login.
    ''' </summary>
    <Test>
    Public Sub RefusedPageOpensTheLoginOnceUntilAnotherTitleResetsIt()
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settFeaturedBookmark", "1")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret")
        Dim frm As frmMain = StartMain()
        Visit(frm, "noaccess")
        Assert.AreEqual(1, OpenForms(Of frmLogin).Count)
        Assert.IsFalse(frm.Visible)
        Visit(frm, "noaccess")
        Assert.AreEqual(1, OpenForms(Of frmLogin).Count)
        Visit(frm, "welcome")
        Visit(frm, "offline")
        Assert.AreEqual(2, OpenForms(Of frmLogin).Count)
        Assert.AreEqual("alice", OpenForms(Of frmLogin)(1).settUsername.Text)
    End Sub

End Class
