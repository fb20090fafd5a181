Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents trayMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents addLink As System.Windows.Forms.MenuItem
    Friend WithEvents exitLink As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Protected Friend WithEvents myLink_wb As AxSHDocVw.AxWebBrowser
    Friend WithEvents strSearch As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents settStartLink As System.Windows.Forms.RadioButton
    Friend WithEvents settStartBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents settLockedBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settMyBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settSuggestedBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settFeaturedBookmark As System.Windows.Forms.RadioButton
    Friend WithEvents myToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents txt_logged As System.Windows.Forms.Label
    Friend WithEvents btn_preferences As System.Windows.Forms.MenuItem
    Friend WithEvents btn_checkforupdates As System.Windows.Forms.MenuItem
    Friend WithEvents btn_about As System.Windows.Forms.MenuItem
    Friend WithEvents btn_visitsite As System.Windows.Forms.MenuItem
    Friend WithEvents btn_addlink As System.Windows.Forms.MenuItem
    Friend WithEvents btn_addcategory As System.Windows.Forms.MenuItem
    Friend WithEvents btn_signin As System.Windows.Forms.MenuItem
    Friend WithEvents btn_suggestedLinks As System.Windows.Forms.MenuItem
    Friend WithEvents btn_featuredbookmarks As System.Windows.Forms.MenuItem
    Friend WithEvents btn_lockedbookmarks As System.Windows.Forms.MenuItem
    Friend WithEvents btn_allbookmarks As System.Windows.Forms.MenuItem
    Friend WithEvents txt_change As System.Windows.Forms.Label
    Friend WithEvents con_checkupdates As System.Windows.Forms.MenuItem
    Friend WithEvents con_openbookmarks As System.Windows.Forms.MenuItem
    Friend WithEvents con_about As System.Windows.Forms.MenuItem
    Friend WithEvents settUsername As System.Windows.Forms.TextBox
    Friend WithEvents settPassword As System.Windows.Forms.TextBox
    Friend WithEvents settOpacity As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_search As System.Windows.Forms.Label
    Friend WithEvents settRememberPassword As System.Windows.Forms.CheckBox
    Friend WithEvents itm_building As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents settSharedLinks As System.Windows.Forms.RadioButton
    Friend WithEvents settMyMailbox As System.Windows.Forms.RadioButton
    Friend WithEvents settMyCalendar As System.Windows.Forms.RadioButton
    Friend WithEvents settMyContacts As System.Windows.Forms.RadioButton
    Friend WithEvents settMyRelations As System.Windows.Forms.RadioButton
    Friend WithEvents settWelvotroToday As System.Windows.Forms.RadioButton
    Friend WithEvents settBookmarkHistory As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Dim configurationAppSettings As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.trayMenu = New System.Windows.Forms.ContextMenu
        Me.con_about = New System.Windows.Forms.MenuItem
        Me.con_checkupdates = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.con_openbookmarks = New System.Windows.Forms.MenuItem
        Me.addLink = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.exitLink = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.strSearch = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.settStartLink = New System.Windows.Forms.RadioButton
        Me.settStartBookmarks = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.settSharedLinks = New System.Windows.Forms.RadioButton
        Me.settMyMailbox = New System.Windows.Forms.RadioButton
        Me.settMyCalendar = New System.Windows.Forms.RadioButton
        Me.settMyContacts = New System.Windows.Forms.RadioButton
        Me.settMyRelations = New System.Windows.Forms.RadioButton
        Me.settWelvotroToday = New System.Windows.Forms.RadioButton
        Me.settBookmarkHistory = New System.Windows.Forms.RadioButton
        Me.settLockedBookmarks = New System.Windows.Forms.RadioButton
        Me.settMyBookmarks = New System.Windows.Forms.RadioButton
        Me.settSuggestedBookmarks = New System.Windows.Forms.RadioButton
        Me.settFeaturedBookmark = New System.Windows.Forms.RadioButton
        Me.myToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_logged = New System.Windows.Forms.Label
        Me.txt_change = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.btn_signin = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.btn_addcategory = New System.Windows.Forms.MenuItem
        Me.btn_addlink = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.btn_suggestedLinks = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.btn_featuredbookmarks = New System.Windows.Forms.MenuItem
        Me.btn_allbookmarks = New System.Windows.Forms.MenuItem
        Me.btn_lockedbookmarks = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.btn_preferences = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.btn_visitsite = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.btn_checkforupdates = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.btn_about = New System.Windows.Forms.MenuItem
        Me.myLink_wb = New AxSHDocVw.AxWebBrowser
        Me.settUsername = New System.Windows.Forms.TextBox
        Me.settPassword = New System.Windows.Forms.TextBox
        Me.settOpacity = New System.Windows.Forms.TextBox
        Me.Lbl_search = New System.Windows.Forms.Label
        Me.settRememberPassword = New System.Windows.Forms.CheckBox
        Me.itm_building = New System.Windows.Forms.PictureBox
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.trayMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = ""
        '
        'trayMenu
        '
        Me.trayMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.con_about, Me.con_checkupdates, Me.MenuItem13, Me.MenuItem3, Me.MenuItem1, Me.con_openbookmarks, Me.addLink, Me.MenuItem7, Me.MenuItem15, Me.exitLink})
        '
        'con_about
        '
        Me.con_about.Index = 0
        Me.con_about.Text = "About .myLink"
        '
        'con_checkupdates
        '
        Me.con_checkupdates.Index = 1
        Me.con_checkupdates.Text = "Check for Updates"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "Preferences"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'con_openbookmarks
        '
        Me.con_openbookmarks.DefaultItem = True
        Me.con_openbookmarks.Index = 5
        Me.con_openbookmarks.Text = "Open Bookmarks"
        '
        'addLink
        '
        Me.addLink.Index = 6
        Me.addLink.Text = "Add a Bookmark"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 7
        Me.MenuItem7.Text = "Add a Category"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 8
        Me.MenuItem15.Text = "-"
        '
        'exitLink
        '
        Me.exitLink.Index = 9
        Me.exitLink.Text = "E&xit"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'strSearch
        '
        Me.strSearch.AcceptsReturn = True
        Me.strSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.strSearch.ForeColor = System.Drawing.Color.Black
        Me.strSearch.Location = New System.Drawing.Point(120, 360)
        Me.strSearch.MaxLength = 40
        Me.strSearch.Name = "strSearch"
        Me.strSearch.Size = New System.Drawing.Size(160, 20)
        Me.strSearch.TabIndex = 54
        Me.strSearch.Text = ""
        Me.myToolTip.SetToolTip(Me.strSearch, "Type in your keyword and press the search button")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.settStartLink)
        Me.GroupBox1.Controls.Add(Me.settStartBookmarks)
        Me.GroupBox1.Location = New System.Drawing.Point(448, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'settStartLink
        '
        Me.settStartLink.Location = New System.Drawing.Point(8, 16)
        Me.settStartLink.Name = "settStartLink"
        Me.settStartLink.Size = New System.Drawing.Size(107, 16)
        Me.settStartLink.TabIndex = 68
        Me.settStartLink.Text = "Add a Link"
        '
        'settStartBookmarks
        '
        Me.settStartBookmarks.Location = New System.Drawing.Point(8, 32)
        Me.settStartBookmarks.Name = "settStartBookmarks"
        Me.settStartBookmarks.Size = New System.Drawing.Size(107, 16)
        Me.settStartBookmarks.TabIndex = 67
        Me.settStartBookmarks.Text = "Open Bookmarks"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.settSharedLinks)
        Me.GroupBox2.Controls.Add(Me.settMyMailbox)
        Me.GroupBox2.Controls.Add(Me.settMyCalendar)
        Me.GroupBox2.Controls.Add(Me.settMyContacts)
        Me.GroupBox2.Controls.Add(Me.settMyRelations)
        Me.GroupBox2.Controls.Add(Me.settWelvotroToday)
        Me.GroupBox2.Controls.Add(Me.settBookmarkHistory)
        Me.GroupBox2.Controls.Add(Me.settLockedBookmarks)
        Me.GroupBox2.Controls.Add(Me.settMyBookmarks)
        Me.GroupBox2.Controls.Add(Me.settSuggestedBookmarks)
        Me.GroupBox2.Controls.Add(Me.settFeaturedBookmark)
        Me.GroupBox2.Location = New System.Drawing.Point(424, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 208)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'settSharedLinks
        '
        Me.settSharedLinks.Location = New System.Drawing.Point(8, 192)
        Me.settSharedLinks.Name = "settSharedLinks"
        Me.settSharedLinks.Size = New System.Drawing.Size(144, 16)
        Me.settSharedLinks.TabIndex = 83
        Me.settSharedLinks.Text = "Shared Links"
        '
        'settMyMailbox
        '
        Me.settMyMailbox.Location = New System.Drawing.Point(8, 176)
        Me.settMyMailbox.Name = "settMyMailbox"
        Me.settMyMailbox.Size = New System.Drawing.Size(144, 16)
        Me.settMyMailbox.TabIndex = 82
        Me.settMyMailbox.Text = "My Mailbox"
        '
        'settMyCalendar
        '
        Me.settMyCalendar.Location = New System.Drawing.Point(8, 160)
        Me.settMyCalendar.Name = "settMyCalendar"
        Me.settMyCalendar.Size = New System.Drawing.Size(144, 16)
        Me.settMyCalendar.TabIndex = 81
        Me.settMyCalendar.Text = "My Calendar"
        '
        'settMyContacts
        '
        Me.settMyContacts.Location = New System.Drawing.Point(8, 144)
        Me.settMyContacts.Name = "settMyContacts"
        Me.settMyContacts.Size = New System.Drawing.Size(144, 16)
        Me.settMyContacts.TabIndex = 80
        Me.settMyContacts.Text = "My Contacts"
        '
        'settMyRelations
        '
        Me.settMyRelations.Location = New System.Drawing.Point(8, 128)
        Me.settMyRelations.Name = "settMyRelations"
        Me.settMyRelations.Size = New System.Drawing.Size(144, 16)
        Me.settMyRelations.TabIndex = 79
        Me.settMyRelations.Text = "My Relations"
        '
        'settWelvotroToday
        '
        Me.settWelvotroToday.Location = New System.Drawing.Point(8, 112)
        Me.settWelvotroToday.Name = "settWelvotroToday"
        Me.settWelvotroToday.Size = New System.Drawing.Size(144, 16)
        Me.settWelvotroToday.TabIndex = 78
        Me.settWelvotroToday.Text = "welvotro Today"
        '
        'settBookmarkHistory
        '
        Me.settBookmarkHistory.Location = New System.Drawing.Point(8, 88)
        Me.settBookmarkHistory.Name = "settBookmarkHistory"
        Me.settBookmarkHistory.Size = New System.Drawing.Size(144, 16)
        Me.settBookmarkHistory.TabIndex = 77
        Me.settBookmarkHistory.Text = "Bookmark History"
        '
        'settLockedBookmarks
        '
        Me.settLockedBookmarks.Location = New System.Drawing.Point(8, 68)
        Me.settLockedBookmarks.Name = "settLockedBookmarks"
        Me.settLockedBookmarks.Size = New System.Drawing.Size(136, 16)
        Me.settLockedBookmarks.TabIndex = 76
        Me.settLockedBookmarks.Text = "Locked Bookmarks"
        '
        'settMyBookmarks
        '
        Me.settMyBookmarks.Location = New System.Drawing.Point(8, 52)
        Me.settMyBookmarks.Name = "settMyBookmarks"
        Me.settMyBookmarks.Size = New System.Drawing.Size(136, 16)
        Me.settMyBookmarks.TabIndex = 75
        Me.settMyBookmarks.Text = "My Bookmarks"
        '
        'settSuggestedBookmarks
        '
        Me.settSuggestedBookmarks.Location = New System.Drawing.Point(8, 36)
        Me.settSuggestedBookmarks.Name = "settSuggestedBookmarks"
        Me.settSuggestedBookmarks.Size = New System.Drawing.Size(136, 16)
        Me.settSuggestedBookmarks.TabIndex = 74
        Me.settSuggestedBookmarks.Text = "Suggested Bookmarks"
        '
        'settFeaturedBookmark
        '
        Me.settFeaturedBookmark.Location = New System.Drawing.Point(8, 20)
        Me.settFeaturedBookmark.Name = "settFeaturedBookmark"
        Me.settFeaturedBookmark.Size = New System.Drawing.Size(136, 16)
        Me.settFeaturedBookmark.TabIndex = 73
        Me.settFeaturedBookmark.Text = "Featured Bookmarks"
        '
        'txt_logged
        '
        Me.txt_logged.BackColor = System.Drawing.Color.Transparent
        Me.txt_logged.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_logged.ForeColor = System.Drawing.Color.White
        Me.txt_logged.Location = New System.Drawing.Point(66, 11)
        Me.txt_logged.Name = "txt_logged"
        Me.txt_logged.Size = New System.Drawing.Size(208, 20)
        Me.txt_logged.TabIndex = 79
        Me.txt_logged.Text = "Loading...."
        Me.myToolTip.SetToolTip(Me.txt_logged, "my login information")
        '
        'txt_change
        '
        Me.txt_change.BackColor = System.Drawing.Color.Transparent
        Me.txt_change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_change.ForeColor = System.Drawing.Color.ForestGreen
        Me.txt_change.Location = New System.Drawing.Point(66, 37)
        Me.txt_change.Name = "txt_change"
        Me.txt_change.Size = New System.Drawing.Size(208, 20)
        Me.txt_change.TabIndex = 80
        Me.txt_change.Text = "Loading...."
        Me.myToolTip.SetToolTip(Me.txt_change, "Application Action")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem10, Me.MenuItem22, Me.MenuItem16})
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.btn_signin, Me.MenuItem14, Me.btn_addcategory, Me.btn_addlink})
        Me.MenuItem9.Text = "&File"
        '
        'btn_signin
        '
        Me.btn_signin.Index = 0
        Me.btn_signin.Text = "Sign out"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-"
        '
        'btn_addcategory
        '
        Me.btn_addcategory.Index = 2
        Me.btn_addcategory.Text = "Add a &Category"
        '
        'btn_addlink
        '
        Me.btn_addlink.Index = 3
        Me.btn_addlink.Text = "Add a &Bookmark"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.btn_suggestedLinks, Me.MenuItem11, Me.MenuItem26, Me.MenuItem19, Me.MenuItem12, Me.MenuItem4})
        Me.MenuItem10.Text = "&Actions"
        '
        'btn_suggestedLinks
        '
        Me.btn_suggestedLinks.Index = 0
        Me.btn_suggestedLinks.Text = "Suggested Links"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "-"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 2
        Me.MenuItem26.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.btn_featuredbookmarks, Me.btn_allbookmarks, Me.btn_lockedbookmarks})
        Me.MenuItem26.Text = "My Bookmarks"
        '
        'btn_featuredbookmarks
        '
        Me.btn_featuredbookmarks.Index = 0
        Me.btn_featuredbookmarks.Text = "Featured Bookmarks"
        '
        'btn_allbookmarks
        '
        Me.btn_allbookmarks.Index = 1
        Me.btn_allbookmarks.Text = "All Bookmarks"
        '
        'btn_lockedbookmarks
        '
        Me.btn_lockedbookmarks.Index = 2
        Me.btn_lockedbookmarks.Text = "Locked Bookmarks"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 3
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem25, Me.MenuItem6, Me.MenuItem20, Me.MenuItem21, Me.MenuItem23, Me.MenuItem24, Me.MenuItem17})
        Me.MenuItem19.Text = "welvotro Today"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Start"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 1
        Me.MenuItem25.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "My Relations"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 3
        Me.MenuItem20.Text = "My Contacts"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 4
        Me.MenuItem21.Text = "My Calendar"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 5
        Me.MenuItem23.Text = "My Mailbox"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 6
        Me.MenuItem24.Text = "-"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 7
        Me.MenuItem17.Text = "Shared Links"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 4
        Me.MenuItem12.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "Bookmark History"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem27, Me.MenuItem8, Me.MenuItem39, Me.btn_preferences})
        Me.MenuItem22.Text = "&Tools"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Import Favorites"
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = False
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "Export Favorites"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 3
        Me.MenuItem39.Text = "-"
        '
        'btn_preferences
        '
        Me.btn_preferences.Index = 4
        Me.btn_preferences.Text = "Preferences"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.btn_visitsite, Me.MenuItem18, Me.btn_checkforupdates, Me.MenuItem32, Me.btn_about})
        Me.MenuItem16.Text = "&Help"
        '
        'btn_visitsite
        '
        Me.btn_visitsite.Index = 0
        Me.btn_visitsite.Text = "Visit Website"
        '
        'MenuItem18
        '
        Me.MenuItem18.Enabled = False
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "Online Support"
        '
        'btn_checkforupdates
        '
        Me.btn_checkforupdates.Index = 2
        Me.btn_checkforupdates.Text = "Check for Updates"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 3
        Me.MenuItem32.Text = "-"
        '
        'btn_about
        '
        Me.btn_about.Index = 4
        Me.btn_about.Text = "About .myLink"
        '
        'myLink_wb
        '
        Me.myLink_wb.Enabled = True
        Me.myLink_wb.Location = New System.Drawing.Point(11, 80)
        Me.myLink_wb.OcxState = CType(resources.GetObject("myLink_wb.OcxState"), System.Windows.Forms.AxHost.State)
        Me.myLink_wb.Size = New System.Drawing.Size(269, 272)
        Me.myLink_wb.TabIndex = 77
        '
        'settUsername
        '
        Me.settUsername.Location = New System.Drawing.Point(296, 72)
        Me.settUsername.Name = "settUsername"
        Me.settUsername.Size = New System.Drawing.Size(88, 20)
        Me.settUsername.TabIndex = 81
        Me.settUsername.Text = "username"
        '
        'settPassword
        '
        Me.settPassword.Location = New System.Drawing.Point(296, 96)
        Me.settPassword.Name = "settPassword"
        Me.settPassword.PasswordChar = "*"c
        Me.settPassword.Size = New System.Drawing.Size(88, 20)
        Me.settPassword.TabIndex = 82
        Me.settPassword.Text = "password"
        '
        'settOpacity
        '
        Me.settOpacity.Location = New System.Drawing.Point(296, 120)
        Me.settOpacity.Name = "settOpacity"
        Me.settOpacity.Size = New System.Drawing.Size(27, 20)
        Me.settOpacity.TabIndex = 83
        Me.settOpacity.Text = "100"
        '
        'Lbl_search
        '
        Me.Lbl_search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_search.ForeColor = System.Drawing.Color.Silver
        Me.Lbl_search.Location = New System.Drawing.Point(8, 362)
        Me.Lbl_search.Name = "Lbl_search"
        Me.Lbl_search.Size = New System.Drawing.Size(104, 16)
        Me.Lbl_search.TabIndex = 84
        Me.Lbl_search.Text = ".myLink Search"
        '
        'settRememberPassword
        '
        Me.settRememberPassword.BackColor = System.Drawing.Color.Transparent
        Me.settRememberPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settRememberPassword.Location = New System.Drawing.Point(328, 120)
        Me.settRememberPassword.Name = "settRememberPassword"
        Me.settRememberPassword.Size = New System.Drawing.Size(56, 16)
        Me.settRememberPassword.TabIndex = 85
        Me.settRememberPassword.Text = "Remember Password"
        '
        'itm_building
        '
        Me.itm_building.BackgroundImage = CType(resources.GetObject("itm_building.BackgroundImage"), System.Drawing.Image)
        Me.itm_building.Location = New System.Drawing.Point(6, 72)
        Me.itm_building.Name = "itm_building"
        Me.itm_building.Size = New System.Drawing.Size(276, 279)
        Me.itm_building.TabIndex = 86
        Me.itm_building.TabStop = False
        '
        'MenuItem27
        '
        Me.MenuItem27.Enabled = False
        Me.MenuItem27.Index = 1
        Me.MenuItem27.Text = "Import Contacts"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(642, 478)
        Me.Controls.Add(Me.itm_building)
        Me.Controls.Add(Me.settRememberPassword)
        Me.Controls.Add(Me.Lbl_search)
        Me.Controls.Add(Me.settOpacity)
        Me.Controls.Add(Me.settPassword)
        Me.Controls.Add(Me.settUsername)
        Me.Controls.Add(Me.txt_change)
        Me.Controls.Add(Me.txt_logged)
        Me.Controls.Add(Me.myLink_wb)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.strSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = ".myLink"
        Me.TopMost = CType(configurationAppSettings.GetValue("frmMain.TopMost", GetType(System.Boolean)), Boolean)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.myLink_wb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
