Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents settRememberPosition As System.Windows.Forms.CheckBox
    Friend WithEvents settAlwaysonTop As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents settStartLink As System.Windows.Forms.RadioButton
    Friend WithEvents settStartBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents settLockedBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settMyBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settSuggestedBookmarks As System.Windows.Forms.RadioButton
    Friend WithEvents settFeaturedBookmark As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents settOpacity As System.Windows.Forms.TextBox
    Friend WithEvents hbarOpacity As System.Windows.Forms.HScrollBar
    Friend WithEvents btn_update As System.Windows.Forms.PictureBox
    Friend WithEvents settBookmarkHistory As System.Windows.Forms.RadioButton
    Friend WithEvents settSharedLinks As System.Windows.Forms.RadioButton
    Friend WithEvents settMyMailbox As System.Windows.Forms.RadioButton
    Friend WithEvents settMyCalendar As System.Windows.Forms.RadioButton
    Friend WithEvents settMyContacts As System.Windows.Forms.RadioButton
    Friend WithEvents settMyRelations As System.Windows.Forms.RadioButton
    Friend WithEvents settWelvotroToday As System.Windows.Forms.RadioButton
    Friend WithEvents TIP As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSettings))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.settRememberPosition = New System.Windows.Forms.CheckBox
        Me.settAlwaysonTop = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.settStartLink = New System.Windows.Forms.RadioButton
        Me.settStartBookmarks = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.settLockedBookmarks = New System.Windows.Forms.RadioButton
        Me.settMyBookmarks = New System.Windows.Forms.RadioButton
        Me.settSuggestedBookmarks = New System.Windows.Forms.RadioButton
        Me.settFeaturedBookmark = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TIP = New System.Windows.Forms.Label
        Me.settOpacity = New System.Windows.Forms.TextBox
        Me.hbarOpacity = New System.Windows.Forms.HScrollBar
        Me.btn_update = New System.Windows.Forms.PictureBox
        Me.settBookmarkHistory = New System.Windows.Forms.RadioButton
        Me.settSharedLinks = New System.Windows.Forms.RadioButton
        Me.settMyMailbox = New System.Windows.Forms.RadioButton
        Me.settMyCalendar = New System.Windows.Forms.RadioButton
        Me.settMyContacts = New System.Windows.Forms.RadioButton
        Me.settMyRelations = New System.Windows.Forms.RadioButton
        Me.settWelvotroToday = New System.Windows.Forms.RadioButton
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.settRememberPosition, Me.settAlwaysonTop})
        Me.GroupBox5.Location = New System.Drawing.Point(248, 72)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 56)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "General Preferences"
        '
        'settRememberPosition
        '
        Me.settRememberPosition.Enabled = False
        Me.settRememberPosition.Location = New System.Drawing.Point(8, 32)
        Me.settRememberPosition.Name = "settRememberPosition"
        Me.settRememberPosition.Size = New System.Drawing.Size(184, 16)
        Me.settRememberPosition.TabIndex = 43
        Me.settRememberPosition.Text = "Remember window position"
        '
        'settAlwaysonTop
        '
        Me.settAlwaysonTop.Enabled = False
        Me.settAlwaysonTop.Location = New System.Drawing.Point(8, 16)
        Me.settAlwaysonTop.Name = "settAlwaysonTop"
        Me.settAlwaysonTop.Size = New System.Drawing.Size(128, 16)
        Me.settAlwaysonTop.TabIndex = 42
        Me.settAlwaysonTop.Text = "Always on Top"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.settStartLink, Me.settStartBookmarks})
        Me.GroupBox3.Location = New System.Drawing.Point(248, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 56)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tray Icon Double Click"
        '
        'settStartLink
        '
        Me.settStartLink.Location = New System.Drawing.Point(8, 32)
        Me.settStartLink.Name = "settStartLink"
        Me.settStartLink.Size = New System.Drawing.Size(152, 16)
        Me.settStartLink.TabIndex = 1
        Me.settStartLink.Text = "Open Add a Link Window"
        '
        'settStartBookmarks
        '
        Me.settStartBookmarks.Location = New System.Drawing.Point(8, 16)
        Me.settStartBookmarks.Name = "settStartBookmarks"
        Me.settStartBookmarks.Size = New System.Drawing.Size(152, 16)
        Me.settStartBookmarks.TabIndex = 0
        Me.settStartBookmarks.Text = "Open Main Window"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.settSharedLinks, Me.settMyMailbox, Me.settMyCalendar, Me.settMyContacts, Me.settMyRelations, Me.settWelvotroToday, Me.settBookmarkHistory, Me.settLockedBookmarks, Me.settMyBookmarks, Me.settSuggestedBookmarks, Me.settFeaturedBookmark})
        Me.GroupBox7.Location = New System.Drawing.Point(40, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(192, 208)
        Me.GroupBox7.TabIndex = 36
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = ".myLink Starting Tab"
        '
        'settLockedBookmarks
        '
        Me.settLockedBookmarks.Location = New System.Drawing.Point(8, 64)
        Me.settLockedBookmarks.Name = "settLockedBookmarks"
        Me.settLockedBookmarks.Size = New System.Drawing.Size(144, 16)
        Me.settLockedBookmarks.TabIndex = 4
        Me.settLockedBookmarks.Text = "Locked Bookmarks"
        '
        'settMyBookmarks
        '
        Me.settMyBookmarks.Location = New System.Drawing.Point(8, 48)
        Me.settMyBookmarks.Name = "settMyBookmarks"
        Me.settMyBookmarks.Size = New System.Drawing.Size(144, 16)
        Me.settMyBookmarks.TabIndex = 3
        Me.settMyBookmarks.Text = "My Bookmarks"
        '
        'settSuggestedBookmarks
        '
        Me.settSuggestedBookmarks.Location = New System.Drawing.Point(8, 32)
        Me.settSuggestedBookmarks.Name = "settSuggestedBookmarks"
        Me.settSuggestedBookmarks.Size = New System.Drawing.Size(144, 16)
        Me.settSuggestedBookmarks.TabIndex = 2
        Me.settSuggestedBookmarks.Text = "Suggested Bookmarks"
        '
        'settFeaturedBookmark
        '
        Me.settFeaturedBookmark.Location = New System.Drawing.Point(8, 16)
        Me.settFeaturedBookmark.Name = "settFeaturedBookmark"
        Me.settFeaturedBookmark.Size = New System.Drawing.Size(144, 16)
        Me.settFeaturedBookmark.TabIndex = 1
        Me.settFeaturedBookmark.Text = "Featured Bookmarks"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIP, Me.settOpacity, Me.hbarOpacity})
        Me.GroupBox4.Location = New System.Drawing.Point(249, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(199, 72)
        Me.GroupBox4.TabIndex = 37
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Set Opacity"
        '
        'TIP
        '
        Me.TIP.BackColor = System.Drawing.Color.Transparent
        Me.TIP.Location = New System.Drawing.Point(16, 40)
        Me.TIP.Name = "TIP"
        Me.TIP.Size = New System.Drawing.Size(160, 24)
        Me.TIP.TabIndex = 20
        Me.TIP.Text = "TIP: Opacity works only with Windows 2000 and above"
        '
        'settOpacity
        '
        Me.settOpacity.Location = New System.Drawing.Point(160, 16)
        Me.settOpacity.Name = "settOpacity"
        Me.settOpacity.Size = New System.Drawing.Size(32, 20)
        Me.settOpacity.TabIndex = 19
        Me.settOpacity.Text = "100"
        '
        'hbarOpacity
        '
        Me.hbarOpacity.Location = New System.Drawing.Point(8, 16)
        Me.hbarOpacity.Name = "hbarOpacity"
        Me.hbarOpacity.Size = New System.Drawing.Size(152, 16)
        Me.hbarOpacity.TabIndex = 4
        Me.hbarOpacity.Value = 100
        '
        'btn_update
        '
        Me.btn_update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_update.Image = CType(resources.GetObject("btn_update.Image"), System.Drawing.Image)
        Me.btn_update.Location = New System.Drawing.Point(371, 202)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(77, 26)
        Me.btn_update.TabIndex = 38
        Me.btn_update.TabStop = False
        Me.btn_update.Tag = "Update your current .myLink settings"
        '
        'settBookmarkHistory
        '
        Me.settBookmarkHistory.Location = New System.Drawing.Point(8, 80)
        Me.settBookmarkHistory.Name = "settBookmarkHistory"
        Me.settBookmarkHistory.Size = New System.Drawing.Size(144, 16)
        Me.settBookmarkHistory.TabIndex = 5
        Me.settBookmarkHistory.Text = "Bookmark History"
        '
        'settSharedLinks
        '
        Me.settSharedLinks.Location = New System.Drawing.Point(8, 184)
        Me.settSharedLinks.Name = "settSharedLinks"
        Me.settSharedLinks.Size = New System.Drawing.Size(144, 16)
        Me.settSharedLinks.TabIndex = 56
        Me.settSharedLinks.Text = "Shared Links"
        '
        'settMyMailbox
        '
        Me.settMyMailbox.Location = New System.Drawing.Point(8, 168)
        Me.settMyMailbox.Name = "settMyMailbox"
        Me.settMyMailbox.Size = New System.Drawing.Size(144, 16)
        Me.settMyMailbox.TabIndex = 55
        Me.settMyMailbox.Text = "My Mailbox"
        '
        'settMyCalendar
        '
        Me.settMyCalendar.Location = New System.Drawing.Point(8, 152)
        Me.settMyCalendar.Name = "settMyCalendar"
        Me.settMyCalendar.Size = New System.Drawing.Size(144, 16)
        Me.settMyCalendar.TabIndex = 54
        Me.settMyCalendar.Text = "My Calendar"
        '
        'settMyContacts
        '
        Me.settMyContacts.Location = New System.Drawing.Point(8, 136)
        Me.settMyContacts.Name = "settMyContacts"
        Me.settMyContacts.Size = New System.Drawing.Size(144, 16)
        Me.settMyContacts.TabIndex = 53
        Me.settMyContacts.Text = "My Contacts"
        '
        'settMyRelations
        '
        Me.settMyRelations.Location = New System.Drawing.Point(8, 120)
        Me.settMyRelations.Name = "settMyRelations"
        Me.settMyRelations.Size = New System.Drawing.Size(144, 16)
        Me.settMyRelations.TabIndex = 52
        Me.settMyRelations.Text = "My Relations"
        '
        'settWelvotroToday
        '
        Me.settWelvotroToday.Location = New System.Drawing.Point(8, 104)
        Me.settWelvotroToday.Name = "settWelvotroToday"
        Me.settWelvotroToday.Size = New System.Drawing.Size(144, 16)
        Me.settWelvotroToday.TabIndex = 51
        Me.settWelvotroToday.Text = "welvotro Today"
        '
        'frmSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(460, 242)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_update, Me.GroupBox4, Me.GroupBox7, Me.GroupBox3, Me.GroupBox5})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = ".myLink configuration"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
