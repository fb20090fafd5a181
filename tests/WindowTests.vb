''' <summary>
''' Opens each secondary window from the main window's menus and checks its page, position, opacity
''' and text. It then follows the preferences and sign-in flows, which write the settings files
''' back. The password holds an ampersand, so the tests see it escaped as %26 in addresses but
''' stored as typed.
''' </summary>
<TestFixture>
Public Class WindowTests
    Inherits Portal

    ''' <summary>
    ''' Opacity is the only setting that differs between the tests using this start.
    ''' </summary>
    Private Function StartWith(ByVal Opacity As String) As frmMain
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settFeaturedBookmark", "1", "settOpacity", Opacity)
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "se&cret", "settRememberPassword", "0")
        Return StartMain()
    End Function

    ''' <summary>Chooses each menu item that opens a window, and returns the windows opened.</summary>
    Private Function Choose(Of T As Form)(ByVal frm As frmMain, ByVal ParamArray Items() As MenuItem) As List(Of T)
        ' The main window is shown again before each item, since each item is expected to hide it,
        ' and each must open exactly one window of the given type.
        For Each item As MenuItem In Items
            frm.Show()
            item.PerformClick()
            Assert.IsFalse(frm.Visible, item.Text)
        Next
        Dim opened As List(Of T) = OpenForms(Of T)()
        Assert.AreEqual(Items.Length, opened.Count)
        Return opened
    End Function

    <Test>
    Public Sub AddABookmarkOpensAtTheLowerRightWithTheSavedOpacity()
        Dim frm As frmMain = StartWith("80")
        For Each add As frmAdditem In Choose(Of frmAdditem)(frm, frm.btn_addlink, frm.addLink)
            ' The address carries only u and p, with the & escaped, and no version parameter. The
            ' right edge lies on the screen edge, and "80" becomes 0.8.
            Assert.AreEqual(AppURL & "mylink_addlink.asp?u=alice&p=se%26cret", add.myLink_wb.Text)
            Assert.AreEqual(Screen.GetBounds(add).Width, add.Right)
            Assert.AreEqual(0.8, add.Opacity, 0.01)
        Next
    End Sub

    <Test>
    Public Sub AddACategoryOpensTheCategoryPageWithTheSavedOpacity()
        Dim frm As frmMain = StartWith("80")
        For Each add As frmAddCategory In Choose(Of frmAddCategory)(frm, frm.btn_addcategory, frm.MenuItem7)
            Assert.AreEqual(AppURL & "mylink_addcategory.asp?u=alice&p=se%26cret", add.myLink_wb.Text)
            Assert.AreEqual(0.8, add.Opacity, 0.01)
        Next
    End Sub

    <Test>
    Public Sub PreferencesAreSavedAndThenUsed()
        WriteConf("myLink.conf", "settStartBookmarks", "1", "settMyMailbox", "1", "settOpacity", "100")
        WriteConf("user.conf", "settUsername", "alice", "settPassword", "secret")
        Dim frm As frmMain = StartMain()
        ' Both items open preferences, and the first window is used.
        Dim pref As frmSettings = Choose(Of frmSettings)(frm, frm.btn_preferences, frm.MenuItem3)(0)
        Assert.IsTrue(pref.settStartBookmarks.Checked And pref.settMyMailbox.Checked)
        ' The bar's value is set and its scroll event raised by hand. A bar at 70 is expected to
        ' give the window opacity 0.8 and the box "80".
        pref.hbarOpacity.Value = 70
        Raise(pref.hbarOpacity, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 70))
        Assert.AreEqual(0.8, pref.Opacity, 0.01)
        Assert.AreEqual("80", pref.settOpacity.Text)
        pref.settWelvotroToday.Checked = True
        pref.settStartLink.Checked = True
        ' Update is expected to save the choices and hide the preferences window.
        Raise(pref.btn_update, "OnClick", EventArgs.Empty)
        Assert.IsFalse(pref.Visible)
        ' With the start link now saved, a double-click on the running program's tray is expected
        ' to open add-bookmark at the new opacity, without a restart.
        Raise(frm.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
        Assert.AreEqual(0.8, OpenForms(Of frmAdditem).Single().Opacity, 0.01)
        ' A new main window reads the saved file and opens on the start page at 0.8.
        Dim main As frmMain = StartMain()
        Assert.AreEqual(Page("mylink_start.asp", "alice", "secret"), main.myLink_wb.Text)
        Assert.AreEqual(0.8, main.Opacity, 0.01)
    End Sub

    <Test>
    Public Sub AboutShowsTheVersionAndRelease()
        Dim frm As frmMain = StartWith("70")
        For Each about As frmAbout In Choose(Of frmAbout)(frm, frm.btn_about, frm.con_about)
            Assert.AreEqual("Version 2.0", about.txt_version.Text)
            Assert.AreEqual("Released: 24 January 2006", about.txt_released.Text)
            Assert.AreEqual(0.7, about.Opacity, 0.01)
        Next
    End Sub

    <Test>
    Public Sub CheckForUpdatesOpensTheUpdatePage()
        Dim frm As frmMain = StartWith("100")
        For Each updates As frmUpdatesoft In Choose(Of frmUpdatesoft)(frm, frm.btn_checkforupdates, frm.con_checkupdates)
            Assert.AreEqual("http://www.fabrikam.example/updatesoft/updatesoft.asp?p=mylink&v=2.0", updates.myLink_wb.Text)
        Next
    End Sub

    <Test>
    Public Sub SignOutThenSignInAsAnotherUser()
        Dim frm As frmMain = StartWith("100")
        ' The login is expected to show the stored user and password even though remembering is
        ' off.
        Dim login As frmLogin = Choose(Of frmLogin)(frm, frm.btn_signin)(0)
        Assert.AreEqual("alice", login.settUsername.Text)
        Assert.AreEqual("se&cret", login.settPassword.Text)
        login.settUsername.Text = "bob"
        login.settPassword.Text = "p&w"
        login.settRememberPassword.Checked = True
        ' Signing in is expected to write the new user unescaped with the remember flag set, and
        ' to open a second main window.
        Raise(login.img_signin, "OnClick", EventArgs.Empty)
        Dim conf As String() = ReadConf("user.conf")
        Assert.AreEqual("bob", conf(Array.IndexOf(conf, "settUsername") + 1))
        Assert.AreEqual("p&w", conf(Array.IndexOf(conf, "settPassword") + 1))
        Assert.AreEqual("1", conf(Array.IndexOf(conf, "settRememberPassword") + 1))
        Dim main As frmMain = OpenForms(Of frmMain)().Single(Function(f) f IsNot frm)
        Assert.IsTrue(main.Visible)
        ' In the second window's address the password's & appears as %26, and its tray icon stays
        ' hidden.
        Assert.AreEqual(Page("mylink_featured.asp", "bob", "p%26w"), main.myLink_wb.Text)
        Assert.IsFalse(main.NotifyIcon1.Visible)
        ' The tray belongs to the first window, which opens as the signed-in user.
        main.Close()
        ' The first window's tray and menu are then expected to open pages as the new user.
        Raise(frm.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
        Assert.AreEqual(Page("mylink_featured.asp", "bob", "p%26w"), frm.myLink_wb.Text)
        frm.Close()
        frm.con_openbookmarks.PerformClick()
        Assert.AreEqual(Page("mylink_featured.asp", "bob", "p%26w"), frm.myLink_wb.Text)
    End Sub

End Class
