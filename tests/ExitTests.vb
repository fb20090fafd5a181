''' <summary>
''' Checks how the program ends from the tray and at session end, and what each way leaves in
''' user.conf. Each test writes both settings files, runs the main window in its own loop with
''' Application.Run, and drives it from timer ticks that arrive inside that loop. The loop returns
''' only once the main window is closed or disposed, so a program that fails to end is disposed by
''' the test itself.
''' </summary>
<TestFixture>
Public Class ExitTests
    Inherits Portal

    ''' <summary>
    ''' With the remember flag "0", exit is expected to leave username and 1 in the file, and the
    ''' next start to open the mailbox page with u=username&amp;p=1. With "1", the credentials
    ''' written before are kept.
    ''' </summary>
    <TestCase("0", "username", "1")>
    <TestCase("1", "alice", "secret")>
    Public Sub TrayExitSavesTheUserUnlessRememberedAndEnds(ByVal Remember As String, ByVal User As String, ByVal Password As String)
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settFeaturedBookmark", "1")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret", "settRememberPassword", Remember)
        Dim frm As New frmMain
        Dim ended As Boolean = True
        ' The first tick, 500 ms in, clicks exit. The longer interval means a second tick comes
        ' only if the program is still running ten seconds later; that tick records the failure
        ' and disposes the window so Application.Run returns.
        Dim clock As New Timer With {.Interval = 500}
        AddHandler clock.Tick, Sub()
                                   clock.Interval = 10000
                                   If frm.Visible Then frm.exitLink.PerformClick() Else ended = False : frm.Dispose()
                               End Sub
        clock.Start()
        Application.Run(frm)
        clock.Dispose()
        Assert.IsTrue(ended And frm.IsDisposed, "the program did not end")
        Dim conf As String() = ReadConf("user.conf")
        Assert.AreEqual(User, conf(Array.IndexOf(conf, "settUsername") + 1))
        Assert.AreEqual(Password, conf(Array.IndexOf(conf, "settPassword") + 1))
        ' Preferences saved in that session open the next start, though the exit saved the old ones.
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settMyMailbox", "1", "settOpacity", "85")
        Dim main As frmMain = StartMain()
        Assert.AreEqual(Page("mylink_mailbox.asp", User, Password), main.myLink_wb.Text)
        Assert.AreEqual(0.85, main.Opacity, 0.01)
    End Sub

    <Test>
    Public Sub SessionEndSavesTheUserAndEndsWithTheLoginOpen()
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settFeaturedBookmark", "1")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret", "settRememberPassword", "0")
        Dim frm As New frmMain
        Dim login As New frmLogin
        ' One args object goes to both windows, so a handler on either that sets Cancel is caught
        ' by the assert after the loop.
        Dim ending As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Dim box As New Timer With {.Interval = 1000}
        ' Return on the message box that the query shows.
        AddHandler box.Tick, Sub() OpenForms(Of Form)().Last().Close()
        Dim clock As New Timer With {.Interval = 500}
        AddHandler clock.Tick, Sub()
                                   clock.Stop()
                                   login.Show()
                                   ' The box timer starts before the query because the query
                                   ' blocks in its message box, and timer ticks still arrive
                                   ' inside that box's loop.
                                   box.Start()
                                   ' Windows asks each window whether the session may end.
                                   Raise(login, "OnFormClosing", ending)
                                   Raise(frm, "OnFormClosing", ending)
                                   ' Message 0x11 is the session-end query; WndProc is protected,
                                   ' so reflection calls it.
                                   Dim query As Object() = {Message.Create(frm.Handle, &H11, IntPtr.Zero, IntPtr.Zero)}
                                   frm.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, query)
                               End Sub
        clock.Start()
        Application.Run(frm)
        clock.Dispose()
        box.Dispose()
        Assert.IsFalse(ending.Cancel, "a window refused the end of the session")
        Assert.IsTrue(frm.IsDisposed And login.IsDisposed, "the program did not end")
        Dim conf As String() = ReadConf("user.conf")
        Assert.AreEqual("username", conf(Array.IndexOf(conf, "settUsername") + 1))
        Assert.AreEqual("1", conf(Array.IndexOf(conf, "settPassword") + 1))
    End Sub

End Class
