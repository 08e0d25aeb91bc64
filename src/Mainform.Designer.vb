Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.timelabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.DateLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.playlistcountlabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PlaylistTimertotal = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.playtimelabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.autoplaybtn = New System.Windows.Forms.ToolStripDropDownButton
        Me.autoplayon = New System.Windows.Forms.ToolStripMenuItem
        Me.autoplayoff = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.RapidDJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddSelectedItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.AddNoteToTrackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.LoadPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.AddManualTrackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRandomTracksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SampleBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.trackbar2 = New XComponent.SliderBar.MACTrackBar
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.setcuemenu_p1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Button35 = New System.Windows.Forms.Button
        Me.P1StatusLabel = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.vol1 = New System.Windows.Forms.TrackBar
        Me.P1CdownLabel = New System.Windows.Forms.Label
        Me.P1PosLabel = New System.Windows.Forms.Label
        Me.P1trackduration = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.P1Tracklabel = New System.Windows.Forms.Label
        Me.P1progress = New System.Windows.Forms.ProgressBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.deck2 = New AxWMPLib.AxWindowsMediaPlayer
        Me.deck1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.BWsearch = New System.ComponentModel.BackgroundWorker
        Me.timedatetimer = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Playlist = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.playlistmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Searchlist = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.addtoplaybtn = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Logtextbox = New System.Windows.Forms.RichTextBox
        Me.Flashbuttons = New System.Windows.Forms.Timer(Me.components)
        Me.MessagesTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.P2CdownLabel = New System.Windows.Forms.Label
        Me.P2PosLabel = New System.Windows.Forms.Label
        Me.P2TrackDuration = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.P1timer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.messagelabel = New System.Windows.Forms.ToolStripLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.trackbar5 = New XComponent.SliderBar.MACTrackBar
        Me.Button39 = New System.Windows.Forms.Button
        Me.P2StatusLabel = New System.Windows.Forms.Label
        Me.vol2 = New System.Windows.Forms.TrackBar
        Me.P2TrackLabel = New System.Windows.Forms.Label
        Me.P2Progress = New System.Windows.Forms.ProgressBar
        Me.P2timer = New System.Windows.Forms.Timer(Me.components)
        Me.AutoPlay = New System.Windows.Forms.Timer(Me.components)
        Me.p1perclabel = New System.Windows.Forms.Label
        Me.p2perclabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.fadeplayer = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.setcuemenu_p1.SuspendLayout()
        CType(Me.vol1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.deck2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deck1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.playlistmenu.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.vol2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.timelabel, Me.ToolStripSeparator2, Me.DateLabel, Me.ToolStripSeparator1, Me.playlistcountlabel, Me.ToolStripSeparator3, Me.PlaylistTimertotal, Me.ToolStripSeparator4, Me.playtimelabel, Me.ToolStripSeparator5, Me.autoplaybtn, Me.ToolStripSeparator6, Me.ToolStripLabel1})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip.TabIndex = 4
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'timelabel
        '
        Me.timelabel.ForeColor = System.Drawing.Color.Black
        Me.timelabel.Image = My.Resources.Resources.E__44_
        Me.timelabel.Name = "timelabel"
        Me.timelabel.Size = New System.Drawing.Size(64, 22)
        Me.timelabel.Text = "00:00"
        Me.timelabel.ToolTipText = "Current Time"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'DateLabel
        '
        Me.DateLabel.ForeColor = System.Drawing.Color.Black
        Me.DateLabel.Image = My.Resources.Resources._001_44
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(104, 22)
        Me.DateLabel.Text = "00/00/0000"
        Me.DateLabel.ToolTipText = "Current Date"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'playlistcountlabel
        '
        Me.playlistcountlabel.ForeColor = System.Drawing.Color.Black
        Me.playlistcountlabel.Image = My.Resources.Resources._001_16
        Me.playlistcountlabel.Name = "playlistcountlabel"
        Me.playlistcountlabel.Size = New System.Drawing.Size(127, 22)
        Me.playlistcountlabel.Text = "Playlist Items:0"
        Me.playlistcountlabel.ToolTipText = "How many items there are in the current playlist"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'PlaylistTimertotal
        '
        Me.PlaylistTimertotal.ForeColor = System.Drawing.Color.Black
        Me.PlaylistTimertotal.Image = My.Resources.Resources.audio1
        Me.PlaylistTimertotal.Name = "PlaylistTimertotal"
        Me.PlaylistTimertotal.Size = New System.Drawing.Size(86, 22)
        Me.PlaylistTimertotal.Text = "00:00:00"
        Me.PlaylistTimertotal.ToolTipText = "Total time duration of all tracks in the playlist"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'playtimelabel
        '
        Me.playtimelabel.ForeColor = System.Drawing.Color.Black
        Me.playtimelabel.Image = My.Resources.Resources.clock1
        Me.playtimelabel.Name = "playtimelabel"
        Me.playtimelabel.Size = New System.Drawing.Size(86, 22)
        Me.playtimelabel.Text = "00:00:00"
        Me.playtimelabel.ToolTipText = "Estimated finish time of all tracks in the playlist"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'autoplaybtn
        '
        Me.autoplaybtn.BackColor = System.Drawing.SystemColors.Control
        Me.autoplaybtn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.autoplayon, Me.autoplayoff})
        Me.autoplaybtn.ForeColor = System.Drawing.Color.Black
        Me.autoplaybtn.Image = My.Resources.Resources._001_15
        Me.autoplaybtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.autoplaybtn.Name = "autoplaybtn"
        Me.autoplaybtn.Size = New System.Drawing.Size(97, 22)
        Me.autoplaybtn.Text = "Autoplay"
        Me.autoplaybtn.ToolTipText = "Autoplay option on or off"
        '
        'autoplayon
        '
        Me.autoplayon.Name = "autoplayon"
        Me.autoplayon.Size = New System.Drawing.Size(96, 22)
        Me.autoplayon.Text = "On"
        '
        'autoplayoff
        '
        Me.autoplayoff.Name = "autoplayoff"
        Me.autoplayoff.Size = New System.Drawing.Size(96, 22)
        Me.autoplayoff.Text = "Off"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Image = My.Resources.Resources._5
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripLabel1.Text = "Deck1"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RapidDJToolStripMenuItem, Me.PlaylistToolStripMenuItem, Me.SearchListToolStripMenuItem, Me.SampleBankToolStripMenuItem, Me.SetupToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'RapidDJToolStripMenuItem
        '
        Me.RapidDJToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.UpdatesToolStripMenuItem, Me.ToolStripMenuItem4, Me.ExitToolStripMenuItem})
        Me.RapidDJToolStripMenuItem.Image = My.Resources.Resources.audio1
        Me.RapidDJToolStripMenuItem.Name = "RapidDJToolStripMenuItem"
        Me.RapidDJToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.RapidDJToolStripMenuItem.Text = "&Rapid DJ"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources._52
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.WebsiteToolStripMenuItem.Text = "&Website"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Image = My.Resources.Resources.check_all_16
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UpdatesToolStripMenuItem.Text = "&Update"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._12
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddSelectedItemsToolStripMenuItem, Me.RemoveItemToolStripMenuItem, Me.ToolStripMenuItem7, Me.AddNoteToTrackToolStripMenuItem, Me.ClearPlaylistToolStripMenuItem, Me.ToolStripMenuItem6, Me.LoadPlaylistToolStripMenuItem, Me.SavePlaylistToolStripMenuItem, Me.ToolStripMenuItem5, Me.AddManualTrackToolStripMenuItem, Me.AddRandomTracksToolStripMenuItem})
        Me.PlaylistToolStripMenuItem.Image = My.Resources.Resources.FI__240_
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.PlaylistToolStripMenuItem.Text = "&Playlist"
        '
        'AddSelectedItemsToolStripMenuItem
        '
        Me.AddSelectedItemsToolStripMenuItem.Image = My.Resources.Resources._001_01
        Me.AddSelectedItemsToolStripMenuItem.Name = "AddSelectedItemsToolStripMenuItem"
        Me.AddSelectedItemsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddSelectedItemsToolStripMenuItem.Text = "&Add Selected Items"
        '
        'RemoveItemToolStripMenuItem
        '
        Me.RemoveItemToolStripMenuItem.Image = My.Resources.Resources._001_05
        Me.RemoveItemToolStripMenuItem.Name = "RemoveItemToolStripMenuItem"
        Me.RemoveItemToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.RemoveItemToolStripMenuItem.Text = "&Remove Item"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(181, 6)
        '
        'AddNoteToTrackToolStripMenuItem
        '
        Me.AddNoteToTrackToolStripMenuItem.Image = My.Resources.Resources._28
        Me.AddNoteToTrackToolStripMenuItem.Name = "AddNoteToTrackToolStripMenuItem"
        Me.AddNoteToTrackToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddNoteToTrackToolStripMenuItem.Text = "&Add Note To Track"
        '
        'ClearPlaylistToolStripMenuItem
        '
        Me.ClearPlaylistToolStripMenuItem.Image = My.Resources.Resources._21
        Me.ClearPlaylistToolStripMenuItem.Name = "ClearPlaylistToolStripMenuItem"
        Me.ClearPlaylistToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ClearPlaylistToolStripMenuItem.Text = "Clear Playlist"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(181, 6)
        '
        'LoadPlaylistToolStripMenuItem
        '
        Me.LoadPlaylistToolStripMenuItem.Image = My.Resources.Resources._14
        Me.LoadPlaylistToolStripMenuItem.Name = "LoadPlaylistToolStripMenuItem"
        Me.LoadPlaylistToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.LoadPlaylistToolStripMenuItem.Text = "&Load Playlist"
        '
        'SavePlaylistToolStripMenuItem
        '
        Me.SavePlaylistToolStripMenuItem.Image = My.Resources.Resources._45
        Me.SavePlaylistToolStripMenuItem.Name = "SavePlaylistToolStripMenuItem"
        Me.SavePlaylistToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SavePlaylistToolStripMenuItem.Text = "&Save Playlist"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(181, 6)
        '
        'AddManualTrackToolStripMenuItem
        '
        Me.AddManualTrackToolStripMenuItem.Image = My.Resources.Resources._37
        Me.AddManualTrackToolStripMenuItem.Name = "AddManualTrackToolStripMenuItem"
        Me.AddManualTrackToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddManualTrackToolStripMenuItem.Text = "&Add Manual Track(s)"
        '
        'AddRandomTracksToolStripMenuItem
        '
        Me.AddRandomTracksToolStripMenuItem.Image = My.Resources.Resources._001_09
        Me.AddRandomTracksToolStripMenuItem.Name = "AddRandomTracksToolStripMenuItem"
        Me.AddRandomTracksToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddRandomTracksToolStripMenuItem.Text = "Add Random Tracks"
        '
        'SearchListToolStripMenuItem
        '
        Me.SearchListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.SelectAllToolStripMenuItem})
        Me.SearchListToolStripMenuItem.Image = My.Resources.Resources.D__67_
        Me.SearchListToolStripMenuItem.Name = "SearchListToolStripMenuItem"
        Me.SearchListToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.SearchListToolStripMenuItem.Text = "&Search list"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = My.Resources.Resources._52
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Image = My.Resources.Resources._001_03
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'SampleBankToolStripMenuItem
        '
        Me.SampleBankToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bank1ToolStripMenuItem, Me.Bank2ToolStripMenuItem, Me.Bank3ToolStripMenuItem, Me.Bank4ToolStripMenuItem, Me.Bank5ToolStripMenuItem, Me.Bank6ToolStripMenuItem, Me.Bank7ToolStripMenuItem, Me.Bank8ToolStripMenuItem, Me.Bank9ToolStripMenuItem, Me.Bank10ToolStripMenuItem})
        Me.SampleBankToolStripMenuItem.Enabled = False
        Me.SampleBankToolStripMenuItem.Image = My.Resources.Resources.D__200_
        Me.SampleBankToolStripMenuItem.Name = "SampleBankToolStripMenuItem"
        Me.SampleBankToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.SampleBankToolStripMenuItem.Text = "&Sample Bank"
        '
        'Bank1ToolStripMenuItem
        '
        Me.Bank1ToolStripMenuItem.Name = "Bank1ToolStripMenuItem"
        Me.Bank1ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank1ToolStripMenuItem.Text = "Bank 1"
        '
        'Bank2ToolStripMenuItem
        '
        Me.Bank2ToolStripMenuItem.Name = "Bank2ToolStripMenuItem"
        Me.Bank2ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank2ToolStripMenuItem.Text = "Bank 2"
        '
        'Bank3ToolStripMenuItem
        '
        Me.Bank3ToolStripMenuItem.Name = "Bank3ToolStripMenuItem"
        Me.Bank3ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank3ToolStripMenuItem.Text = "Bank 3"
        '
        'Bank4ToolStripMenuItem
        '
        Me.Bank4ToolStripMenuItem.Name = "Bank4ToolStripMenuItem"
        Me.Bank4ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank4ToolStripMenuItem.Text = "Bank 4"
        '
        'Bank5ToolStripMenuItem
        '
        Me.Bank5ToolStripMenuItem.Name = "Bank5ToolStripMenuItem"
        Me.Bank5ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank5ToolStripMenuItem.Text = "Bank 5"
        '
        'Bank6ToolStripMenuItem
        '
        Me.Bank6ToolStripMenuItem.Name = "Bank6ToolStripMenuItem"
        Me.Bank6ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank6ToolStripMenuItem.Text = "Bank 6"
        '
        'Bank7ToolStripMenuItem
        '
        Me.Bank7ToolStripMenuItem.Name = "Bank7ToolStripMenuItem"
        Me.Bank7ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank7ToolStripMenuItem.Text = "Bank 7"
        '
        'Bank8ToolStripMenuItem
        '
        Me.Bank8ToolStripMenuItem.Name = "Bank8ToolStripMenuItem"
        Me.Bank8ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank8ToolStripMenuItem.Text = "Bank 8"
        '
        'Bank9ToolStripMenuItem
        '
        Me.Bank9ToolStripMenuItem.Name = "Bank9ToolStripMenuItem"
        Me.Bank9ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank9ToolStripMenuItem.Text = "Bank 9"
        '
        'Bank10ToolStripMenuItem
        '
        Me.Bank10ToolStripMenuItem.Name = "Bank10ToolStripMenuItem"
        Me.Bank10ToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.Bank10ToolStripMenuItem.Text = "Bank 10"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Image = My.Resources.Resources.software_box2
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox1.Controls.Add(Me.trackbar2)
        Me.GroupBox1.Controls.Add(Me.Button38)
        Me.GroupBox1.Controls.Add(Me.Button36)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button35)
        Me.GroupBox1.Controls.Add(Me.P1StatusLabel)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.vol1)
        Me.GroupBox1.Controls.Add(Me.P1CdownLabel)
        Me.GroupBox1.Controls.Add(Me.P1PosLabel)
        Me.GroupBox1.Controls.Add(Me.P1trackduration)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.P1Tracklabel)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GroupBox1.Location = New System.Drawing.Point(75, 457)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 234)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Player One"
        '
        'trackbar2
        '
        Me.trackbar2.BackColor = System.Drawing.Color.Transparent
        Me.trackbar2.BorderColor = System.Drawing.Color.Transparent
        Me.trackbar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackbar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.trackbar2.IndentHeight = 6
        Me.trackbar2.Location = New System.Drawing.Point(7, 52)
        Me.trackbar2.Maximum = 10
        Me.trackbar2.Minimum = 0
        Me.trackbar2.Name = "trackbar2"
        Me.trackbar2.Size = New System.Drawing.Size(351, 28)
        Me.trackbar2.TabIndex = 30
        Me.trackbar2.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.trackbar2.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.trackbar2.TickHeight = 4
        Me.trackbar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trackbar2.TrackerColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.trackbar2.TrackerSize = New System.Drawing.Size(16, 16)
        Me.trackbar2.TrackLineColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.trackbar2.TrackLineHeight = 3
        Me.trackbar2.Value = 0
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(254, 157)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(26, 23)
        Me.Button38.TabIndex = 16
        Me.Button38.Text = "I"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.White
        Me.Button36.Location = New System.Drawing.Point(173, 157)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(75, 23)
        Me.Button36.TabIndex = 15
        Me.Button36.Text = "Pause"
        Me.ToolTip.SetToolTip(Me.Button36, "Pause the current playing track")
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.ContextMenuStrip = Me.setcuemenu_p1
        Me.Button22.Location = New System.Drawing.Point(92, 157)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(75, 23)
        Me.Button22.TabIndex = 14
        Me.Button22.Text = "00:00:00"
        Me.ToolTip.SetToolTip(Me.Button22, "Cue Intro Point, Right click to set/reset intro point")
        Me.Button22.UseVisualStyleBackColor = False
        '
        'setcuemenu_p1
        '
        Me.setcuemenu_p1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.setcuemenu_p1.Name = "setcuemenu_p1"
        Me.setcuemenu_p1.Size = New System.Drawing.Size(155, 48)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem2.Text = "Set Cue Intro"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem3.Text = "Reset Cue Intro"
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.White
        Me.Button35.Location = New System.Drawing.Point(11, 157)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(75, 23)
        Me.Button35.TabIndex = 13
        Me.Button35.Text = "00:00:00"
        Me.ToolTip.SetToolTip(Me.Button35, "Reset the play position to the start of the track")
        Me.Button35.UseVisualStyleBackColor = False
        '
        'P1StatusLabel
        '
        Me.P1StatusLabel.AutoSize = True
        Me.P1StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1StatusLabel.Location = New System.Drawing.Point(7, 116)
        Me.P1StatusLabel.Name = "P1StatusLabel"
        Me.P1StatusLabel.Size = New System.Drawing.Size(54, 20)
        Me.P1StatusLabel.TabIndex = 10
        Me.P1StatusLabel.Text = "Empty"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.BackgroundImage = My.Resources.Resources.B__44_
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(11, 186)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 43)
        Me.Button4.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.Button4, "Add Manual Track To Player")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImage = My.Resources.Resources.B__64_
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Location = New System.Drawing.Point(67, 186)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 43)
        Me.Button3.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.Button3, "Unload Current Track")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'vol1
        '
        Me.vol1.Location = New System.Drawing.Point(305, 86)
        Me.vol1.Maximum = 100
        Me.vol1.Name = "vol1"
        Me.vol1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.vol1.Size = New System.Drawing.Size(45, 144)
        Me.vol1.TabIndex = 7
        Me.vol1.TickFrequency = 5
        Me.vol1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.vol1.Value = 100
        '
        'P1CdownLabel
        '
        Me.P1CdownLabel.AutoSize = True
        Me.P1CdownLabel.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1CdownLabel.Location = New System.Drawing.Point(188, 113)
        Me.P1CdownLabel.Name = "P1CdownLabel"
        Me.P1CdownLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.P1CdownLabel.Size = New System.Drawing.Size(65, 24)
        Me.P1CdownLabel.TabIndex = 6
        Me.P1CdownLabel.Text = "--:--.--"
        Me.ToolTip.SetToolTip(Me.P1CdownLabel, "Count Down Position")
        '
        'P1PosLabel
        '
        Me.P1PosLabel.AutoSize = True
        Me.P1PosLabel.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1PosLabel.ForeColor = System.Drawing.Color.Green
        Me.P1PosLabel.Location = New System.Drawing.Point(188, 82)
        Me.P1PosLabel.Name = "P1PosLabel"
        Me.P1PosLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.P1PosLabel.Size = New System.Drawing.Size(65, 24)
        Me.P1PosLabel.TabIndex = 5
        Me.P1PosLabel.Text = "--:--.--"
        Me.ToolTip.SetToolTip(Me.P1PosLabel, "Current track playing position")
        '
        'P1trackduration
        '
        Me.P1trackduration.AutoSize = True
        Me.P1trackduration.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1trackduration.ForeColor = System.Drawing.Color.Navy
        Me.P1trackduration.Location = New System.Drawing.Point(7, 87)
        Me.P1trackduration.Name = "P1trackduration"
        Me.P1trackduration.Size = New System.Drawing.Size(75, 24)
        Me.P1trackduration.TabIndex = 4
        Me.P1trackduration.Text = "Empty"
        Me.ToolTip.SetToolTip(Me.P1trackduration, "Track total time")
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImage = My.Resources.Resources.B__29_
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Location = New System.Drawing.Point(123, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 43)
        Me.Button2.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.Button2, "Stop the current deck")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = My.Resources.Resources.B__27_
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(179, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 43)
        Me.Button1.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.Button1, "Play the current loaded track")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'P1Tracklabel
        '
        Me.P1Tracklabel.BackColor = System.Drawing.Color.Teal
        Me.P1Tracklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1Tracklabel.ForeColor = System.Drawing.Color.LightBlue
        Me.P1Tracklabel.Location = New System.Drawing.Point(7, 17)
        Me.P1Tracklabel.Name = "P1Tracklabel"
        Me.P1Tracklabel.Size = New System.Drawing.Size(353, 32)
        Me.P1Tracklabel.TabIndex = 1
        Me.P1Tracklabel.Text = "[No Track]"
        '
        'P1progress
        '
        Me.P1progress.Location = New System.Drawing.Point(625, 400)
        Me.P1progress.Name = "P1progress"
        Me.P1progress.Size = New System.Drawing.Size(141, 10)
        Me.P1progress.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.deck2)
        Me.GroupBox3.Controls.Add(Me.deck1)
        Me.GroupBox3.Controls.Add(Me.Button20)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Button19)
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(445, 457)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 234)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sample Bank"
        '
        'deck2
        '
        Me.deck2.Enabled = True
        Me.deck2.Location = New System.Drawing.Point(124, 207)
        Me.deck2.Name = "deck2"
        Me.deck2.OcxState = CType(resources.GetObject("deck2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.deck2.Size = New System.Drawing.Size(25, 23)
        Me.deck2.TabIndex = 32
        Me.deck2.Visible = False
        '
        'deck1
        '
        Me.deck1.Enabled = True
        Me.deck1.Location = New System.Drawing.Point(6, 207)
        Me.deck1.Name = "deck1"
        Me.deck1.OcxState = CType(resources.GetObject("deck1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.deck1.Size = New System.Drawing.Size(20, 23)
        Me.deck1.TabIndex = 31
        Me.deck1.Visible = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.Location = New System.Drawing.Point(87, 175)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 10
        Me.Button20.Text = "10"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(87, 115)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 8
        Me.Button13.Text = "8"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(87, 146)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 9
        Me.Button19.Text = "9"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(87, 87)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 7
        Me.Button12.Text = "7"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(87, 58)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "6"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(6, 174)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "5"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(6, 145)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "4"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(6, 116)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "3"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(6, 87)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "2"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Button5.Location = New System.Drawing.Point(6, 58)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "1"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'timedatetimer
        '
        Me.timedatetimer.Enabled = True
        Me.timedatetimer.Interval = 200
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(75, 138)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(933, 256)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Playlist)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(925, 230)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Playlist"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Playlist
        '
        Me.Playlist.AllowDrop = True
        Me.Playlist.BackColor = System.Drawing.Color.White
        Me.Playlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Playlist.ContextMenuStrip = Me.playlistmenu
        Me.Playlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Playlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Playlist.FullRowSelect = True
        Me.Playlist.GridLines = True
        Me.Playlist.Location = New System.Drawing.Point(3, 3)
        Me.Playlist.Name = "Playlist"
        Me.Playlist.Size = New System.Drawing.Size(919, 224)
        Me.Playlist.TabIndex = 1
        Me.Playlist.UseCompatibleStateImageBehavior = False
        Me.Playlist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Track Name"
        Me.ColumnHeader1.Width = 500
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Track Notes"
        Me.ColumnHeader2.Width = 285
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Track Duration"
        Me.ColumnHeader3.Width = 120
        '
        'playlistmenu
        '
        Me.playlistmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.playlistmenu.Name = "playlistmenu"
        Me.playlistmenu.Size = New System.Drawing.Size(174, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItem1.Text = "Open File Location"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Searchlist)
        Me.TabPage2.Controls.Add(Me.addtoplaybtn)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(925, 230)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Searchlist"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 274)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(173, 20)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Media File(s) Found:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(6, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 39)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "To add selected tracks to the playlist just" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "press the button on the right, the " & _
            "one with the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "white + sign"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(6, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 39)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Tip! you can select more then one track to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "add to the playlist, all tracks hig" & _
            "hlighted will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be added to the playlist"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(238, 39)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "This is the search page, when you enter a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folder location in the setup scr" & _
            "een, any search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "term you use will look in all folders at that loc" & _
            "ation"
        '
        'Searchlist
        '
        Me.Searchlist.BackColor = System.Drawing.Color.White
        Me.Searchlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader6})
        Me.Searchlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Searchlist.FullRowSelect = True
        Me.Searchlist.GridLines = True
        Me.Searchlist.Location = New System.Drawing.Point(350, 6)
        Me.Searchlist.Name = "Searchlist"
        Me.Searchlist.Size = New System.Drawing.Size(572, 218)
        Me.Searchlist.TabIndex = 2
        Me.Searchlist.UseCompatibleStateImageBehavior = False
        Me.Searchlist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Track Name"
        Me.ColumnHeader4.Width = 600
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "File Location"
        Me.ColumnHeader6.Width = 500
        '
        'addtoplaybtn
        '
        Me.addtoplaybtn.BackColor = System.Drawing.Color.White
        Me.addtoplaybtn.BackgroundImage = My.Resources.Resources.B__69_
        Me.addtoplaybtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.addtoplaybtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addtoplaybtn.Location = New System.Drawing.Point(299, 3)
        Me.addtoplaybtn.Name = "addtoplaybtn"
        Me.addtoplaybtn.Size = New System.Drawing.Size(45, 41)
        Me.addtoplaybtn.TabIndex = 11
        Me.addtoplaybtn.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button29)
        Me.TabPage3.Controls.Add(Me.Button21)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Logtextbox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(925, 230)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Log File"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(35, 119)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(75, 23)
        Me.Button29.TabIndex = 3
        Me.Button29.Text = "Clear Log"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(35, 83)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.TabIndex = 2
        Me.Button21.Text = "Save Log"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(113, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(294, 52)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Logtextbox
        '
        Me.Logtextbox.Location = New System.Drawing.Point(116, 83)
        Me.Logtextbox.Name = "Logtextbox"
        Me.Logtextbox.ReadOnly = True
        Me.Logtextbox.Size = New System.Drawing.Size(692, 141)
        Me.Logtextbox.TabIndex = 0
        Me.Logtextbox.Text = ""
        '
        'Flashbuttons
        '
        Me.Flashbuttons.Enabled = True
        Me.Flashbuttons.Interval = 600
        '
        'MessagesTimer
        '
        Me.MessagesTimer.Enabled = True
        Me.MessagesTimer.Interval = 3000
        '
        'ToolTip
        '
        Me.ToolTip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip.IsBalloon = True
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(11, 19)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(45, 163)
        Me.TrackBar3.TabIndex = 0
        Me.TrackBar3.TickFrequency = 5
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip.SetToolTip(Me.TrackBar3, "Main volume for both decks")
        Me.TrackBar3.Value = 100
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(172, 157)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 15
        Me.Button14.Text = "Pause"
        Me.ToolTip.SetToolTip(Me.Button14, "Pause the current playing track")
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.White
        Me.Button23.ContextMenuStrip = Me.setcuemenu_p1
        Me.Button23.Location = New System.Drawing.Point(91, 157)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(75, 23)
        Me.Button23.TabIndex = 14
        Me.Button23.Text = "00:00:00"
        Me.ToolTip.SetToolTip(Me.Button23, "Cue Intro Point, Right click to set/reset intro point")
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(10, 157)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(75, 23)
        Me.Button24.TabIndex = 13
        Me.Button24.Text = "00:00:00"
        Me.ToolTip.SetToolTip(Me.Button24, "Reset the play position to the start of the track")
        Me.Button24.UseVisualStyleBackColor = False
        '
        'P2CdownLabel
        '
        Me.P2CdownLabel.AutoSize = True
        Me.P2CdownLabel.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2CdownLabel.Location = New System.Drawing.Point(183, 112)
        Me.P2CdownLabel.Name = "P2CdownLabel"
        Me.P2CdownLabel.Size = New System.Drawing.Size(65, 24)
        Me.P2CdownLabel.TabIndex = 6
        Me.P2CdownLabel.Text = "--:--.--"
        Me.ToolTip.SetToolTip(Me.P2CdownLabel, "Count Down Position")
        '
        'P2PosLabel
        '
        Me.P2PosLabel.AutoSize = True
        Me.P2PosLabel.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2PosLabel.ForeColor = System.Drawing.Color.Green
        Me.P2PosLabel.Location = New System.Drawing.Point(183, 87)
        Me.P2PosLabel.Name = "P2PosLabel"
        Me.P2PosLabel.Size = New System.Drawing.Size(65, 24)
        Me.P2PosLabel.TabIndex = 5
        Me.P2PosLabel.Text = "--:--.--"
        Me.ToolTip.SetToolTip(Me.P2PosLabel, "Current track playing position")
        '
        'P2TrackDuration
        '
        Me.P2TrackDuration.AutoSize = True
        Me.P2TrackDuration.Font = New System.Drawing.Font("Lucida Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2TrackDuration.ForeColor = System.Drawing.Color.Navy
        Me.P2TrackDuration.Location = New System.Drawing.Point(6, 83)
        Me.P2TrackDuration.Name = "P2TrackDuration"
        Me.P2TrackDuration.Size = New System.Drawing.Size(75, 24)
        Me.P2TrackDuration.TabIndex = 4
        Me.P2TrackDuration.Text = "Empty"
        Me.ToolTip.SetToolTip(Me.P2TrackDuration, "Track total time")
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.White
        Me.Button25.BackgroundImage = My.Resources.Resources.B__44_
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Location = New System.Drawing.Point(10, 185)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(50, 43)
        Me.Button25.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.Button25, "Add Manual Track To Player")
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.White
        Me.Button26.BackgroundImage = My.Resources.Resources.B__64_
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button26.Location = New System.Drawing.Point(66, 185)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(50, 43)
        Me.Button26.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.Button26, "Unload Current Track")
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.White
        Me.Button27.BackgroundImage = My.Resources.Resources.B__29_
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button27.Location = New System.Drawing.Point(122, 185)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(50, 43)
        Me.Button27.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.Button27, "Stop the current deck")
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.White
        Me.Button37.BackgroundImage = My.Resources.Resources.B__27_
        Me.Button37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button37.Location = New System.Drawing.Point(178, 185)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(81, 43)
        Me.Button37.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.Button37, "Play the current loaded track")
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.BackgroundImage = My.Resources.Resources._7
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Location = New System.Drawing.Point(41, 138)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(28, 24)
        Me.Button9.TabIndex = 12
        Me.ToolTip.SetToolTip(Me.Button9, "Move the current selected item to the top the playlist")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.BackgroundImage = My.Resources.Resources._3
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button15.Location = New System.Drawing.Point(41, 168)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(28, 24)
        Me.Button15.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.Button15, "Move the current selected track up one in the list")
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Button17.BackgroundImage = My.Resources.Resources._8
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.Location = New System.Drawing.Point(41, 227)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(28, 24)
        Me.Button17.TabIndex = 15
        Me.ToolTip.SetToolTip(Me.Button17, "Move current selected track to the bottom of the playlist")
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Button16.BackgroundImage = My.Resources.Resources._4
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button16.Location = New System.Drawing.Point(41, 197)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(28, 24)
        Me.Button16.TabIndex = 14
        Me.ToolTip.SetToolTip(Me.Button16, "move selected track down one in the list")
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.White
        Me.Button32.BackgroundImage = My.Resources.Resources._65
        Me.Button32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button32.Location = New System.Drawing.Point(142, 394)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(28, 27)
        Me.Button32.TabIndex = 26
        Me.ToolTip.SetToolTip(Me.Button32, "Talk Over Button, Volume percentage drops according to setup")
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.White
        Me.Button31.BackgroundImage = My.Resources.Resources._86
        Me.Button31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button31.Location = New System.Drawing.Point(210, 394)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(28, 27)
        Me.Button31.TabIndex = 25
        Me.ToolTip.SetToolTip(Me.Button31, "Instant play next track without fading")
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.White
        Me.Button28.BackgroundImage = My.Resources.Resources._52
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(108, 394)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(28, 27)
        Me.Button28.TabIndex = 20
        Me.ToolTip.SetToolTip(Me.Button28, "Search for a track in the media database")
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.White
        Me.Button30.BackgroundImage = My.Resources.Resources._85
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button30.Location = New System.Drawing.Point(176, 394)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(28, 27)
        Me.Button30.TabIndex = 24
        Me.ToolTip.SetToolTip(Me.Button30, "Crossfade current track and play new track in playlist")
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.BackgroundImage = My.Resources.Resources._12
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button18.Location = New System.Drawing.Point(75, 394)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(28, 27)
        Me.Button18.TabIndex = 16
        Me.ToolTip.SetToolTip(Me.Button18, "Remove track from playlist")
        Me.Button18.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TrackBar3)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 487)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(68, 204)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Main"
        '
        'P1timer
        '
        Me.P1timer.Enabled = True
        Me.P1timer.Interval = 5
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.messagelabel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip1.TabIndex = 22
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'messagelabel
        '
        Me.messagelabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.messagelabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messagelabel.ForeColor = System.Drawing.Color.Black
        Me.messagelabel.Image = My.Resources.Resources.z_no_idea
        Me.messagelabel.Name = "messagelabel"
        Me.messagelabel.Size = New System.Drawing.Size(130, 22)
        Me.messagelabel.Text = "No Messages"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox2.Controls.Add(Me.trackbar5)
        Me.GroupBox2.Controls.Add(Me.Button39)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button23)
        Me.GroupBox2.Controls.Add(Me.Button24)
        Me.GroupBox2.Controls.Add(Me.P2StatusLabel)
        Me.GroupBox2.Controls.Add(Me.Button25)
        Me.GroupBox2.Controls.Add(Me.Button26)
        Me.GroupBox2.Controls.Add(Me.vol2)
        Me.GroupBox2.Controls.Add(Me.P2CdownLabel)
        Me.GroupBox2.Controls.Add(Me.P2PosLabel)
        Me.GroupBox2.Controls.Add(Me.P2TrackDuration)
        Me.GroupBox2.Controls.Add(Me.Button27)
        Me.GroupBox2.Controls.Add(Me.Button37)
        Me.GroupBox2.Controls.Add(Me.P2TrackLabel)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GroupBox2.Location = New System.Drawing.Point(625, 457)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 234)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Player Two"
        '
        'trackbar5
        '
        Me.trackbar5.BackColor = System.Drawing.Color.Transparent
        Me.trackbar5.BorderColor = System.Drawing.Color.Transparent
        Me.trackbar5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trackbar5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.trackbar5.IndentHeight = 6
        Me.trackbar5.Location = New System.Drawing.Point(6, 52)
        Me.trackbar5.Maximum = 10
        Me.trackbar5.Minimum = 0
        Me.trackbar5.Name = "trackbar5"
        Me.trackbar5.Size = New System.Drawing.Size(351, 28)
        Me.trackbar5.TabIndex = 31
        Me.trackbar5.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.trackbar5.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.trackbar5.TickHeight = 4
        Me.trackbar5.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trackbar5.TrackerColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.trackbar5.TrackerSize = New System.Drawing.Size(16, 16)
        Me.trackbar5.TrackLineColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.trackbar5.TrackLineHeight = 3
        Me.trackbar5.Value = 0
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(253, 158)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(26, 23)
        Me.Button39.TabIndex = 17
        Me.Button39.Text = "I"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'P2StatusLabel
        '
        Me.P2StatusLabel.AutoSize = True
        Me.P2StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2StatusLabel.Location = New System.Drawing.Point(6, 116)
        Me.P2StatusLabel.Name = "P2StatusLabel"
        Me.P2StatusLabel.Size = New System.Drawing.Size(54, 20)
        Me.P2StatusLabel.TabIndex = 10
        Me.P2StatusLabel.Text = "Empty"
        '
        'vol2
        '
        Me.vol2.Location = New System.Drawing.Point(306, 85)
        Me.vol2.Maximum = 100
        Me.vol2.Name = "vol2"
        Me.vol2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.vol2.Size = New System.Drawing.Size(45, 144)
        Me.vol2.TabIndex = 7
        Me.vol2.TickFrequency = 5
        Me.vol2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.vol2.Value = 100
        '
        'P2TrackLabel
        '
        Me.P2TrackLabel.BackColor = System.Drawing.Color.Teal
        Me.P2TrackLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2TrackLabel.ForeColor = System.Drawing.Color.LightBlue
        Me.P2TrackLabel.Location = New System.Drawing.Point(6, 17)
        Me.P2TrackLabel.Name = "P2TrackLabel"
        Me.P2TrackLabel.Size = New System.Drawing.Size(351, 32)
        Me.P2TrackLabel.TabIndex = 1
        Me.P2TrackLabel.Text = "[No Track]"
        '
        'P2Progress
        '
        Me.P2Progress.Location = New System.Drawing.Point(809, 400)
        Me.P2Progress.Name = "P2Progress"
        Me.P2Progress.Size = New System.Drawing.Size(141, 10)
        Me.P2Progress.TabIndex = 0
        '
        'P2timer
        '
        Me.P2timer.Enabled = True
        Me.P2timer.Interval = 5
        '
        'AutoPlay
        '
        Me.AutoPlay.Enabled = True
        Me.AutoPlay.Interval = 1000
        '
        'p1perclabel
        '
        Me.p1perclabel.AutoSize = True
        Me.p1perclabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1perclabel.Location = New System.Drawing.Point(769, 394)
        Me.p1perclabel.Name = "p1perclabel"
        Me.p1perclabel.Size = New System.Drawing.Size(27, 16)
        Me.p1perclabel.TabIndex = 30
        Me.p1perclabel.Text = "0%"
        '
        'p2perclabel
        '
        Me.p2perclabel.AutoSize = True
        Me.p2perclabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p2perclabel.Location = New System.Drawing.Point(956, 394)
        Me.p2perclabel.Name = "p2perclabel"
        Me.p2perclabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.p2perclabel.Size = New System.Drawing.Size(27, 16)
        Me.p2perclabel.TabIndex = 31
        Me.p2perclabel.Text = "0%"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LightBlue
        Me.Label1.Location = New System.Drawing.Point(595, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 22)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Next"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SteelBlue
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(669, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(313, 22)
        Me.Label2.TabIndex = 33
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gray
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightBlue
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(5, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 20)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Playing"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.SteelBlue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(79, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(313, 22)
        Me.Label8.TabIndex = 35
        '
        'fadeplayer
        '
        Me.fadeplayer.Interval = 200
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(649, 68)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(359, 262)
        Me.ListBox1.TabIndex = 37
        Me.ListBox1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.GrayText
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1031, 58)
        Me.Panel1.TabIndex = 38
        '
        'Mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1008, 716)
        Me.Controls.Add(Me.p1perclabel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.P2Progress)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.P1progress)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.p2perclabel)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button18)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "Mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapid DJ Beta"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.setcuemenu_p1.ResumeLayout(False)
        CType(Me.vol1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.deck2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deck1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.playlistmenu.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.vol2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
