<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Name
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Name))
        Me.EditMultimedia_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NameEdit_MenuInsertFromDiskToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NameEdit_MenuInsertFromWebToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NameEdit_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NameEdit_MenuCancelToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NameEdit_MenuEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NameEdit_InformationGroupBox = New System.Windows.Forms.GroupBox()
        Me.NameEdit_SocialEditPanel = New System.Windows.Forms.Panel()
        Me.NameEdit_SocialEditInstagramPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialEditTwitterPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialEditFacebookPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialEditOfficialPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialEditInstagramTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_SocialEditTwitterTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_SocialEditFacebookTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_SocialEditOfficialTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_FirstnameTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_SurnameTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_SocialViewPanel = New System.Windows.Forms.Panel()
        Me.NameEdit_SocialViewInstagramPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialViewTwitterPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialViewFacebookPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_SocialViewOfficialPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_FirstnameLabel = New System.Windows.Forms.Label()
        Me.NameEdit_FirstnameTextLabel = New System.Windows.Forms.Label()
        Me.NameEdit_SurnameLabel = New System.Windows.Forms.Label()
        Me.NameEdit_SurnameTextLabel = New System.Windows.Forms.Label()
        Me.NameEdit_IDLabel = New System.Windows.Forms.Label()
        Me.NameEdit_IDTextLabel = New System.Windows.Forms.Label()
        Me.NameEdit_DescriptionGroupBox = New System.Windows.Forms.GroupBox()
        Me.NameEdit_DescriptionRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.NameEdit_ParticipationsGroupBox = New System.Windows.Forms.GroupBox()
        Me.NameEdit_ParticipationsListView = New System.Windows.Forms.ListView()
        Me.NameEdit_PreviewPictureBox = New System.Windows.Forms.PictureBox()
        Me.NameEdit_ImageURLTextBox = New System.Windows.Forms.TextBox()
        Me.NameEdit_MenuDelImageToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EditMultimedia_ToolStrip.SuspendLayout()
        Me.NameEdit_InformationGroupBox.SuspendLayout()
        Me.NameEdit_SocialEditPanel.SuspendLayout()
        CType(Me.NameEdit_SocialEditInstagramPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialEditTwitterPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialEditFacebookPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialEditOfficialPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NameEdit_SocialViewPanel.SuspendLayout()
        CType(Me.NameEdit_SocialViewInstagramPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialViewTwitterPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialViewFacebookPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit_SocialViewOfficialPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NameEdit_DescriptionGroupBox.SuspendLayout()
        Me.NameEdit_ParticipationsGroupBox.SuspendLayout()
        CType(Me.NameEdit_PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EditMultimedia_ToolStrip
        '
        Me.EditMultimedia_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameEdit_MenuInsertFromDiskToolStripButton, Me.NameEdit_MenuInsertFromWebToolStripButton, Me.NameEdit_MenuDelImageToolStripButton, Me.NameEdit_MenuSaveToolStripButton, Me.NameEdit_MenuCancelToolStripButton, Me.NameEdit_MenuEditToolStripButton})
        Me.EditMultimedia_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EditMultimedia_ToolStrip.Name = "EditMultimedia_ToolStrip"
        Me.EditMultimedia_ToolStrip.Size = New System.Drawing.Size(888, 39)
        Me.EditMultimedia_ToolStrip.TabIndex = 3
        Me.EditMultimedia_ToolStrip.Text = "ToolStrip1"
        '
        'NameEdit_MenuInsertFromDiskToolStripButton
        '
        Me.NameEdit_MenuInsertFromDiskToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuInsertFromDiskToolStripButton.Image = My.Resources.Resources.addfromdisc32
        Me.NameEdit_MenuInsertFromDiskToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuInsertFromDiskToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuInsertFromDiskToolStripButton.Name = "NameEdit_MenuInsertFromDiskToolStripButton"
        Me.NameEdit_MenuInsertFromDiskToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NameEdit_MenuInsertFromDiskToolStripButton.Text = "ToolStripButton1"
        Me.NameEdit_MenuInsertFromDiskToolStripButton.ToolTipText = "@@insertfromdisk"
        '
        'NameEdit_MenuInsertFromWebToolStripButton
        '
        Me.NameEdit_MenuInsertFromWebToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuInsertFromWebToolStripButton.Image = My.Resources.Resources.addfromweb32
        Me.NameEdit_MenuInsertFromWebToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuInsertFromWebToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuInsertFromWebToolStripButton.Name = "NameEdit_MenuInsertFromWebToolStripButton"
        Me.NameEdit_MenuInsertFromWebToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NameEdit_MenuInsertFromWebToolStripButton.Text = "ToolStripButton2"
        Me.NameEdit_MenuInsertFromWebToolStripButton.ToolTipText = "@@insertfromweb"
        '
        'NameEdit_MenuSaveToolStripButton
        '
        Me.NameEdit_MenuSaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NameEdit_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuSaveToolStripButton.Image = My.Resources.Resources.save32
        Me.NameEdit_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuSaveToolStripButton.Name = "NameEdit_MenuSaveToolStripButton"
        Me.NameEdit_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NameEdit_MenuSaveToolStripButton.Text = "ToolStripButton1"
        Me.NameEdit_MenuSaveToolStripButton.ToolTipText = "@@save"
        '
        'NameEdit_MenuCancelToolStripButton
        '
        Me.NameEdit_MenuCancelToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NameEdit_MenuCancelToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuCancelToolStripButton.Image = My.Resources.Resources.cancel32
        Me.NameEdit_MenuCancelToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuCancelToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuCancelToolStripButton.Name = "NameEdit_MenuCancelToolStripButton"
        Me.NameEdit_MenuCancelToolStripButton.Size = New System.Drawing.Size(29, 36)
        Me.NameEdit_MenuCancelToolStripButton.Text = "ToolStripButton1"
        Me.NameEdit_MenuCancelToolStripButton.ToolTipText = "@@cancel"
        '
        'NameEdit_MenuEditToolStripButton
        '
        Me.NameEdit_MenuEditToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NameEdit_MenuEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuEditToolStripButton.Image = My.Resources.Resources.edit32
        Me.NameEdit_MenuEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuEditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuEditToolStripButton.Name = "NameEdit_MenuEditToolStripButton"
        Me.NameEdit_MenuEditToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NameEdit_MenuEditToolStripButton.Text = "ToolStripButton1"
        Me.NameEdit_MenuEditToolStripButton.ToolTipText = "@@edit"
        '
        'NameEdit_InformationGroupBox
        '
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_SocialEditPanel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_FirstnameTextBox)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_SurnameTextBox)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_SocialViewPanel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_FirstnameLabel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_FirstnameTextLabel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_SurnameLabel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_SurnameTextLabel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_IDLabel)
        Me.NameEdit_InformationGroupBox.Controls.Add(Me.NameEdit_IDTextLabel)
        Me.NameEdit_InformationGroupBox.Location = New System.Drawing.Point(218, 52)
        Me.NameEdit_InformationGroupBox.Name = "NameEdit_InformationGroupBox"
        Me.NameEdit_InformationGroupBox.Size = New System.Drawing.Size(234, 200)
        Me.NameEdit_InformationGroupBox.TabIndex = 53
        Me.NameEdit_InformationGroupBox.TabStop = False
        Me.NameEdit_InformationGroupBox.Text = "@@basic info"
        '
        'NameEdit_SocialEditPanel
        '
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditInstagramPictureBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditTwitterPictureBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditFacebookPictureBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditOfficialPictureBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditInstagramTextBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditTwitterTextBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditFacebookTextBox)
        Me.NameEdit_SocialEditPanel.Controls.Add(Me.NameEdit_SocialEditOfficialTextBox)
        Me.NameEdit_SocialEditPanel.Location = New System.Drawing.Point(15, 101)
        Me.NameEdit_SocialEditPanel.Name = "NameEdit_SocialEditPanel"
        Me.NameEdit_SocialEditPanel.Size = New System.Drawing.Size(222, 62)
        Me.NameEdit_SocialEditPanel.TabIndex = 62
        '
        'NameEdit_SocialEditInstagramPictureBox
        '
        Me.NameEdit_SocialEditInstagramPictureBox.Image = My.Resources.Resources.instagram32
        Me.NameEdit_SocialEditInstagramPictureBox.Location = New System.Drawing.Point(121, 37)
        Me.NameEdit_SocialEditInstagramPictureBox.Name = "NameEdit_SocialEditInstagramPictureBox"
        Me.NameEdit_SocialEditInstagramPictureBox.Size = New System.Drawing.Size(20, 20)
        Me.NameEdit_SocialEditInstagramPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_SocialEditInstagramPictureBox.TabIndex = 7
        Me.NameEdit_SocialEditInstagramPictureBox.TabStop = False
        '
        'NameEdit_SocialEditTwitterPictureBox
        '
        Me.NameEdit_SocialEditTwitterPictureBox.Image = My.Resources.Resources.twitter48
        Me.NameEdit_SocialEditTwitterPictureBox.Location = New System.Drawing.Point(121, 11)
        Me.NameEdit_SocialEditTwitterPictureBox.Name = "NameEdit_SocialEditTwitterPictureBox"
        Me.NameEdit_SocialEditTwitterPictureBox.Size = New System.Drawing.Size(20, 20)
        Me.NameEdit_SocialEditTwitterPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_SocialEditTwitterPictureBox.TabIndex = 6
        Me.NameEdit_SocialEditTwitterPictureBox.TabStop = False
        '
        'NameEdit_SocialEditFacebookPictureBox
        '
        Me.NameEdit_SocialEditFacebookPictureBox.Image = My.Resources.Resources.facebook48
        Me.NameEdit_SocialEditFacebookPictureBox.Location = New System.Drawing.Point(7, 37)
        Me.NameEdit_SocialEditFacebookPictureBox.Name = "NameEdit_SocialEditFacebookPictureBox"
        Me.NameEdit_SocialEditFacebookPictureBox.Size = New System.Drawing.Size(20, 20)
        Me.NameEdit_SocialEditFacebookPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_SocialEditFacebookPictureBox.TabIndex = 5
        Me.NameEdit_SocialEditFacebookPictureBox.TabStop = False
        '
        'NameEdit_SocialEditOfficialPictureBox
        '
        Me.NameEdit_SocialEditOfficialPictureBox.Image = My.Resources.Resources.official48
        Me.NameEdit_SocialEditOfficialPictureBox.Location = New System.Drawing.Point(7, 11)
        Me.NameEdit_SocialEditOfficialPictureBox.Name = "NameEdit_SocialEditOfficialPictureBox"
        Me.NameEdit_SocialEditOfficialPictureBox.Size = New System.Drawing.Size(20, 20)
        Me.NameEdit_SocialEditOfficialPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_SocialEditOfficialPictureBox.TabIndex = 4
        Me.NameEdit_SocialEditOfficialPictureBox.TabStop = False
        '
        'NameEdit_SocialEditInstagramTextBox
        '
        Me.NameEdit_SocialEditInstagramTextBox.Location = New System.Drawing.Point(147, 37)
        Me.NameEdit_SocialEditInstagramTextBox.Name = "NameEdit_SocialEditInstagramTextBox"
        Me.NameEdit_SocialEditInstagramTextBox.Size = New System.Drawing.Size(72, 20)
        Me.NameEdit_SocialEditInstagramTextBox.TabIndex = 3
        '
        'NameEdit_SocialEditTwitterTextBox
        '
        Me.NameEdit_SocialEditTwitterTextBox.Location = New System.Drawing.Point(147, 11)
        Me.NameEdit_SocialEditTwitterTextBox.Name = "NameEdit_SocialEditTwitterTextBox"
        Me.NameEdit_SocialEditTwitterTextBox.Size = New System.Drawing.Size(72, 20)
        Me.NameEdit_SocialEditTwitterTextBox.TabIndex = 2
        '
        'NameEdit_SocialEditFacebookTextBox
        '
        Me.NameEdit_SocialEditFacebookTextBox.Location = New System.Drawing.Point(30, 37)
        Me.NameEdit_SocialEditFacebookTextBox.Name = "NameEdit_SocialEditFacebookTextBox"
        Me.NameEdit_SocialEditFacebookTextBox.Size = New System.Drawing.Size(72, 20)
        Me.NameEdit_SocialEditFacebookTextBox.TabIndex = 1
        '
        'NameEdit_SocialEditOfficialTextBox
        '
        Me.NameEdit_SocialEditOfficialTextBox.Location = New System.Drawing.Point(33, 11)
        Me.NameEdit_SocialEditOfficialTextBox.Name = "NameEdit_SocialEditOfficialTextBox"
        Me.NameEdit_SocialEditOfficialTextBox.Size = New System.Drawing.Size(72, 20)
        Me.NameEdit_SocialEditOfficialTextBox.TabIndex = 0
        '
        'NameEdit_FirstnameTextBox
        '
        Me.NameEdit_FirstnameTextBox.Location = New System.Drawing.Point(6, 110)
        Me.NameEdit_FirstnameTextBox.Name = "NameEdit_FirstnameTextBox"
        Me.NameEdit_FirstnameTextBox.Size = New System.Drawing.Size(219, 20)
        Me.NameEdit_FirstnameTextBox.TabIndex = 61
        '
        'NameEdit_SurnameTextBox
        '
        Me.NameEdit_SurnameTextBox.Location = New System.Drawing.Point(9, 75)
        Me.NameEdit_SurnameTextBox.Name = "NameEdit_SurnameTextBox"
        Me.NameEdit_SurnameTextBox.Size = New System.Drawing.Size(219, 20)
        Me.NameEdit_SurnameTextBox.TabIndex = 60
        '
        'NameEdit_SocialViewPanel
        '
        Me.NameEdit_SocialViewPanel.Controls.Add(Me.NameEdit_SocialViewInstagramPictureBox)
        Me.NameEdit_SocialViewPanel.Controls.Add(Me.NameEdit_SocialViewTwitterPictureBox)
        Me.NameEdit_SocialViewPanel.Controls.Add(Me.NameEdit_SocialViewFacebookPictureBox)
        Me.NameEdit_SocialViewPanel.Controls.Add(Me.NameEdit_SocialViewOfficialPictureBox)
        Me.NameEdit_SocialViewPanel.Location = New System.Drawing.Point(6, 135)
        Me.NameEdit_SocialViewPanel.Name = "NameEdit_SocialViewPanel"
        Me.NameEdit_SocialViewPanel.Size = New System.Drawing.Size(222, 65)
        Me.NameEdit_SocialViewPanel.TabIndex = 59
        '
        'NameEdit_SocialViewInstagramPictureBox
        '
        Me.NameEdit_SocialViewInstagramPictureBox.Location = New System.Drawing.Point(162, 11)
        Me.NameEdit_SocialViewInstagramPictureBox.Name = "NameEdit_SocialViewInstagramPictureBox"
        Me.NameEdit_SocialViewInstagramPictureBox.Size = New System.Drawing.Size(48, 48)
        Me.NameEdit_SocialViewInstagramPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_SocialViewInstagramPictureBox.TabIndex = 3
        Me.NameEdit_SocialViewInstagramPictureBox.TabStop = False
        '
        'NameEdit_SocialViewTwitterPictureBox
        '
        Me.NameEdit_SocialViewTwitterPictureBox.Location = New System.Drawing.Point(108, 11)
        Me.NameEdit_SocialViewTwitterPictureBox.Name = "NameEdit_SocialViewTwitterPictureBox"
        Me.NameEdit_SocialViewTwitterPictureBox.Size = New System.Drawing.Size(48, 48)
        Me.NameEdit_SocialViewTwitterPictureBox.TabIndex = 2
        Me.NameEdit_SocialViewTwitterPictureBox.TabStop = False
        '
        'NameEdit_SocialViewFacebookPictureBox
        '
        Me.NameEdit_SocialViewFacebookPictureBox.Location = New System.Drawing.Point(54, 11)
        Me.NameEdit_SocialViewFacebookPictureBox.Name = "NameEdit_SocialViewFacebookPictureBox"
        Me.NameEdit_SocialViewFacebookPictureBox.Size = New System.Drawing.Size(48, 48)
        Me.NameEdit_SocialViewFacebookPictureBox.TabIndex = 1
        Me.NameEdit_SocialViewFacebookPictureBox.TabStop = False
        '
        'NameEdit_SocialViewOfficialPictureBox
        '
        Me.NameEdit_SocialViewOfficialPictureBox.Location = New System.Drawing.Point(0, 11)
        Me.NameEdit_SocialViewOfficialPictureBox.Name = "NameEdit_SocialViewOfficialPictureBox"
        Me.NameEdit_SocialViewOfficialPictureBox.Size = New System.Drawing.Size(48, 48)
        Me.NameEdit_SocialViewOfficialPictureBox.TabIndex = 0
        Me.NameEdit_SocialViewOfficialPictureBox.TabStop = False
        '
        'NameEdit_FirstnameLabel
        '
        Me.NameEdit_FirstnameLabel.AutoSize = True
        Me.NameEdit_FirstnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_FirstnameLabel.ForeColor = System.Drawing.Color.Blue
        Me.NameEdit_FirstnameLabel.Location = New System.Drawing.Point(6, 113)
        Me.NameEdit_FirstnameLabel.Name = "NameEdit_FirstnameLabel"
        Me.NameEdit_FirstnameLabel.Size = New System.Drawing.Size(11, 13)
        Me.NameEdit_FirstnameLabel.TabIndex = 58
        Me.NameEdit_FirstnameLabel.Text = "-"
        '
        'NameEdit_FirstnameTextLabel
        '
        Me.NameEdit_FirstnameTextLabel.AutoSize = True
        Me.NameEdit_FirstnameTextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_FirstnameTextLabel.Location = New System.Drawing.Point(6, 96)
        Me.NameEdit_FirstnameTextLabel.Name = "NameEdit_FirstnameTextLabel"
        Me.NameEdit_FirstnameTextLabel.Size = New System.Drawing.Size(71, 13)
        Me.NameEdit_FirstnameTextLabel.TabIndex = 57
        Me.NameEdit_FirstnameTextLabel.Text = "@@firstname"
        '
        'NameEdit_SurnameLabel
        '
        Me.NameEdit_SurnameLabel.AutoSize = True
        Me.NameEdit_SurnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_SurnameLabel.ForeColor = System.Drawing.Color.Blue
        Me.NameEdit_SurnameLabel.Location = New System.Drawing.Point(6, 78)
        Me.NameEdit_SurnameLabel.Name = "NameEdit_SurnameLabel"
        Me.NameEdit_SurnameLabel.Size = New System.Drawing.Size(51, 13)
        Me.NameEdit_SurnameLabel.TabIndex = 56
        Me.NameEdit_SurnameLabel.Text = "jon doe"
        '
        'NameEdit_SurnameTextLabel
        '
        Me.NameEdit_SurnameTextLabel.AutoSize = True
        Me.NameEdit_SurnameTextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_SurnameTextLabel.Location = New System.Drawing.Point(6, 61)
        Me.NameEdit_SurnameTextLabel.Name = "NameEdit_SurnameTextLabel"
        Me.NameEdit_SurnameTextLabel.Size = New System.Drawing.Size(69, 13)
        Me.NameEdit_SurnameTextLabel.TabIndex = 55
        Me.NameEdit_SurnameTextLabel.Text = "@@surname"
        '
        'NameEdit_IDLabel
        '
        Me.NameEdit_IDLabel.AutoSize = True
        Me.NameEdit_IDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_IDLabel.Location = New System.Drawing.Point(6, 43)
        Me.NameEdit_IDLabel.Name = "NameEdit_IDLabel"
        Me.NameEdit_IDLabel.Size = New System.Drawing.Size(11, 13)
        Me.NameEdit_IDLabel.TabIndex = 54
        Me.NameEdit_IDLabel.Text = "-"
        '
        'NameEdit_IDTextLabel
        '
        Me.NameEdit_IDTextLabel.AutoSize = True
        Me.NameEdit_IDTextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit_IDTextLabel.Location = New System.Drawing.Point(6, 26)
        Me.NameEdit_IDTextLabel.Name = "NameEdit_IDTextLabel"
        Me.NameEdit_IDTextLabel.Size = New System.Drawing.Size(18, 13)
        Me.NameEdit_IDTextLabel.TabIndex = 53
        Me.NameEdit_IDTextLabel.Text = "ID"
        '
        'NameEdit_DescriptionGroupBox
        '
        Me.NameEdit_DescriptionGroupBox.Controls.Add(Me.NameEdit_DescriptionRichTextBox)
        Me.NameEdit_DescriptionGroupBox.Location = New System.Drawing.Point(458, 52)
        Me.NameEdit_DescriptionGroupBox.Name = "NameEdit_DescriptionGroupBox"
        Me.NameEdit_DescriptionGroupBox.Size = New System.Drawing.Size(418, 200)
        Me.NameEdit_DescriptionGroupBox.TabIndex = 54
        Me.NameEdit_DescriptionGroupBox.TabStop = False
        Me.NameEdit_DescriptionGroupBox.Text = "@@information"
        '
        'NameEdit_DescriptionRichTextBox
        '
        Me.NameEdit_DescriptionRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NameEdit_DescriptionRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NameEdit_DescriptionRichTextBox.Location = New System.Drawing.Point(3, 16)
        Me.NameEdit_DescriptionRichTextBox.Name = "NameEdit_DescriptionRichTextBox"
        Me.NameEdit_DescriptionRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.NameEdit_DescriptionRichTextBox.Size = New System.Drawing.Size(412, 181)
        Me.NameEdit_DescriptionRichTextBox.TabIndex = 0
        Me.NameEdit_DescriptionRichTextBox.Text = ""
        '
        'NameEdit_ParticipationsGroupBox
        '
        Me.NameEdit_ParticipationsGroupBox.Controls.Add(Me.NameEdit_ParticipationsListView)
        Me.NameEdit_ParticipationsGroupBox.Location = New System.Drawing.Point(12, 258)
        Me.NameEdit_ParticipationsGroupBox.Name = "NameEdit_ParticipationsGroupBox"
        Me.NameEdit_ParticipationsGroupBox.Size = New System.Drawing.Size(864, 223)
        Me.NameEdit_ParticipationsGroupBox.TabIndex = 55
        Me.NameEdit_ParticipationsGroupBox.TabStop = False
        Me.NameEdit_ParticipationsGroupBox.Text = "@@entries"
        '
        'NameEdit_ParticipationsListView
        '
        Me.NameEdit_ParticipationsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NameEdit_ParticipationsListView.Location = New System.Drawing.Point(3, 16)
        Me.NameEdit_ParticipationsListView.Name = "NameEdit_ParticipationsListView"
        Me.NameEdit_ParticipationsListView.Size = New System.Drawing.Size(858, 204)
        Me.NameEdit_ParticipationsListView.TabIndex = 1
        Me.NameEdit_ParticipationsListView.UseCompatibleStateImageBehavior = False
        Me.NameEdit_ParticipationsListView.View = System.Windows.Forms.View.Details
        '
        'NameEdit_PreviewPictureBox
        '
        Me.NameEdit_PreviewPictureBox.Location = New System.Drawing.Point(12, 52)
        Me.NameEdit_PreviewPictureBox.Name = "NameEdit_PreviewPictureBox"
        Me.NameEdit_PreviewPictureBox.Size = New System.Drawing.Size(200, 200)
        Me.NameEdit_PreviewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NameEdit_PreviewPictureBox.TabIndex = 45
        Me.NameEdit_PreviewPictureBox.TabStop = False
        '
        'NameEdit_ImageURLTextBox
        '
        Me.NameEdit_ImageURLTextBox.AllowDrop = True
        Me.NameEdit_ImageURLTextBox.Location = New System.Drawing.Point(12, 232)
        Me.NameEdit_ImageURLTextBox.Name = "NameEdit_ImageURLTextBox"
        Me.NameEdit_ImageURLTextBox.Size = New System.Drawing.Size(200, 20)
        Me.NameEdit_ImageURLTextBox.TabIndex = 56
        '
        'NameEdit_MenuDelImageToolStripButton
        '
        Me.NameEdit_MenuDelImageToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NameEdit_MenuDelImageToolStripButton.Image = My.Resources.Resources.delete32
        Me.NameEdit_MenuDelImageToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NameEdit_MenuDelImageToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NameEdit_MenuDelImageToolStripButton.Name = "NameEdit_MenuDelImageToolStripButton"
        Me.NameEdit_MenuDelImageToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NameEdit_MenuDelImageToolStripButton.Text = "ToolStripButton1"
        '
        'Edit_Name
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 484)
        Me.Controls.Add(Me.NameEdit_ImageURLTextBox)
        Me.Controls.Add(Me.NameEdit_ParticipationsGroupBox)
        Me.Controls.Add(Me.NameEdit_DescriptionGroupBox)
        Me.Controls.Add(Me.NameEdit_InformationGroupBox)
        Me.Controls.Add(Me.NameEdit_PreviewPictureBox)
        Me.Controls.Add(Me.EditMultimedia_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Name"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Name"
        Me.EditMultimedia_ToolStrip.ResumeLayout(False)
        Me.EditMultimedia_ToolStrip.PerformLayout()
        Me.NameEdit_InformationGroupBox.ResumeLayout(False)
        Me.NameEdit_InformationGroupBox.PerformLayout()
        Me.NameEdit_SocialEditPanel.ResumeLayout(False)
        Me.NameEdit_SocialEditPanel.PerformLayout()
        CType(Me.NameEdit_SocialEditInstagramPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialEditTwitterPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialEditFacebookPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialEditOfficialPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NameEdit_SocialViewPanel.ResumeLayout(False)
        CType(Me.NameEdit_SocialViewInstagramPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialViewTwitterPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialViewFacebookPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit_SocialViewOfficialPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NameEdit_DescriptionGroupBox.ResumeLayout(False)
        Me.NameEdit_ParticipationsGroupBox.ResumeLayout(False)
        CType(Me.NameEdit_PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EditMultimedia_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NameEdit_MenuSaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameEdit_MenuInsertFromDiskToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameEdit_MenuInsertFromWebToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameEdit_PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_MenuCancelToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameEdit_InformationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NameEdit_SurnameTextLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_IDLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_IDTextLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_DescriptionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NameEdit_ParticipationsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NameEdit_FirstnameLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_FirstnameTextLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_SurnameLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit_SocialViewPanel As System.Windows.Forms.Panel
    Friend WithEvents NameEdit_SocialViewInstagramPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialViewTwitterPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialViewFacebookPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialViewOfficialPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_DescriptionRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents NameEdit_ParticipationsListView As System.Windows.Forms.ListView
    Friend WithEvents NameEdit_MenuEditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NameEdit_FirstnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_SurnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_SocialEditPanel As System.Windows.Forms.Panel
    Friend WithEvents NameEdit_SocialEditInstagramPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialEditTwitterPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialEditFacebookPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialEditOfficialPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NameEdit_SocialEditInstagramTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_SocialEditTwitterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_SocialEditFacebookTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_SocialEditOfficialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_ImageURLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameEdit_MenuDelImageToolStripButton As System.Windows.Forms.ToolStripButton
End Class
