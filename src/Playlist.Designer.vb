<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Playlist
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Playlist))
        Me.Playlists_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Playlist_ShowPicsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlist_ShowMusicToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlist_ShowVideosToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Playlist_CloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_InfoStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.Playlists_TotalFilterToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Playlists_TotalPlaylistToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Playlists_FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.Playlists_FilterListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Playlists_FilterOptionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Playlists_FilterByAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_FilterByYearToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Playlists_FilterByCountryToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Playlists_SelectNoneToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_SelectAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Playlists_SelectWebToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_SelectLocalToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_PlaylistGroupBox = New System.Windows.Forms.GroupBox()
        Me.Playlists_PlaylistListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Playlists_PlaylistOptionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Playlists_CreatePictureSlideShowToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_CreateVideoPlaylistToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_ClearListToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_GoBackButton = New System.Windows.Forms.Button()
        Me.Playlists_GoFrontButton = New System.Windows.Forms.Button()
        Me.Playlists_MoveDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_MoveUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Playlists_ToolStrip.SuspendLayout()
        Me.Playlists_InfoStatusStrip.SuspendLayout()
        Me.Playlists_FilterGroupBox.SuspendLayout()
        Me.Playlists_FilterOptionsToolStrip.SuspendLayout()
        Me.Playlists_PlaylistGroupBox.SuspendLayout()
        Me.Playlists_PlaylistOptionsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Playlists_ToolStrip
        '
        Me.Playlists_ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.Playlists_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Playlist_ShowPicsToolStripButton, Me.Playlist_ShowMusicToolStripButton, Me.Playlist_ShowVideosToolStripButton, Me.ToolStripSeparator2, Me.Playlist_CloseToolStripButton})
        Me.Playlists_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.Playlists_ToolStrip.Name = "Playlists_ToolStrip"
        Me.Playlists_ToolStrip.Size = New System.Drawing.Size(896, 39)
        Me.Playlists_ToolStrip.TabIndex = 19
        Me.Playlists_ToolStrip.Text = "ToolStrip1"
        '
        'Playlist_ShowPicsToolStripButton
        '
        Me.Playlist_ShowPicsToolStripButton.CheckOnClick = True
        Me.Playlist_ShowPicsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlist_ShowPicsToolStripButton.Image = My.Resources.Resources.slideshow32
        Me.Playlist_ShowPicsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlist_ShowPicsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlist_ShowPicsToolStripButton.Name = "Playlist_ShowPicsToolStripButton"
        Me.Playlist_ShowPicsToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Playlist_ShowPicsToolStripButton.Text = "ToolStripButton1"
        Me.Playlist_ShowPicsToolStripButton.ToolTipText = "@@filter pictures"
        '
        'Playlist_ShowMusicToolStripButton
        '
        Me.Playlist_ShowMusicToolStripButton.CheckOnClick = True
        Me.Playlist_ShowMusicToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlist_ShowMusicToolStripButton.Image = My.Resources.Resources.music32
        Me.Playlist_ShowMusicToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlist_ShowMusicToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlist_ShowMusicToolStripButton.Name = "Playlist_ShowMusicToolStripButton"
        Me.Playlist_ShowMusicToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Playlist_ShowMusicToolStripButton.Text = "ToolStripButton1"
        Me.Playlist_ShowMusicToolStripButton.ToolTipText = "@@filter music"
        '
        'Playlist_ShowVideosToolStripButton
        '
        Me.Playlist_ShowVideosToolStripButton.CheckOnClick = True
        Me.Playlist_ShowVideosToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlist_ShowVideosToolStripButton.Image = My.Resources.Resources.slideshowvideo321
        Me.Playlist_ShowVideosToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlist_ShowVideosToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlist_ShowVideosToolStripButton.Name = "Playlist_ShowVideosToolStripButton"
        Me.Playlist_ShowVideosToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Playlist_ShowVideosToolStripButton.Text = "ToolStripButton1"
        Me.Playlist_ShowVideosToolStripButton.ToolTipText = "@@filter videos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'Playlist_CloseToolStripButton
        '
        Me.Playlist_CloseToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlist_CloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlist_CloseToolStripButton.Image = My.Resources.Resources.ok32
        Me.Playlist_CloseToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlist_CloseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlist_CloseToolStripButton.Name = "Playlist_CloseToolStripButton"
        Me.Playlist_CloseToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Playlist_CloseToolStripButton.Text = "ToolStripButton1"
        '
        'Playlists_InfoStatusStrip
        '
        Me.Playlists_InfoStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Playlists_TotalFilterToolStripStatusLabel, Me.Playlists_TotalPlaylistToolStripStatusLabel})
        Me.Playlists_InfoStatusStrip.Location = New System.Drawing.Point(0, 391)
        Me.Playlists_InfoStatusStrip.Name = "Playlists_InfoStatusStrip"
        Me.Playlists_InfoStatusStrip.Size = New System.Drawing.Size(896, 22)
        Me.Playlists_InfoStatusStrip.TabIndex = 18
        Me.Playlists_InfoStatusStrip.Text = "StatusStrip"
        '
        'Playlists_TotalFilterToolStripStatusLabel
        '
        Me.Playlists_TotalFilterToolStripStatusLabel.Name = "Playlists_TotalFilterToolStripStatusLabel"
        Me.Playlists_TotalFilterToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.Playlists_TotalFilterToolStripStatusLabel.Text = "Status"
        Me.Playlists_TotalFilterToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Playlists_TotalPlaylistToolStripStatusLabel
        '
        Me.Playlists_TotalPlaylistToolStripStatusLabel.Name = "Playlists_TotalPlaylistToolStripStatusLabel"
        Me.Playlists_TotalPlaylistToolStripStatusLabel.Size = New System.Drawing.Size(842, 17)
        Me.Playlists_TotalPlaylistToolStripStatusLabel.Spring = True
        Me.Playlists_TotalPlaylistToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Playlists_FilterGroupBox
        '
        Me.Playlists_FilterGroupBox.Controls.Add(Me.Playlists_FilterListView)
        Me.Playlists_FilterGroupBox.Controls.Add(Me.Playlists_FilterOptionsToolStrip)
        Me.Playlists_FilterGroupBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Playlists_FilterGroupBox.Location = New System.Drawing.Point(0, 39)
        Me.Playlists_FilterGroupBox.Name = "Playlists_FilterGroupBox"
        Me.Playlists_FilterGroupBox.Size = New System.Drawing.Size(417, 352)
        Me.Playlists_FilterGroupBox.TabIndex = 21
        Me.Playlists_FilterGroupBox.TabStop = False
        Me.Playlists_FilterGroupBox.Text = "@@filter entries"
        '
        'Playlists_FilterListView
        '
        Me.Playlists_FilterListView.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.Playlists_FilterListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9, Me.ColumnHeader7, Me.ColumnHeader4})
        Me.Playlists_FilterListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Playlists_FilterListView.FullRowSelect = True
        Me.Playlists_FilterListView.GridLines = True
        Me.Playlists_FilterListView.HideSelection = False
        Me.Playlists_FilterListView.Location = New System.Drawing.Point(3, 41)
        Me.Playlists_FilterListView.Name = "Playlists_FilterListView"
        Me.Playlists_FilterListView.ShowItemToolTips = True
        Me.Playlists_FilterListView.Size = New System.Drawing.Size(411, 308)
        Me.Playlists_FilterListView.TabIndex = 11
        Me.Playlists_FilterListView.UseCompatibleStateImageBehavior = False
        Me.Playlists_FilterListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "@@entry"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "@@description"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "@@type"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "@@format"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "index"
        '
        'Playlists_FilterOptionsToolStrip
        '
        Me.Playlists_FilterOptionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Playlists_FilterByAllToolStripButton, Me.Playlists_FilterByYearToolStripDropDownButton, Me.Playlists_FilterByCountryToolStripDropDownButton, Me.Playlists_SelectNoneToolStripButton, Me.Playlists_SelectAllToolStripButton, Me.ToolStripSeparator1, Me.Playlists_SelectWebToolStripButton, Me.Playlists_SelectLocalToolStripButton})
        Me.Playlists_FilterOptionsToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.Playlists_FilterOptionsToolStrip.Name = "Playlists_FilterOptionsToolStrip"
        Me.Playlists_FilterOptionsToolStrip.Size = New System.Drawing.Size(411, 25)
        Me.Playlists_FilterOptionsToolStrip.TabIndex = 10
        Me.Playlists_FilterOptionsToolStrip.Text = "ToolStrip2"
        '
        'Playlists_FilterByAllToolStripButton
        '
        Me.Playlists_FilterByAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_FilterByAllToolStripButton.Image = My.Resources.Resources.filter16
        Me.Playlists_FilterByAllToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_FilterByAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_FilterByAllToolStripButton.Name = "Playlists_FilterByAllToolStripButton"
        Me.Playlists_FilterByAllToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_FilterByAllToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_FilterByAllToolStripButton.ToolTipText = "@@all"
        '
        'Playlists_FilterByYearToolStripDropDownButton
        '
        Me.Playlists_FilterByYearToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_FilterByYearToolStripDropDownButton.Image = My.Resources.Resources.contest16
        Me.Playlists_FilterByYearToolStripDropDownButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_FilterByYearToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_FilterByYearToolStripDropDownButton.Name = "Playlists_FilterByYearToolStripDropDownButton"
        Me.Playlists_FilterByYearToolStripDropDownButton.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.Playlists_FilterByYearToolStripDropDownButton.Size = New System.Drawing.Size(29, 22)
        Me.Playlists_FilterByYearToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Playlists_FilterByYearToolStripDropDownButton.ToolTipText = "@@by contest"
        '
        'Playlists_FilterByCountryToolStripDropDownButton
        '
        Me.Playlists_FilterByCountryToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_FilterByCountryToolStripDropDownButton.Image = My.Resources.Resources.countries16
        Me.Playlists_FilterByCountryToolStripDropDownButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_FilterByCountryToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_FilterByCountryToolStripDropDownButton.Name = "Playlists_FilterByCountryToolStripDropDownButton"
        Me.Playlists_FilterByCountryToolStripDropDownButton.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.Playlists_FilterByCountryToolStripDropDownButton.Size = New System.Drawing.Size(29, 22)
        Me.Playlists_FilterByCountryToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        '
        'Playlists_SelectNoneToolStripButton
        '
        Me.Playlists_SelectNoneToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_SelectNoneToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_SelectNoneToolStripButton.Image = My.Resources.Resources.selectnone16
        Me.Playlists_SelectNoneToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_SelectNoneToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_SelectNoneToolStripButton.Name = "Playlists_SelectNoneToolStripButton"
        Me.Playlists_SelectNoneToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_SelectNoneToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_SelectNoneToolStripButton.ToolTipText = "@@select none"
        '
        'Playlists_SelectAllToolStripButton
        '
        Me.Playlists_SelectAllToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_SelectAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_SelectAllToolStripButton.Image = My.Resources.Resources.selectall16
        Me.Playlists_SelectAllToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_SelectAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_SelectAllToolStripButton.Name = "Playlists_SelectAllToolStripButton"
        Me.Playlists_SelectAllToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_SelectAllToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_SelectAllToolStripButton.ToolTipText = "@@select all"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Playlists_SelectWebToolStripButton
        '
        Me.Playlists_SelectWebToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_SelectWebToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_SelectWebToolStripButton.Image = My.Resources.Resources.web16
        Me.Playlists_SelectWebToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_SelectWebToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_SelectWebToolStripButton.Name = "Playlists_SelectWebToolStripButton"
        Me.Playlists_SelectWebToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_SelectWebToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_SelectWebToolStripButton.ToolTipText = "@@select web"
        '
        'Playlists_SelectLocalToolStripButton
        '
        Me.Playlists_SelectLocalToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_SelectLocalToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_SelectLocalToolStripButton.Image = My.Resources.Resources.local16
        Me.Playlists_SelectLocalToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_SelectLocalToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_SelectLocalToolStripButton.Name = "Playlists_SelectLocalToolStripButton"
        Me.Playlists_SelectLocalToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_SelectLocalToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_SelectLocalToolStripButton.ToolTipText = "@@select local"
        '
        'Playlists_PlaylistGroupBox
        '
        Me.Playlists_PlaylistGroupBox.Controls.Add(Me.Playlists_PlaylistListView)
        Me.Playlists_PlaylistGroupBox.Controls.Add(Me.Playlists_PlaylistOptionsToolStrip)
        Me.Playlists_PlaylistGroupBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.Playlists_PlaylistGroupBox.Location = New System.Drawing.Point(483, 39)
        Me.Playlists_PlaylistGroupBox.Name = "Playlists_PlaylistGroupBox"
        Me.Playlists_PlaylistGroupBox.Size = New System.Drawing.Size(413, 352)
        Me.Playlists_PlaylistGroupBox.TabIndex = 22
        Me.Playlists_PlaylistGroupBox.TabStop = False
        Me.Playlists_PlaylistGroupBox.Text = "@@playlist files"
        '
        'Playlists_PlaylistListView
        '
        Me.Playlists_PlaylistListView.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.Playlists_PlaylistListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader10, Me.ColumnHeader3, Me.ColumnHeader8})
        Me.Playlists_PlaylistListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Playlists_PlaylistListView.FullRowSelect = True
        Me.Playlists_PlaylistListView.GridLines = True
        Me.Playlists_PlaylistListView.Location = New System.Drawing.Point(3, 41)
        Me.Playlists_PlaylistListView.Name = "Playlists_PlaylistListView"
        Me.Playlists_PlaylistListView.ShowItemToolTips = True
        Me.Playlists_PlaylistListView.Size = New System.Drawing.Size(407, 308)
        Me.Playlists_PlaylistListView.TabIndex = 11
        Me.Playlists_PlaylistListView.UseCompatibleStateImageBehavior = False
        Me.Playlists_PlaylistListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "@@entry"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "@@description"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "@@type"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "@@format"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "index"
        '
        'Playlists_PlaylistOptionsToolStrip
        '
        Me.Playlists_PlaylistOptionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Playlists_CreatePictureSlideShowToolStripButton, Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton, Me.Playlists_CreateVideoPlaylistToolStripButton, Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton, Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton, Me.Playlists_ClearListToolStripButton, Me.Playlists_MoveDownToolStripButton, Me.Playlists_MoveUpToolStripButton})
        Me.Playlists_PlaylistOptionsToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.Playlists_PlaylistOptionsToolStrip.Name = "Playlists_PlaylistOptionsToolStrip"
        Me.Playlists_PlaylistOptionsToolStrip.Size = New System.Drawing.Size(407, 25)
        Me.Playlists_PlaylistOptionsToolStrip.TabIndex = 10
        Me.Playlists_PlaylistOptionsToolStrip.Text = "ToolStrip2"
        '
        'Playlists_CreatePictureSlideShowToolStripButton
        '
        Me.Playlists_CreatePictureSlideShowToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_CreatePictureSlideShowToolStripButton.Image = My.Resources.Resources.slideshow16
        Me.Playlists_CreatePictureSlideShowToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_CreatePictureSlideShowToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_CreatePictureSlideShowToolStripButton.Name = "Playlists_CreatePictureSlideShowToolStripButton"
        Me.Playlists_CreatePictureSlideShowToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_CreatePictureSlideShowToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_CreatePictureSlideShowToolStripButton.ToolTipText = "@@create slideshow"
        '
        'Playlists_CreateMusicWinAmpPlaylistToolStripButton
        '
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.Image = My.Resources.Resources.winamp16
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.Name = "Playlists_CreateMusicWinAmpPlaylistToolStripButton"
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_CreateMusicWinAmpPlaylistToolStripButton.ToolTipText = "@@winamp playlist"
        '
        'Playlists_CreateVideoPlaylistToolStripButton
        '
        Me.Playlists_CreateVideoPlaylistToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_CreateVideoPlaylistToolStripButton.Image = My.Resources.Resources.playlistvideo16
        Me.Playlists_CreateVideoPlaylistToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_CreateVideoPlaylistToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_CreateVideoPlaylistToolStripButton.Name = "Playlists_CreateVideoPlaylistToolStripButton"
        Me.Playlists_CreateVideoPlaylistToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_CreateVideoPlaylistToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_CreateVideoPlaylistToolStripButton.ToolTipText = "@@video playlist"
        '
        'Playlists_CreateVideoWebPlaylistAsTableToolStripButton
        '
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Image = My.Resources.Resources.youtube1_16
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Name = "Playlists_CreateVideoWebPlaylistAsTableToolStripButton"
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.ToolTipText = "@@video web playlist"
        '
        'Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton
        '
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Image = My.Resources.Resources.youtube2_16
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Name = "Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton"
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.ToolTipText = "@@youtube playlist"
        '
        'Playlists_ClearListToolStripButton
        '
        Me.Playlists_ClearListToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_ClearListToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_ClearListToolStripButton.Image = My.Resources.Resources.clear16
        Me.Playlists_ClearListToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_ClearListToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_ClearListToolStripButton.Name = "Playlists_ClearListToolStripButton"
        Me.Playlists_ClearListToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_ClearListToolStripButton.Text = "ToolStripButton1"
        Me.Playlists_ClearListToolStripButton.ToolTipText = "@@all"
        '
        'Playlists_GoBackButton
        '
        Me.Playlists_GoBackButton.Image = My.Resources.Resources.arrowleft32
        Me.Playlists_GoBackButton.Location = New System.Drawing.Point(423, 223)
        Me.Playlists_GoBackButton.Name = "Playlists_GoBackButton"
        Me.Playlists_GoBackButton.Size = New System.Drawing.Size(54, 49)
        Me.Playlists_GoBackButton.TabIndex = 24
        Me.Playlists_GoBackButton.UseVisualStyleBackColor = True
        '
        'Playlists_GoFrontButton
        '
        Me.Playlists_GoFrontButton.Image = My.Resources.Resources.arrowright32
        Me.Playlists_GoFrontButton.Location = New System.Drawing.Point(423, 168)
        Me.Playlists_GoFrontButton.Name = "Playlists_GoFrontButton"
        Me.Playlists_GoFrontButton.Size = New System.Drawing.Size(54, 49)
        Me.Playlists_GoFrontButton.TabIndex = 23
        Me.Playlists_GoFrontButton.UseVisualStyleBackColor = True
        '
        'Playlists_MoveDownToolStripButton
        '
        Me.Playlists_MoveDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_MoveDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_MoveDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.Playlists_MoveDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_MoveDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_MoveDownToolStripButton.Name = "Playlists_MoveDownToolStripButton"
        Me.Playlists_MoveDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_MoveDownToolStripButton.Text = "ToolStripButton1"
        '
        'Playlists_MoveUpToolStripButton
        '
        Me.Playlists_MoveUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Playlists_MoveUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Playlists_MoveUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.Playlists_MoveUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Playlists_MoveUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Playlists_MoveUpToolStripButton.Name = "Playlists_MoveUpToolStripButton"
        Me.Playlists_MoveUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Playlists_MoveUpToolStripButton.Text = "ToolStripButton2"
        '
        'Playlist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 413)
        Me.Controls.Add(Me.Playlists_GoBackButton)
        Me.Controls.Add(Me.Playlists_GoFrontButton)
        Me.Controls.Add(Me.Playlists_PlaylistGroupBox)
        Me.Controls.Add(Me.Playlists_FilterGroupBox)
        Me.Controls.Add(Me.Playlists_ToolStrip)
        Me.Controls.Add(Me.Playlists_InfoStatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Playlist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Playlist"
        Me.Playlists_ToolStrip.ResumeLayout(False)
        Me.Playlists_ToolStrip.PerformLayout()
        Me.Playlists_InfoStatusStrip.ResumeLayout(False)
        Me.Playlists_InfoStatusStrip.PerformLayout()
        Me.Playlists_FilterGroupBox.ResumeLayout(False)
        Me.Playlists_FilterGroupBox.PerformLayout()
        Me.Playlists_FilterOptionsToolStrip.ResumeLayout(False)
        Me.Playlists_FilterOptionsToolStrip.PerformLayout()
        Me.Playlists_PlaylistGroupBox.ResumeLayout(False)
        Me.Playlists_PlaylistGroupBox.PerformLayout()
        Me.Playlists_PlaylistOptionsToolStrip.ResumeLayout(False)
        Me.Playlists_PlaylistOptionsToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Playlists_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Playlist_ShowPicsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlist_ShowMusicToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlist_ShowVideosToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Playlist_CloseToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_InfoStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents Playlists_TotalFilterToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Playlists_TotalPlaylistToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Playlists_FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Playlists_FilterOptionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Playlists_FilterListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Playlists_FilterByAllToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_FilterByYearToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Playlists_FilterByCountryToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Playlists_SelectNoneToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_SelectAllToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_PlaylistGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Playlists_PlaylistListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Playlists_PlaylistOptionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Playlists_ClearListToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_GoFrontButton As System.Windows.Forms.Button
    Friend WithEvents Playlists_GoBackButton As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Playlists_CreatePictureSlideShowToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Playlists_SelectWebToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_SelectLocalToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_CreateVideoWebPlaylistAsTableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_CreateMusicWinAmpPlaylistToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_CreateVideoPlaylistToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_MoveDownToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Playlists_MoveUpToolStripButton As System.Windows.Forms.ToolStripButton
End Class
