<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.Options_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Options_MenuOKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Options_TabControl = New System.Windows.Forms.TabControl()
        Me.Options_GeneralTabPage = New System.Windows.Forms.TabPage()
        Me.Options_SettingShowPlaylistAfterAddCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingCheckVersion_UserCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingCheckVersion_BasicCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingCheckVersionCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingShowThumbnailAsCoverCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingAutoScoresheetsCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingClockCheckBox = New System.Windows.Forms.CheckBox()
        Me.Options_SettingDoubleActionComboBox = New System.Windows.Forms.ComboBox()
        Me.Options_SettingDoubleActionLabel = New System.Windows.Forms.Label()
        Me.Options_DirectoriesTabPage = New System.Windows.Forms.TabPage()
        Me.Options_SettingDefVideoButton = New System.Windows.Forms.Button()
        Me.Options_SettingDefVideoTextbox = New System.Windows.Forms.TextBox()
        Me.Options_SettingDefVideoLabel = New System.Windows.Forms.Label()
        Me.Options_SettingDefMusicButton = New System.Windows.Forms.Button()
        Me.Options_SettingDefMusicTextbox = New System.Windows.Forms.TextBox()
        Me.Options_SettingDefMusicLabel = New System.Windows.Forms.Label()
        Me.Options_SettingDefPictureButton = New System.Windows.Forms.Button()
        Me.Options_SettingDefPictureTextbox = New System.Windows.Forms.TextBox()
        Me.Options_SettingDefPictureLabel = New System.Windows.Forms.Label()
        Me.Options_PlayersTabPage = New System.Windows.Forms.TabPage()
        Me.Options_SettingPlayerBSBrowseButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerBSFindButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerBSTextBox = New System.Windows.Forms.TextBox()
        Me.Options_SettingPlayerBSRadioButton = New System.Windows.Forms.RadioButton()
        Me.Options_SettingPlayerInfoLabel = New System.Windows.Forms.Label()
        Me.Options_SettingPlayerOtherRadioButton = New System.Windows.Forms.RadioButton()
        Me.Options_SettingPlayerKMBrowseButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerKMFindButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerKMTextBox = New System.Windows.Forms.TextBox()
        Me.Options_SettingPlayerKMRadioButton = New System.Windows.Forms.RadioButton()
        Me.Options_SettingPlayerVLCBrowseButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerVLCFindButton = New System.Windows.Forms.Button()
        Me.Options_SettingPlayerVLCTextBox = New System.Windows.Forms.TextBox()
        Me.Options_SettingPlayerVLCRadioButton = New System.Windows.Forms.RadioButton()
        Me.Options_LinksTabPage = New System.Windows.Forms.TabPage()
        Me.Options_SettingLinksDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Options_LanguagesTabPage = New System.Windows.Forms.TabPage()
        Me.Options_LanguagesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OptionsMenu_Languages_EditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OptionsMenu_Languages_SelectActiveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Options_FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Options_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Options_ToolStrip.SuspendLayout()
        Me.Options_TabControl.SuspendLayout()
        Me.Options_GeneralTabPage.SuspendLayout()
        Me.Options_DirectoriesTabPage.SuspendLayout()
        Me.Options_PlayersTabPage.SuspendLayout()
        Me.Options_LinksTabPage.SuspendLayout()
        CType(Me.Options_SettingLinksDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Options_LanguagesTabPage.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Options_ToolStrip
        '
        Me.Options_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Options_MenuOKToolStripButton})
        Me.Options_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.Options_ToolStrip.Name = "Options_ToolStrip"
        Me.Options_ToolStrip.Size = New System.Drawing.Size(448, 39)
        Me.Options_ToolStrip.TabIndex = 2
        Me.Options_ToolStrip.Text = "ToolStrip1"
        '
        'Options_MenuOKToolStripButton
        '
        Me.Options_MenuOKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Options_MenuOKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Options_MenuOKToolStripButton.Image = My.Resources.Resources.save32
        Me.Options_MenuOKToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Options_MenuOKToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Options_MenuOKToolStripButton.Name = "Options_MenuOKToolStripButton"
        Me.Options_MenuOKToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Options_MenuOKToolStripButton.Text = "ToolStripButton1"
        Me.Options_MenuOKToolStripButton.ToolTipText = "@@save"
        '
        'Options_TabControl
        '
        Me.Options_TabControl.Controls.Add(Me.Options_GeneralTabPage)
        Me.Options_TabControl.Controls.Add(Me.Options_DirectoriesTabPage)
        Me.Options_TabControl.Controls.Add(Me.Options_PlayersTabPage)
        Me.Options_TabControl.Controls.Add(Me.Options_LinksTabPage)
        Me.Options_TabControl.Controls.Add(Me.Options_LanguagesTabPage)
        Me.Options_TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Options_TabControl.ImageList = Me.TabsImageList
        Me.Options_TabControl.Location = New System.Drawing.Point(0, 39)
        Me.Options_TabControl.Name = "Options_TabControl"
        Me.Options_TabControl.SelectedIndex = 0
        Me.Options_TabControl.Size = New System.Drawing.Size(448, 387)
        Me.Options_TabControl.TabIndex = 3
        '
        'Options_GeneralTabPage
        '
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingShowPlaylistAfterAddCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingCheckVersion_UserCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingCheckVersion_BasicCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingCheckVersionCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingShowThumbnailAsCoverCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingAutoScoresheetsCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingClockCheckBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingDoubleActionComboBox)
        Me.Options_GeneralTabPage.Controls.Add(Me.Options_SettingDoubleActionLabel)
        Me.Options_GeneralTabPage.ImageIndex = 0
        Me.Options_GeneralTabPage.Location = New System.Drawing.Point(4, 23)
        Me.Options_GeneralTabPage.Name = "Options_GeneralTabPage"
        Me.Options_GeneralTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_GeneralTabPage.Size = New System.Drawing.Size(440, 360)
        Me.Options_GeneralTabPage.TabIndex = 0
        Me.Options_GeneralTabPage.Text = "TabPage1"
        Me.Options_GeneralTabPage.UseVisualStyleBackColor = True
        '
        'Options_SettingShowPlaylistAfterAddCheckBox
        '
        Me.Options_SettingShowPlaylistAfterAddCheckBox.AutoSize = True
        Me.Options_SettingShowPlaylistAfterAddCheckBox.Location = New System.Drawing.Point(20, 160)
        Me.Options_SettingShowPlaylistAfterAddCheckBox.Name = "Options_SettingShowPlaylistAfterAddCheckBox"
        Me.Options_SettingShowPlaylistAfterAddCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingShowPlaylistAfterAddCheckBox.TabIndex = 17
        Me.Options_SettingShowPlaylistAfterAddCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingShowPlaylistAfterAddCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingCheckVersion_UserCheckBox
        '
        Me.Options_SettingCheckVersion_UserCheckBox.AutoSize = True
        Me.Options_SettingCheckVersion_UserCheckBox.Location = New System.Drawing.Point(45, 68)
        Me.Options_SettingCheckVersion_UserCheckBox.Name = "Options_SettingCheckVersion_UserCheckBox"
        Me.Options_SettingCheckVersion_UserCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingCheckVersion_UserCheckBox.TabIndex = 16
        Me.Options_SettingCheckVersion_UserCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingCheckVersion_UserCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingCheckVersion_BasicCheckBox
        '
        Me.Options_SettingCheckVersion_BasicCheckBox.AutoSize = True
        Me.Options_SettingCheckVersion_BasicCheckBox.Location = New System.Drawing.Point(45, 45)
        Me.Options_SettingCheckVersion_BasicCheckBox.Name = "Options_SettingCheckVersion_BasicCheckBox"
        Me.Options_SettingCheckVersion_BasicCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingCheckVersion_BasicCheckBox.TabIndex = 15
        Me.Options_SettingCheckVersion_BasicCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingCheckVersion_BasicCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingCheckVersionCheckBox
        '
        Me.Options_SettingCheckVersionCheckBox.AutoSize = True
        Me.Options_SettingCheckVersionCheckBox.Location = New System.Drawing.Point(20, 22)
        Me.Options_SettingCheckVersionCheckBox.Name = "Options_SettingCheckVersionCheckBox"
        Me.Options_SettingCheckVersionCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingCheckVersionCheckBox.TabIndex = 14
        Me.Options_SettingCheckVersionCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingCheckVersionCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingShowThumbnailAsCoverCheckBox
        '
        Me.Options_SettingShowThumbnailAsCoverCheckBox.AutoSize = True
        Me.Options_SettingShowThumbnailAsCoverCheckBox.Location = New System.Drawing.Point(20, 137)
        Me.Options_SettingShowThumbnailAsCoverCheckBox.Name = "Options_SettingShowThumbnailAsCoverCheckBox"
        Me.Options_SettingShowThumbnailAsCoverCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingShowThumbnailAsCoverCheckBox.TabIndex = 13
        Me.Options_SettingShowThumbnailAsCoverCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingShowThumbnailAsCoverCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingAutoScoresheetsCheckBox
        '
        Me.Options_SettingAutoScoresheetsCheckBox.AutoSize = True
        Me.Options_SettingAutoScoresheetsCheckBox.Location = New System.Drawing.Point(20, 114)
        Me.Options_SettingAutoScoresheetsCheckBox.Name = "Options_SettingAutoScoresheetsCheckBox"
        Me.Options_SettingAutoScoresheetsCheckBox.Size = New System.Drawing.Size(121, 17)
        Me.Options_SettingAutoScoresheetsCheckBox.TabIndex = 12
        Me.Options_SettingAutoScoresheetsCheckBox.Text = "@@autoscoresheet"
        Me.Options_SettingAutoScoresheetsCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingClockCheckBox
        '
        Me.Options_SettingClockCheckBox.AutoSize = True
        Me.Options_SettingClockCheckBox.Location = New System.Drawing.Point(20, 91)
        Me.Options_SettingClockCheckBox.Name = "Options_SettingClockCheckBox"
        Me.Options_SettingClockCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.Options_SettingClockCheckBox.TabIndex = 11
        Me.Options_SettingClockCheckBox.Text = "countdown clock"
        Me.Options_SettingClockCheckBox.UseVisualStyleBackColor = True
        '
        'Options_SettingDoubleActionComboBox
        '
        Me.Options_SettingDoubleActionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Options_SettingDoubleActionComboBox.FormattingEnabled = True
        Me.Options_SettingDoubleActionComboBox.Location = New System.Drawing.Point(13, 203)
        Me.Options_SettingDoubleActionComboBox.Name = "Options_SettingDoubleActionComboBox"
        Me.Options_SettingDoubleActionComboBox.Size = New System.Drawing.Size(389, 21)
        Me.Options_SettingDoubleActionComboBox.TabIndex = 10
        '
        'Options_SettingDoubleActionLabel
        '
        Me.Options_SettingDoubleActionLabel.AutoSize = True
        Me.Options_SettingDoubleActionLabel.Location = New System.Drawing.Point(17, 187)
        Me.Options_SettingDoubleActionLabel.Name = "Options_SettingDoubleActionLabel"
        Me.Options_SettingDoubleActionLabel.Size = New System.Drawing.Size(39, 13)
        Me.Options_SettingDoubleActionLabel.TabIndex = 9
        Me.Options_SettingDoubleActionLabel.Text = "Label9"
        Me.Options_SettingDoubleActionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Options_DirectoriesTabPage
        '
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefVideoButton)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefVideoTextbox)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefVideoLabel)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefMusicButton)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefMusicTextbox)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefMusicLabel)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefPictureButton)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefPictureTextbox)
        Me.Options_DirectoriesTabPage.Controls.Add(Me.Options_SettingDefPictureLabel)
        Me.Options_DirectoriesTabPage.ImageIndex = 1
        Me.Options_DirectoriesTabPage.Location = New System.Drawing.Point(4, 23)
        Me.Options_DirectoriesTabPage.Name = "Options_DirectoriesTabPage"
        Me.Options_DirectoriesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_DirectoriesTabPage.Size = New System.Drawing.Size(440, 360)
        Me.Options_DirectoriesTabPage.TabIndex = 1
        Me.Options_DirectoriesTabPage.Text = "TabPage2"
        Me.Options_DirectoriesTabPage.UseVisualStyleBackColor = True
        '
        'Options_SettingDefVideoButton
        '
        Me.Options_SettingDefVideoButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingDefVideoButton.Location = New System.Drawing.Point(364, 123)
        Me.Options_SettingDefVideoButton.Name = "Options_SettingDefVideoButton"
        Me.Options_SettingDefVideoButton.Size = New System.Drawing.Size(29, 19)
        Me.Options_SettingDefVideoButton.TabIndex = 19
        Me.Options_SettingDefVideoButton.UseVisualStyleBackColor = True
        '
        'Options_SettingDefVideoTextbox
        '
        Me.Options_SettingDefVideoTextbox.Location = New System.Drawing.Point(8, 123)
        Me.Options_SettingDefVideoTextbox.Name = "Options_SettingDefVideoTextbox"
        Me.Options_SettingDefVideoTextbox.Size = New System.Drawing.Size(350, 20)
        Me.Options_SettingDefVideoTextbox.TabIndex = 18
        '
        'Options_SettingDefVideoLabel
        '
        Me.Options_SettingDefVideoLabel.AutoSize = True
        Me.Options_SettingDefVideoLabel.Location = New System.Drawing.Point(8, 107)
        Me.Options_SettingDefVideoLabel.Name = "Options_SettingDefVideoLabel"
        Me.Options_SettingDefVideoLabel.Size = New System.Drawing.Size(136, 13)
        Me.Options_SettingDefVideoLabel.TabIndex = 17
        Me.Options_SettingDefVideoLabel.Text = "Default Directory for Videos"
        '
        'Options_SettingDefMusicButton
        '
        Me.Options_SettingDefMusicButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingDefMusicButton.Location = New System.Drawing.Point(364, 76)
        Me.Options_SettingDefMusicButton.Name = "Options_SettingDefMusicButton"
        Me.Options_SettingDefMusicButton.Size = New System.Drawing.Size(29, 19)
        Me.Options_SettingDefMusicButton.TabIndex = 16
        Me.Options_SettingDefMusicButton.UseVisualStyleBackColor = True
        '
        'Options_SettingDefMusicTextbox
        '
        Me.Options_SettingDefMusicTextbox.Location = New System.Drawing.Point(8, 76)
        Me.Options_SettingDefMusicTextbox.Name = "Options_SettingDefMusicTextbox"
        Me.Options_SettingDefMusicTextbox.Size = New System.Drawing.Size(350, 20)
        Me.Options_SettingDefMusicTextbox.TabIndex = 15
        '
        'Options_SettingDefMusicLabel
        '
        Me.Options_SettingDefMusicLabel.AutoSize = True
        Me.Options_SettingDefMusicLabel.Location = New System.Drawing.Point(8, 61)
        Me.Options_SettingDefMusicLabel.Name = "Options_SettingDefMusicLabel"
        Me.Options_SettingDefMusicLabel.Size = New System.Drawing.Size(156, 13)
        Me.Options_SettingDefMusicLabel.TabIndex = 14
        Me.Options_SettingDefMusicLabel.Text = "Default Directory for Music Files"
        '
        'Options_SettingDefPictureButton
        '
        Me.Options_SettingDefPictureButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingDefPictureButton.Location = New System.Drawing.Point(364, 31)
        Me.Options_SettingDefPictureButton.Name = "Options_SettingDefPictureButton"
        Me.Options_SettingDefPictureButton.Size = New System.Drawing.Size(29, 20)
        Me.Options_SettingDefPictureButton.TabIndex = 13
        Me.Options_SettingDefPictureButton.UseVisualStyleBackColor = True
        '
        'Options_SettingDefPictureTextbox
        '
        Me.Options_SettingDefPictureTextbox.Location = New System.Drawing.Point(8, 31)
        Me.Options_SettingDefPictureTextbox.Name = "Options_SettingDefPictureTextbox"
        Me.Options_SettingDefPictureTextbox.Size = New System.Drawing.Size(350, 20)
        Me.Options_SettingDefPictureTextbox.TabIndex = 12
        '
        'Options_SettingDefPictureLabel
        '
        Me.Options_SettingDefPictureLabel.AutoSize = True
        Me.Options_SettingDefPictureLabel.Location = New System.Drawing.Point(8, 15)
        Me.Options_SettingDefPictureLabel.Name = "Options_SettingDefPictureLabel"
        Me.Options_SettingDefPictureLabel.Size = New System.Drawing.Size(142, 13)
        Me.Options_SettingDefPictureLabel.TabIndex = 11
        Me.Options_SettingDefPictureLabel.Text = "Default Directory for Pictures"
        '
        'Options_PlayersTabPage
        '
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerBSBrowseButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerBSFindButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerBSTextBox)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerBSRadioButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerInfoLabel)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerOtherRadioButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerKMBrowseButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerKMFindButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerKMTextBox)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerKMRadioButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerVLCBrowseButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerVLCFindButton)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerVLCTextBox)
        Me.Options_PlayersTabPage.Controls.Add(Me.Options_SettingPlayerVLCRadioButton)
        Me.Options_PlayersTabPage.ImageIndex = 2
        Me.Options_PlayersTabPage.Location = New System.Drawing.Point(4, 23)
        Me.Options_PlayersTabPage.Name = "Options_PlayersTabPage"
        Me.Options_PlayersTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_PlayersTabPage.Size = New System.Drawing.Size(440, 360)
        Me.Options_PlayersTabPage.TabIndex = 2
        Me.Options_PlayersTabPage.Text = "TabPage1"
        Me.Options_PlayersTabPage.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerBSBrowseButton
        '
        Me.Options_SettingPlayerBSBrowseButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingPlayerBSBrowseButton.Location = New System.Drawing.Point(376, 230)
        Me.Options_SettingPlayerBSBrowseButton.Name = "Options_SettingPlayerBSBrowseButton"
        Me.Options_SettingPlayerBSBrowseButton.Size = New System.Drawing.Size(28, 23)
        Me.Options_SettingPlayerBSBrowseButton.TabIndex = 27
        Me.Options_SettingPlayerBSBrowseButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerBSFindButton
        '
        Me.Options_SettingPlayerBSFindButton.Image = CType(resources.GetObject("Options_SettingPlayerBSFindButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerBSFindButton.Location = New System.Drawing.Point(347, 229)
        Me.Options_SettingPlayerBSFindButton.Name = "Options_SettingPlayerBSFindButton"
        Me.Options_SettingPlayerBSFindButton.Size = New System.Drawing.Size(23, 23)
        Me.Options_SettingPlayerBSFindButton.TabIndex = 26
        Me.Options_SettingPlayerBSFindButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerBSTextBox
        '
        Me.Options_SettingPlayerBSTextBox.Location = New System.Drawing.Point(6, 232)
        Me.Options_SettingPlayerBSTextBox.Name = "Options_SettingPlayerBSTextBox"
        Me.Options_SettingPlayerBSTextBox.ReadOnly = True
        Me.Options_SettingPlayerBSTextBox.Size = New System.Drawing.Size(340, 20)
        Me.Options_SettingPlayerBSTextBox.TabIndex = 25
        '
        'Options_SettingPlayerBSRadioButton
        '
        Me.Options_SettingPlayerBSRadioButton.Image = CType(resources.GetObject("Options_SettingPlayerBSRadioButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerBSRadioButton.Location = New System.Drawing.Point(6, 185)
        Me.Options_SettingPlayerBSRadioButton.Name = "Options_SettingPlayerBSRadioButton"
        Me.Options_SettingPlayerBSRadioButton.Size = New System.Drawing.Size(120, 41)
        Me.Options_SettingPlayerBSRadioButton.TabIndex = 24
        Me.Options_SettingPlayerBSRadioButton.Text = "BSPlayer"
        Me.Options_SettingPlayerBSRadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Options_SettingPlayerBSRadioButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerInfoLabel
        '
        Me.Options_SettingPlayerInfoLabel.Location = New System.Drawing.Point(10, 13)
        Me.Options_SettingPlayerInfoLabel.Name = "Options_SettingPlayerInfoLabel"
        Me.Options_SettingPlayerInfoLabel.Size = New System.Drawing.Size(392, 34)
        Me.Options_SettingPlayerInfoLabel.TabIndex = 23
        Me.Options_SettingPlayerInfoLabel.Text = "Label1"
        Me.Options_SettingPlayerInfoLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Options_SettingPlayerOtherRadioButton
        '
        Me.Options_SettingPlayerOtherRadioButton.AutoSize = True
        Me.Options_SettingPlayerOtherRadioButton.Location = New System.Drawing.Point(6, 272)
        Me.Options_SettingPlayerOtherRadioButton.Name = "Options_SettingPlayerOtherRadioButton"
        Me.Options_SettingPlayerOtherRadioButton.Size = New System.Drawing.Size(63, 17)
        Me.Options_SettingPlayerOtherRadioButton.TabIndex = 22
        Me.Options_SettingPlayerOtherRadioButton.Text = "vbOther"
        Me.Options_SettingPlayerOtherRadioButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerKMBrowseButton
        '
        Me.Options_SettingPlayerKMBrowseButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingPlayerKMBrowseButton.Location = New System.Drawing.Point(376, 156)
        Me.Options_SettingPlayerKMBrowseButton.Name = "Options_SettingPlayerKMBrowseButton"
        Me.Options_SettingPlayerKMBrowseButton.Size = New System.Drawing.Size(28, 23)
        Me.Options_SettingPlayerKMBrowseButton.TabIndex = 21
        Me.Options_SettingPlayerKMBrowseButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerKMFindButton
        '
        Me.Options_SettingPlayerKMFindButton.Image = CType(resources.GetObject("Options_SettingPlayerKMFindButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerKMFindButton.Location = New System.Drawing.Point(347, 156)
        Me.Options_SettingPlayerKMFindButton.Name = "Options_SettingPlayerKMFindButton"
        Me.Options_SettingPlayerKMFindButton.Size = New System.Drawing.Size(23, 23)
        Me.Options_SettingPlayerKMFindButton.TabIndex = 20
        Me.Options_SettingPlayerKMFindButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerKMTextBox
        '
        Me.Options_SettingPlayerKMTextBox.Location = New System.Drawing.Point(6, 159)
        Me.Options_SettingPlayerKMTextBox.Name = "Options_SettingPlayerKMTextBox"
        Me.Options_SettingPlayerKMTextBox.ReadOnly = True
        Me.Options_SettingPlayerKMTextBox.Size = New System.Drawing.Size(340, 20)
        Me.Options_SettingPlayerKMTextBox.TabIndex = 19
        '
        'Options_SettingPlayerKMRadioButton
        '
        Me.Options_SettingPlayerKMRadioButton.Image = CType(resources.GetObject("Options_SettingPlayerKMRadioButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerKMRadioButton.Location = New System.Drawing.Point(6, 112)
        Me.Options_SettingPlayerKMRadioButton.Name = "Options_SettingPlayerKMRadioButton"
        Me.Options_SettingPlayerKMRadioButton.Size = New System.Drawing.Size(120, 41)
        Me.Options_SettingPlayerKMRadioButton.TabIndex = 18
        Me.Options_SettingPlayerKMRadioButton.Text = "KM Player"
        Me.Options_SettingPlayerKMRadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Options_SettingPlayerKMRadioButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerVLCBrowseButton
        '
        Me.Options_SettingPlayerVLCBrowseButton.Image = My.Resources.Resources.browse16
        Me.Options_SettingPlayerVLCBrowseButton.Location = New System.Drawing.Point(376, 83)
        Me.Options_SettingPlayerVLCBrowseButton.Name = "Options_SettingPlayerVLCBrowseButton"
        Me.Options_SettingPlayerVLCBrowseButton.Size = New System.Drawing.Size(28, 23)
        Me.Options_SettingPlayerVLCBrowseButton.TabIndex = 17
        Me.Options_SettingPlayerVLCBrowseButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerVLCFindButton
        '
        Me.Options_SettingPlayerVLCFindButton.Image = CType(resources.GetObject("Options_SettingPlayerVLCFindButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerVLCFindButton.Location = New System.Drawing.Point(347, 83)
        Me.Options_SettingPlayerVLCFindButton.Name = "Options_SettingPlayerVLCFindButton"
        Me.Options_SettingPlayerVLCFindButton.Size = New System.Drawing.Size(23, 23)
        Me.Options_SettingPlayerVLCFindButton.TabIndex = 16
        Me.Options_SettingPlayerVLCFindButton.UseVisualStyleBackColor = True
        '
        'Options_SettingPlayerVLCTextBox
        '
        Me.Options_SettingPlayerVLCTextBox.Location = New System.Drawing.Point(6, 86)
        Me.Options_SettingPlayerVLCTextBox.Name = "Options_SettingPlayerVLCTextBox"
        Me.Options_SettingPlayerVLCTextBox.ReadOnly = True
        Me.Options_SettingPlayerVLCTextBox.Size = New System.Drawing.Size(340, 20)
        Me.Options_SettingPlayerVLCTextBox.TabIndex = 15
        '
        'Options_SettingPlayerVLCRadioButton
        '
        Me.Options_SettingPlayerVLCRadioButton.Checked = True
        Me.Options_SettingPlayerVLCRadioButton.Image = CType(resources.GetObject("Options_SettingPlayerVLCRadioButton.Image"), System.Drawing.Image)
        Me.Options_SettingPlayerVLCRadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Options_SettingPlayerVLCRadioButton.Location = New System.Drawing.Point(6, 40)
        Me.Options_SettingPlayerVLCRadioButton.Name = "Options_SettingPlayerVLCRadioButton"
        Me.Options_SettingPlayerVLCRadioButton.Size = New System.Drawing.Size(119, 40)
        Me.Options_SettingPlayerVLCRadioButton.TabIndex = 14
        Me.Options_SettingPlayerVLCRadioButton.TabStop = True
        Me.Options_SettingPlayerVLCRadioButton.Text = "VLC Player"
        Me.Options_SettingPlayerVLCRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Options_SettingPlayerVLCRadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Options_SettingPlayerVLCRadioButton.UseVisualStyleBackColor = True
        '
        'Options_LinksTabPage
        '
        Me.Options_LinksTabPage.Controls.Add(Me.Options_SettingLinksDataGridView)
        Me.Options_LinksTabPage.ImageIndex = 3
        Me.Options_LinksTabPage.Location = New System.Drawing.Point(4, 23)
        Me.Options_LinksTabPage.Name = "Options_LinksTabPage"
        Me.Options_LinksTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_LinksTabPage.Size = New System.Drawing.Size(440, 360)
        Me.Options_LinksTabPage.TabIndex = 3
        Me.Options_LinksTabPage.Text = "TabPage1"
        Me.Options_LinksTabPage.UseVisualStyleBackColor = True
        '
        'Options_SettingLinksDataGridView
        '
        Me.Options_SettingLinksDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Options_SettingLinksDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.Options_SettingLinksDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Options_SettingLinksDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.Options_SettingLinksDataGridView.Name = "Options_SettingLinksDataGridView"
        Me.Options_SettingLinksDataGridView.Size = New System.Drawing.Size(434, 354)
        Me.Options_SettingLinksDataGridView.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 73
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'Options_LanguagesTabPage
        '
        Me.Options_LanguagesTabPage.Controls.Add(Me.Options_LanguagesListView)
        Me.Options_LanguagesTabPage.Controls.Add(Me.ToolStrip1)
        Me.Options_LanguagesTabPage.ImageIndex = 4
        Me.Options_LanguagesTabPage.Location = New System.Drawing.Point(4, 23)
        Me.Options_LanguagesTabPage.Name = "Options_LanguagesTabPage"
        Me.Options_LanguagesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_LanguagesTabPage.Size = New System.Drawing.Size(440, 360)
        Me.Options_LanguagesTabPage.TabIndex = 4
        Me.Options_LanguagesTabPage.Text = "TabPage1"
        Me.Options_LanguagesTabPage.UseVisualStyleBackColor = True
        '
        'Options_LanguagesListView
        '
        Me.Options_LanguagesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Options_LanguagesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Options_LanguagesListView.FullRowSelect = True
        Me.Options_LanguagesListView.GridLines = True
        Me.Options_LanguagesListView.HideSelection = False
        Me.Options_LanguagesListView.Location = New System.Drawing.Point(3, 28)
        Me.Options_LanguagesListView.Name = "Options_LanguagesListView"
        Me.Options_LanguagesListView.Size = New System.Drawing.Size(434, 329)
        Me.Options_LanguagesListView.TabIndex = 0
        Me.Options_LanguagesListView.UseCompatibleStateImageBehavior = False
        Me.Options_LanguagesListView.View = System.Windows.Forms.View.Details
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenu_Languages_EditToolStripButton, Me.OptionsMenu_Languages_SelectActiveToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(434, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'OptionsMenu_Languages_EditToolStripButton
        '
        Me.OptionsMenu_Languages_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsMenu_Languages_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.OptionsMenu_Languages_EditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsMenu_Languages_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsMenu_Languages_EditToolStripButton.Name = "OptionsMenu_Languages_EditToolStripButton"
        Me.OptionsMenu_Languages_EditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OptionsMenu_Languages_EditToolStripButton.Text = "ToolStripButton1"
        '
        'OptionsMenu_Languages_SelectActiveToolStripButton
        '
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.Image = My.Resources.Resources.ok16
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.Name = "OptionsMenu_Languages_SelectActiveToolStripButton"
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OptionsMenu_Languages_SelectActiveToolStripButton.Text = "ToolStripButton1"
        '
        'TabsImageList
        '
        Me.TabsImageList.ImageStream = CType(resources.GetObject("TabsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabsImageList.Images.SetKeyName(0, "options_general16.png")
        Me.TabsImageList.Images.SetKeyName(1, "options_folders16.png")
        Me.TabsImageList.Images.SetKeyName(2, "options_players16.png")
        Me.TabsImageList.Images.SetKeyName(3, "options_links16.png")
        Me.TabsImageList.Images.SetKeyName(4, "addlanguage16.png")
        '
        'Options_OpenFileDialog
        '
        Me.Options_OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 426)
        Me.Controls.Add(Me.Options_TabControl)
        Me.Controls.Add(Me.Options_ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.Options_ToolStrip.ResumeLayout(False)
        Me.Options_ToolStrip.PerformLayout()
        Me.Options_TabControl.ResumeLayout(False)
        Me.Options_GeneralTabPage.ResumeLayout(False)
        Me.Options_GeneralTabPage.PerformLayout()
        Me.Options_DirectoriesTabPage.ResumeLayout(False)
        Me.Options_DirectoriesTabPage.PerformLayout()
        Me.Options_PlayersTabPage.ResumeLayout(False)
        Me.Options_PlayersTabPage.PerformLayout()
        Me.Options_LinksTabPage.ResumeLayout(False)
        CType(Me.Options_SettingLinksDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Options_LanguagesTabPage.ResumeLayout(False)
        Me.Options_LanguagesTabPage.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Options_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Options_MenuOKToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Options_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Options_GeneralTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_SettingClockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Options_SettingDoubleActionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Options_SettingDoubleActionLabel As System.Windows.Forms.Label
    Friend WithEvents Options_DirectoriesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_SettingDefVideoButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingDefVideoTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingDefVideoLabel As System.Windows.Forms.Label
    Friend WithEvents Options_SettingDefMusicButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingDefMusicTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingDefMusicLabel As System.Windows.Forms.Label
    Friend WithEvents Options_SettingDefPictureButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingDefPictureTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingDefPictureLabel As System.Windows.Forms.Label
    Friend WithEvents Options_PlayersTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_LinksTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_SettingPlayerBSBrowseButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerBSFindButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerBSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingPlayerBSRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Options_SettingPlayerInfoLabel As System.Windows.Forms.Label
    Friend WithEvents Options_SettingPlayerOtherRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Options_SettingPlayerKMBrowseButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerKMFindButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerKMTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingPlayerKMRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Options_SettingPlayerVLCBrowseButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerVLCFindButton As System.Windows.Forms.Button
    Friend WithEvents Options_SettingPlayerVLCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Options_SettingPlayerVLCRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Options_SettingLinksDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Options_FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Options_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Options_SettingAutoScoresheetsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Options_LanguagesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_LanguagesListView As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents OptionsMenu_Languages_EditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OptionsMenu_Languages_SelectActiveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Options_SettingShowThumbnailAsCoverCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Options_SettingCheckVersionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Options_SettingCheckVersion_UserCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Options_SettingCheckVersion_BasicCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TabsImageList As System.Windows.Forms.ImageList
    Friend WithEvents Options_SettingShowPlaylistAfterAddCheckBox As System.Windows.Forms.CheckBox
End Class
