<TestFixture>
Public Class StartTests
    Inherits Portal

    <Test>
    Public Sub StartOpensTheSavedStartingTab()
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settMyCalendar", "1", "settOpacity", "90")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret", "settRememberPassword", "1")
        Dim frm As frmMain = StartMain()
        Assert.AreEqual(Page("mylink_calendar.asp", "alice", "secret"), frm.myLink_wb.Text)
        Assert.AreEqual("My Calendar", frm.txt_change.Text)
        Assert.AreEqual("alice", frm.txt_logged.Text)
        Assert.IsTrue(frm.NotifyIcon1.Visible)
        Assert.AreEqual(".myLink 2.0", frm.NotifyIcon1.Text.Trim())
        Assert.AreEqual(296, frm.Width)
        Assert.AreEqual(Screen.GetBounds(frm).Width, frm.Right)
        Assert.AreEqual(0.9, frm.Opacity, 0.01)
        Assert.IsFalse(frm.itm_building.Visible)
    End Sub

End Class
