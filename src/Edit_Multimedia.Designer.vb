Imports System.Windows.Forms
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Multimedia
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
        Me.EditMultimedia_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.MultimediaEdit_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MultimediaEdit_MenuPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MultimediaEdit_InformationStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.MultimediaEdit_InformationToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MultimediaEdit_DescriptionComboBox = New System.Windows.Forms.ComboBox()
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox = New System.Windows.Forms.CheckBox()
        Me.MultimediaEdit_PreviewPictureBox = New System.Windows.Forms.PictureBox()
        Me.MultimediaEdit_DescriptionLabel = New System.Windows.Forms.Label()
        Me.MultimediaEdit_FilenameText = New System.Windows.Forms.TextBox()
        Me.MultimediaEdit_FilenameLabel = New System.Windows.Forms.Label()
        Me.MultimediaEdit_VideoStartFromTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.MultimediaEdit_StartfromLabel = New System.Windows.Forms.Label()
        Me.MultimediaEdit_UsefulFieldsListBox = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MultimediaEdit_IDTextBox = New System.Windows.Forms.TextBox()
        Me.EditMultimedia_ToolStrip.SuspendLayout()
        Me.MultimediaEdit_InformationStatusStrip.SuspendLayout()
        CType(Me.MultimediaEdit_PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EditMultimedia_ToolStrip
        '
        Me.EditMultimedia_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MultimediaEdit_MenuSaveToolStripButton, Me.MultimediaEdit_MenuInsertFromDiskToolStripButton, Me.MultimediaEdit_MenuInsertFromWebToolStripButton, Me.ToolStripSeparator1, Me.MultimediaEdit_MenuPreviewToolStripButton})
        Me.EditMultimedia_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EditMultimedia_ToolStrip.Name = "EditMultimedia_ToolStrip"
        Me.EditMultimedia_ToolStrip.Size = New System.Drawing.Size(596, 39)
        Me.EditMultimedia_ToolStrip.TabIndex = 2
        Me.EditMultimedia_ToolStrip.Text = "ToolStrip1"
        '
        'MultimediaEdit_MenuSaveToolStripButton
        '
        Me.MultimediaEdit_MenuSaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MultimediaEdit_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MultimediaEdit_MenuSaveToolStripButton.Image = My.Resources.save32
        Me.MultimediaEdit_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MultimediaEdit_MenuSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MultimediaEdit_MenuSaveToolStripButton.Name = "MultimediaEdit_MenuSaveToolStripButton"
        Me.MultimediaEdit_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MultimediaEdit_MenuSaveToolStripButton.Text = "ToolStripButton1"
        Me.MultimediaEdit_MenuSaveToolStripButton.ToolTipText = "@@save"
        '
        'MultimediaEdit_MenuInsertFromDiskToolStripButton
        '
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.Image = My.Resources.addfromdisc32
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.Name = "MultimediaEdit_MenuInsertFromDiskToolStripButton"
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.Text = "ToolStripButton1"
        Me.MultimediaEdit_MenuInsertFromDiskToolStripButton.ToolTipText = "@@insertfromdisk"
        '
        'MultimediaEdit_MenuInsertFromWebToolStripButton
        '
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.Image = My.Resources.addfromweb32
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.Name = "MultimediaEdit_MenuInsertFromWebToolStripButton"
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.Text = "ToolStripButton2"
        Me.MultimediaEdit_MenuInsertFromWebToolStripButton.ToolTipText = "@@insertfromweb"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'MultimediaEdit_MenuPreviewToolStripButton
        '
        Me.MultimediaEdit_MenuPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MultimediaEdit_MenuPreviewToolStripButton.Image = My.Resources.preview32
        Me.MultimediaEdit_MenuPreviewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MultimediaEdit_MenuPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MultimediaEdit_MenuPreviewToolStripButton.Name = "MultimediaEdit_MenuPreviewToolStripButton"
        Me.MultimediaEdit_MenuPreviewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MultimediaEdit_MenuPreviewToolStripButton.Text = "ToolStripButton1"
        Me.MultimediaEdit_MenuPreviewToolStripButton.ToolTipText = "@@preview"
        '
        'MultimediaEdit_InformationStatusStrip
        '
        Me.MultimediaEdit_InformationStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MultimediaEdit_InformationToolStripStatusLabel})
        Me.MultimediaEdit_InformationStatusStrip.Location = New System.Drawing.Point(0, 271)
        Me.MultimediaEdit_InformationStatusStrip.Name = "MultimediaEdit_InformationStatusStrip"
        Me.MultimediaEdit_InformationStatusStrip.Size = New System.Drawing.Size(596, 22)
        Me.MultimediaEdit_InformationStatusStrip.TabIndex = 3
        Me.MultimediaEdit_InformationStatusStrip.Text = "StatusStrip1"
        '
        'MultimediaEdit_InformationToolStripStatusLabel
        '
        Me.MultimediaEdit_InformationToolStripStatusLabel.Name = "MultimediaEdit_InformationToolStripStatusLabel"
        Me.MultimediaEdit_InformationToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'MultimediaEdit_DescriptionComboBox
        '
        Me.MultimediaEdit_DescriptionComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MultimediaEdit_DescriptionComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MultimediaEdit_DescriptionComboBox.FormattingEnabled = True
        Me.MultimediaEdit_DescriptionComboBox.Items.AddRange(New Object() {"Final performance", "Semifinal performance", "National Final", "Videoclip", "User video", "", "Wallpaper", "Performance screenshot", "Promotional Photo", "CD Cover", "© "})
        Me.MultimediaEdit_DescriptionComboBox.Location = New System.Drawing.Point(224, 142)
        Me.MultimediaEdit_DescriptionComboBox.Name = "MultimediaEdit_DescriptionComboBox"
        Me.MultimediaEdit_DescriptionComboBox.Size = New System.Drawing.Size(299, 21)
        Me.MultimediaEdit_DescriptionComboBox.TabIndex = 46
        '
        'MultimediaEdit_PictureDownloadLocallyCheckBox
        '
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.Location = New System.Drawing.Point(223, 236)
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.Name = "MultimediaEdit_PictureDownloadLocallyCheckBox"
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.Size = New System.Drawing.Size(124, 19)
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.TabIndex = 45
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.Text = "@@downloadlocally"
        Me.MultimediaEdit_PictureDownloadLocallyCheckBox.UseVisualStyleBackColor = True
        '
        'MultimediaEdit_PreviewPictureBox
        '
        Me.MultimediaEdit_PreviewPictureBox.Location = New System.Drawing.Point(12, 42)
        Me.MultimediaEdit_PreviewPictureBox.Name = "MultimediaEdit_PreviewPictureBox"
        Me.MultimediaEdit_PreviewPictureBox.Size = New System.Drawing.Size(205, 213)
        Me.MultimediaEdit_PreviewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MultimediaEdit_PreviewPictureBox.TabIndex = 44
        Me.MultimediaEdit_PreviewPictureBox.TabStop = False
        '
        'MultimediaEdit_DescriptionLabel
        '
        Me.MultimediaEdit_DescriptionLabel.AutoSize = True
        Me.MultimediaEdit_DescriptionLabel.Location = New System.Drawing.Point(224, 126)
        Me.MultimediaEdit_DescriptionLabel.Name = "MultimediaEdit_DescriptionLabel"
        Me.MultimediaEdit_DescriptionLabel.Size = New System.Drawing.Size(80, 13)
        Me.MultimediaEdit_DescriptionLabel.TabIndex = 43
        Me.MultimediaEdit_DescriptionLabel.Text = "@@description"
        '
        'MultimediaEdit_FilenameText
        '
        Me.MultimediaEdit_FilenameText.AllowDrop = True
        Me.MultimediaEdit_FilenameText.Location = New System.Drawing.Point(224, 103)
        Me.MultimediaEdit_FilenameText.Name = "MultimediaEdit_FilenameText"
        Me.MultimediaEdit_FilenameText.Size = New System.Drawing.Size(299, 20)
        Me.MultimediaEdit_FilenameText.TabIndex = 42
        '
        'MultimediaEdit_FilenameLabel
        '
        Me.MultimediaEdit_FilenameLabel.AutoSize = True
        Me.MultimediaEdit_FilenameLabel.Location = New System.Drawing.Point(224, 85)
        Me.MultimediaEdit_FilenameLabel.Name = "MultimediaEdit_FilenameLabel"
        Me.MultimediaEdit_FilenameLabel.Size = New System.Drawing.Size(68, 13)
        Me.MultimediaEdit_FilenameLabel.TabIndex = 41
        Me.MultimediaEdit_FilenameLabel.Text = "@@filename"
        '
        'MultimediaEdit_VideoStartFromTextBox
        '
        Me.MultimediaEdit_VideoStartFromTextBox.Location = New System.Drawing.Point(227, 182)
        Me.MultimediaEdit_VideoStartFromTextBox.Mask = "0:00:00"
        Me.MultimediaEdit_VideoStartFromTextBox.Name = "MultimediaEdit_VideoStartFromTextBox"
        Me.MultimediaEdit_VideoStartFromTextBox.Size = New System.Drawing.Size(47, 20)
        Me.MultimediaEdit_VideoStartFromTextBox.TabIndex = 47
        '
        'MultimediaEdit_StartfromLabel
        '
        Me.MultimediaEdit_StartfromLabel.AutoSize = True
        Me.MultimediaEdit_StartfromLabel.Location = New System.Drawing.Point(224, 166)
        Me.MultimediaEdit_StartfromLabel.Name = "MultimediaEdit_StartfromLabel"
        Me.MultimediaEdit_StartfromLabel.Size = New System.Drawing.Size(69, 13)
        Me.MultimediaEdit_StartfromLabel.TabIndex = 48
        Me.MultimediaEdit_StartfromLabel.Text = "@@startfrom"
        '
        'MultimediaEdit_UsefulFieldsListBox
        '
        Me.MultimediaEdit_UsefulFieldsListBox.FormattingEnabled = True
        Me.MultimediaEdit_UsefulFieldsListBox.Items.AddRange(New Object() {"country", "year"})
        Me.MultimediaEdit_UsefulFieldsListBox.Location = New System.Drawing.Point(510, 186)
        Me.MultimediaEdit_UsefulFieldsListBox.Name = "MultimediaEdit_UsefulFieldsListBox"
        Me.MultimediaEdit_UsefulFieldsListBox.Size = New System.Drawing.Size(74, 69)
        Me.MultimediaEdit_UsefulFieldsListBox.TabIndex = 49
        Me.MultimediaEdit_UsefulFieldsListBox.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(224, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "ID"
        '
        'MultimediaEdit_IDTextBox
        '
        Me.MultimediaEdit_IDTextBox.Enabled = False
        Me.MultimediaEdit_IDTextBox.Location = New System.Drawing.Point(227, 58)
        Me.MultimediaEdit_IDTextBox.Name = "MultimediaEdit_IDTextBox"
        Me.MultimediaEdit_IDTextBox.Size = New System.Drawing.Size(47, 20)
        Me.MultimediaEdit_IDTextBox.TabIndex = 51
        '
        'Edit_Multimedia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 293)
        Me.Controls.Add(Me.MultimediaEdit_IDTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MultimediaEdit_UsefulFieldsListBox)
        Me.Controls.Add(Me.MultimediaEdit_StartfromLabel)
        Me.Controls.Add(Me.MultimediaEdit_VideoStartFromTextBox)
        Me.Controls.Add(Me.MultimediaEdit_DescriptionComboBox)
        Me.Controls.Add(Me.MultimediaEdit_PictureDownloadLocallyCheckBox)
        Me.Controls.Add(Me.MultimediaEdit_PreviewPictureBox)
        Me.Controls.Add(Me.MultimediaEdit_DescriptionLabel)
        Me.Controls.Add(Me.MultimediaEdit_FilenameText)
        Me.Controls.Add(Me.MultimediaEdit_FilenameLabel)
        Me.Controls.Add(Me.MultimediaEdit_InformationStatusStrip)
        Me.Controls.Add(Me.EditMultimedia_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Multimedia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Multimedia"
        Me.EditMultimedia_ToolStrip.ResumeLayout(False)
        Me.EditMultimedia_ToolStrip.PerformLayout()
        Me.MultimediaEdit_InformationStatusStrip.ResumeLayout(False)
        Me.MultimediaEdit_InformationStatusStrip.PerformLayout()
        CType(Me.MultimediaEdit_PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EditMultimedia_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MultimediaEdit_MenuSaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultimediaEdit_InformationStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MultimediaEdit_MenuInsertFromDiskToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultimediaEdit_MenuInsertFromWebToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultimediaEdit_MenuPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultimediaEdit_InformationToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MultimediaEdit_DescriptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MultimediaEdit_PictureDownloadLocallyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MultimediaEdit_PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MultimediaEdit_DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents MultimediaEdit_FilenameText As System.Windows.Forms.TextBox
    Friend WithEvents MultimediaEdit_FilenameLabel As System.Windows.Forms.Label
    Friend WithEvents MultimediaEdit_VideoStartFromTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MultimediaEdit_StartfromLabel As System.Windows.Forms.Label
    Friend WithEvents MultimediaEdit_UsefulFieldsListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MultimediaEdit_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
End Class
