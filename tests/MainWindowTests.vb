''' <summary>
''' Starts the main window from written settings files and checks its placement, the page its
''' browser is sent to for each menu item, the search box and the tray. StartMain waits only for the
''' first page. Later navigations need no wait because Navigate sets the browser's Text to the new
''' address at once, before the document loads.
''' </summary>
<TestFixture>
Public Class MainWindowTests
    Inherits Portal

    ''' <summary>
    ''' Every start here has bookmarks on the start list, the chosen starting-tab flag, opacity 90
    ''' and the password remembered.
    ''' </summary>
    Private Function StartAs(ByVal StartingTab As String) As frmMain
        WriteConf("myLink.conf", "settStartBookmarks", "1", StartingTab, "1", "settOpacity", "90")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret", "settRememberPassword", "1")
        Return StartMain()
    End Function

    <Test>
    Public Sub StartOpensTheSavedStartingTab()
        Dim frm As frmMain = StartAs("settMyCalendar")
        Assert.AreEqual(Page("mylink_calendar.asp", "alice", "secret"), frm.myLink_wb.Text)
        Assert.AreEqual("My Calendar", frm.txt_change.Text)
        Assert.AreEqual("alice", frm.txt_logged.Text)
        Assert.IsTrue(frm.NotifyIcon1.Visible)
        Assert.AreEqual(".myLink 2.0", frm.NotifyIcon1.Text.Trim())
        ' A width of 296 with the right edge at the screen width means the window is docked to the
        ' right screen edge; "90" becomes 0.9.
        Assert.AreEqual(296, frm.Width)
        Assert.AreEqual(Screen.GetBounds(frm).Width, frm.Right)
        Assert.AreEqual(0.9, frm.Opacity, 0.01)
        Assert.IsFalse(frm.itm_building.Visible)
    End Sub

    <Test>
    Public Sub MenuOpensEachPortalSection()
        Dim frm As frmMain = StartAs("settFeaturedBookmark")
        ' Each menu item maps to the page it should open and the caption it should show.
        Dim sections As New Dictionary(Of MenuItem, String()) From {
            {frm.btn_suggestedLinks, {"mylink_suggested.asp", "Suggested Bookmarks"}},
            {frm.btn_featuredbookmarks, {"mylink_featured.asp", "Featured Bookmarks"}},
            {frm.btn_allbookmarks, {"mylink_folders.asp", "All Bookmarks"}},
            {frm.btn_lockedbookmarks, {"mylink_locked.asp", "Locked Bookmarks"}},
            {frm.MenuItem2, {"mylink_start.asp", "welvotro Today"}},
            {frm.MenuItem6, {"mylink_relations.asp", "My Relations"}},
            {frm.MenuItem20, {"mylink_contacts.asp", "My Contacts"}},
            {frm.MenuItem21, {"mylink_calendar.asp", "My Calendar"}},
            {frm.MenuItem23, {"mylink_mailbox.asp", "My Mailbox"}},
            {frm.MenuItem17, {"mylink_sharedlinks.asp", "Shared Links"}},
            {frm.MenuItem4, {"mylink_mostused.asp", "Bookmark History"}},
            {frm.MenuItem5, {"mylink_import.asp", "import IE favorites"}}}
        For Each section In sections
            section.Key.PerformClick()
            ' The item's text names the failing entry in the assert message.
            Assert.AreEqual(Page(section.Value(0), "alice", "secret"), frm.myLink_wb.Text, section.Key.Text)
            Assert.AreEqual(section.Value(1), frm.txt_change.Text)
        Next
    End Sub

    <Test>
    Public Sub TypingInTheSearchBoxSearches()
        Dim frm As frmMain = StartAs("settFeaturedBookmark")
        ' Only Text is set, so the search must run on the text change; the keyword follows the
        ' usual query as &k=news.
        frm.strSearch.Text = "news"
        Assert.AreEqual(Page("mylink_search.asp", "alice", "secret") & "&k=news", frm.myLink_wb.Text)
        Assert.AreEqual("Search Results", frm.txt_change.Text)
    End Sub

    <Test>
    Public Sub ClosingTheMainWindowHidesItInTheTray()
        Dim frm As frmMain = StartAs("settFeaturedBookmark")
        ' Closing is expected to hide the window, leave it undisposed, blank the browser and keep
        ' the tray icon.
        frm.Close()
        Assert.IsFalse(frm.Visible Or frm.IsDisposed)
        Assert.AreEqual("about:blank", frm.myLink_wb.Text)
        Assert.IsTrue(frm.NotifyIcon1.Visible)
    End Sub

    <Test>
    Public Sub TrayOpensTheMainWindowOrAddABookmarkAsSet()
        Dim frm As frmMain = StartAs("settMyContacts")
        frm.Close()
        Raise(frm.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
        Assert.IsTrue(frm.Visible)
        Assert.AreEqual(Page("mylink_contacts.asp", "alice", "secret"), frm.myLink_wb.Text)
        ' WriteConf replaces the whole file, so only settStartLink is left. The next double-click
        ' is expected to read the file again and open the add-bookmark window, leaving the main
        ' window hidden.
        WriteConf("myLink.conf", "settStartLink", "1")
        Raise(frm.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
        Assert.AreEqual(1, OpenForms(Of frmAdditem).Count)
        Assert.IsFalse(frm.Visible)
        ' The tray menu still reopens the main window on its saved tab.
        frm.con_openbookmarks.PerformClick()
        Assert.IsTrue(frm.Visible)
        Assert.AreEqual(Page("mylink_contacts.asp", "alice", "secret"), frm.myLink_wb.Text)
    End Sub

End Class
