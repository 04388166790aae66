<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Scoresheet_Insert
    Inherits System.Windows.Forms.Form

    'Form reaggista l'override di Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Edit_Scoresheet_Insert))
        Me.EditContest_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ScoresheetInsert_MenuCloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ScoresheetInsert_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ScoresheetInsert_MenuYearToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ScoresheetEdit_TotalsStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ScoresheetInsert_CountryGComboBox = New System.Windows.Forms.ComboBox()
        Me.ScoresheetInsert_CountryGLabel = New System.Windows.Forms.Label()
        Me.ScoresheetInsert_CountryRLabel = New System.Windows.Forms.Label()
        Me.ScoresheetInsert_CountryRTextBox = New System.Windows.Forms.TextBox()
        Me.ScoresheetInsert_PointsLabel = New System.Windows.Forms.Label()
        Me.ScoresheetInsert_PointsComboBox = New System.Windows.Forms.ComboBox()
        Me.ScoresheetInsert_OptionsParticipationGroupBox = New System.Windows.Forms.GroupBox()
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton = New System.Windows.Forms.RadioButton()
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton = New System.Windows.Forms.RadioButton()
        Me.ScoresheetInsert_OptionsTypeGroupBox = New System.Windows.Forms.GroupBox()
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton = New System.Windows.Forms.RadioButton()
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton = New System.Windows.Forms.RadioButton()
        Me.EditContest_ToolStrip.SuspendLayout()
        Me.ScoresheetEdit_TotalsStatusStrip.SuspendLayout()
        Me.ScoresheetInsert_OptionsParticipationGroupBox.SuspendLayout()
        Me.ScoresheetInsert_OptionsTypeGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'EditContest_ToolStrip
        '
        Me.EditContest_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScoresheetInsert_MenuCloseToolStripButton, Me.ScoresheetInsert_MenuSaveToolStripButton, Me.ScoresheetInsert_MenuAddAnotherToolStripButton, Me.ScoresheetInsert_MenuYearToolStripLabel})
        Me.EditContest_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EditContest_ToolStrip.Name = "EditContest_ToolStrip"
        Me.EditContest_ToolStrip.Size = New System.Drawing.Size(510, 39)
        Me.EditContest_ToolStrip.TabIndex = 3
        Me.EditContest_ToolStrip.Text = "ToolStrip1"
        '
        'ScoresheetInsert_MenuCloseToolStripButton
        '
        Me.ScoresheetInsert_MenuCloseToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ScoresheetInsert_MenuCloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ScoresheetInsert_MenuCloseToolStripButton.Image = My.Resources.Resources.ok32
        Me.ScoresheetInsert_MenuCloseToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ScoresheetInsert_MenuCloseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ScoresheetInsert_MenuCloseToolStripButton.Name = "ScoresheetInsert_MenuCloseToolStripButton"
        Me.ScoresheetInsert_MenuCloseToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ScoresheetInsert_MenuCloseToolStripButton.Text = "ToolStripButton1"
        '
        'ScoresheetInsert_MenuSaveToolStripButton
        '
        Me.ScoresheetInsert_MenuSaveToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ScoresheetInsert_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ScoresheetInsert_MenuSaveToolStripButton.Image = My.Resources.Resources.save32
        Me.ScoresheetInsert_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ScoresheetInsert_MenuSaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ScoresheetInsert_MenuSaveToolStripButton.Name = "ScoresheetInsert_MenuSaveToolStripButton"
        Me.ScoresheetInsert_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ScoresheetInsert_MenuSaveToolStripButton.Text = "ToolStripButton1"
        Me.ScoresheetInsert_MenuSaveToolStripButton.ToolTipText = "@@close"
        '
        'ScoresheetInsert_MenuAddAnotherToolStripButton
        '
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.CheckOnClick = True
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Image = My.Resources.Resources.add32
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Name = "ScoresheetInsert_MenuAddAnotherToolStripButton"
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Text = "ToolStripButton1"
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.ToolTipText = "@@addanother"
        '
        'ScoresheetInsert_MenuYearToolStripLabel
        '
        Me.ScoresheetInsert_MenuYearToolStripLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ScoresheetInsert_MenuYearToolStripLabel.ForeColor = System.Drawing.Color.Red
        Me.ScoresheetInsert_MenuYearToolStripLabel.Name = "ScoresheetInsert_MenuYearToolStripLabel"
        Me.ScoresheetInsert_MenuYearToolStripLabel.Size = New System.Drawing.Size(94, 36)
        Me.ScoresheetInsert_MenuYearToolStripLabel.Text = "ToolStripLabel1"
        '
        'ScoresheetEdit_TotalsStatusStrip
        '
        Me.ScoresheetEdit_TotalsStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel, Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel})
        Me.ScoresheetEdit_TotalsStatusStrip.Location = New System.Drawing.Point(0, 183)
        Me.ScoresheetEdit_TotalsStatusStrip.Name = "ScoresheetEdit_TotalsStatusStrip"
        Me.ScoresheetEdit_TotalsStatusStrip.Size = New System.Drawing.Size(510, 22)
        Me.ScoresheetEdit_TotalsStatusStrip.TabIndex = 5
        Me.ScoresheetEdit_TotalsStatusStrip.Text = "StatusStrip1"
        '
        'ScoresheetInsert_TotalReceivedToolStripStatusLabel
        '
        Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel.Name = "ScoresheetInsert_TotalReceivedToolStripStatusLabel"
        Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel.Size = New System.Drawing.Size(121, 17)
        Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel
        '
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Name = "ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel"
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Size = New System.Drawing.Size(374, 17)
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Spring = True
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ScoresheetInsert_CountryGComboBox
        '
        Me.ScoresheetInsert_CountryGComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ScoresheetInsert_CountryGComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ScoresheetInsert_CountryGComboBox.FormattingEnabled = True
        Me.ScoresheetInsert_CountryGComboBox.Location = New System.Drawing.Point(12, 55)
        Me.ScoresheetInsert_CountryGComboBox.Name = "ScoresheetInsert_CountryGComboBox"
        Me.ScoresheetInsert_CountryGComboBox.Size = New System.Drawing.Size(142, 21)
        Me.ScoresheetInsert_CountryGComboBox.TabIndex = 0
        '
        'ScoresheetInsert_CountryGLabel
        '
        Me.ScoresheetInsert_CountryGLabel.AutoSize = True
        Me.ScoresheetInsert_CountryGLabel.Location = New System.Drawing.Point(12, 39)
        Me.ScoresheetInsert_CountryGLabel.Name = "ScoresheetInsert_CountryGLabel"
        Me.ScoresheetInsert_CountryGLabel.Size = New System.Drawing.Size(84, 13)
        Me.ScoresheetInsert_CountryGLabel.TabIndex = 7
        Me.ScoresheetInsert_CountryGLabel.Text = "@@countrygive"
        '
        'ScoresheetInsert_CountryRLabel
        '
        Me.ScoresheetInsert_CountryRLabel.AutoSize = True
        Me.ScoresheetInsert_CountryRLabel.Location = New System.Drawing.Point(208, 39)
        Me.ScoresheetInsert_CountryRLabel.Name = "ScoresheetInsert_CountryRLabel"
        Me.ScoresheetInsert_CountryRLabel.Size = New System.Drawing.Size(105, 13)
        Me.ScoresheetInsert_CountryRLabel.TabIndex = 8
        Me.ScoresheetInsert_CountryRLabel.Text = "@@countryreceived"
        '
        'ScoresheetInsert_CountryRTextBox
        '
        Me.ScoresheetInsert_CountryRTextBox.Enabled = False
        Me.ScoresheetInsert_CountryRTextBox.Location = New System.Drawing.Point(211, 56)
        Me.ScoresheetInsert_CountryRTextBox.Name = "ScoresheetInsert_CountryRTextBox"
        Me.ScoresheetInsert_CountryRTextBox.Size = New System.Drawing.Size(142, 20)
        Me.ScoresheetInsert_CountryRTextBox.TabIndex = 1
        '
        'ScoresheetInsert_PointsLabel
        '
        Me.ScoresheetInsert_PointsLabel.AutoSize = True
        Me.ScoresheetInsert_PointsLabel.Location = New System.Drawing.Point(422, 39)
        Me.ScoresheetInsert_PointsLabel.Name = "ScoresheetInsert_PointsLabel"
        Me.ScoresheetInsert_PointsLabel.Size = New System.Drawing.Size(57, 13)
        Me.ScoresheetInsert_PointsLabel.TabIndex = 10
        Me.ScoresheetInsert_PointsLabel.Text = "@@points"
        '
        'ScoresheetInsert_PointsComboBox
        '
        Me.ScoresheetInsert_PointsComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ScoresheetInsert_PointsComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ScoresheetInsert_PointsComboBox.FormattingEnabled = True
        Me.ScoresheetInsert_PointsComboBox.Items.AddRange(New Object() {"12", "10", "8", "7", "6", "5", "4", "3", "2", "1"})
        Me.ScoresheetInsert_PointsComboBox.Location = New System.Drawing.Point(425, 56)
        Me.ScoresheetInsert_PointsComboBox.MaxLength = 2
        Me.ScoresheetInsert_PointsComboBox.Name = "ScoresheetInsert_PointsComboBox"
        Me.ScoresheetInsert_PointsComboBox.Size = New System.Drawing.Size(62, 21)
        Me.ScoresheetInsert_PointsComboBox.TabIndex = 2
        '
        'ScoresheetInsert_OptionsParticipationGroupBox
        '
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Controls.Add(Me.ScoresheetInsert_OptionsParticipationFinalRadioButton)
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Controls.Add(Me.ScoresheetInsert_OptionsParticipationSemiRadioButton)
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Location = New System.Drawing.Point(15, 82)
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Name = "ScoresheetInsert_OptionsParticipationGroupBox"
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Size = New System.Drawing.Size(142, 81)
        Me.ScoresheetInsert_OptionsParticipationGroupBox.TabIndex = 12
        Me.ScoresheetInsert_OptionsParticipationGroupBox.TabStop = False
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Text = "@@participation"
        '
        'ScoresheetInsert_OptionsParticipationFinalRadioButton
        '
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.AutoSize = True
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Location = New System.Drawing.Point(6, 51)
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Name = "ScoresheetInsert_OptionsParticipationFinalRadioButton"
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Size = New System.Drawing.Size(66, 17)
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.TabIndex = 1
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.TabStop = True
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Text = "@@final"
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.UseVisualStyleBackColor = True
        '
        'ScoresheetInsert_OptionsParticipationSemiRadioButton
        '
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.AutoSize = True
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Location = New System.Drawing.Point(6, 28)
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Name = "ScoresheetInsert_OptionsParticipationSemiRadioButton"
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Size = New System.Drawing.Size(87, 17)
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.TabIndex = 0
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.TabStop = True
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Text = "@@semifinal"
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.UseVisualStyleBackColor = True
        '
        'ScoresheetInsert_OptionsTypeGroupBox
        '
        Me.ScoresheetInsert_OptionsTypeGroupBox.Controls.Add(Me.ScoresheetInsert_OptionsTypeJuryRadioButton)
        Me.ScoresheetInsert_OptionsTypeGroupBox.Controls.Add(Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton)
        Me.ScoresheetInsert_OptionsTypeGroupBox.Location = New System.Drawing.Point(211, 82)
        Me.ScoresheetInsert_OptionsTypeGroupBox.Name = "ScoresheetInsert_OptionsTypeGroupBox"
        Me.ScoresheetInsert_OptionsTypeGroupBox.Size = New System.Drawing.Size(142, 81)
        Me.ScoresheetInsert_OptionsTypeGroupBox.TabIndex = 13
        Me.ScoresheetInsert_OptionsTypeGroupBox.TabStop = False
        Me.ScoresheetInsert_OptionsTypeGroupBox.Text = "@@source"
        '
        'ScoresheetInsert_OptionsTypeJuryRadioButton
        '
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.AutoSize = True
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Location = New System.Drawing.Point(6, 51)
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Name = "ScoresheetInsert_OptionsTypeJuryRadioButton"
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Size = New System.Drawing.Size(63, 17)
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.TabIndex = 1
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.TabStop = True
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Text = "@@jury"
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.UseVisualStyleBackColor = True
        '
        'ScoresheetInsert_OptionsTypeTelevotingRadioButton
        '
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.AutoSize = True
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Location = New System.Drawing.Point(6, 28)
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Name = "ScoresheetInsert_OptionsTypeTelevotingRadioButton"
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Size = New System.Drawing.Size(93, 17)
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.TabIndex = 0
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.TabStop = True
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Text = "@@televoting"
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.UseVisualStyleBackColor = True
        '
        'Edit_Scoresheet_Insert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 205)
        Me.Controls.Add(Me.ScoresheetInsert_OptionsTypeGroupBox)
        Me.Controls.Add(Me.ScoresheetInsert_OptionsParticipationGroupBox)
        Me.Controls.Add(Me.ScoresheetInsert_PointsComboBox)
        Me.Controls.Add(Me.ScoresheetInsert_PointsLabel)
        Me.Controls.Add(Me.ScoresheetInsert_CountryRTextBox)
        Me.Controls.Add(Me.ScoresheetInsert_CountryRLabel)
        Me.Controls.Add(Me.ScoresheetInsert_CountryGLabel)
        Me.Controls.Add(Me.ScoresheetInsert_CountryGComboBox)
        Me.Controls.Add(Me.ScoresheetEdit_TotalsStatusStrip)
        Me.Controls.Add(Me.EditContest_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Scoresheet_Insert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Scoresheet_Insert"
        Me.EditContest_ToolStrip.ResumeLayout(False)
        Me.EditContest_ToolStrip.PerformLayout()
        Me.ScoresheetEdit_TotalsStatusStrip.ResumeLayout(False)
        Me.ScoresheetEdit_TotalsStatusStrip.PerformLayout()
        Me.ScoresheetInsert_OptionsParticipationGroupBox.ResumeLayout(False)
        Me.ScoresheetInsert_OptionsParticipationGroupBox.PerformLayout()
        Me.ScoresheetInsert_OptionsTypeGroupBox.ResumeLayout(False)
        Me.ScoresheetInsert_OptionsTypeGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EditContest_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ScoresheetInsert_MenuSaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ScoresheetEdit_TotalsStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ScoresheetInsert_TotalReceivedToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ScoresheetInsert_CountryGComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ScoresheetInsert_CountryGLabel As System.Windows.Forms.Label
    Friend WithEvents ScoresheetInsert_CountryRLabel As System.Windows.Forms.Label
    Friend WithEvents ScoresheetInsert_CountryRTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScoresheetInsert_PointsLabel As System.Windows.Forms.Label
    Friend WithEvents ScoresheetInsert_PointsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ScoresheetInsert_OptionsParticipationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ScoresheetInsert_OptionsParticipationFinalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ScoresheetInsert_OptionsParticipationSemiRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ScoresheetInsert_OptionsTypeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ScoresheetInsert_OptionsTypeJuryRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ScoresheetInsert_OptionsTypeTelevotingRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ScoresheetInsert_MenuAddAnotherToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ScoresheetInsert_MenuYearToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ScoresheetInsert_MenuCloseToolStripButton As System.Windows.Forms.ToolStripButton
End Class
