<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Translation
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
        Me.Translation_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Translation_MenuSaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Translation_MenuCloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Translation_LinesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Translation_TextLabel = New System.Windows.Forms.Label()
        Me.Translation_TextBox = New System.Windows.Forms.TextBox()
        Me.Translation_ApplyButton = New System.Windows.Forms.Button()
        Me.Translation_NewIDLabel = New System.Windows.Forms.Label()
        Me.Translation_NewIDTextBox = New System.Windows.Forms.TextBox()
        Me.Translation_AddButton = New System.Windows.Forms.Button()
        Me.Translation_ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Translation_ToolStrip
        '
        Me.Translation_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Translation_MenuSaveToolStripButton, Me.Translation_MenuCloseToolStripButton})
        Me.Translation_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.Translation_ToolStrip.Name = "Translation_ToolStrip"
        Me.Translation_ToolStrip.Size = New System.Drawing.Size(640, 39)
        Me.Translation_ToolStrip.TabIndex = 0
        '
        'Translation_MenuSaveToolStripButton
        '
        Me.Translation_MenuSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Translation_MenuSaveToolStripButton.Image = My.Resources.Resources.save32
        Me.Translation_MenuSaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Translation_MenuSaveToolStripButton.Name = "Translation_MenuSaveToolStripButton"
        Me.Translation_MenuSaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Translation_MenuSaveToolStripButton.Text = "@@save"
        '
        'Translation_MenuCloseToolStripButton
        '
        Me.Translation_MenuCloseToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Translation_MenuCloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Translation_MenuCloseToolStripButton.Image = My.Resources.Resources.ok32
        Me.Translation_MenuCloseToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Translation_MenuCloseToolStripButton.Name = "Translation_MenuCloseToolStripButton"
        Me.Translation_MenuCloseToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Translation_MenuCloseToolStripButton.Text = "@@close"
        '
        'Translation_LinesListView
        '
        Me.Translation_LinesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Translation_LinesListView.FullRowSelect = True
        Me.Translation_LinesListView.HideSelection = False
        Me.Translation_LinesListView.Location = New System.Drawing.Point(12, 46)
        Me.Translation_LinesListView.MultiSelect = False
        Me.Translation_LinesListView.Name = "Translation_LinesListView"
        Me.Translation_LinesListView.Size = New System.Drawing.Size(616, 300)
        Me.Translation_LinesListView.TabIndex = 1
        Me.Translation_LinesListView.UseCompatibleStateImageBehavior = False
        Me.Translation_LinesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 210
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 210
        '
        'Translation_TextLabel
        '
        Me.Translation_TextLabel.AutoSize = True
        Me.Translation_TextLabel.Location = New System.Drawing.Point(12, 356)
        Me.Translation_TextLabel.Name = "Translation_TextLabel"
        Me.Translation_TextLabel.Size = New System.Drawing.Size(60, 13)
        Me.Translation_TextLabel.TabIndex = 2
        Me.Translation_TextLabel.Text = "@@value"
        '
        'Translation_TextBox
        '
        Me.Translation_TextBox.Location = New System.Drawing.Point(110, 353)
        Me.Translation_TextBox.Name = "Translation_TextBox"
        Me.Translation_TextBox.Size = New System.Drawing.Size(418, 20)
        Me.Translation_TextBox.TabIndex = 3
        '
        'Translation_ApplyButton
        '
        Me.Translation_ApplyButton.Location = New System.Drawing.Point(538, 351)
        Me.Translation_ApplyButton.Name = "Translation_ApplyButton"
        Me.Translation_ApplyButton.Size = New System.Drawing.Size(90, 23)
        Me.Translation_ApplyButton.TabIndex = 4
        Me.Translation_ApplyButton.Text = "@@edit"
        Me.Translation_ApplyButton.UseVisualStyleBackColor = True
        '
        'Translation_NewIDLabel
        '
        Me.Translation_NewIDLabel.AutoSize = True
        Me.Translation_NewIDLabel.Location = New System.Drawing.Point(12, 386)
        Me.Translation_NewIDLabel.Name = "Translation_NewIDLabel"
        Me.Translation_NewIDLabel.Size = New System.Drawing.Size(60, 13)
        Me.Translation_NewIDLabel.TabIndex = 5
        Me.Translation_NewIDLabel.Text = "@@id"
        '
        'Translation_NewIDTextBox
        '
        Me.Translation_NewIDTextBox.Location = New System.Drawing.Point(110, 383)
        Me.Translation_NewIDTextBox.Name = "Translation_NewIDTextBox"
        Me.Translation_NewIDTextBox.Size = New System.Drawing.Size(418, 20)
        Me.Translation_NewIDTextBox.TabIndex = 6
        '
        'Translation_AddButton
        '
        Me.Translation_AddButton.Location = New System.Drawing.Point(538, 381)
        Me.Translation_AddButton.Name = "Translation_AddButton"
        Me.Translation_AddButton.Size = New System.Drawing.Size(90, 23)
        Me.Translation_AddButton.TabIndex = 7
        Me.Translation_AddButton.Text = "@@add"
        Me.Translation_AddButton.UseVisualStyleBackColor = True
        '
        'Translation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 416)
        Me.Controls.Add(Me.Translation_AddButton)
        Me.Controls.Add(Me.Translation_NewIDTextBox)
        Me.Controls.Add(Me.Translation_NewIDLabel)
        Me.Controls.Add(Me.Translation_ApplyButton)
        Me.Controls.Add(Me.Translation_TextBox)
        Me.Controls.Add(Me.Translation_TextLabel)
        Me.Controls.Add(Me.Translation_LinesListView)
        Me.Controls.Add(Me.Translation_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Translation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Translation"
        Me.Translation_ToolStrip.ResumeLayout(False)
        Me.Translation_ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Translation_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Translation_MenuSaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Translation_MenuCloseToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Translation_LinesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Translation_TextLabel As System.Windows.Forms.Label
    Friend WithEvents Translation_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Translation_ApplyButton As System.Windows.Forms.Button
    Friend WithEvents Translation_NewIDLabel As System.Windows.Forms.Label
    Friend WithEvents Translation_NewIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Translation_AddButton As System.Windows.Forms.Button
End Class
