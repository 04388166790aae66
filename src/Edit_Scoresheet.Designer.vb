<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Scoresheet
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
        Me.Scoresheet_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Scoresheet_MenuInsertToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Scoresheet_MenuEditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Scoresheet_MenuCloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Scoresheet_MenuYearToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.Scoresheet_SplitContainer = New System.Windows.Forms.SplitContainer()
        Me.Scoresheet_CountriesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Scoresheet_VotesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Scoresheet_ToolStrip.SuspendLayout()
        Me.Scoresheet_SplitContainer.Panel1.SuspendLayout()
        Me.Scoresheet_SplitContainer.Panel2.SuspendLayout()
        Me.Scoresheet_SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Scoresheet_ToolStrip
        '
        Me.Scoresheet_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Scoresheet_MenuInsertToolStripButton, Me.Scoresheet_MenuEditToolStripButton, Me.Scoresheet_MenuCloseToolStripButton, Me.Scoresheet_MenuYearToolStripLabel})
        Me.Scoresheet_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.Scoresheet_ToolStrip.Name = "Scoresheet_ToolStrip"
        Me.Scoresheet_ToolStrip.Size = New System.Drawing.Size(640, 39)
        Me.Scoresheet_ToolStrip.TabIndex = 0
        '
        'Scoresheet_MenuInsertToolStripButton
        '
        Me.Scoresheet_MenuInsertToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Scoresheet_MenuInsertToolStripButton.Image = My.Resources.Resources.add32
        Me.Scoresheet_MenuInsertToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Scoresheet_MenuInsertToolStripButton.Name = "Scoresheet_MenuInsertToolStripButton"
        Me.Scoresheet_MenuInsertToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Scoresheet_MenuInsertToolStripButton.Text = "@@add"
        '
        'Scoresheet_MenuEditToolStripButton
        '
        Me.Scoresheet_MenuEditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Scoresheet_MenuEditToolStripButton.Image = My.Resources.Resources.edit32
        Me.Scoresheet_MenuEditToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Scoresheet_MenuEditToolStripButton.Name = "Scoresheet_MenuEditToolStripButton"
        Me.Scoresheet_MenuEditToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Scoresheet_MenuEditToolStripButton.Text = "@@edit"
        '
        'Scoresheet_MenuCloseToolStripButton
        '
        Me.Scoresheet_MenuCloseToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Scoresheet_MenuCloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Scoresheet_MenuCloseToolStripButton.Image = My.Resources.Resources.ok32
        Me.Scoresheet_MenuCloseToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Scoresheet_MenuCloseToolStripButton.Name = "Scoresheet_MenuCloseToolStripButton"
        Me.Scoresheet_MenuCloseToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Scoresheet_MenuCloseToolStripButton.Text = "@@close"
        '
        'Scoresheet_MenuYearToolStripLabel
        '
        Me.Scoresheet_MenuYearToolStripLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Scoresheet_MenuYearToolStripLabel.Name = "Scoresheet_MenuYearToolStripLabel"
        Me.Scoresheet_MenuYearToolStripLabel.Size = New System.Drawing.Size(0, 36)
        '
        'Scoresheet_SplitContainer
        '
        Me.Scoresheet_SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scoresheet_SplitContainer.Location = New System.Drawing.Point(0, 39)
        Me.Scoresheet_SplitContainer.Name = "Scoresheet_SplitContainer"
        Me.Scoresheet_SplitContainer.Panel1.Controls.Add(Me.Scoresheet_CountriesListView)
        Me.Scoresheet_SplitContainer.Panel2.Controls.Add(Me.Scoresheet_VotesListView)
        Me.Scoresheet_SplitContainer.Size = New System.Drawing.Size(640, 401)
        Me.Scoresheet_SplitContainer.SplitterDistance = 300
        Me.Scoresheet_SplitContainer.TabIndex = 1
        '
        'Scoresheet_CountriesListView
        '
        Me.Scoresheet_CountriesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Scoresheet_CountriesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scoresheet_CountriesListView.FullRowSelect = True
        Me.Scoresheet_CountriesListView.HideSelection = False
        Me.Scoresheet_CountriesListView.MultiSelect = False
        Me.Scoresheet_CountriesListView.Name = "Scoresheet_CountriesListView"
        Me.Scoresheet_CountriesListView.TabIndex = 0
        Me.Scoresheet_CountriesListView.UseCompatibleStateImageBehavior = False
        Me.Scoresheet_CountriesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 70
        '
        'Scoresheet_VotesListView
        '
        Me.Scoresheet_VotesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.Scoresheet_VotesListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scoresheet_VotesListView.FullRowSelect = True
        Me.Scoresheet_VotesListView.HideSelection = False
        Me.Scoresheet_VotesListView.MultiSelect = False
        Me.Scoresheet_VotesListView.Name = "Scoresheet_VotesListView"
        Me.Scoresheet_VotesListView.TabIndex = 0
        Me.Scoresheet_VotesListView.UseCompatibleStateImageBehavior = False
        Me.Scoresheet_VotesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 130
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 70
        '
        'Edit_Scoresheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.Scoresheet_SplitContainer)
        Me.Controls.Add(Me.Scoresheet_ToolStrip)
        Me.MinimizeBox = False
        Me.Name = "Edit_Scoresheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Scoresheet"
        Me.Scoresheet_ToolStrip.ResumeLayout(False)
        Me.Scoresheet_ToolStrip.PerformLayout()
        Me.Scoresheet_SplitContainer.Panel1.ResumeLayout(False)
        Me.Scoresheet_SplitContainer.Panel2.ResumeLayout(False)
        Me.Scoresheet_SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Scoresheet_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Scoresheet_MenuInsertToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Scoresheet_MenuEditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Scoresheet_MenuCloseToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Scoresheet_MenuYearToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Scoresheet_SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents Scoresheet_CountriesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Scoresheet_VotesListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
End Class
