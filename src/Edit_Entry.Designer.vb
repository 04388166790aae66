Partial Class Edit_Entry
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Entry))
        Me.EditEntry_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_MenuEditInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MenuDeleteInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.EntryEdit_CountriesComboBox = New System.Windows.Forms.ComboBox()
        Me.EntryEdit_Final_Panel = New System.Windows.Forms.Panel()
        Me.EntryEdit_Final_PointsLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Final_PositionLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Final_OrderLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Final_PointsNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_Final_PositionNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_Final_OrderNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_FinalCheckBox = New System.Windows.Forms.CheckBox()
        Me.EntryEdit_Semifinal_Panel = New System.Windows.Forms.Panel()
        Me.EntryEdit_Semifinal_PointsLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Semifinal_PositionLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Semifinal_OrderLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_Semifinal_PointsNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_Semifinal_PositionNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_Semifinal_OrderNumeric = New System.Windows.Forms.NumericUpDown()
        Me.EntryEdit_Semifinal_NumberComboBox = New System.Windows.Forms.ComboBox()
        Me.EntryEdit_Semifinal_NumberLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_SemifinalCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EntryEdit_LyricistsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_LyricistsAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsCopyComposersToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LyricistsLabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EntryEdit_ComposersListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_ComposersAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.EntryEdit_ComposersCopyArtistsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ComposersLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EntryEdit_ArtistsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_ArtistsAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ArtistsEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ArtistsDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.EntryEdit_ArtistsCopyComposersToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ArtistsDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_ArtistsUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_SongTitleTextBox = New System.Windows.Forms.TextBox()
        Me.EntryEdit_ArtistsLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_SongTitleLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_CountryLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_YearLabel = New System.Windows.Forms.Label()
        Me.EntryEdit_YearTextBox = New System.Windows.Forms.TextBox()
        Me.EntryEdit_IDText = New System.Windows.Forms.TextBox()
        Me.EntryEdit_IDLabel = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.EntryEdit_LyricsText = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.EditEntry_VideosGroupBox = New System.Windows.Forms.GroupBox()
        Me.EntryEdit_VideosListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.EntryEdit_VideosToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_VideosAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_VideosEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_VideosDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_VideosDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_VideosUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditEntry_MusicGroupBox = New System.Windows.Forms.GroupBox()
        Me.EntryEdit_MusicListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.EntryEdit_MusicToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_MusicAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MusicEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MusicDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MusicDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_MusicUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditEntry_PicturesGroupBox = New System.Windows.Forms.GroupBox()
        Me.EntryEdit_PicturesListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.EntryEdit_PicturesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_PicturesAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_PicturesEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_PicturesDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_PicturesDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_PicturesUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.EntryEdit_RateGroupBox = New System.Windows.Forms.GroupBox()
        Me.StarPicture = New System.Windows.Forms.PictureBox()
        Me.EntryEdit_NoRateCheckBox = New System.Windows.Forms.CheckBox()
        Me.EntryEdit_RateTrackBar = New System.Windows.Forms.TrackBar()
        Me.EditEntry_LinksGroupBox = New System.Windows.Forms.GroupBox()
        Me.EntryEdit_LinksListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.EntryEdit_LinksToolStrip = New System.Windows.Forms.ToolStrip()
        Me.EntryEdit_LinksAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LinksEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LinksDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LinksDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EntryEdit_LinksUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.EditEntry_ToolStrip.SuspendLayout()
        Me.EntryEdit_TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.EntryEdit_Final_Panel.SuspendLayout()
        CType(Me.EntryEdit_Final_PointsNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryEdit_Final_PositionNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryEdit_Final_OrderNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntryEdit_Semifinal_Panel.SuspendLayout()
        CType(Me.EntryEdit_Semifinal_PointsNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryEdit_Semifinal_PositionNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryEdit_Semifinal_OrderNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.EditEntry_VideosGroupBox.SuspendLayout()
        Me.EntryEdit_VideosToolStrip.SuspendLayout()
        Me.EditEntry_MusicGroupBox.SuspendLayout()
        Me.EntryEdit_MusicToolStrip.SuspendLayout()
        Me.EditEntry_PicturesGroupBox.SuspendLayout()
        Me.EntryEdit_PicturesToolStrip.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.EntryEdit_RateGroupBox.SuspendLayout()
        CType(Me.StarPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryEdit_RateTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditEntry_LinksGroupBox.SuspendLayout()
        Me.EntryEdit_LinksToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'EditEntry_ToolStrip
        '
        Me.EditEntry_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_MenuEditInfoToolStripButton, Me.EntryEdit_MenuDeleteInfoToolStripButton, Me.EntryEdit_MenuSaveToolStripButton})
        Me.EditEntry_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EditEntry_ToolStrip.Name = "EditEntry_ToolStrip"
        Me.EditEntry_ToolStrip.Size = New System.Drawing.Size(454, 39)
        Me.EditEntry_ToolStrip.TabIndex = 9
        Me.EditEntry_ToolStrip.Text = "ToolStrip1"
        '
        'EntryEdit_MenuEditInfoToolStripButton
        '
        Me.EntryEdit_MenuEditInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MenuEditInfoToolStripButton.Image = My.Resources.Resources.editinfo32
        Me.EntryEdit_MenuEditInfoToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MenuEditInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MenuEditInfoToolStripButton.Name = "EntryEdit_MenuEditInfoToolStripButton"
        Me.EntryEdit_MenuEditInfoToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EntryEdit_MenuEditInfoToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_MenuDeleteInfoToolStripButton
        '
        Me.EntryEdit_MenuDeleteInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MenuDeleteInfoToolStripButton.Image = My.Resources.Resources.delete32
        Me.EntryEdit_MenuDeleteInfoToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MenuDeleteInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MenuDeleteInfoToolStripButton.Name = "EntryEdit_MenuDeleteInfoToolStripButton"
        Me.EntryEdit_MenuDeleteInfoToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EntryEdit_MenuDeleteInfoToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_MenuSaveToolStripButton
        '
        Me.EntryEdit_MenuSaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MenuSaveToolStripButton.Image = My.Resources.Resources.save32
        Me.EntryEdit_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MenuSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MenuSaveToolStripButton.Name = "EntryEdit_MenuSaveToolStripButton"
        Me.EntryEdit_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EntryEdit_MenuSaveToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_MenuSaveToolStripButton.ToolTipText = "@@save"
        '
        'EntryEdit_TabControl
        '
        Me.EntryEdit_TabControl.Controls.Add(Me.TabPage1)
        Me.EntryEdit_TabControl.Controls.Add(Me.TabPage2)
        Me.EntryEdit_TabControl.Controls.Add(Me.TabPage3)
        Me.EntryEdit_TabControl.Controls.Add(Me.TabPage4)
        Me.EntryEdit_TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_TabControl.ImageList = Me.TabsImageList
        Me.EntryEdit_TabControl.Location = New System.Drawing.Point(0, 39)
        Me.EntryEdit_TabControl.Name = "EntryEdit_TabControl"
        Me.EntryEdit_TabControl.SelectedIndex = 0
        Me.EntryEdit_TabControl.Size = New System.Drawing.Size(454, 641)
        Me.EntryEdit_TabControl.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.EntryEdit_CountriesComboBox)
        Me.TabPage1.Controls.Add(Me.EntryEdit_Final_Panel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_FinalCheckBox)
        Me.TabPage1.Controls.Add(Me.EntryEdit_Semifinal_Panel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_SemifinalCheckBox)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.EntryEdit_LyricistsLabel)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.EntryEdit_ComposersLabel)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.EntryEdit_SongTitleTextBox)
        Me.TabPage1.Controls.Add(Me.EntryEdit_ArtistsLabel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_SongTitleLabel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_CountryLabel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_YearLabel)
        Me.TabPage1.Controls.Add(Me.EntryEdit_YearTextBox)
        Me.TabPage1.Controls.Add(Me.EntryEdit_IDText)
        Me.TabPage1.Controls.Add(Me.EntryEdit_IDLabel)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(446, 614)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'EntryEdit_CountriesComboBox
        '
        Me.EntryEdit_CountriesComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.EntryEdit_CountriesComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EntryEdit_CountriesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EntryEdit_CountriesComboBox.FormattingEnabled = True
        Me.EntryEdit_CountriesComboBox.Location = New System.Drawing.Point(142, 66)
        Me.EntryEdit_CountriesComboBox.Name = "EntryEdit_CountriesComboBox"
        Me.EntryEdit_CountriesComboBox.Size = New System.Drawing.Size(285, 21)
        Me.EntryEdit_CountriesComboBox.TabIndex = 41
        '
        'EntryEdit_Final_Panel
        '
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_PointsLabel)
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_PositionLabel)
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_OrderLabel)
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_PointsNumericUpDown)
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_PositionNumericUpDown)
        Me.EntryEdit_Final_Panel.Controls.Add(Me.EntryEdit_Final_OrderNumericUpDown)
        Me.EntryEdit_Final_Panel.Location = New System.Drawing.Point(224, 488)
        Me.EntryEdit_Final_Panel.Name = "EntryEdit_Final_Panel"
        Me.EntryEdit_Final_Panel.Size = New System.Drawing.Size(207, 119)
        Me.EntryEdit_Final_Panel.TabIndex = 40
        '
        'EntryEdit_Final_PointsLabel
        '
        Me.EntryEdit_Final_PointsLabel.Location = New System.Drawing.Point(1, 87)
        Me.EntryEdit_Final_PointsLabel.Name = "EntryEdit_Final_PointsLabel"
        Me.EntryEdit_Final_PointsLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Final_PointsLabel.TabIndex = 38
        Me.EntryEdit_Final_PointsLabel.Text = "@@points"
        Me.EntryEdit_Final_PointsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Final_PositionLabel
        '
        Me.EntryEdit_Final_PositionLabel.Location = New System.Drawing.Point(1, 61)
        Me.EntryEdit_Final_PositionLabel.Name = "EntryEdit_Final_PositionLabel"
        Me.EntryEdit_Final_PositionLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Final_PositionLabel.TabIndex = 37
        Me.EntryEdit_Final_PositionLabel.Text = "@@position"
        Me.EntryEdit_Final_PositionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Final_OrderLabel
        '
        Me.EntryEdit_Final_OrderLabel.Location = New System.Drawing.Point(1, 35)
        Me.EntryEdit_Final_OrderLabel.Name = "EntryEdit_Final_OrderLabel"
        Me.EntryEdit_Final_OrderLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Final_OrderLabel.TabIndex = 36
        Me.EntryEdit_Final_OrderLabel.Text = "@@appearance order"
        Me.EntryEdit_Final_OrderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Final_PointsNumericUpDown
        '
        Me.EntryEdit_Final_PointsNumericUpDown.Location = New System.Drawing.Point(127, 85)
        Me.EntryEdit_Final_PointsNumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.EntryEdit_Final_PointsNumericUpDown.Name = "EntryEdit_Final_PointsNumericUpDown"
        Me.EntryEdit_Final_PointsNumericUpDown.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Final_PointsNumericUpDown.TabIndex = 35
        '
        'EntryEdit_Final_PositionNumericUpDown
        '
        Me.EntryEdit_Final_PositionNumericUpDown.Location = New System.Drawing.Point(127, 59)
        Me.EntryEdit_Final_PositionNumericUpDown.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.EntryEdit_Final_PositionNumericUpDown.Name = "EntryEdit_Final_PositionNumericUpDown"
        Me.EntryEdit_Final_PositionNumericUpDown.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Final_PositionNumericUpDown.TabIndex = 34
        '
        'EntryEdit_Final_OrderNumericUpDown
        '
        Me.EntryEdit_Final_OrderNumericUpDown.Location = New System.Drawing.Point(129, 33)
        Me.EntryEdit_Final_OrderNumericUpDown.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.EntryEdit_Final_OrderNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EntryEdit_Final_OrderNumericUpDown.Name = "EntryEdit_Final_OrderNumericUpDown"
        Me.EntryEdit_Final_OrderNumericUpDown.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Final_OrderNumericUpDown.TabIndex = 33
        Me.EntryEdit_Final_OrderNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EntryEdit_FinalCheckBox
        '
        Me.EntryEdit_FinalCheckBox.AutoSize = True
        Me.EntryEdit_FinalCheckBox.Location = New System.Drawing.Point(224, 465)
        Me.EntryEdit_FinalCheckBox.Name = "EntryEdit_FinalCheckBox"
        Me.EntryEdit_FinalCheckBox.Size = New System.Drawing.Size(67, 17)
        Me.EntryEdit_FinalCheckBox.TabIndex = 39
        Me.EntryEdit_FinalCheckBox.Text = "@@final"
        Me.EntryEdit_FinalCheckBox.UseVisualStyleBackColor = True
        '
        'EntryEdit_Semifinal_Panel
        '
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_PointsLabel)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_PositionLabel)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_OrderLabel)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_PointsNumericUpDown)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_PositionNumericUpDown)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_OrderNumeric)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_NumberComboBox)
        Me.EntryEdit_Semifinal_Panel.Controls.Add(Me.EntryEdit_Semifinal_NumberLabel)
        Me.EntryEdit_Semifinal_Panel.Location = New System.Drawing.Point(11, 488)
        Me.EntryEdit_Semifinal_Panel.Name = "EntryEdit_Semifinal_Panel"
        Me.EntryEdit_Semifinal_Panel.Size = New System.Drawing.Size(207, 119)
        Me.EntryEdit_Semifinal_Panel.TabIndex = 38
        '
        'EntryEdit_Semifinal_PointsLabel
        '
        Me.EntryEdit_Semifinal_PointsLabel.Location = New System.Drawing.Point(1, 87)
        Me.EntryEdit_Semifinal_PointsLabel.Name = "EntryEdit_Semifinal_PointsLabel"
        Me.EntryEdit_Semifinal_PointsLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Semifinal_PointsLabel.TabIndex = 38
        Me.EntryEdit_Semifinal_PointsLabel.Text = "@@points"
        Me.EntryEdit_Semifinal_PointsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Semifinal_PositionLabel
        '
        Me.EntryEdit_Semifinal_PositionLabel.Location = New System.Drawing.Point(1, 61)
        Me.EntryEdit_Semifinal_PositionLabel.Name = "EntryEdit_Semifinal_PositionLabel"
        Me.EntryEdit_Semifinal_PositionLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Semifinal_PositionLabel.TabIndex = 37
        Me.EntryEdit_Semifinal_PositionLabel.Text = "@@position"
        Me.EntryEdit_Semifinal_PositionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Semifinal_OrderLabel
        '
        Me.EntryEdit_Semifinal_OrderLabel.Location = New System.Drawing.Point(1, 35)
        Me.EntryEdit_Semifinal_OrderLabel.Name = "EntryEdit_Semifinal_OrderLabel"
        Me.EntryEdit_Semifinal_OrderLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Semifinal_OrderLabel.TabIndex = 36
        Me.EntryEdit_Semifinal_OrderLabel.Text = "@@appearance order"
        Me.EntryEdit_Semifinal_OrderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_Semifinal_PointsNumericUpDown
        '
        Me.EntryEdit_Semifinal_PointsNumericUpDown.Location = New System.Drawing.Point(127, 85)
        Me.EntryEdit_Semifinal_PointsNumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.EntryEdit_Semifinal_PointsNumericUpDown.Name = "EntryEdit_Semifinal_PointsNumericUpDown"
        Me.EntryEdit_Semifinal_PointsNumericUpDown.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Semifinal_PointsNumericUpDown.TabIndex = 35
        '
        'EntryEdit_Semifinal_PositionNumericUpDown
        '
        Me.EntryEdit_Semifinal_PositionNumericUpDown.Location = New System.Drawing.Point(127, 59)
        Me.EntryEdit_Semifinal_PositionNumericUpDown.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.EntryEdit_Semifinal_PositionNumericUpDown.Name = "EntryEdit_Semifinal_PositionNumericUpDown"
        Me.EntryEdit_Semifinal_PositionNumericUpDown.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Semifinal_PositionNumericUpDown.TabIndex = 34
        '
        'EntryEdit_Semifinal_OrderNumeric
        '
        Me.EntryEdit_Semifinal_OrderNumeric.Location = New System.Drawing.Point(129, 33)
        Me.EntryEdit_Semifinal_OrderNumeric.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.EntryEdit_Semifinal_OrderNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EntryEdit_Semifinal_OrderNumeric.Name = "EntryEdit_Semifinal_OrderNumeric"
        Me.EntryEdit_Semifinal_OrderNumeric.Size = New System.Drawing.Size(39, 20)
        Me.EntryEdit_Semifinal_OrderNumeric.TabIndex = 33
        Me.EntryEdit_Semifinal_OrderNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EntryEdit_Semifinal_NumberComboBox
        '
        Me.EntryEdit_Semifinal_NumberComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EntryEdit_Semifinal_NumberComboBox.FormattingEnabled = True
        Me.EntryEdit_Semifinal_NumberComboBox.Items.AddRange(New Object() {"1", "2"})
        Me.EntryEdit_Semifinal_NumberComboBox.Location = New System.Drawing.Point(129, 6)
        Me.EntryEdit_Semifinal_NumberComboBox.Name = "EntryEdit_Semifinal_NumberComboBox"
        Me.EntryEdit_Semifinal_NumberComboBox.Size = New System.Drawing.Size(37, 21)
        Me.EntryEdit_Semifinal_NumberComboBox.TabIndex = 32
        '
        'EntryEdit_Semifinal_NumberLabel
        '
        Me.EntryEdit_Semifinal_NumberLabel.Location = New System.Drawing.Point(1, 9)
        Me.EntryEdit_Semifinal_NumberLabel.Name = "EntryEdit_Semifinal_NumberLabel"
        Me.EntryEdit_Semifinal_NumberLabel.Size = New System.Drawing.Size(122, 13)
        Me.EntryEdit_Semifinal_NumberLabel.TabIndex = 31
        Me.EntryEdit_Semifinal_NumberLabel.Text = "@@semifinal number"
        Me.EntryEdit_Semifinal_NumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_SemifinalCheckBox
        '
        Me.EntryEdit_SemifinalCheckBox.AutoSize = True
        Me.EntryEdit_SemifinalCheckBox.Location = New System.Drawing.Point(11, 465)
        Me.EntryEdit_SemifinalCheckBox.Name = "EntryEdit_SemifinalCheckBox"
        Me.EntryEdit_SemifinalCheckBox.Size = New System.Drawing.Size(88, 17)
        Me.EntryEdit_SemifinalCheckBox.TabIndex = 37
        Me.EntryEdit_SemifinalCheckBox.Text = "@@semifinal"
        Me.EntryEdit_SemifinalCheckBox.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EntryEdit_LyricistsListView)
        Me.Panel3.Controls.Add(Me.ToolStrip3)
        Me.Panel3.Location = New System.Drawing.Point(142, 348)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(285, 108)
        Me.Panel3.TabIndex = 36
        '
        'EntryEdit_LyricistsListView
        '
        Me.EntryEdit_LyricistsListView.AllowDrop = True
        Me.EntryEdit_LyricistsListView.AutoArrange = False
        Me.EntryEdit_LyricistsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22})
        Me.EntryEdit_LyricistsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_LyricistsListView.FullRowSelect = True
        Me.EntryEdit_LyricistsListView.GridLines = True
        Me.EntryEdit_LyricistsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_LyricistsListView.Location = New System.Drawing.Point(0, 0)
        Me.EntryEdit_LyricistsListView.Name = "EntryEdit_LyricistsListView"
        Me.EntryEdit_LyricistsListView.ShowItemToolTips = True
        Me.EntryEdit_LyricistsListView.Size = New System.Drawing.Size(285, 83)
        Me.EntryEdit_LyricistsListView.TabIndex = 26
        Me.EntryEdit_LyricistsListView.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_LyricistsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "@@surname"
        Me.ColumnHeader20.Width = 68
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "@@firstname"
        Me.ColumnHeader21.Width = 70
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 0
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_LyricistsAddToolStripButton, Me.EntryEdit_LyricistsEditToolStripButton, Me.EntryEdit_LyricistsDeleteToolStripButton, Me.ToolStripSeparator7, Me.EntryEdit_LyricistsCopyArtistsToolStripButton, Me.EntryEdit_LyricistsCopyComposersToolStripButton, Me.EntryEdit_LyricistsDownToolStripButton, Me.EntryEdit_LyricistsUpToolStripButton})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 83)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(285, 25)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip2"
        '
        'EntryEdit_LyricistsAddToolStripButton
        '
        Me.EntryEdit_LyricistsAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_LyricistsAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsAddToolStripButton.Name = "EntryEdit_LyricistsAddToolStripButton"
        Me.EntryEdit_LyricistsAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_LyricistsAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_LyricistsEditToolStripButton
        '
        Me.EntryEdit_LyricistsEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_LyricistsEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsEditToolStripButton.Name = "EntryEdit_LyricistsEditToolStripButton"
        Me.EntryEdit_LyricistsEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_LyricistsEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_LyricistsDeleteToolStripButton
        '
        Me.EntryEdit_LyricistsDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_LyricistsDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsDeleteToolStripButton.Name = "EntryEdit_LyricistsDeleteToolStripButton"
        Me.EntryEdit_LyricistsDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_LyricistsDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'EntryEdit_LyricistsCopyArtistsToolStripButton
        '
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.Name = "EntryEdit_LyricistsCopyArtistsToolStripButton"
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsCopyArtistsToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_LyricistsCopyComposersToolStripButton
        '
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.Name = "EntryEdit_LyricistsCopyComposersToolStripButton"
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsCopyComposersToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_LyricistsDownToolStripButton
        '
        Me.EntryEdit_LyricistsDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_LyricistsDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_LyricistsDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsDownToolStripButton.Name = "EntryEdit_LyricistsDownToolStripButton"
        Me.EntryEdit_LyricistsDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_LyricistsUpToolStripButton
        '
        Me.EntryEdit_LyricistsUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_LyricistsUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LyricistsUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_LyricistsUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LyricistsUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LyricistsUpToolStripButton.Name = "EntryEdit_LyricistsUpToolStripButton"
        Me.EntryEdit_LyricistsUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LyricistsUpToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_LyricistsLabel
        '
        Me.EntryEdit_LyricistsLabel.Location = New System.Drawing.Point(3, 348)
        Me.EntryEdit_LyricistsLabel.Name = "EntryEdit_LyricistsLabel"
        Me.EntryEdit_LyricistsLabel.Size = New System.Drawing.Size(128, 83)
        Me.EntryEdit_LyricistsLabel.TabIndex = 35
        Me.EntryEdit_LyricistsLabel.Text = "@@lyricists"
        Me.EntryEdit_LyricistsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EntryEdit_ComposersListView)
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Location = New System.Drawing.Point(142, 234)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(285, 108)
        Me.Panel2.TabIndex = 34
        '
        'EntryEdit_ComposersListView
        '
        Me.EntryEdit_ComposersListView.AllowDrop = True
        Me.EntryEdit_ComposersListView.AutoArrange = False
        Me.EntryEdit_ComposersListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19})
        Me.EntryEdit_ComposersListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_ComposersListView.FullRowSelect = True
        Me.EntryEdit_ComposersListView.GridLines = True
        Me.EntryEdit_ComposersListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_ComposersListView.Location = New System.Drawing.Point(0, 0)
        Me.EntryEdit_ComposersListView.Name = "EntryEdit_ComposersListView"
        Me.EntryEdit_ComposersListView.ShowItemToolTips = True
        Me.EntryEdit_ComposersListView.Size = New System.Drawing.Size(285, 83)
        Me.EntryEdit_ComposersListView.TabIndex = 26
        Me.EntryEdit_ComposersListView.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_ComposersListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "@@surname"
        Me.ColumnHeader17.Width = 68
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "@@firstname"
        Me.ColumnHeader18.Width = 70
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_ComposersAddToolStripButton, Me.EntryEdit_ComposersEditToolStripButton, Me.EntryEdit_ComposersDeleteToolStripButton, Me.ToolStripSeparator6, Me.EntryEdit_ComposersCopyArtistsToolStripButton, Me.EntryEdit_ComposersCopyLyricistsToolStripButton, Me.EntryEdit_ComposersDownToolStripButton, Me.EntryEdit_ComposersUpToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 83)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(285, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'EntryEdit_ComposersAddToolStripButton
        '
        Me.EntryEdit_ComposersAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_ComposersAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersAddToolStripButton.Name = "EntryEdit_ComposersAddToolStripButton"
        Me.EntryEdit_ComposersAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_ComposersAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_ComposersEditToolStripButton
        '
        Me.EntryEdit_ComposersEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_ComposersEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersEditToolStripButton.Name = "EntryEdit_ComposersEditToolStripButton"
        Me.EntryEdit_ComposersEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_ComposersEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_ComposersDeleteToolStripButton
        '
        Me.EntryEdit_ComposersDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_ComposersDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersDeleteToolStripButton.Name = "EntryEdit_ComposersDeleteToolStripButton"
        Me.EntryEdit_ComposersDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_ComposersDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'EntryEdit_ComposersCopyArtistsToolStripButton
        '
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.Name = "EntryEdit_ComposersCopyArtistsToolStripButton"
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersCopyArtistsToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_ComposersCopyLyricistsToolStripButton
        '
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.Name = "EntryEdit_ComposersCopyLyricistsToolStripButton"
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersCopyLyricistsToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_ComposersDownToolStripButton
        '
        Me.EntryEdit_ComposersDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_ComposersDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_ComposersDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersDownToolStripButton.Name = "EntryEdit_ComposersDownToolStripButton"
        Me.EntryEdit_ComposersDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_ComposersUpToolStripButton
        '
        Me.EntryEdit_ComposersUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_ComposersUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ComposersUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_ComposersUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ComposersUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ComposersUpToolStripButton.Name = "EntryEdit_ComposersUpToolStripButton"
        Me.EntryEdit_ComposersUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ComposersUpToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_ComposersLabel
        '
        Me.EntryEdit_ComposersLabel.Location = New System.Drawing.Point(3, 234)
        Me.EntryEdit_ComposersLabel.Name = "EntryEdit_ComposersLabel"
        Me.EntryEdit_ComposersLabel.Size = New System.Drawing.Size(128, 83)
        Me.EntryEdit_ComposersLabel.TabIndex = 33
        Me.EntryEdit_ComposersLabel.Text = "@@composers"
        Me.EntryEdit_ComposersLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EntryEdit_ArtistsListView)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(142, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 108)
        Me.Panel1.TabIndex = 32
        '
        'EntryEdit_ArtistsListView
        '
        Me.EntryEdit_ArtistsListView.AllowDrop = True
        Me.EntryEdit_ArtistsListView.AutoArrange = False
        Me.EntryEdit_ArtistsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.EntryEdit_ArtistsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_ArtistsListView.FullRowSelect = True
        Me.EntryEdit_ArtistsListView.GridLines = True
        Me.EntryEdit_ArtistsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_ArtistsListView.Location = New System.Drawing.Point(0, 0)
        Me.EntryEdit_ArtistsListView.Name = "EntryEdit_ArtistsListView"
        Me.EntryEdit_ArtistsListView.ShowItemToolTips = True
        Me.EntryEdit_ArtistsListView.Size = New System.Drawing.Size(285, 83)
        Me.EntryEdit_ArtistsListView.TabIndex = 26
        Me.EntryEdit_ArtistsListView.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_ArtistsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "@@surname"
        Me.ColumnHeader14.Width = 68
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "@@firstname"
        Me.ColumnHeader15.Width = 70
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_ArtistsAddToolStripButton, Me.EntryEdit_ArtistsEditToolStripButton, Me.EntryEdit_ArtistsDeleteToolStripButton, Me.ToolStripSeparator5, Me.EntryEdit_ArtistsCopyComposersToolStripButton, Me.EntryEdit_ArtistsCopyLyricistsToolStripButton, Me.EntryEdit_ArtistsDownToolStripButton, Me.EntryEdit_ArtistsUpToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 83)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(285, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip2"
        '
        'EntryEdit_ArtistsAddToolStripButton
        '
        Me.EntryEdit_ArtistsAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_ArtistsAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsAddToolStripButton.Name = "EntryEdit_ArtistsAddToolStripButton"
        Me.EntryEdit_ArtistsAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_ArtistsAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_ArtistsEditToolStripButton
        '
        Me.EntryEdit_ArtistsEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_ArtistsEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsEditToolStripButton.Name = "EntryEdit_ArtistsEditToolStripButton"
        Me.EntryEdit_ArtistsEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_ArtistsEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_ArtistsDeleteToolStripButton
        '
        Me.EntryEdit_ArtistsDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_ArtistsDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsDeleteToolStripButton.Name = "EntryEdit_ArtistsDeleteToolStripButton"
        Me.EntryEdit_ArtistsDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_ArtistsDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'EntryEdit_ArtistsCopyComposersToolStripButton
        '
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.Name = "EntryEdit_ArtistsCopyComposersToolStripButton"
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsCopyComposersToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_ArtistsCopyLyricistsToolStripButton
        '
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.Image = My.Resources.Resources.copy16
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.Name = "EntryEdit_ArtistsCopyLyricistsToolStripButton"
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsCopyLyricistsToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_ArtistsDownToolStripButton
        '
        Me.EntryEdit_ArtistsDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_ArtistsDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_ArtistsDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsDownToolStripButton.Name = "EntryEdit_ArtistsDownToolStripButton"
        Me.EntryEdit_ArtistsDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_ArtistsUpToolStripButton
        '
        Me.EntryEdit_ArtistsUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_ArtistsUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_ArtistsUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_ArtistsUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_ArtistsUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_ArtistsUpToolStripButton.Name = "EntryEdit_ArtistsUpToolStripButton"
        Me.EntryEdit_ArtistsUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_ArtistsUpToolStripButton.Text = "ToolStripButton1"
        '
        'EntryEdit_SongTitleTextBox
        '
        Me.EntryEdit_SongTitleTextBox.Location = New System.Drawing.Point(142, 94)
        Me.EntryEdit_SongTitleTextBox.Name = "EntryEdit_SongTitleTextBox"
        Me.EntryEdit_SongTitleTextBox.Size = New System.Drawing.Size(285, 20)
        Me.EntryEdit_SongTitleTextBox.TabIndex = 30
        '
        'EntryEdit_ArtistsLabel
        '
        Me.EntryEdit_ArtistsLabel.Location = New System.Drawing.Point(3, 120)
        Me.EntryEdit_ArtistsLabel.Name = "EntryEdit_ArtistsLabel"
        Me.EntryEdit_ArtistsLabel.Size = New System.Drawing.Size(128, 83)
        Me.EntryEdit_ArtistsLabel.TabIndex = 28
        Me.EntryEdit_ArtistsLabel.Text = "@@artists"
        Me.EntryEdit_ArtistsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_SongTitleLabel
        '
        Me.EntryEdit_SongTitleLabel.Location = New System.Drawing.Point(8, 97)
        Me.EntryEdit_SongTitleLabel.Name = "EntryEdit_SongTitleLabel"
        Me.EntryEdit_SongTitleLabel.Size = New System.Drawing.Size(128, 13)
        Me.EntryEdit_SongTitleLabel.TabIndex = 27
        Me.EntryEdit_SongTitleLabel.Text = "@@songtitle"
        Me.EntryEdit_SongTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_CountryLabel
        '
        Me.EntryEdit_CountryLabel.Location = New System.Drawing.Point(8, 69)
        Me.EntryEdit_CountryLabel.Name = "EntryEdit_CountryLabel"
        Me.EntryEdit_CountryLabel.Size = New System.Drawing.Size(128, 13)
        Me.EntryEdit_CountryLabel.TabIndex = 26
        Me.EntryEdit_CountryLabel.Text = "@@country"
        Me.EntryEdit_CountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_YearLabel
        '
        Me.EntryEdit_YearLabel.Location = New System.Drawing.Point(6, 41)
        Me.EntryEdit_YearLabel.Name = "EntryEdit_YearLabel"
        Me.EntryEdit_YearLabel.Size = New System.Drawing.Size(128, 13)
        Me.EntryEdit_YearLabel.TabIndex = 25
        Me.EntryEdit_YearLabel.Text = "@@year"
        Me.EntryEdit_YearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EntryEdit_YearTextBox
        '
        Me.EntryEdit_YearTextBox.Enabled = False
        Me.EntryEdit_YearTextBox.Location = New System.Drawing.Point(142, 38)
        Me.EntryEdit_YearTextBox.Name = "EntryEdit_YearTextBox"
        Me.EntryEdit_YearTextBox.Size = New System.Drawing.Size(55, 20)
        Me.EntryEdit_YearTextBox.TabIndex = 24
        '
        'EntryEdit_IDText
        '
        Me.EntryEdit_IDText.Enabled = False
        Me.EntryEdit_IDText.Location = New System.Drawing.Point(142, 12)
        Me.EntryEdit_IDText.Name = "EntryEdit_IDText"
        Me.EntryEdit_IDText.Size = New System.Drawing.Size(55, 20)
        Me.EntryEdit_IDText.TabIndex = 22
        '
        'EntryEdit_IDLabel
        '
        Me.EntryEdit_IDLabel.Location = New System.Drawing.Point(8, 15)
        Me.EntryEdit_IDLabel.Name = "EntryEdit_IDLabel"
        Me.EntryEdit_IDLabel.Size = New System.Drawing.Size(128, 13)
        Me.EntryEdit_IDLabel.TabIndex = 23
        Me.EntryEdit_IDLabel.Text = "@@id"
        Me.EntryEdit_IDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.EntryEdit_LyricsText)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(446, 614)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'EntryEdit_LyricsText
        '
        Me.EntryEdit_LyricsText.BackColor = System.Drawing.SystemColors.MenuBar
        Me.EntryEdit_LyricsText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_LyricsText.Location = New System.Drawing.Point(3, 3)
        Me.EntryEdit_LyricsText.Multiline = True
        Me.EntryEdit_LyricsText.Name = "EntryEdit_LyricsText"
        Me.EntryEdit_LyricsText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EntryEdit_LyricsText.Size = New System.Drawing.Size(440, 608)
        Me.EntryEdit_LyricsText.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.EditEntry_VideosGroupBox)
        Me.TabPage3.Controls.Add(Me.EditEntry_MusicGroupBox)
        Me.TabPage3.Controls.Add(Me.EditEntry_PicturesGroupBox)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(446, 614)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'EditEntry_VideosGroupBox
        '
        Me.EditEntry_VideosGroupBox.Controls.Add(Me.EntryEdit_VideosListview)
        Me.EditEntry_VideosGroupBox.Controls.Add(Me.EntryEdit_VideosToolStrip)
        Me.EditEntry_VideosGroupBox.Location = New System.Drawing.Point(11, 398)
        Me.EditEntry_VideosGroupBox.Name = "EditEntry_VideosGroupBox"
        Me.EditEntry_VideosGroupBox.Size = New System.Drawing.Size(419, 190)
        Me.EditEntry_VideosGroupBox.TabIndex = 16
        Me.EditEntry_VideosGroupBox.TabStop = False
        Me.EditEntry_VideosGroupBox.Text = "@@videos"
        '
        'EntryEdit_VideosListview
        '
        Me.EntryEdit_VideosListview.AllowDrop = True
        Me.EntryEdit_VideosListview.AutoArrange = False
        Me.EntryEdit_VideosListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader12})
        Me.EntryEdit_VideosListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_VideosListview.FullRowSelect = True
        Me.EntryEdit_VideosListview.GridLines = True
        Me.EntryEdit_VideosListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_VideosListview.Location = New System.Drawing.Point(3, 41)
        Me.EntryEdit_VideosListview.MultiSelect = False
        Me.EntryEdit_VideosListview.Name = "EntryEdit_VideosListview"
        Me.EntryEdit_VideosListview.ShowItemToolTips = True
        Me.EntryEdit_VideosListview.Size = New System.Drawing.Size(413, 146)
        Me.EntryEdit_VideosListview.TabIndex = 25
        Me.EntryEdit_VideosListview.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_VideosListview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "@@link"
        Me.ColumnHeader7.Width = 68
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "@@description"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ID"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "@@startfrom"
        '
        'EntryEdit_VideosToolStrip
        '
        Me.EntryEdit_VideosToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_VideosAddToolStripButton, Me.EntryEdit_VideosEditToolStripButton, Me.EntryEdit_VideosDeleteToolStripButton, Me.EntryEdit_VideosDownToolStripButton, Me.EntryEdit_VideosUpToolStripButton})
        Me.EntryEdit_VideosToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.EntryEdit_VideosToolStrip.Name = "EntryEdit_VideosToolStrip"
        Me.EntryEdit_VideosToolStrip.Size = New System.Drawing.Size(413, 25)
        Me.EntryEdit_VideosToolStrip.TabIndex = 0
        Me.EntryEdit_VideosToolStrip.Text = "ToolStrip4"
        '
        'EntryEdit_VideosAddToolStripButton
        '
        Me.EntryEdit_VideosAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_VideosAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_VideosAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_VideosAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_VideosAddToolStripButton.Name = "EntryEdit_VideosAddToolStripButton"
        Me.EntryEdit_VideosAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_VideosAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_VideosAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_VideosEditToolStripButton
        '
        Me.EntryEdit_VideosEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_VideosEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_VideosEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_VideosEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_VideosEditToolStripButton.Name = "EntryEdit_VideosEditToolStripButton"
        Me.EntryEdit_VideosEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_VideosEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_VideosEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_VideosDeleteToolStripButton
        '
        Me.EntryEdit_VideosDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_VideosDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_VideosDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_VideosDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_VideosDeleteToolStripButton.Name = "EntryEdit_VideosDeleteToolStripButton"
        Me.EntryEdit_VideosDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_VideosDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_VideosDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'EntryEdit_VideosDownToolStripButton
        '
        Me.EntryEdit_VideosDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_VideosDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_VideosDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_VideosDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_VideosDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_VideosDownToolStripButton.Name = "EntryEdit_VideosDownToolStripButton"
        Me.EntryEdit_VideosDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_VideosDownToolStripButton.Text = "ToolStripButton4"
        '
        'EntryEdit_VideosUpToolStripButton
        '
        Me.EntryEdit_VideosUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_VideosUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_VideosUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_VideosUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_VideosUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_VideosUpToolStripButton.Name = "EntryEdit_VideosUpToolStripButton"
        Me.EntryEdit_VideosUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_VideosUpToolStripButton.Text = "ToolStripButton3"
        '
        'EditEntry_MusicGroupBox
        '
        Me.EditEntry_MusicGroupBox.Controls.Add(Me.EntryEdit_MusicListview)
        Me.EditEntry_MusicGroupBox.Controls.Add(Me.EntryEdit_MusicToolStrip)
        Me.EditEntry_MusicGroupBox.Location = New System.Drawing.Point(11, 202)
        Me.EditEntry_MusicGroupBox.Name = "EditEntry_MusicGroupBox"
        Me.EditEntry_MusicGroupBox.Size = New System.Drawing.Size(419, 190)
        Me.EditEntry_MusicGroupBox.TabIndex = 15
        Me.EditEntry_MusicGroupBox.TabStop = False
        Me.EditEntry_MusicGroupBox.Text = "@@music"
        '
        'EntryEdit_MusicListview
        '
        Me.EntryEdit_MusicListview.AllowDrop = True
        Me.EntryEdit_MusicListview.AutoArrange = False
        Me.EntryEdit_MusicListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader11})
        Me.EntryEdit_MusicListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_MusicListview.FullRowSelect = True
        Me.EntryEdit_MusicListview.GridLines = True
        Me.EntryEdit_MusicListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_MusicListview.Location = New System.Drawing.Point(3, 41)
        Me.EntryEdit_MusicListview.MultiSelect = False
        Me.EntryEdit_MusicListview.Name = "EntryEdit_MusicListview"
        Me.EntryEdit_MusicListview.ShowItemToolTips = True
        Me.EntryEdit_MusicListview.Size = New System.Drawing.Size(413, 146)
        Me.EntryEdit_MusicListview.TabIndex = 25
        Me.EntryEdit_MusicListview.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_MusicListview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "@@link"
        Me.ColumnHeader5.Width = 68
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "@@description"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ID"
        Me.ColumnHeader11.Width = 0
        '
        'EntryEdit_MusicToolStrip
        '
        Me.EntryEdit_MusicToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_MusicAddToolStripButton, Me.EntryEdit_MusicEditToolStripButton, Me.EntryEdit_MusicDeleteToolStripButton, Me.EntryEdit_MusicDownToolStripButton, Me.EntryEdit_MusicUpToolStripButton})
        Me.EntryEdit_MusicToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.EntryEdit_MusicToolStrip.Name = "EntryEdit_MusicToolStrip"
        Me.EntryEdit_MusicToolStrip.Size = New System.Drawing.Size(413, 25)
        Me.EntryEdit_MusicToolStrip.TabIndex = 0
        Me.EntryEdit_MusicToolStrip.Text = "ToolStrip3"
        '
        'EntryEdit_MusicAddToolStripButton
        '
        Me.EntryEdit_MusicAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MusicAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_MusicAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MusicAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MusicAddToolStripButton.Name = "EntryEdit_MusicAddToolStripButton"
        Me.EntryEdit_MusicAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_MusicAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_MusicAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_MusicEditToolStripButton
        '
        Me.EntryEdit_MusicEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MusicEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_MusicEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MusicEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MusicEditToolStripButton.Name = "EntryEdit_MusicEditToolStripButton"
        Me.EntryEdit_MusicEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_MusicEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_MusicEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_MusicDeleteToolStripButton
        '
        Me.EntryEdit_MusicDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MusicDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_MusicDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MusicDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MusicDeleteToolStripButton.Name = "EntryEdit_MusicDeleteToolStripButton"
        Me.EntryEdit_MusicDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_MusicDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_MusicDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'EntryEdit_MusicDownToolStripButton
        '
        Me.EntryEdit_MusicDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_MusicDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MusicDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_MusicDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MusicDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MusicDownToolStripButton.Name = "EntryEdit_MusicDownToolStripButton"
        Me.EntryEdit_MusicDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_MusicDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_MusicUpToolStripButton
        '
        Me.EntryEdit_MusicUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_MusicUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_MusicUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_MusicUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_MusicUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_MusicUpToolStripButton.Name = "EntryEdit_MusicUpToolStripButton"
        Me.EntryEdit_MusicUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_MusicUpToolStripButton.Text = "ToolStripButton1"
        '
        'EditEntry_PicturesGroupBox
        '
        Me.EditEntry_PicturesGroupBox.Controls.Add(Me.EntryEdit_PicturesListview)
        Me.EditEntry_PicturesGroupBox.Controls.Add(Me.EntryEdit_PicturesToolStrip)
        Me.EditEntry_PicturesGroupBox.Location = New System.Drawing.Point(8, 6)
        Me.EditEntry_PicturesGroupBox.Name = "EditEntry_PicturesGroupBox"
        Me.EditEntry_PicturesGroupBox.Size = New System.Drawing.Size(425, 190)
        Me.EditEntry_PicturesGroupBox.TabIndex = 14
        Me.EditEntry_PicturesGroupBox.TabStop = False
        Me.EditEntry_PicturesGroupBox.Text = "@@pictures"
        '
        'EntryEdit_PicturesListview
        '
        Me.EntryEdit_PicturesListview.AllowDrop = True
        Me.EntryEdit_PicturesListview.AutoArrange = False
        Me.EntryEdit_PicturesListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader10})
        Me.EntryEdit_PicturesListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_PicturesListview.FullRowSelect = True
        Me.EntryEdit_PicturesListview.GridLines = True
        Me.EntryEdit_PicturesListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_PicturesListview.Location = New System.Drawing.Point(3, 41)
        Me.EntryEdit_PicturesListview.MultiSelect = False
        Me.EntryEdit_PicturesListview.Name = "EntryEdit_PicturesListview"
        Me.EntryEdit_PicturesListview.ShowItemToolTips = True
        Me.EntryEdit_PicturesListview.Size = New System.Drawing.Size(419, 146)
        Me.EntryEdit_PicturesListview.TabIndex = 25
        Me.EntryEdit_PicturesListview.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_PicturesListview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "@@link"
        Me.ColumnHeader1.Width = 68
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "@@description"
        Me.ColumnHeader2.Width = 71
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ID"
        Me.ColumnHeader10.Width = 0
        '
        'EntryEdit_PicturesToolStrip
        '
        Me.EntryEdit_PicturesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_PicturesAddToolStripButton, Me.EntryEdit_PicturesEditToolStripButton, Me.EntryEdit_PicturesDeleteToolStripButton, Me.EntryEdit_PicturesDownToolStripButton, Me.EntryEdit_PicturesUpToolStripButton})
        Me.EntryEdit_PicturesToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.EntryEdit_PicturesToolStrip.Name = "EntryEdit_PicturesToolStrip"
        Me.EntryEdit_PicturesToolStrip.Size = New System.Drawing.Size(419, 25)
        Me.EntryEdit_PicturesToolStrip.TabIndex = 0
        Me.EntryEdit_PicturesToolStrip.Text = "ToolStrip2"
        '
        'EntryEdit_PicturesAddToolStripButton
        '
        Me.EntryEdit_PicturesAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_PicturesAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_PicturesAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_PicturesAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_PicturesAddToolStripButton.Name = "EntryEdit_PicturesAddToolStripButton"
        Me.EntryEdit_PicturesAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_PicturesAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_PicturesAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_PicturesEditToolStripButton
        '
        Me.EntryEdit_PicturesEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_PicturesEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_PicturesEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_PicturesEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_PicturesEditToolStripButton.Name = "EntryEdit_PicturesEditToolStripButton"
        Me.EntryEdit_PicturesEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_PicturesEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_PicturesEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_PicturesDeleteToolStripButton
        '
        Me.EntryEdit_PicturesDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_PicturesDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_PicturesDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_PicturesDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_PicturesDeleteToolStripButton.Name = "EntryEdit_PicturesDeleteToolStripButton"
        Me.EntryEdit_PicturesDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_PicturesDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_PicturesDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'EntryEdit_PicturesDownToolStripButton
        '
        Me.EntryEdit_PicturesDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_PicturesDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_PicturesDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_PicturesDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_PicturesDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_PicturesDownToolStripButton.Name = "EntryEdit_PicturesDownToolStripButton"
        Me.EntryEdit_PicturesDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_PicturesDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_PicturesUpToolStripButton
        '
        Me.EntryEdit_PicturesUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_PicturesUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_PicturesUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_PicturesUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_PicturesUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_PicturesUpToolStripButton.Name = "EntryEdit_PicturesUpToolStripButton"
        Me.EntryEdit_PicturesUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_PicturesUpToolStripButton.Text = "ToolStripButton1"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.EntryEdit_RateGroupBox)
        Me.TabPage4.Controls.Add(Me.EditEntry_LinksGroupBox)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(446, 614)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'EntryEdit_RateGroupBox
        '
        Me.EntryEdit_RateGroupBox.Controls.Add(Me.StarPicture)
        Me.EntryEdit_RateGroupBox.Controls.Add(Me.EntryEdit_NoRateCheckBox)
        Me.EntryEdit_RateGroupBox.Controls.Add(Me.EntryEdit_RateTrackBar)
        Me.EntryEdit_RateGroupBox.Location = New System.Drawing.Point(11, 295)
        Me.EntryEdit_RateGroupBox.Name = "EntryEdit_RateGroupBox"
        Me.EntryEdit_RateGroupBox.Size = New System.Drawing.Size(424, 100)
        Me.EntryEdit_RateGroupBox.TabIndex = 11
        Me.EntryEdit_RateGroupBox.TabStop = False
        Me.EntryEdit_RateGroupBox.Text = "@@rate"
        '
        'StarPicture
        '
        Me.StarPicture.Image = CType(resources.GetObject("StarPicture.Image"), System.Drawing.Image)
        Me.StarPicture.Location = New System.Drawing.Point(402, 19)
        Me.StarPicture.Name = "StarPicture"
        Me.StarPicture.Size = New System.Drawing.Size(16, 16)
        Me.StarPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StarPicture.TabIndex = 19
        Me.StarPicture.TabStop = False
        Me.StarPicture.Visible = False
        '
        'EntryEdit_NoRateCheckBox
        '
        Me.EntryEdit_NoRateCheckBox.Location = New System.Drawing.Point(153, 74)
        Me.EntryEdit_NoRateCheckBox.Name = "EntryEdit_NoRateCheckBox"
        Me.EntryEdit_NoRateCheckBox.Size = New System.Drawing.Size(265, 20)
        Me.EntryEdit_NoRateCheckBox.TabIndex = 8
        Me.EntryEdit_NoRateCheckBox.Text = "@@norate"
        Me.EntryEdit_NoRateCheckBox.UseVisualStyleBackColor = True
        '
        'EntryEdit_RateTrackBar
        '
        Me.EntryEdit_RateTrackBar.LargeChange = 1
        Me.EntryEdit_RateTrackBar.Location = New System.Drawing.Point(6, 49)
        Me.EntryEdit_RateTrackBar.Maximum = 5
        Me.EntryEdit_RateTrackBar.Minimum = 1
        Me.EntryEdit_RateTrackBar.Name = "EntryEdit_RateTrackBar"
        Me.EntryEdit_RateTrackBar.Size = New System.Drawing.Size(141, 45)
        Me.EntryEdit_RateTrackBar.TabIndex = 9
        Me.EntryEdit_RateTrackBar.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.EntryEdit_RateTrackBar.Value = 1
        '
        'EditEntry_LinksGroupBox
        '
        Me.EditEntry_LinksGroupBox.Controls.Add(Me.EntryEdit_LinksListview)
        Me.EditEntry_LinksGroupBox.Controls.Add(Me.EntryEdit_LinksToolStrip)
        Me.EditEntry_LinksGroupBox.Location = New System.Drawing.Point(8, 6)
        Me.EditEntry_LinksGroupBox.Name = "EditEntry_LinksGroupBox"
        Me.EditEntry_LinksGroupBox.Size = New System.Drawing.Size(430, 283)
        Me.EditEntry_LinksGroupBox.TabIndex = 10
        Me.EditEntry_LinksGroupBox.TabStop = False
        Me.EditEntry_LinksGroupBox.Text = "@@links"
        '
        'EntryEdit_LinksListview
        '
        Me.EntryEdit_LinksListview.AllowDrop = True
        Me.EntryEdit_LinksListview.AutoArrange = False
        Me.EntryEdit_LinksListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader13})
        Me.EntryEdit_LinksListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryEdit_LinksListview.FullRowSelect = True
        Me.EntryEdit_LinksListview.GridLines = True
        Me.EntryEdit_LinksListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.EntryEdit_LinksListview.Location = New System.Drawing.Point(3, 41)
        Me.EntryEdit_LinksListview.MultiSelect = False
        Me.EntryEdit_LinksListview.Name = "EntryEdit_LinksListview"
        Me.EntryEdit_LinksListview.ShowItemToolTips = True
        Me.EntryEdit_LinksListview.Size = New System.Drawing.Size(424, 239)
        Me.EntryEdit_LinksListview.TabIndex = 25
        Me.EntryEdit_LinksListview.UseCompatibleStateImageBehavior = False
        Me.EntryEdit_LinksListview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "@@link"
        Me.ColumnHeader3.Width = 68
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "@@description"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 0
        '
        'EntryEdit_LinksToolStrip
        '
        Me.EntryEdit_LinksToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryEdit_LinksAddToolStripButton, Me.EntryEdit_LinksEditToolStripButton, Me.EntryEdit_LinksDeleteToolStripButton, Me.EntryEdit_LinksDownToolStripButton, Me.EntryEdit_LinksUpToolStripButton})
        Me.EntryEdit_LinksToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.EntryEdit_LinksToolStrip.Name = "EntryEdit_LinksToolStrip"
        Me.EntryEdit_LinksToolStrip.Size = New System.Drawing.Size(424, 25)
        Me.EntryEdit_LinksToolStrip.TabIndex = 0
        Me.EntryEdit_LinksToolStrip.Text = "ToolStrip2"
        '
        'EntryEdit_LinksAddToolStripButton
        '
        Me.EntryEdit_LinksAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LinksAddToolStripButton.Image = My.Resources.Resources.add16
        Me.EntryEdit_LinksAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LinksAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LinksAddToolStripButton.Name = "EntryEdit_LinksAddToolStripButton"
        Me.EntryEdit_LinksAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LinksAddToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_LinksAddToolStripButton.ToolTipText = "@@add"
        '
        'EntryEdit_LinksEditToolStripButton
        '
        Me.EntryEdit_LinksEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LinksEditToolStripButton.Image = My.Resources.Resources.edit16
        Me.EntryEdit_LinksEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LinksEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LinksEditToolStripButton.Name = "EntryEdit_LinksEditToolStripButton"
        Me.EntryEdit_LinksEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LinksEditToolStripButton.Text = "ToolStripButton1"
        Me.EntryEdit_LinksEditToolStripButton.ToolTipText = "@@edit"
        '
        'EntryEdit_LinksDeleteToolStripButton
        '
        Me.EntryEdit_LinksDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LinksDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.EntryEdit_LinksDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LinksDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LinksDeleteToolStripButton.Name = "EntryEdit_LinksDeleteToolStripButton"
        Me.EntryEdit_LinksDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LinksDeleteToolStripButton.Text = "ToolStripButton2"
        Me.EntryEdit_LinksDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'EntryEdit_LinksDownToolStripButton
        '
        Me.EntryEdit_LinksDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_LinksDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LinksDownToolStripButton.Image = My.Resources.Resources.movedown16
        Me.EntryEdit_LinksDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LinksDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LinksDownToolStripButton.Name = "EntryEdit_LinksDownToolStripButton"
        Me.EntryEdit_LinksDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LinksDownToolStripButton.Text = "ToolStripButton2"
        '
        'EntryEdit_LinksUpToolStripButton
        '
        Me.EntryEdit_LinksUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EntryEdit_LinksUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntryEdit_LinksUpToolStripButton.Image = My.Resources.Resources.moveup16
        Me.EntryEdit_LinksUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EntryEdit_LinksUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntryEdit_LinksUpToolStripButton.Name = "EntryEdit_LinksUpToolStripButton"
        Me.EntryEdit_LinksUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EntryEdit_LinksUpToolStripButton.Text = "ToolStripButton1"
        '
        'TabsImageList
        '
        Me.TabsImageList.ImageStream = CType(resources.GetObject("TabsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabsImageList.Images.SetKeyName(0, "list.png")
        Me.TabsImageList.Images.SetKeyName(1, "lyrics.png")
        Me.TabsImageList.Images.SetKeyName(2, "multimediaicon.png")
        Me.TabsImageList.Images.SetKeyName(3, "web16.png")
        '
        'Edit_Entry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 680)
        Me.Controls.Add(Me.EntryEdit_TabControl)
        Me.Controls.Add(Me.EditEntry_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Entry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Entry"
        Me.EditEntry_ToolStrip.ResumeLayout(False)
        Me.EditEntry_ToolStrip.PerformLayout()
        Me.EntryEdit_TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.EntryEdit_Final_Panel.ResumeLayout(False)
        CType(Me.EntryEdit_Final_PointsNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryEdit_Final_PositionNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryEdit_Final_OrderNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntryEdit_Semifinal_Panel.ResumeLayout(False)
        CType(Me.EntryEdit_Semifinal_PointsNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryEdit_Semifinal_PositionNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryEdit_Semifinal_OrderNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.EditEntry_VideosGroupBox.ResumeLayout(False)
        Me.EditEntry_VideosGroupBox.PerformLayout()
        Me.EntryEdit_VideosToolStrip.ResumeLayout(False)
        Me.EntryEdit_VideosToolStrip.PerformLayout()
        Me.EditEntry_MusicGroupBox.ResumeLayout(False)
        Me.EditEntry_MusicGroupBox.PerformLayout()
        Me.EntryEdit_MusicToolStrip.ResumeLayout(False)
        Me.EntryEdit_MusicToolStrip.PerformLayout()
        Me.EditEntry_PicturesGroupBox.ResumeLayout(False)
        Me.EditEntry_PicturesGroupBox.PerformLayout()
        Me.EntryEdit_PicturesToolStrip.ResumeLayout(False)
        Me.EntryEdit_PicturesToolStrip.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.EntryEdit_RateGroupBox.ResumeLayout(False)
        Me.EntryEdit_RateGroupBox.PerformLayout()
        CType(Me.StarPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryEdit_RateTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditEntry_LinksGroupBox.ResumeLayout(False)
        Me.EditEntry_LinksGroupBox.PerformLayout()
        Me.EntryEdit_LinksToolStrip.ResumeLayout(False)
        Me.EntryEdit_LinksToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
