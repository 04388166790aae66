<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Contest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Contest))
        Me.EditContest_BasicInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_Semifinal2Label = New System.Windows.Forms.Label()
        Me.ContestEdit_SemiFinal2DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.ContestEdit_FinalLabel = New System.Windows.Forms.Label()
        Me.ContestEdit_FinalDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.ContestEdit_Semifinal1Label = New System.Windows.Forms.Label()
        Me.ContestEdit_SemiFinal1DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.ContestEdit_FinalActText = New System.Windows.Forms.TextBox()
        Me.ContestEdit_FinalActLabel = New System.Windows.Forms.Label()
        Me.ContestEdit_PresentersText = New System.Windows.Forms.TextBox()
        Me.ContestEdit_PresentersLabel = New System.Windows.Forms.Label()
        Me.ContestEdit_CityText = New System.Windows.Forms.TextBox()
        Me.ContestEdit_CityLabel = New System.Windows.Forms.Label()
        Me.ContestEdit_VenueText = New System.Windows.Forms.TextBox()
        Me.ContestEdit_YearText = New System.Windows.Forms.TextBox()
        Me.ContestEdit_VenueLabel = New System.Windows.Forms.Label()
        Me.ContestEdit_YearLabel = New System.Windows.Forms.Label()
        Me.EditContest_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ContestEdit_MenuOpenInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_MenuDeleteInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditContest_LinksGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_LinksListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ContestEdit_LinksToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ContestEdit_LinksAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_LinksEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_LinksDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContestEdit_LinksUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_LinksDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditContest_LogoGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.EditContest_PicturesGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_PicturesListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContestEdit_PicturesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ContestEdit_PicturesAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_PicturesEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_PicturesDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContestEdit_PicturesUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_PicturesDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditContest_MusicGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_MusicListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContestEdit_MusicToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ContestEdit_MusicAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_MusicEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_MusicDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContestEdit_MusicUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_MusicDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditContest_VideosGroupBox = New System.Windows.Forms.GroupBox()
        Me.ContestEdit_VideosListview = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContestEdit_VideosToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ContestEdit_VideosAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_VideosEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_VideosDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContestEdit_VideosUpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContestEdit_VideosDownToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditContest_BasicInfoGroupBox.SuspendLayout()
        Me.EditContest_ToolStrip.SuspendLayout()
        Me.EditContest_LinksGroupBox.SuspendLayout()
        Me.ContestEdit_LinksToolStrip.SuspendLayout()
        Me.EditContest_LogoGroupBox.SuspendLayout()
        CType(Me.ContestEdit_LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditContest_PicturesGroupBox.SuspendLayout()
        Me.ContestEdit_PicturesToolStrip.SuspendLayout()
        Me.EditContest_MusicGroupBox.SuspendLayout()
        Me.ContestEdit_MusicToolStrip.SuspendLayout()
        Me.EditContest_VideosGroupBox.SuspendLayout()
        Me.ContestEdit_VideosToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'EditContest_BasicInfoGroupBox
        '
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_Semifinal2Label)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_SemiFinal2DatePicker)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_FinalLabel)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_FinalDatePicker)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_Semifinal1Label)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_SemiFinal1DatePicker)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_FinalActText)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_FinalActLabel)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_PresentersText)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_PresentersLabel)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_CityText)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_CityLabel)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_VenueText)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_YearText)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_VenueLabel)
        Me.EditContest_BasicInfoGroupBox.Controls.Add(Me.ContestEdit_YearLabel)
        Me.EditContest_BasicInfoGroupBox.Location = New System.Drawing.Point(15, 148)
        Me.EditContest_BasicInfoGroupBox.Name = "EditContest_BasicInfoGroupBox"
        Me.EditContest_BasicInfoGroupBox.Size = New System.Drawing.Size(315, 232)
        Me.EditContest_BasicInfoGroupBox.TabIndex = 0
        Me.EditContest_BasicInfoGroupBox.TabStop = False
        Me.EditContest_BasicInfoGroupBox.Text = "@@basicinfo"
        '
        'ContestEdit_Semifinal2Label
        '
        Me.ContestEdit_Semifinal2Label.AutoSize = True
        Me.ContestEdit_Semifinal2Label.Location = New System.Drawing.Point(108, 64)
        Me.ContestEdit_Semifinal2Label.Name = "ContestEdit_Semifinal2Label"
        Me.ContestEdit_Semifinal2Label.Size = New System.Drawing.Size(96, 13)
        Me.ContestEdit_Semifinal2Label.TabIndex = 29
        Me.ContestEdit_Semifinal2Label.Text = "@@semifinal2date"
        '
        'ContestEdit_SemiFinal2DatePicker
        '
        Me.ContestEdit_SemiFinal2DatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ContestEdit_SemiFinal2DatePicker.Location = New System.Drawing.Point(111, 80)
        Me.ContestEdit_SemiFinal2DatePicker.MinDate = New Date(1956, 1, 1, 0, 0, 0, 0)
        Me.ContestEdit_SemiFinal2DatePicker.Name = "ContestEdit_SemiFinal2DatePicker"
        Me.ContestEdit_SemiFinal2DatePicker.ShowCheckBox = True
        Me.ContestEdit_SemiFinal2DatePicker.Size = New System.Drawing.Size(96, 20)
        Me.ContestEdit_SemiFinal2DatePicker.TabIndex = 28
        '
        'ContestEdit_FinalLabel
        '
        Me.ContestEdit_FinalLabel.AutoSize = True
        Me.ContestEdit_FinalLabel.Location = New System.Drawing.Point(220, 64)
        Me.ContestEdit_FinalLabel.Name = "ContestEdit_FinalLabel"
        Me.ContestEdit_FinalLabel.Size = New System.Drawing.Size(69, 13)
        Me.ContestEdit_FinalLabel.TabIndex = 27
        Me.ContestEdit_FinalLabel.Text = "@@finaldate"
        '
        'ContestEdit_FinalDatePicker
        '
        Me.ContestEdit_FinalDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ContestEdit_FinalDatePicker.Location = New System.Drawing.Point(223, 80)
        Me.ContestEdit_FinalDatePicker.MinDate = New Date(1956, 1, 1, 0, 0, 0, 0)
        Me.ContestEdit_FinalDatePicker.Name = "ContestEdit_FinalDatePicker"
        Me.ContestEdit_FinalDatePicker.Size = New System.Drawing.Size(84, 20)
        Me.ContestEdit_FinalDatePicker.TabIndex = 18
        '
        'ContestEdit_Semifinal1Label
        '
        Me.ContestEdit_Semifinal1Label.AutoSize = True
        Me.ContestEdit_Semifinal1Label.Location = New System.Drawing.Point(6, 64)
        Me.ContestEdit_Semifinal1Label.Name = "ContestEdit_Semifinal1Label"
        Me.ContestEdit_Semifinal1Label.Size = New System.Drawing.Size(96, 13)
        Me.ContestEdit_Semifinal1Label.TabIndex = 26
        Me.ContestEdit_Semifinal1Label.Text = "@@semifinal1date"
        '
        'ContestEdit_SemiFinal1DatePicker
        '
        Me.ContestEdit_SemiFinal1DatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ContestEdit_SemiFinal1DatePicker.Location = New System.Drawing.Point(6, 80)
        Me.ContestEdit_SemiFinal1DatePicker.MinDate = New Date(1956, 1, 1, 0, 0, 0, 0)
        Me.ContestEdit_SemiFinal1DatePicker.Name = "ContestEdit_SemiFinal1DatePicker"
        Me.ContestEdit_SemiFinal1DatePicker.ShowCheckBox = True
        Me.ContestEdit_SemiFinal1DatePicker.Size = New System.Drawing.Size(99, 20)
        Me.ContestEdit_SemiFinal1DatePicker.TabIndex = 19
        '
        'ContestEdit_FinalActText
        '
        Me.ContestEdit_FinalActText.Location = New System.Drawing.Point(9, 198)
        Me.ContestEdit_FinalActText.Name = "ContestEdit_FinalActText"
        Me.ContestEdit_FinalActText.Size = New System.Drawing.Size(299, 20)
        Me.ContestEdit_FinalActText.TabIndex = 23
        '
        'ContestEdit_FinalActLabel
        '
        Me.ContestEdit_FinalActLabel.AutoSize = True
        Me.ContestEdit_FinalActLabel.Location = New System.Drawing.Point(9, 183)
        Me.ContestEdit_FinalActLabel.Name = "ContestEdit_FinalActLabel"
        Me.ContestEdit_FinalActLabel.Size = New System.Drawing.Size(63, 13)
        Me.ContestEdit_FinalActLabel.TabIndex = 25
        Me.ContestEdit_FinalActLabel.Text = "@@finalact"
        '
        'ContestEdit_PresentersText
        '
        Me.ContestEdit_PresentersText.Location = New System.Drawing.Point(8, 160)
        Me.ContestEdit_PresentersText.Name = "ContestEdit_PresentersText"
        Me.ContestEdit_PresentersText.Size = New System.Drawing.Size(299, 20)
        Me.ContestEdit_PresentersText.TabIndex = 22
        '
        'ContestEdit_PresentersLabel
        '
        Me.ContestEdit_PresentersLabel.AutoSize = True
        Me.ContestEdit_PresentersLabel.Location = New System.Drawing.Point(8, 144)
        Me.ContestEdit_PresentersLabel.Name = "ContestEdit_PresentersLabel"
        Me.ContestEdit_PresentersLabel.Size = New System.Drawing.Size(78, 13)
        Me.ContestEdit_PresentersLabel.TabIndex = 24
        Me.ContestEdit_PresentersLabel.Text = "@@presenters"
        '
        'ContestEdit_CityText
        '
        Me.ContestEdit_CityText.Location = New System.Drawing.Point(80, 41)
        Me.ContestEdit_CityText.Name = "ContestEdit_CityText"
        Me.ContestEdit_CityText.Size = New System.Drawing.Size(227, 20)
        Me.ContestEdit_CityText.TabIndex = 16
        '
        'ContestEdit_CityLabel
        '
        Me.ContestEdit_CityLabel.AutoSize = True
        Me.ContestEdit_CityLabel.Location = New System.Drawing.Point(77, 25)
        Me.ContestEdit_CityLabel.Name = "ContestEdit_CityLabel"
        Me.ContestEdit_CityLabel.Size = New System.Drawing.Size(45, 13)
        Me.ContestEdit_CityLabel.TabIndex = 20
        Me.ContestEdit_CityLabel.Text = "@@city"
        '
        'ContestEdit_VenueText
        '
        Me.ContestEdit_VenueText.Location = New System.Drawing.Point(6, 121)
        Me.ContestEdit_VenueText.Name = "ContestEdit_VenueText"
        Me.ContestEdit_VenueText.Size = New System.Drawing.Size(299, 20)
        Me.ContestEdit_VenueText.TabIndex = 21
        '
        'ContestEdit_YearText
        '
        Me.ContestEdit_YearText.Enabled = False
        Me.ContestEdit_YearText.Location = New System.Drawing.Point(8, 41)
        Me.ContestEdit_YearText.Name = "ContestEdit_YearText"
        Me.ContestEdit_YearText.Size = New System.Drawing.Size(49, 20)
        Me.ContestEdit_YearText.TabIndex = 14
        '
        'ContestEdit_VenueLabel
        '
        Me.ContestEdit_VenueLabel.AutoSize = True
        Me.ContestEdit_VenueLabel.Location = New System.Drawing.Point(6, 103)
        Me.ContestEdit_VenueLabel.Name = "ContestEdit_VenueLabel"
        Me.ContestEdit_VenueLabel.Size = New System.Drawing.Size(59, 13)
        Me.ContestEdit_VenueLabel.TabIndex = 17
        Me.ContestEdit_VenueLabel.Text = "@@venue"
        '
        'ContestEdit_YearLabel
        '
        Me.ContestEdit_YearLabel.AutoSize = True
        Me.ContestEdit_YearLabel.Location = New System.Drawing.Point(8, 25)
        Me.ContestEdit_YearLabel.Name = "ContestEdit_YearLabel"
        Me.ContestEdit_YearLabel.Size = New System.Drawing.Size(49, 13)
        Me.ContestEdit_YearLabel.TabIndex = 15
        Me.ContestEdit_YearLabel.Text = "@@year"
        '
        'EditContest_ToolStrip
        '
        Me.EditContest_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContestEdit_MenuOpenInfoToolStripButton, Me.ContestEdit_MenuDeleteInfoToolStripButton, Me.ContestEdit_MenuSaveToolStripButton})
        Me.EditContest_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EditContest_ToolStrip.Name = "EditContest_ToolStrip"
        Me.EditContest_ToolStrip.Size = New System.Drawing.Size(774, 39)
        Me.EditContest_ToolStrip.TabIndex = 1
        Me.EditContest_ToolStrip.Text = "ToolStrip1"
        '
        'ContestEdit_MenuOpenInfoToolStripButton
        '
        Me.ContestEdit_MenuOpenInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MenuOpenInfoToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.editinfo32
        Me.ContestEdit_MenuOpenInfoToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MenuOpenInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MenuOpenInfoToolStripButton.Name = "ContestEdit_MenuOpenInfoToolStripButton"
        Me.ContestEdit_MenuOpenInfoToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ContestEdit_MenuOpenInfoToolStripButton.Text = "ToolStripButton1"
        '
        'ContestEdit_MenuDeleteInfoToolStripButton
        '
        Me.ContestEdit_MenuDeleteInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MenuDeleteInfoToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.delete32
        Me.ContestEdit_MenuDeleteInfoToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MenuDeleteInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MenuDeleteInfoToolStripButton.Name = "ContestEdit_MenuDeleteInfoToolStripButton"
        Me.ContestEdit_MenuDeleteInfoToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ContestEdit_MenuDeleteInfoToolStripButton.Text = "ToolStripButton1"
        '
        'ContestEdit_MenuSaveToolStripButton
        '
        Me.ContestEdit_MenuSaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MenuSaveToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.save32
        Me.ContestEdit_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MenuSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MenuSaveToolStripButton.Name = "ContestEdit_MenuSaveToolStripButton"
        Me.ContestEdit_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ContestEdit_MenuSaveToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_MenuSaveToolStripButton.ToolTipText = "@@save"
        '
        'EditContest_LinksGroupBox
        '
        Me.EditContest_LinksGroupBox.Controls.Add(Me.ContestEdit_LinksListview)
        Me.EditContest_LinksGroupBox.Controls.Add(Me.ContestEdit_LinksToolStrip)
        Me.EditContest_LinksGroupBox.Location = New System.Drawing.Point(12, 386)
        Me.EditContest_LinksGroupBox.Name = "EditContest_LinksGroupBox"
        Me.EditContest_LinksGroupBox.Size = New System.Drawing.Size(318, 162)
        Me.EditContest_LinksGroupBox.TabIndex = 2
        Me.EditContest_LinksGroupBox.TabStop = False
        Me.EditContest_LinksGroupBox.Text = "@@links"
        '
        'ContestEdit_LinksListview
        '
        Me.ContestEdit_LinksListview.AllowDrop = True
        Me.ContestEdit_LinksListview.AutoArrange = False
        Me.ContestEdit_LinksListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader13})
        Me.ContestEdit_LinksListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEdit_LinksListview.FullRowSelect = True
        Me.ContestEdit_LinksListview.GridLines = True
        Me.ContestEdit_LinksListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ContestEdit_LinksListview.Location = New System.Drawing.Point(3, 41)
        Me.ContestEdit_LinksListview.MultiSelect = False
        Me.ContestEdit_LinksListview.Name = "ContestEdit_LinksListview"
        Me.ContestEdit_LinksListview.ShowItemToolTips = True
        Me.ContestEdit_LinksListview.Size = New System.Drawing.Size(312, 118)
        Me.ContestEdit_LinksListview.TabIndex = 25
        Me.ContestEdit_LinksListview.UseCompatibleStateImageBehavior = False
        Me.ContestEdit_LinksListview.View = System.Windows.Forms.View.Details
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
        'ContestEdit_LinksToolStrip
        '
        Me.ContestEdit_LinksToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContestEdit_LinksAddToolStripButton, Me.ContestEdit_LinksEditToolStripButton, Me.ContestEdit_LinksDeleteToolStripButton, Me.ToolStripSeparator4, Me.ContestEdit_LinksDownToolStripButton, Me.ContestEdit_LinksUpToolStripButton})
        Me.ContestEdit_LinksToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.ContestEdit_LinksToolStrip.Name = "ContestEdit_LinksToolStrip"
        Me.ContestEdit_LinksToolStrip.Size = New System.Drawing.Size(312, 25)
        Me.ContestEdit_LinksToolStrip.TabIndex = 0
        Me.ContestEdit_LinksToolStrip.Text = "ToolStrip2"
        '
        'ContestEdit_LinksAddToolStripButton
        '
        Me.ContestEdit_LinksAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_LinksAddToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.add16
        Me.ContestEdit_LinksAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_LinksAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_LinksAddToolStripButton.Name = "ContestEdit_LinksAddToolStripButton"
        Me.ContestEdit_LinksAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_LinksAddToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_LinksAddToolStripButton.ToolTipText = "@@add"
        '
        'ContestEdit_LinksEditToolStripButton
        '
        Me.ContestEdit_LinksEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_LinksEditToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.edit16
        Me.ContestEdit_LinksEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_LinksEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_LinksEditToolStripButton.Name = "ContestEdit_LinksEditToolStripButton"
        Me.ContestEdit_LinksEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_LinksEditToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_LinksEditToolStripButton.ToolTipText = "@@edit"
        '
        'ContestEdit_LinksDeleteToolStripButton
        '
        Me.ContestEdit_LinksDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_LinksDeleteToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.delete16
        Me.ContestEdit_LinksDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_LinksDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_LinksDeleteToolStripButton.Name = "ContestEdit_LinksDeleteToolStripButton"
        Me.ContestEdit_LinksDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_LinksDeleteToolStripButton.Text = "ToolStripButton2"
        Me.ContestEdit_LinksDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ContestEdit_LinksUpToolStripButton
        '
        Me.ContestEdit_LinksUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_LinksUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_LinksUpToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.moveup16
        Me.ContestEdit_LinksUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_LinksUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_LinksUpToolStripButton.Name = "ContestEdit_LinksUpToolStripButton"
        Me.ContestEdit_LinksUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_LinksUpToolStripButton.Text = "ToolStripButton1"
        '
        'ContestEdit_LinksDownToolStripButton
        '
        Me.ContestEdit_LinksDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_LinksDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_LinksDownToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.movedown16
        Me.ContestEdit_LinksDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_LinksDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_LinksDownToolStripButton.Name = "ContestEdit_LinksDownToolStripButton"
        Me.ContestEdit_LinksDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_LinksDownToolStripButton.Text = "ToolStripButton2"
        '
        'EditContest_LogoGroupBox
        '
        Me.EditContest_LogoGroupBox.Controls.Add(Me.ContestEdit_LogoPictureBox)
        Me.EditContest_LogoGroupBox.Location = New System.Drawing.Point(12, 42)
        Me.EditContest_LogoGroupBox.Name = "EditContest_LogoGroupBox"
        Me.EditContest_LogoGroupBox.Size = New System.Drawing.Size(318, 100)
        Me.EditContest_LogoGroupBox.TabIndex = 3
        Me.EditContest_LogoGroupBox.TabStop = False
        Me.EditContest_LogoGroupBox.Text = "@@logo"
        '
        'ContestEdit_LogoPictureBox
        '
        Me.ContestEdit_LogoPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ContestEdit_LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEdit_LogoPictureBox.Location = New System.Drawing.Point(3, 16)
        Me.ContestEdit_LogoPictureBox.Name = "ContestEdit_LogoPictureBox"
        Me.ContestEdit_LogoPictureBox.Size = New System.Drawing.Size(312, 81)
        Me.ContestEdit_LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ContestEdit_LogoPictureBox.TabIndex = 0
        Me.ContestEdit_LogoPictureBox.TabStop = False
        '
        'EditContest_PicturesGroupBox
        '
        Me.EditContest_PicturesGroupBox.Controls.Add(Me.ContestEdit_PicturesListview)
        Me.EditContest_PicturesGroupBox.Controls.Add(Me.ContestEdit_PicturesToolStrip)
        Me.EditContest_PicturesGroupBox.Location = New System.Drawing.Point(339, 42)
        Me.EditContest_PicturesGroupBox.Name = "EditContest_PicturesGroupBox"
        Me.EditContest_PicturesGroupBox.Size = New System.Drawing.Size(425, 162)
        Me.EditContest_PicturesGroupBox.TabIndex = 4
        Me.EditContest_PicturesGroupBox.TabStop = False
        Me.EditContest_PicturesGroupBox.Text = "@@pictures"
        '
        'ContestEdit_PicturesListview
        '
        Me.ContestEdit_PicturesListview.AllowDrop = True
        Me.ContestEdit_PicturesListview.AutoArrange = False
        Me.ContestEdit_PicturesListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader10})
        Me.ContestEdit_PicturesListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEdit_PicturesListview.FullRowSelect = True
        Me.ContestEdit_PicturesListview.GridLines = True
        Me.ContestEdit_PicturesListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ContestEdit_PicturesListview.Location = New System.Drawing.Point(3, 41)
        Me.ContestEdit_PicturesListview.MultiSelect = False
        Me.ContestEdit_PicturesListview.Name = "ContestEdit_PicturesListview"
        Me.ContestEdit_PicturesListview.ShowItemToolTips = True
        Me.ContestEdit_PicturesListview.Size = New System.Drawing.Size(419, 118)
        Me.ContestEdit_PicturesListview.TabIndex = 25
        Me.ContestEdit_PicturesListview.UseCompatibleStateImageBehavior = False
        Me.ContestEdit_PicturesListview.View = System.Windows.Forms.View.Details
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
        'ContestEdit_PicturesToolStrip
        '
        Me.ContestEdit_PicturesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContestEdit_PicturesAddToolStripButton, Me.ContestEdit_PicturesEditToolStripButton, Me.ContestEdit_PicturesDeleteToolStripButton, Me.ToolStripSeparator1, Me.ContestEdit_PicturesDownToolStripButton, Me.ContestEdit_PicturesUpToolStripButton})
        Me.ContestEdit_PicturesToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.ContestEdit_PicturesToolStrip.Name = "ContestEdit_PicturesToolStrip"
        Me.ContestEdit_PicturesToolStrip.Size = New System.Drawing.Size(419, 25)
        Me.ContestEdit_PicturesToolStrip.TabIndex = 0
        Me.ContestEdit_PicturesToolStrip.Text = "ToolStrip2"
        '
        'ContestEdit_PicturesAddToolStripButton
        '
        Me.ContestEdit_PicturesAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_PicturesAddToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.add16
        Me.ContestEdit_PicturesAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_PicturesAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_PicturesAddToolStripButton.Name = "ContestEdit_PicturesAddToolStripButton"
        Me.ContestEdit_PicturesAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_PicturesAddToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_PicturesAddToolStripButton.ToolTipText = "@@add"
        '
        'ContestEdit_PicturesEditToolStripButton
        '
        Me.ContestEdit_PicturesEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_PicturesEditToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.edit16
        Me.ContestEdit_PicturesEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_PicturesEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_PicturesEditToolStripButton.Name = "ContestEdit_PicturesEditToolStripButton"
        Me.ContestEdit_PicturesEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_PicturesEditToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_PicturesEditToolStripButton.ToolTipText = "@@edit"
        '
        'ContestEdit_PicturesDeleteToolStripButton
        '
        Me.ContestEdit_PicturesDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_PicturesDeleteToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.delete16
        Me.ContestEdit_PicturesDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_PicturesDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_PicturesDeleteToolStripButton.Name = "ContestEdit_PicturesDeleteToolStripButton"
        Me.ContestEdit_PicturesDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_PicturesDeleteToolStripButton.Text = "ToolStripButton2"
        Me.ContestEdit_PicturesDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ContestEdit_PicturesUpToolStripButton
        '
        Me.ContestEdit_PicturesUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_PicturesUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_PicturesUpToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.moveup16
        Me.ContestEdit_PicturesUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_PicturesUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_PicturesUpToolStripButton.Name = "ContestEdit_PicturesUpToolStripButton"
        Me.ContestEdit_PicturesUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_PicturesUpToolStripButton.Text = "ToolStripButton1"
        '
        'ContestEdit_PicturesDownToolStripButton
        '
        Me.ContestEdit_PicturesDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_PicturesDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_PicturesDownToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.movedown16
        Me.ContestEdit_PicturesDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_PicturesDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_PicturesDownToolStripButton.Name = "ContestEdit_PicturesDownToolStripButton"
        Me.ContestEdit_PicturesDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_PicturesDownToolStripButton.Text = "ToolStripButton2"
        '
        'EditContest_MusicGroupBox
        '
        Me.EditContest_MusicGroupBox.Controls.Add(Me.ContestEdit_MusicListview)
        Me.EditContest_MusicGroupBox.Controls.Add(Me.ContestEdit_MusicToolStrip)
        Me.EditContest_MusicGroupBox.Location = New System.Drawing.Point(342, 212)
        Me.EditContest_MusicGroupBox.Name = "EditContest_MusicGroupBox"
        Me.EditContest_MusicGroupBox.Size = New System.Drawing.Size(419, 162)
        Me.EditContest_MusicGroupBox.TabIndex = 5
        Me.EditContest_MusicGroupBox.TabStop = False
        Me.EditContest_MusicGroupBox.Text = "@@music"
        '
        'ContestEdit_MusicListview
        '
        Me.ContestEdit_MusicListview.AllowDrop = True
        Me.ContestEdit_MusicListview.AutoArrange = False
        Me.ContestEdit_MusicListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader11})
        Me.ContestEdit_MusicListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEdit_MusicListview.FullRowSelect = True
        Me.ContestEdit_MusicListview.GridLines = True
        Me.ContestEdit_MusicListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ContestEdit_MusicListview.Location = New System.Drawing.Point(3, 41)
        Me.ContestEdit_MusicListview.MultiSelect = False
        Me.ContestEdit_MusicListview.Name = "ContestEdit_MusicListview"
        Me.ContestEdit_MusicListview.ShowItemToolTips = True
        Me.ContestEdit_MusicListview.Size = New System.Drawing.Size(413, 118)
        Me.ContestEdit_MusicListview.TabIndex = 25
        Me.ContestEdit_MusicListview.UseCompatibleStateImageBehavior = False
        Me.ContestEdit_MusicListview.View = System.Windows.Forms.View.Details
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
        'ContestEdit_MusicToolStrip
        '
        Me.ContestEdit_MusicToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContestEdit_MusicAddToolStripButton, Me.ContestEdit_MusicEditToolStripButton, Me.ContestEdit_MusicDeleteToolStripButton, Me.ToolStripSeparator2, Me.ContestEdit_MusicDownToolStripButton, Me.ContestEdit_MusicUpToolStripButton})
        Me.ContestEdit_MusicToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.ContestEdit_MusicToolStrip.Name = "ContestEdit_MusicToolStrip"
        Me.ContestEdit_MusicToolStrip.Size = New System.Drawing.Size(413, 25)
        Me.ContestEdit_MusicToolStrip.TabIndex = 0
        Me.ContestEdit_MusicToolStrip.Text = "ToolStrip3"
        '
        'ContestEdit_MusicAddToolStripButton
        '
        Me.ContestEdit_MusicAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MusicAddToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.add16
        Me.ContestEdit_MusicAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MusicAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MusicAddToolStripButton.Name = "ContestEdit_MusicAddToolStripButton"
        Me.ContestEdit_MusicAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_MusicAddToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_MusicAddToolStripButton.ToolTipText = "@@add"
        '
        'ContestEdit_MusicEditToolStripButton
        '
        Me.ContestEdit_MusicEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MusicEditToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.edit16
        Me.ContestEdit_MusicEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MusicEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MusicEditToolStripButton.Name = "ContestEdit_MusicEditToolStripButton"
        Me.ContestEdit_MusicEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_MusicEditToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_MusicEditToolStripButton.ToolTipText = "@@edit"
        '
        'ContestEdit_MusicDeleteToolStripButton
        '
        Me.ContestEdit_MusicDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MusicDeleteToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.delete16
        Me.ContestEdit_MusicDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MusicDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MusicDeleteToolStripButton.Name = "ContestEdit_MusicDeleteToolStripButton"
        Me.ContestEdit_MusicDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_MusicDeleteToolStripButton.Text = "ToolStripButton2"
        Me.ContestEdit_MusicDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ContestEdit_MusicUpToolStripButton
        '
        Me.ContestEdit_MusicUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_MusicUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MusicUpToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.moveup16
        Me.ContestEdit_MusicUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MusicUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MusicUpToolStripButton.Name = "ContestEdit_MusicUpToolStripButton"
        Me.ContestEdit_MusicUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_MusicUpToolStripButton.Text = "ToolStripButton1"
        '
        'ContestEdit_MusicDownToolStripButton
        '
        Me.ContestEdit_MusicDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_MusicDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_MusicDownToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.movedown16
        Me.ContestEdit_MusicDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_MusicDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_MusicDownToolStripButton.Name = "ContestEdit_MusicDownToolStripButton"
        Me.ContestEdit_MusicDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_MusicDownToolStripButton.Text = "ToolStripButton2"
        '
        'EditContest_VideosGroupBox
        '
        Me.EditContest_VideosGroupBox.Controls.Add(Me.ContestEdit_VideosListview)
        Me.EditContest_VideosGroupBox.Controls.Add(Me.ContestEdit_VideosToolStrip)
        Me.EditContest_VideosGroupBox.Location = New System.Drawing.Point(342, 383)
        Me.EditContest_VideosGroupBox.Name = "EditContest_VideosGroupBox"
        Me.EditContest_VideosGroupBox.Size = New System.Drawing.Size(419, 162)
        Me.EditContest_VideosGroupBox.TabIndex = 6
        Me.EditContest_VideosGroupBox.TabStop = False
        Me.EditContest_VideosGroupBox.Text = "@@videos"
        '
        'ContestEdit_VideosListview
        '
        Me.ContestEdit_VideosListview.AllowDrop = True
        Me.ContestEdit_VideosListview.AutoArrange = False
        Me.ContestEdit_VideosListview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader12})
        Me.ContestEdit_VideosListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContestEdit_VideosListview.FullRowSelect = True
        Me.ContestEdit_VideosListview.GridLines = True
        Me.ContestEdit_VideosListview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ContestEdit_VideosListview.Location = New System.Drawing.Point(3, 41)
        Me.ContestEdit_VideosListview.MultiSelect = False
        Me.ContestEdit_VideosListview.Name = "ContestEdit_VideosListview"
        Me.ContestEdit_VideosListview.ShowItemToolTips = True
        Me.ContestEdit_VideosListview.Size = New System.Drawing.Size(413, 118)
        Me.ContestEdit_VideosListview.TabIndex = 25
        Me.ContestEdit_VideosListview.UseCompatibleStateImageBehavior = False
        Me.ContestEdit_VideosListview.View = System.Windows.Forms.View.Details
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
        'ContestEdit_VideosToolStrip
        '
        Me.ContestEdit_VideosToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContestEdit_VideosAddToolStripButton, Me.ContestEdit_VideosEditToolStripButton, Me.ContestEdit_VideosDeleteToolStripButton, Me.ToolStripSeparator3, Me.ContestEdit_VideosDownToolStripButton, Me.ContestEdit_VideosUpToolStripButton})
        Me.ContestEdit_VideosToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.ContestEdit_VideosToolStrip.Name = "ContestEdit_VideosToolStrip"
        Me.ContestEdit_VideosToolStrip.Size = New System.Drawing.Size(413, 25)
        Me.ContestEdit_VideosToolStrip.TabIndex = 0
        Me.ContestEdit_VideosToolStrip.Text = "ToolStrip4"
        '
        'ContestEdit_VideosAddToolStripButton
        '
        Me.ContestEdit_VideosAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_VideosAddToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.add16
        Me.ContestEdit_VideosAddToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_VideosAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_VideosAddToolStripButton.Name = "ContestEdit_VideosAddToolStripButton"
        Me.ContestEdit_VideosAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_VideosAddToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_VideosAddToolStripButton.ToolTipText = "@@add"
        '
        'ContestEdit_VideosEditToolStripButton
        '
        Me.ContestEdit_VideosEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_VideosEditToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.edit16
        Me.ContestEdit_VideosEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_VideosEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_VideosEditToolStripButton.Name = "ContestEdit_VideosEditToolStripButton"
        Me.ContestEdit_VideosEditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_VideosEditToolStripButton.Text = "ToolStripButton1"
        Me.ContestEdit_VideosEditToolStripButton.ToolTipText = "@@edit"
        '
        'ContestEdit_VideosDeleteToolStripButton
        '
        Me.ContestEdit_VideosDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_VideosDeleteToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.delete16
        Me.ContestEdit_VideosDeleteToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_VideosDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_VideosDeleteToolStripButton.Name = "ContestEdit_VideosDeleteToolStripButton"
        Me.ContestEdit_VideosDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_VideosDeleteToolStripButton.Text = "ToolStripButton2"
        Me.ContestEdit_VideosDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ContestEdit_VideosUpToolStripButton
        '
        Me.ContestEdit_VideosUpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_VideosUpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_VideosUpToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.moveup16
        Me.ContestEdit_VideosUpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_VideosUpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_VideosUpToolStripButton.Name = "ContestEdit_VideosUpToolStripButton"
        Me.ContestEdit_VideosUpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_VideosUpToolStripButton.Text = "ToolStripButton3"
        '
        'ContestEdit_VideosDownToolStripButton
        '
        Me.ContestEdit_VideosDownToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ContestEdit_VideosDownToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ContestEdit_VideosDownToolStripButton.Image = Global.EuroSinging5.My.Resources.Resources.movedown16
        Me.ContestEdit_VideosDownToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContestEdit_VideosDownToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContestEdit_VideosDownToolStripButton.Name = "ContestEdit_VideosDownToolStripButton"
        Me.ContestEdit_VideosDownToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ContestEdit_VideosDownToolStripButton.Text = "ToolStripButton4"
        '
        'Edit_Contest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 552)
        Me.Controls.Add(Me.EditContest_VideosGroupBox)
        Me.Controls.Add(Me.EditContest_MusicGroupBox)
        Me.Controls.Add(Me.EditContest_PicturesGroupBox)
        Me.Controls.Add(Me.EditContest_LogoGroupBox)
        Me.Controls.Add(Me.EditContest_LinksGroupBox)
        Me.Controls.Add(Me.EditContest_ToolStrip)
        Me.Controls.Add(Me.EditContest_BasicInfoGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Contest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Contest"
        Me.EditContest_BasicInfoGroupBox.ResumeLayout(False)
        Me.EditContest_BasicInfoGroupBox.PerformLayout()
        Me.EditContest_ToolStrip.ResumeLayout(False)
        Me.EditContest_ToolStrip.PerformLayout()
        Me.EditContest_LinksGroupBox.ResumeLayout(False)
        Me.EditContest_LinksGroupBox.PerformLayout()
        Me.ContestEdit_LinksToolStrip.ResumeLayout(False)
        Me.ContestEdit_LinksToolStrip.PerformLayout()
        Me.EditContest_LogoGroupBox.ResumeLayout(False)
        CType(Me.ContestEdit_LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditContest_PicturesGroupBox.ResumeLayout(False)
        Me.EditContest_PicturesGroupBox.PerformLayout()
        Me.ContestEdit_PicturesToolStrip.ResumeLayout(False)
        Me.ContestEdit_PicturesToolStrip.PerformLayout()
        Me.EditContest_MusicGroupBox.ResumeLayout(False)
        Me.EditContest_MusicGroupBox.PerformLayout()
        Me.ContestEdit_MusicToolStrip.ResumeLayout(False)
        Me.ContestEdit_MusicToolStrip.PerformLayout()
        Me.EditContest_VideosGroupBox.ResumeLayout(False)
        Me.EditContest_VideosGroupBox.PerformLayout()
        Me.ContestEdit_VideosToolStrip.ResumeLayout(False)
        Me.ContestEdit_VideosToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EditContest_BasicInfoGroupBox As GroupBox
    Friend WithEvents ContestEdit_Semifinal2Label As Label
    Friend WithEvents ContestEdit_SemiFinal2DatePicker As DateTimePicker
    Friend WithEvents ContestEdit_FinalLabel As Label
    Friend WithEvents ContestEdit_FinalDatePicker As DateTimePicker
    Friend WithEvents ContestEdit_Semifinal1Label As Label
    Friend WithEvents ContestEdit_SemiFinal1DatePicker As DateTimePicker
    Friend WithEvents ContestEdit_FinalActText As TextBox
    Friend WithEvents ContestEdit_FinalActLabel As Label
    Friend WithEvents ContestEdit_PresentersText As TextBox
    Friend WithEvents ContestEdit_PresentersLabel As Label
    Friend WithEvents ContestEdit_CityText As TextBox
    Friend WithEvents ContestEdit_CityLabel As Label
    Friend WithEvents ContestEdit_VenueText As TextBox
    Friend WithEvents ContestEdit_YearText As TextBox
    Friend WithEvents ContestEdit_VenueLabel As Label
    Friend WithEvents ContestEdit_YearLabel As Label
    Friend WithEvents EditContest_ToolStrip As ToolStrip
    Friend WithEvents ContestEdit_MenuSaveToolStripButton As ToolStripButton
    Friend WithEvents EditContest_LinksGroupBox As GroupBox
    Friend WithEvents ContestEdit_LinksToolStrip As ToolStrip
    Friend WithEvents ContestEdit_LinksListview As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ContestEdit_LinksAddToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_LinksEditToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_LinksDeleteToolStripButton As ToolStripButton
    Friend WithEvents EditContest_LogoGroupBox As GroupBox
    Friend WithEvents ContestEdit_LogoPictureBox As PictureBox
    Friend WithEvents EditContest_PicturesGroupBox As GroupBox
    Friend WithEvents ContestEdit_PicturesListview As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ContestEdit_PicturesToolStrip As ToolStrip
    Friend WithEvents ContestEdit_PicturesAddToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_PicturesEditToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_PicturesDeleteToolStripButton As ToolStripButton
    Friend WithEvents EditContest_MusicGroupBox As GroupBox
    Friend WithEvents ContestEdit_MusicListview As ListView
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ContestEdit_MusicToolStrip As ToolStrip
    Friend WithEvents ContestEdit_MusicAddToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_MusicEditToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_MusicDeleteToolStripButton As ToolStripButton
    Friend WithEvents EditContest_VideosGroupBox As GroupBox
    Friend WithEvents ContestEdit_VideosListview As ListView
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ContestEdit_VideosToolStrip As ToolStrip
    Friend WithEvents ContestEdit_VideosAddToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_VideosEditToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_VideosDeleteToolStripButton As ToolStripButton
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ContestEdit_PicturesUpToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_PicturesDownToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ContestEdit_MusicUpToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_MusicDownToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ContestEdit_VideosUpToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_VideosDownToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ContestEdit_LinksUpToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_LinksDownToolStripButton As ToolStripButton
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ContestEdit_MenuOpenInfoToolStripButton As ToolStripButton
    Friend WithEvents ContestEdit_MenuDeleteInfoToolStripButton As ToolStripButton
End Class
