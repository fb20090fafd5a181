Imports System.ComponentModel
Imports System.Security
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports SHDocVw

Partial Public Class frmMain

    ''' <summary>
    ''' AppName is joined with AppVersion to form the tray icon tooltip in frmMain_Load, so its
    ''' leading space ends up inside that text.
    ''' </summary>
    Public AppName As String = " .myLink"
    ''' <summary>
    ''' AppVersion is sent as the v= query value on every page request and also appears in the tray
    ''' tooltip and in the shutdown message box.
    ''' </summary>
    Public AppVersion As String = "2.0"
    ''' <summary>
    ''' Every page name is appended directly to this base address, so it must end with a slash for
    ''' the request addresses to be valid.
    ''' </summary>
    Public AppURL As String = "http://www.welvotro.com/dotmyLink/"
    ''' <summary>
    ''' AppUserName and AppPassword are copied from the settings text boxes in myLink_mainWindow and
    ''' URL-encoded into the u= and p= values of each page request.
    ''' </summary>
    Public AppUserName As String
    Public AppPassword As String
    Public MyAppAddress As String
    Public AppDate As String = "24 January 2006"
    ''' <summary>
    ''' A 0/1 flag that lets doc_TitleChange open only one login form per run of "offline" or
    ''' "noaccess" titles; myLink_closeMain and frmMain_FormClosing set it back to 0.
    ''' </summary>
    Public myLoginShown As Integer = 0
    ''' <summary>
    ''' Starts at 0, the Integer default, and is set to 1 after the first Load, so the tray icon
    ''' setup runs once for each form instance.
    ''' </summary>
    Public myIconShown As Integer
    ''' <summary>
    ''' 0x11 is the Windows message sent to ask each window whether the session may end; WndProc
    ''' watches for it.
    ''' </summary>
    Private Shared WM_QUERYENDSESSION As Integer = &H11

    ''' <summary>
    ''' The browser's underlying COM object, declared WithEvents so its TitleChange event can be
    ''' handled by doc_TitleChange next to the wrapper's own events.
    ''' </summary>
    Private WithEvents doc As SHDocVw.DWebBrowserEvents_Event

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' This must come after InitializeComponent, because myLink_wb is only created there.
        doc = myLink_wb.GetOcx()
    End Sub

    ''' <summary>
    ''' Each myBookmarks_ method follows the same pattern: set the caption, navigate the embedded
    ''' browser to AppURL plus a page name with v, u and p query values, and show itm_building until
    ''' myLink_wb_DocumentComplete hides it again.
    ''' </summary>
    Public Sub myBookmarks_import()
        txt_change.Text = "import IE favorites"
        ' UrlEncode keeps reserved characters from breaking the query string; a user name of "a&b"
        ' is sent as "a%26b" rather than starting a new parameter.
        myLink_wb.Navigate(AppURL + "mylink_import.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_start()
        txt_change.Text = "welvotro Today"
        myLink_wb.Navigate(AppURL + "mylink_start.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_relations()
        txt_change.Text = "My Relations"
        myLink_wb.Navigate(AppURL + "mylink_relations.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_mailbox()
        txt_change.Text = "My Mailbox"
        myLink_wb.Navigate(AppURL + "mylink_mailbox.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_calendar()
        txt_change.Text = "My Calendar"
        myLink_wb.Navigate(AppURL + "mylink_calendar.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_sharedLinks()
        txt_change.Text = "Shared Links"
        myLink_wb.Navigate(AppURL + "mylink_sharedlinks.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_contacts()
        txt_change.Text = "My Contacts"
        myLink_wb.Navigate(AppURL + "mylink_contacts.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_mostVisited()
        txt_change.Text = "Bookmark History"
        myLink_wb.Navigate(AppURL + "mylink_mostused.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_featured()
        txt_change.Text = "Featured Bookmarks"
        myLink_wb.Navigate(AppURL + "mylink_featured.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_suggested()
        txt_change.Text = "Suggested Bookmarks"
        myLink_wb.Navigate(AppURL + "mylink_suggested.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_folders()
        txt_change.Text = "All Bookmarks"
        myLink_wb.Navigate(AppURL + "mylink_folders.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_locked()
        txt_change.Text = "Locked Bookmarks"
        myLink_wb.Navigate(AppURL + "mylink_locked.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword))
        itm_building.Show()
    End Sub

    Public Sub myBookmarks_search()
        txt_change.Text = "Search Results"
        ' The search text is added as k=; because strSearch_TextChanged calls this method, each
        ' keystroke starts a fresh navigation with the text typed so far.
        myLink_wb.Navigate(AppURL + "mylink_search.asp?v=" + AppVersion + "&u=" + System.Net.WebUtility.UrlEncode(AppUserName) + "&p=" + System.Net.WebUtility.UrlEncode(AppPassword) + "&k=" + System.Net.WebUtility.UrlEncode(strSearch.Text))
        itm_building.Show()
    End Sub

    Private Sub myLink_resetButtons()
        ' Shrinks the search box to zero size at the form's origin, which hides it without
        ' changing its Visible property.
        strSearch.SetBounds(0, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Loads both settings files, copies the credentials, places and fades the window, and then
    ''' opens the start page chosen in the settings.
    ''' </summary>
    Private Sub myLink_mainWindow()
        ' The settings controls read below, such as settUsername, settOpacity and the start-page
        ' checkboxes, are read right after these two loads; user.conf is loaded before myLink.conf
        ' here.
        LoadSettings(Me, "user.conf")
        LoadSettings(Me, "myLink.conf")
        AppUserName = settUsername.Text
        AppPassword = settPassword.Text
        txt_logged.Text = AppUserName
        ' Creates a 296 by 446 window whose left edge sits 296 pixels from the screen's right edge
        ' and whose top sits 476 pixels from the bottom, leaving a 30 pixel strip beneath it; on a
        ' 1024 by 768 screen it lands at (728, 292).
        Me.SetBounds(Screen.GetBounds(Me).Width - 296, Screen.GetBounds(Me).Height - 476, 296, 446)
        ' The +0.1 and -0.1 cancel, so opacity is the percentage divided by 100; "85" gives 0.85.
        ' CDbl throws if settOpacity does not hold a number.
        Me.Opacity = 0.1 + (CDbl(settOpacity.Text) / 100) - 0.1
        ' Only the first checked box in this order is used; if none is checked, no navigation
        ' happens and the browser keeps whatever page it already shows.
        If settFeaturedBookmark.Checked = True Then
            myBookmarks_featured()
        ElseIf settSuggestedBookmarks.Checked = True Then
            myBookmarks_suggested()
        ElseIf settMyBookmarks.Checked = True Then
            myBookmarks_folders()
        ElseIf settLockedBookmarks.Checked = True Then
            myBookmarks_locked()
        ElseIf settBookmarkHistory.Checked = True Then
            myBookmarks_mostVisited()
        ElseIf settWelvotroToday.Checked = True Then
            myBookmarks_start()
        ElseIf settMyRelations.Checked = True Then
            myBookmarks_relations()
        ElseIf settMyContacts.Checked = True Then
            myBookmarks_contacts()
        ElseIf settMyCalendar.Checked = True Then
            myBookmarks_calendar()
        ElseIf settMyMailbox.Checked = True Then
            myBookmarks_mailbox()
        ElseIf settSharedLinks.Checked = True Then
            myBookmarks_sharedLinks()
        End If
    End Sub

    ''' <summary>
    ''' Hides the form rather than closing it, and clears the login flag so a later offline title
    ''' can open the login form again.
    ''' </summary>
    Private Sub myLink_closeMain()
        myLoginShown = 0
        Me.Hide()
    End Sub

    ''' <summary>
    ''' DocumentComplete hides the loading indicator, while TitleChange below shows it again
    ''' whenever the page title changes.
    ''' </summary>
    Private Sub myLink_wb_DocumentComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent) Handles myLink_wb.DocumentComplete
        itm_building.Hide()
    End Sub

    Private Sub myLink_wb_TitleChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_TitleChangeEvent) Handles myLink_wb.TitleChange
        itm_building.Show()
    End Sub

    ''' <summary>
    ''' Both "offline" and "noaccess" titles open the login form. Because myLink_openLogin calls
    ''' myLink_closeMain, which resets the flag to 0, the flag must be set to 1 after that call. For
    ''' three "offline" titles in a row, the first opens login and sets the flag to 1, the second
    ''' resets it to 0, and the third opens login again.
    ''' </summary>
    Private Sub doc_TitleChange(ByVal Text As String) Handles doc.TitleChange
        If (Text = "offline" Or Text = "noaccess") And myLoginShown = 0 Then
            myLink_openLogin()
            myLoginShown = 1
        Else
            myLoginShown = 0
        End If
    End Sub

    ''' <summary>
    ''' Each open helper hides the main window first and then shows a new instance of the target
    ''' form, so repeated clicks can leave several copies of that form open.
    ''' </summary>
    Private Sub myLink_openAbout()
        myLink_closeMain()
        Dim frmAbout As New frmAbout
        frmAbout.Show()
    End Sub

    Private Sub myLink_config()
        myLink_closeMain()
        Dim myFrm As New frmSettings
        myFrm.Show()
    End Sub

    ''' <summary>
    ''' This shows the new form before hiding the main window; either way, the main window ends up
    ''' hidden once the call returns.
    ''' </summary>
    Public Sub myLink_addLink()
        Dim frmAddItem As New frmAdditem
        frmAddItem.Show()
        myLink_closeMain()
    End Sub

    Public Sub myLink_addCategory()
        Dim myFrm As New frmAddCategory
        myFrm.Show()
        myLink_closeMain()
    End Sub

    Private Sub myLink_openLogin()
        myLink_closeMain()
        Dim myLogin As New frmLogin
        myLogin.Show()
    End Sub

    Private Sub myLink_openUpdateSoft()
        myLink_closeMain()
        Dim myFrm As New frmUpdatesoft
        myFrm.Show()
    End Sub

    Private Sub myLink_openAddItem()
        myLink_closeMain()
        Dim myFrm As New frmAdditem
        myFrm.Show()
    End Sub

    ''' <summary>
    ''' Only Application.Exit or a Windows shutdown lets the form close. Any other close is
    ''' cancelled, and the form is hidden so the program stays in the tray.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Or e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        Me.Hide()
        ' Navigating to about:blank unloads the current page, so a hidden window does not keep a
        ' signed-in page loaded.
        myLink_wb.Navigate("about:blank")
        e.Cancel = True
        myLoginShown = 0
    End Sub


    ' The form will be loaded first with the settings in the sub below.
    ' We can also put other startup code here. 
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '  Call sub to apply all the settings.
        Call LoadSettings(Me, "myLink.conf")
        ' These loads happen in the opposite order from the ones in myLink_mainWindow, which runs
        ' right after and loads both files again.
        Call LoadSettings(Me, "user.conf")
        ' The guard stops a repeated Load from setting up the tray icon and its tooltip a second
        ' time.
        If myIconShown = 0 Then
            ' Make me  visible first like this, since the icon is not visible in windows design (??)
            NotifyIcon1.Visible = True
            ' set our custom tooltip (so its not default, or name of assembly)
            NotifyIcon1.Text = AppName + " " + AppVersion
            myIconShown = 1
        End If
        myLink_mainWindow()
    End Sub

    ''' <summary>
    ''' Reloads myLink.conf, then runs both actions if both checkboxes are set. In that case the
    ''' main window is shown and navigated, then hidden again by myLink_addLink through
    ''' myLink_closeMain.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Call LoadSettings(Me, "myLink.conf")
        If settStartBookmarks.Checked = True Then
            Me.Show()
            myLink_mainWindow()
        End If
        If settStartLink.Checked = True Then
            myLink_addLink()
        End If
    End Sub

    Private Sub doc_BeforeNavigate(ByVal URL As String, ByVal Flags As Integer, ByVal TargetFrameName As String, ByRef PostData As Object, ByVal Headers As String, ByRef Cancel As Boolean)
        If URL = "" Then


        End If
    End Sub

    ''' <summary>
    ''' If Remember Password is off, the saved credentials are overwritten with placeholder values
    ''' and user.conf is written before the program exits.
    ''' </summary>
    Private Sub exitLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitLink.Click
        Call LoadSettings(Me, "user.conf")
        If settRememberPassword.Checked = False Then
            settPassword.Text = "1"
            settUsername.Text = "username"
            Call SaveSettings(Me, "user.conf")
        End If
        ' Disposing the icon removes it from the tray at once instead of leaving it there until
        ' the mouse passes over it.
        NotifyIcon1.Dispose()
        Application.Exit()
    End Sub

    Private Sub addLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addLink.Click
        myLink_addLink()
    End Sub

    Private Sub con_checkupdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles con_checkupdates.Click
        myLink_openUpdateSoft()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        myLink_addCategory()
    End Sub

    Private Sub con_openbookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles con_openbookmarks.Click
        Me.Show()
        myLink_mainWindow()
    End Sub

    ''' <summary>
    ''' Each tick lowers opacity by 0.01, so a fully opaque form needs about 100 ticks before it is
    ''' disposed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity - 0.01
        If Me.Opacity = 0 Then
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' When the session is ending, this applies the same credential reset as exitLink_Click, shows
    ''' a confirmation and exits the program.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_QUERYENDSESSION Then
            'save settings to disk
            Call LoadSettings(Me, "user.conf")
            If settRememberPassword.Checked = False Then
                settPassword.Text = "1"
                settUsername.Text = "username"
                Call SaveSettings(Me, "user.conf")
            End If
            MessageBox.Show(".myLink " + AppVersion + " settings saved, shutting down")
            NotifyIcon1.Dispose()
            Application.Exit()

        End If
        ' The base call still runs after the exit request, so this message and every other one get
        ' the form's normal handling.
        MyBase.WndProc(m)
    End Sub

    Private Sub icn_featured1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call myBookmarks_featured()
    End Sub

    Private Sub icn_suggested1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myBookmarks_suggested()
    End Sub

    Private Sub icn_folder1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myBookmarks_folders()
    End Sub

    Private Sub icn_locked1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myBookmarks_locked()
    End Sub

    Private Sub btn_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myBookmarks_search()
    End Sub

    Private Sub btn_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_about.Click
        myLink_openAbout()
    End Sub

    Private Sub btn_preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_preferences.Click
        myLink_config()
    End Sub

    Private Sub btn_visitsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_visitsite.Click
        Process.Start("http://www.linkshelf.example")
    End Sub

    Private Sub btn_checkforupdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_checkforupdates.Click
        myLink_openUpdateSoft()
    End Sub

    Private Sub btn_addlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addlink.Click
        myLink_addLink()
    End Sub

    Private Sub btn_suggestedLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_suggestedLinks.Click
        myBookmarks_suggested()
    End Sub

    Private Sub btn_allbookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_allbookmarks.Click
        myBookmarks_folders()
    End Sub

    Private Sub btn_featuredbookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_featuredbookmarks.Click
        myBookmarks_featured()
    End Sub

    Private Sub btn_lockedbookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_lockedbookmarks.Click
        myBookmarks_locked()
    End Sub

    ''' <summary>
    ''' Every change to the search text runs a new search; see myBookmarks_search.
    ''' </summary>
    Private Sub strSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles strSearch.TextChanged
        myBookmarks_search()
    End Sub

    Private Sub con_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles con_about.Click
        myLink_openAbout()
    End Sub

    ''' <summary>
    ''' Unlike myLink_openLogin, this creates the login form before hiding the main window, and it
    ''' leaves myLoginShown at 0.
    ''' </summary>
    Private Sub btn_signin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_signin.Click
        Dim myLogin As New frmLogin
        myLink_closeMain()
        myLogin.Show()
    End Sub

    Private Sub btn_addcategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addcategory.Click
        myLink_addCategory()
    End Sub

    Private Sub btn_createaccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.welvotro.com/firefly.asp?s=jointoday")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        myLink_config()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        myBookmarks_mostVisited()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        myBookmarks_relations()
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        myBookmarks_sharedLinks()
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        myBookmarks_contacts()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        myBookmarks_calendar()
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        myBookmarks_mailbox()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        myBookmarks_start()
    End Sub

    ''' <summary>
    ''' Opens the import page, which uses the same u and p values as the other pages.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        myBookmarks_import()
    End Sub

End Class
