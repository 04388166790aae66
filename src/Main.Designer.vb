<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Me.Main_MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.Main_MenuContestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuNewContestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuEditContestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuScoresheetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuPrintContestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuNewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuEditEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuPrintEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuCountriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuPrintCountryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuRSSFeedsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuAdminToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_MenuLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewAllTabControl = New System.Windows.Forms.TabControl()
        Me.ContestsTabPage = New System.Windows.Forms.TabPage()
        Me.CountriesTabPage = New System.Windows.Forms.TabPage()
        Me.EntryTabPage = New System.Windows.Forms.TabPage()
        Me.ContestsSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.CountriesSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.ContestsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContestEntriesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CountriesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CountryEntriesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EntryMultimediaListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EntryLinksListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TempFilterAndSortListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EntryCoverPictureBox = New System.Windows.Forms.PictureBox()
        Me.EntryTitleLabel = New System.Windows.Forms.Label()
        Me.EntryInfoLabel = New System.Windows.Forms.Label()
        Me.EntryLyricsTextBox = New System.Windows.Forms.TextBox()
        Me.Main_StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.Main_CountdownToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FlagsSImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.CreateNotesRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Main_MenuStrip.SuspendLayout()
        Me.ViewAllTabControl.SuspendLayout()
        Me.ContestsTabPage.SuspendLayout()
        Me.CountriesTabPage.SuspendLayout()
        Me.EntryTabPage.SuspendLayout()
        Me.ContestsSplitContainer.SuspendLayout()
        Me.CountriesSplitContainer.SuspendLayout()
        Me.Main_StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Main_MenuStrip
        '
        Me.Main_MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_MenuContestsToolStripMenuItem, Me.Main_MenuEntriesToolStripMenuItem, Me.Main_MenuCountriesToolStripMenuItem, Me.Main_MenuToolsToolStripMenuItem, Me.Main_MenuLinksToolStripMenuItem})
        Me.Main_MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.Main_MenuStrip.Name = "Main_MenuStrip"
        Me.Main_MenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.Main_MenuStrip.TabIndex = 0
        '
        'Main_MenuContestsToolStripMenuItem
        '
        Me.Main_MenuContestsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_MenuNewContestToolStripMenuItem, Me.Main_MenuEditContestToolStripMenuItem, Me.Main_MenuScoresheetsToolStripMenuItem, Me.Main_MenuPrintContestToolStripMenuItem})
        Me.Main_MenuContestsToolStripMenuItem.Name = "Main_MenuContestsToolStripMenuItem"
        Me.Main_MenuContestsToolStripMenuItem.Text = "Main_MenuContestsToolStripMenuItem"
        '
        'Main_MenuNewContestToolStripMenuItem
        '
        Me.Main_MenuNewContestToolStripMenuItem.Name = "Main_MenuNewContestToolStripMenuItem"
        Me.Main_MenuNewContestToolStripMenuItem.Text = "Main_MenuNewContestToolStripMenuItem"
        '
        'Main_MenuEditContestToolStripMenuItem
        '
        Me.Main_MenuEditContestToolStripMenuItem.Name = "Main_MenuEditContestToolStripMenuItem"
        Me.Main_MenuEditContestToolStripMenuItem.Text = "Main_MenuEditContestToolStripMenuItem"
        '
        'Main_MenuScoresheetsToolStripMenuItem
        '
        Me.Main_MenuScoresheetsToolStripMenuItem.Name = "Main_MenuScoresheetsToolStripMenuItem"
        Me.Main_MenuScoresheetsToolStripMenuItem.Text = "Main_MenuScoresheetsToolStripMenuItem"
        '
        'Main_MenuPrintContestToolStripMenuItem
        '
        Me.Main_MenuPrintContestToolStripMenuItem.Name = "Main_MenuPrintContestToolStripMenuItem"
        Me.Main_MenuPrintContestToolStripMenuItem.Text = "Main_MenuPrintContestToolStripMenuItem"
        '
        'Main_MenuEntriesToolStripMenuItem
        '
        Me.Main_MenuEntriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_MenuNewEntryToolStripMenuItem, Me.Main_MenuEditEntryToolStripMenuItem, Me.Main_MenuPrintEntryToolStripMenuItem})
        Me.Main_MenuEntriesToolStripMenuItem.Name = "Main_MenuEntriesToolStripMenuItem"
        Me.Main_MenuEntriesToolStripMenuItem.Text = "Main_MenuEntriesToolStripMenuItem"
        '
        'Main_MenuNewEntryToolStripMenuItem
        '
        Me.Main_MenuNewEntryToolStripMenuItem.Name = "Main_MenuNewEntryToolStripMenuItem"
        Me.Main_MenuNewEntryToolStripMenuItem.Text = "Main_MenuNewEntryToolStripMenuItem"
        '
        'Main_MenuEditEntryToolStripMenuItem
        '
        Me.Main_MenuEditEntryToolStripMenuItem.Name = "Main_MenuEditEntryToolStripMenuItem"
        Me.Main_MenuEditEntryToolStripMenuItem.Text = "Main_MenuEditEntryToolStripMenuItem"
        '
        'Main_MenuPrintEntryToolStripMenuItem
        '
        Me.Main_MenuPrintEntryToolStripMenuItem.Name = "Main_MenuPrintEntryToolStripMenuItem"
        Me.Main_MenuPrintEntryToolStripMenuItem.Text = "Main_MenuPrintEntryToolStripMenuItem"
        '
        'Main_MenuCountriesToolStripMenuItem
        '
        Me.Main_MenuCountriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_MenuPrintCountryToolStripMenuItem})
        Me.Main_MenuCountriesToolStripMenuItem.Name = "Main_MenuCountriesToolStripMenuItem"
        Me.Main_MenuCountriesToolStripMenuItem.Text = "Main_MenuCountriesToolStripMenuItem"
        '
        'Main_MenuPrintCountryToolStripMenuItem
        '
        Me.Main_MenuPrintCountryToolStripMenuItem.Name = "Main_MenuPrintCountryToolStripMenuItem"
        Me.Main_MenuPrintCountryToolStripMenuItem.Text = "Main_MenuPrintCountryToolStripMenuItem"
        '
        'Main_MenuToolsToolStripMenuItem
        '
        Me.Main_MenuToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_MenuSearchToolStripMenuItem, Me.Main_MenuPlaylistToolStripMenuItem, Me.Main_MenuRSSFeedsToolStripMenuItem, Me.Main_MenuOptionsToolStripMenuItem, Me.Main_MenuAdminToolsToolStripMenuItem})
        Me.Main_MenuToolsToolStripMenuItem.Name = "Main_MenuToolsToolStripMenuItem"
        Me.Main_MenuToolsToolStripMenuItem.Text = "Main_MenuToolsToolStripMenuItem"
        '
        'Main_MenuSearchToolStripMenuItem
        '
        Me.Main_MenuSearchToolStripMenuItem.Name = "Main_MenuSearchToolStripMenuItem"
        Me.Main_MenuSearchToolStripMenuItem.Text = "Main_MenuSearchToolStripMenuItem"
        '
        'Main_MenuPlaylistToolStripMenuItem
        '
        Me.Main_MenuPlaylistToolStripMenuItem.Name = "Main_MenuPlaylistToolStripMenuItem"
        Me.Main_MenuPlaylistToolStripMenuItem.Text = "Main_MenuPlaylistToolStripMenuItem"
        '
        'Main_MenuRSSFeedsToolStripMenuItem
        '
        Me.Main_MenuRSSFeedsToolStripMenuItem.Name = "Main_MenuRSSFeedsToolStripMenuItem"
        Me.Main_MenuRSSFeedsToolStripMenuItem.Text = "Main_MenuRSSFeedsToolStripMenuItem"
        '
        'Main_MenuOptionsToolStripMenuItem
        '
        Me.Main_MenuOptionsToolStripMenuItem.Name = "Main_MenuOptionsToolStripMenuItem"
        Me.Main_MenuOptionsToolStripMenuItem.Text = "Main_MenuOptionsToolStripMenuItem"
        '
        'Main_MenuAdminToolsToolStripMenuItem
        '
        Me.Main_MenuAdminToolsToolStripMenuItem.Name = "Main_MenuAdminToolsToolStripMenuItem"
        Me.Main_MenuAdminToolsToolStripMenuItem.Text = "Main_MenuAdminToolsToolStripMenuItem"
        '
        'Main_MenuLinksToolStripMenuItem
        '
        Me.Main_MenuLinksToolStripMenuItem.Name = "Main_MenuLinksToolStripMenuItem"
        Me.Main_MenuLinksToolStripMenuItem.Text = "Main_MenuLinksToolStripMenuItem"
        '
        'ViewAllTabControl
        '
        Me.ViewAllTabControl.Controls.Add(Me.ContestsTabPage)
        Me.ViewAllTabControl.Controls.Add(Me.CountriesTabPage)
        Me.ViewAllTabControl.Controls.Add(Me.EntryTabPage)
        Me.ViewAllTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewAllTabControl.Location = New System.Drawing.Point(0, 24)
        Me.ViewAllTabControl.Name = "ViewAllTabControl"
        Me.ViewAllTabControl.SelectedIndex = 0
        Me.ViewAllTabControl.Size = New System.Drawing.Size(900, 554)
        Me.ViewAllTabControl.TabIndex = 1
        '
        'ContestsTabPage
        '
        Me.ContestsTabPage.Controls.Add(Me.ContestsSplitContainer)
        Me.ContestsTabPage.Name = "ContestsTabPage"
        Me.ContestsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ContestsTabPage.Size = New System.Drawing.Size(892, 528)
        Me.ContestsTabPage.TabIndex = 0
        Me.ContestsTabPage.Text = "ContestsTabPage"
        Me.ContestsTabPage.UseVisualStyleBackColor = True
        '
        'CountriesTabPage
        '
        Me.CountriesTabPage.Controls.Add(Me.CountriesSplitContainer)
        Me.CountriesTabPage.Name = "CountriesTabPage"
        Me.CountriesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CountriesTabPage.Size = New System.Drawing.Size(892, 528)
        Me.CountriesTabPage.TabIndex = 1
        Me.CountriesTabPage.Text = "CountriesTabPage"
        Me.CountriesTabPage.UseVisualStyleBackColor = True
        '
        'EntryTabPage
        '
        Me.EntryTabPage.Controls.Add(Me.EntryCoverPictureBox)
        Me.EntryTabPage.Controls.Add(Me.EntryTitleLabel)
        Me.EntryTabPage.Controls.Add(Me.EntryInfoLabel)
        Me.EntryTabPage.Controls.Add(Me.EntryLyricsTextBox)
        Me.EntryTabPage.Controls.Add(Me.EntryMultimediaListView)
        Me.EntryTabPage.Controls.Add(Me.EntryLinksListView)
        Me.EntryTabPage.Name = "EntryTabPage"
        Me.EntryTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.EntryTabPage.Size = New System.Drawing.Size(892, 528)
        Me.EntryTabPage.TabIndex = 2
        Me.EntryTabPage.Text = "EntryTabPage"
        Me.EntryTabPage.UseVisualStyleBackColor = True
        '
        'ContestsSplitContainer
        '
        Me.ContestsSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestsSplitContainer.Panel1.Controls.Add(Me.ContestsListView)
        Me.ContestsSplitContainer.Panel2.Controls.Add(Me.ContestEntriesListView)
        Me.ContestsSplitContainer.Name = "ContestsSplitContainer"
        Me.ContestsSplitContainer.Size = New System.Drawing.Size(886, 522)
        Me.ContestsSplitContainer.SplitterDistance = 300
        Me.ContestsSplitContainer.TabIndex = 0
        '
        'CountriesSplitContainer
        '
        Me.CountriesSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountriesSplitContainer.Panel1.Controls.Add(Me.CountriesListView)
        Me.CountriesSplitContainer.Panel2.Controls.Add(Me.CountryEntriesListView)
        Me.CountriesSplitContainer.Name = "CountriesSplitContainer"
        Me.CountriesSplitContainer.Size = New System.Drawing.Size(886, 522)
        Me.CountriesSplitContainer.SplitterDistance = 300
        Me.CountriesSplitContainer.TabIndex = 0
        '
        'ContestsListView
        '
        Me.ContestsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ContestsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestsListView.FullRowSelect = True
        Me.ContestsListView.HideSelection = False
        Me.ContestsListView.MultiSelect = False
        Me.ContestsListView.Name = "ContestsListView"
        Me.ContestsListView.TabIndex = 3
        Me.ContestsListView.UseCompatibleStateImageBehavior = False
        Me.ContestsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 110
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 100
        '
        'ContestEntriesListView
        '
        Me.ContestEntriesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ContestEntriesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEntriesListView.FullRowSelect = True
        Me.ContestEntriesListView.HideSelection = False
        Me.ContestEntriesListView.MultiSelect = False
        Me.ContestEntriesListView.Name = "ContestEntriesListView"
        Me.ContestEntriesListView.TabIndex = 4
        Me.ContestEntriesListView.UseCompatibleStateImageBehavior = False
        Me.ContestEntriesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 160
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 160
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 50
        '
        'CountriesListView
        '
        Me.CountriesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10})
        Me.CountriesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountriesListView.SmallImageList = Me.FlagsSImageList
        Me.CountriesListView.FullRowSelect = True
        Me.CountriesListView.HideSelection = False
        Me.CountriesListView.MultiSelect = False
        Me.CountriesListView.Name = "CountriesListView"
        Me.CountriesListView.TabIndex = 5
        Me.CountriesListView.UseCompatibleStateImageBehavior = False
        Me.CountriesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 250
        '
        'CountryEntriesListView
        '
        Me.CountryEntriesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.CountryEntriesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountryEntriesListView.FullRowSelect = True
        Me.CountryEntriesListView.HideSelection = False
        Me.CountryEntriesListView.MultiSelect = False
        Me.CountryEntriesListView.Name = "CountryEntriesListView"
        Me.CountryEntriesListView.TabIndex = 6
        Me.CountryEntriesListView.UseCompatibleStateImageBehavior = False
        Me.CountryEntriesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 50
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 160
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 160
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 60
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 50
        '
        'EntryMultimediaListView
        '
        Me.EntryMultimediaListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.EntryMultimediaListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntryMultimediaListView.Location = New System.Drawing.Point(446, 190)
        Me.EntryMultimediaListView.Size = New System.Drawing.Size(438, 160)
        Me.EntryMultimediaListView.FullRowSelect = True
        Me.EntryMultimediaListView.HideSelection = False
        Me.EntryMultimediaListView.MultiSelect = False
        Me.EntryMultimediaListView.Name = "EntryMultimediaListView"
        Me.EntryMultimediaListView.TabIndex = 7
        Me.EntryMultimediaListView.UseCompatibleStateImageBehavior = False
        Me.EntryMultimediaListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 250
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 100
        '
        'EntryLinksListView
        '
        Me.EntryLinksListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20})
        Me.EntryLinksListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntryLinksListView.Location = New System.Drawing.Point(446, 358)
        Me.EntryLinksListView.Size = New System.Drawing.Size(438, 160)
        Me.EntryLinksListView.FullRowSelect = True
        Me.EntryLinksListView.HideSelection = False
        Me.EntryLinksListView.MultiSelect = False
        Me.EntryLinksListView.Name = "EntryLinksListView"
        Me.EntryLinksListView.TabIndex = 8
        Me.EntryLinksListView.UseCompatibleStateImageBehavior = False
        Me.EntryLinksListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 200
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 230
        '
        'TempFilterAndSortListView
        '
        Me.TempFilterAndSortListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22})
        Me.TempFilterAndSortListView.Location = New System.Drawing.Point(0, 0)
        Me.TempFilterAndSortListView.Size = New System.Drawing.Size(10, 10)
        Me.TempFilterAndSortListView.Visible = False
        Me.TempFilterAndSortListView.FullRowSelect = True
        Me.TempFilterAndSortListView.HideSelection = False
        Me.TempFilterAndSortListView.MultiSelect = False
        Me.TempFilterAndSortListView.Name = "TempFilterAndSortListView"
        Me.TempFilterAndSortListView.TabIndex = 9
        Me.TempFilterAndSortListView.UseCompatibleStateImageBehavior = False
        Me.TempFilterAndSortListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Width = 60
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 60
        '
        'EntryCoverPictureBox
        '
        Me.EntryCoverPictureBox.Location = New System.Drawing.Point(8, 8)
        Me.EntryCoverPictureBox.Name = "EntryCoverPictureBox"
        Me.EntryCoverPictureBox.Size = New System.Drawing.Size(160, 102)
        Me.EntryCoverPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EntryCoverPictureBox.TabIndex = 0
        Me.EntryCoverPictureBox.TabStop = False
        '
        'EntryTitleLabel
        '
        Me.EntryTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.EntryTitleLabel.Location = New System.Drawing.Point(180, 8)
        Me.EntryTitleLabel.Name = "EntryTitleLabel"
        Me.EntryTitleLabel.Size = New System.Drawing.Size(704, 24)
        Me.EntryTitleLabel.TabIndex = 1
        '
        'EntryInfoLabel
        '
        Me.EntryInfoLabel.Location = New System.Drawing.Point(180, 36)
        Me.EntryInfoLabel.Name = "EntryInfoLabel"
        Me.EntryInfoLabel.Size = New System.Drawing.Size(704, 148)
        Me.EntryInfoLabel.TabIndex = 2
        '
        'EntryLyricsTextBox
        '
        Me.EntryLyricsTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EntryLyricsTextBox.Location = New System.Drawing.Point(8, 190)
        Me.EntryLyricsTextBox.Multiline = True
        Me.EntryLyricsTextBox.Name = "EntryLyricsTextBox"
        Me.EntryLyricsTextBox.ReadOnly = True
        Me.EntryLyricsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EntryLyricsTextBox.Size = New System.Drawing.Size(430, 328)
        Me.EntryLyricsTextBox.TabIndex = 3
        '
        'Main_StatusStrip
        '
        Me.Main_StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_CountdownToolStripStatusLabel})
        Me.Main_StatusStrip.Location = New System.Drawing.Point(0, 578)
        Me.Main_StatusStrip.Name = "Main_StatusStrip"
        Me.Main_StatusStrip.Size = New System.Drawing.Size(900, 22)
        Me.Main_StatusStrip.TabIndex = 2
        '
        'Main_CountdownToolStripStatusLabel
        '
        Me.Main_CountdownToolStripStatusLabel.Name = "Main_CountdownToolStripStatusLabel"
        Me.Main_CountdownToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Interval = 1000
        '
        'FlagsSImageList
        '
        Me.FlagsSImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.FlagsSImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.FlagsSImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'CreateNotesRichTextBox
        '
        Me.CreateNotesRichTextBox.Location = New System.Drawing.Point(0, 0)
        Me.CreateNotesRichTextBox.Name = "CreateNotesRichTextBox"
        Me.CreateNotesRichTextBox.Size = New System.Drawing.Size(10, 10)
        Me.CreateNotesRichTextBox.Text = ""
        Me.CreateNotesRichTextBox.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ViewAllTabControl)
        Me.Controls.Add(Me.TempFilterAndSortListView)
        Me.Controls.Add(Me.CreateNotesRichTextBox)
        Me.Controls.Add(Me.Main_StatusStrip)
        Me.Controls.Add(Me.Main_MenuStrip)
        Me.MainMenuStrip = Me.Main_MenuStrip
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EuroSinging"
        Me.Main_StatusStrip.ResumeLayout(False)
        Me.CountriesSplitContainer.ResumeLayout(False)
        Me.ContestsSplitContainer.ResumeLayout(False)
        Me.EntryTabPage.ResumeLayout(False)
        Me.CountriesTabPage.ResumeLayout(False)
        Me.ContestsTabPage.ResumeLayout(False)
        Me.ViewAllTabControl.ResumeLayout(False)
        Me.Main_MenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Main_MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Main_MenuContestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuNewContestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuEditContestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuScoresheetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuPrintContestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuNewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuEditEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuPrintEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuCountriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuPrintCountryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuRSSFeedsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuAdminToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_MenuLinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewAllTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ContestsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CountriesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents EntryTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ContestsSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents CountriesSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents ContestsListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContestEntriesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CountriesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CountryEntriesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EntryMultimediaListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EntryLinksListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TempFilterAndSortListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EntryCoverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EntryTitleLabel As System.Windows.Forms.Label
    Friend WithEvents EntryInfoLabel As System.Windows.Forms.Label
    Friend WithEvents EntryLyricsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Main_StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents Main_CountdownToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents FlagsSImageList As System.Windows.Forms.ImageList
    Friend WithEvents CreateNotesRichTextBox As System.Windows.Forms.RichTextBox
End Class
