<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchData))
        Me.SearchData_TotalStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.SearchData_TotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SearchData_FilterOptionsAndListSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.SearchData_FilterOptionsAndButtonSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.SearchData_CriteriaListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchData_OptionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.SearchData_CriteriaAddAsAndToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchData_CriteriaAddAsOrToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchData_CriteriaDeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchData_FilterGroup = New System.Windows.Forms.GroupBox()
        Me.SearchData_CriteriaFieldLabel = New System.Windows.Forms.Label()
        Me.SearchData_CriteriaFieldList = New System.Windows.Forms.ComboBox()
        Me.SearchData_CriteriaValueLabel = New System.Windows.Forms.Label()
        Me.SearchData_CriteriaValueList = New System.Windows.Forms.ComboBox()
        Me.SearchData_CriteriaComparisonLabel = New System.Windows.Forms.Label()
        Me.SearchData_CriteriaComparisonList = New System.Windows.Forms.ComboBox()
        Me.SearchData_SearchButton = New System.Windows.Forms.Button()
        Me.SearchData_ResultsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchData_TotalStatusStrip.SuspendLayout()
        CType(Me.SearchData_FilterOptionsAndListSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel1.SuspendLayout()
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel2.SuspendLayout()
        Me.SearchData_FilterOptionsAndListSplitContainer.SuspendLayout()
        CType(Me.SearchData_FilterOptionsAndButtonSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.SuspendLayout()
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel2.SuspendLayout()
        Me.SearchData_FilterOptionsAndButtonSplitContainer.SuspendLayout()
        Me.SearchData_OptionsToolStrip.SuspendLayout()
        Me.SearchData_FilterGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'SearchData_TotalStatusStrip
        '
        Me.SearchData_TotalStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchData_TotalToolStripStatusLabel})
        Me.SearchData_TotalStatusStrip.Location = New System.Drawing.Point(0, 404)
        Me.SearchData_TotalStatusStrip.Name = "SearchData_TotalStatusStrip"
        Me.SearchData_TotalStatusStrip.Size = New System.Drawing.Size(934, 22)
        Me.SearchData_TotalStatusStrip.TabIndex = 0
        Me.SearchData_TotalStatusStrip.Text = "StatusStrip1"
        '
        'SearchData_TotalToolStripStatusLabel
        '
        Me.SearchData_TotalToolStripStatusLabel.Name = "SearchData_TotalToolStripStatusLabel"
        Me.SearchData_TotalToolStripStatusLabel.Size = New System.Drawing.Size(919, 17)
        Me.SearchData_TotalToolStripStatusLabel.Spring = True
        Me.SearchData_TotalToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SearchData_FilterOptionsAndListSplitContainer
        '
        Me.SearchData_FilterOptionsAndListSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchData_FilterOptionsAndListSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SearchData_FilterOptionsAndListSplitContainer.IsSplitterFixed = True
        Me.SearchData_FilterOptionsAndListSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.SearchData_FilterOptionsAndListSplitContainer.Name = "SearchData_FilterOptionsAndListSplitContainer"
        '
        'SearchData_FilterOptionsAndListSplitContainer.Panel1
        '
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel1.Controls.Add(Me.SearchData_FilterOptionsAndButtonSplitContainer)
        '
        'SearchData_FilterOptionsAndListSplitContainer.Panel2
        '
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel2.Controls.Add(Me.SearchData_ResultsListView)
        Me.SearchData_FilterOptionsAndListSplitContainer.Size = New System.Drawing.Size(934, 404)
        Me.SearchData_FilterOptionsAndListSplitContainer.SplitterDistance = 416
        Me.SearchData_FilterOptionsAndListSplitContainer.TabIndex = 1
        '
        'SearchData_FilterOptionsAndButtonSplitContainer
        '
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchData_FilterOptionsAndButtonSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SearchData_FilterOptionsAndButtonSplitContainer.IsSplitterFixed = True
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Name = "SearchData_FilterOptionsAndButtonSplitContainer"
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SearchData_FilterOptionsAndButtonSplitContainer.Panel1
        '
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.Controls.Add(Me.SearchData_CriteriaListView)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.Controls.Add(Me.SearchData_OptionsToolStrip)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.Controls.Add(Me.SearchData_FilterGroup)
        '
        'SearchData_FilterOptionsAndButtonSplitContainer.Panel2
        '
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel2.Controls.Add(Me.SearchData_SearchButton)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Size = New System.Drawing.Size(416, 404)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.SplitterDistance = 346
        Me.SearchData_FilterOptionsAndButtonSplitContainer.TabIndex = 0
        '
        'SearchData_CriteriaListView
        '
        Me.SearchData_CriteriaListView.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.SearchData_CriteriaListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.SearchData_CriteriaListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchData_CriteriaListView.FullRowSelect = True
        Me.SearchData_CriteriaListView.GridLines = True
        Me.SearchData_CriteriaListView.Location = New System.Drawing.Point(0, 83)
        Me.SearchData_CriteriaListView.Name = "SearchData_CriteriaListView"
        Me.SearchData_CriteriaListView.Size = New System.Drawing.Size(416, 263)
        Me.SearchData_CriteriaListView.TabIndex = 8
        Me.SearchData_CriteriaListView.UseCompatibleStateImageBehavior = False
        Me.SearchData_CriteriaListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "@@andor"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "@@field"
        Me.ColumnHeader2.Width = 111
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "@@comparison"
        Me.ColumnHeader3.Width = 111
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "@@value"
        '
        'SearchData_OptionsToolStrip
        '
        Me.SearchData_OptionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchData_CriteriaAddAsAndToolStripButton, Me.SearchData_CriteriaAddAsOrToolStripButton, Me.ToolStripSeparator1, Me.SearchData_CriteriaDeleteToolStripButton})
        Me.SearchData_OptionsToolStrip.Location = New System.Drawing.Point(0, 58)
        Me.SearchData_OptionsToolStrip.Name = "SearchData_OptionsToolStrip"
        Me.SearchData_OptionsToolStrip.Size = New System.Drawing.Size(416, 25)
        Me.SearchData_OptionsToolStrip.TabIndex = 9
        Me.SearchData_OptionsToolStrip.Text = "ToolStrip2"
        '
        'SearchData_CriteriaAddAsAndToolStripButton
        '
        Me.SearchData_CriteriaAddAsAndToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchData_CriteriaAddAsAndToolStripButton.Image = My.Resources.Resources.add16
        Me.SearchData_CriteriaAddAsAndToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchData_CriteriaAddAsAndToolStripButton.Name = "SearchData_CriteriaAddAsAndToolStripButton"
        Me.SearchData_CriteriaAddAsAndToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchData_CriteriaAddAsAndToolStripButton.Text = "ToolStripButton1"
        Me.SearchData_CriteriaAddAsAndToolStripButton.ToolTipText = "@@addasandcondition"
        '
        'SearchData_CriteriaAddAsOrToolStripButton
        '
        Me.SearchData_CriteriaAddAsOrToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchData_CriteriaAddAsOrToolStripButton.Image = My.Resources.Resources.add16
        Me.SearchData_CriteriaAddAsOrToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchData_CriteriaAddAsOrToolStripButton.Name = "SearchData_CriteriaAddAsOrToolStripButton"
        Me.SearchData_CriteriaAddAsOrToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchData_CriteriaAddAsOrToolStripButton.Text = "ToolStripButton1"
        Me.SearchData_CriteriaAddAsOrToolStripButton.ToolTipText = "@@addasor"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SearchData_CriteriaDeleteToolStripButton
        '
        Me.SearchData_CriteriaDeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchData_CriteriaDeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.SearchData_CriteriaDeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchData_CriteriaDeleteToolStripButton.Name = "SearchData_CriteriaDeleteToolStripButton"
        Me.SearchData_CriteriaDeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SearchData_CriteriaDeleteToolStripButton.Text = "ToolStripButton2"
        Me.SearchData_CriteriaDeleteToolStripButton.ToolTipText = "@@delete"
        '
        'SearchData_FilterGroup
        '
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaFieldLabel)
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaFieldList)
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaValueLabel)
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaValueList)
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaComparisonLabel)
        Me.SearchData_FilterGroup.Controls.Add(Me.SearchData_CriteriaComparisonList)
        Me.SearchData_FilterGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchData_FilterGroup.Location = New System.Drawing.Point(0, 0)
        Me.SearchData_FilterGroup.Name = "SearchData_FilterGroup"
        Me.SearchData_FilterGroup.Size = New System.Drawing.Size(416, 58)
        Me.SearchData_FilterGroup.TabIndex = 7
        Me.SearchData_FilterGroup.TabStop = False
        Me.SearchData_FilterGroup.Text = "@@filteroptions"
        '
        'SearchData_CriteriaFieldLabel
        '
        Me.SearchData_CriteriaFieldLabel.AutoSize = True
        Me.SearchData_CriteriaFieldLabel.Location = New System.Drawing.Point(6, 16)
        Me.SearchData_CriteriaFieldLabel.Name = "SearchData_CriteriaFieldLabel"
        Me.SearchData_CriteriaFieldLabel.Size = New System.Drawing.Size(48, 13)
        Me.SearchData_CriteriaFieldLabel.TabIndex = 7
        Me.SearchData_CriteriaFieldLabel.Text = "@@field"
        '
        'SearchData_CriteriaFieldList
        '
        Me.SearchData_CriteriaFieldList.DropDownHeight = 130
        Me.SearchData_CriteriaFieldList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchData_CriteriaFieldList.FormattingEnabled = True
        Me.SearchData_CriteriaFieldList.IntegralHeight = False
        Me.SearchData_CriteriaFieldList.Items.AddRange(New Object() {"Artist", "Composer", "Country", "Lyricist", "Picture", "Points (semifinal)", "Points (final)", "Position (semifinal)", "Position (Final)", "Rate", "Song Title", "Sound", "Type", "Video", "Year"})
        Me.SearchData_CriteriaFieldList.Location = New System.Drawing.Point(6, 31)
        Me.SearchData_CriteriaFieldList.Name = "SearchData_CriteriaFieldList"
        Me.SearchData_CriteriaFieldList.Size = New System.Drawing.Size(142, 21)
        Me.SearchData_CriteriaFieldList.TabIndex = 6
        '
        'SearchData_CriteriaValueLabel
        '
        Me.SearchData_CriteriaValueLabel.AutoSize = True
        Me.SearchData_CriteriaValueLabel.Location = New System.Drawing.Point(251, 16)
        Me.SearchData_CriteriaValueLabel.Name = "SearchData_CriteriaValueLabel"
        Me.SearchData_CriteriaValueLabel.Size = New System.Drawing.Size(55, 13)
        Me.SearchData_CriteriaValueLabel.TabIndex = 3
        Me.SearchData_CriteriaValueLabel.Text = "@@value"
        '
        'SearchData_CriteriaValueList
        '
        Me.SearchData_CriteriaValueList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.SearchData_CriteriaValueList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SearchData_CriteriaValueList.FormattingEnabled = True
        Me.SearchData_CriteriaValueList.Location = New System.Drawing.Point(254, 32)
        Me.SearchData_CriteriaValueList.Name = "SearchData_CriteriaValueList"
        Me.SearchData_CriteriaValueList.Size = New System.Drawing.Size(156, 21)
        Me.SearchData_CriteriaValueList.TabIndex = 2
        '
        'SearchData_CriteriaComparisonLabel
        '
        Me.SearchData_CriteriaComparisonLabel.AutoSize = True
        Me.SearchData_CriteriaComparisonLabel.Location = New System.Drawing.Point(151, 16)
        Me.SearchData_CriteriaComparisonLabel.Name = "SearchData_CriteriaComparisonLabel"
        Me.SearchData_CriteriaComparisonLabel.Size = New System.Drawing.Size(83, 13)
        Me.SearchData_CriteriaComparisonLabel.TabIndex = 1
        Me.SearchData_CriteriaComparisonLabel.Text = "@@comparison"
        '
        'SearchData_CriteriaComparisonList
        '
        Me.SearchData_CriteriaComparisonList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchData_CriteriaComparisonList.FormattingEnabled = True
        Me.SearchData_CriteriaComparisonList.Location = New System.Drawing.Point(154, 32)
        Me.SearchData_CriteriaComparisonList.Name = "SearchData_CriteriaComparisonList"
        Me.SearchData_CriteriaComparisonList.Size = New System.Drawing.Size(94, 21)
        Me.SearchData_CriteriaComparisonList.TabIndex = 0
        '
        'SearchData_SearchButton
        '
        Me.SearchData_SearchButton.Image = My.Resources.Resources.search32
        Me.SearchData_SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchData_SearchButton.Location = New System.Drawing.Point(132, 2)
        Me.SearchData_SearchButton.Name = "SearchData_SearchButton"
        Me.SearchData_SearchButton.Size = New System.Drawing.Size(150, 47)
        Me.SearchData_SearchButton.TabIndex = 0
        Me.SearchData_SearchButton.Text = "@@search"
        Me.SearchData_SearchButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SearchData_SearchButton.UseVisualStyleBackColor = True
        '
        'SearchData_ResultsListView
        '
        Me.SearchData_ResultsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.SearchData_ResultsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchData_ResultsListView.FullRowSelect = True
        Me.SearchData_ResultsListView.GridLines = True
        Me.SearchData_ResultsListView.Location = New System.Drawing.Point(0, 0)
        Me.SearchData_ResultsListView.MultiSelect = False
        Me.SearchData_ResultsListView.Name = "SearchData_ResultsListView"
        Me.SearchData_ResultsListView.Size = New System.Drawing.Size(514, 404)
        Me.SearchData_ResultsListView.TabIndex = 1
        Me.SearchData_ResultsListView.UseCompatibleStateImageBehavior = False
        Me.SearchData_ResultsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "@@year"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "@@country"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "@@songtitle"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "@@artists"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "@@composers"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "@@lyricists"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "@@pointssemifinal"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "@@pointsfinal"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Index"
        Me.ColumnHeader13.Width = 0
        '
        'SearchData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 426)
        Me.Controls.Add(Me.SearchData_FilterOptionsAndListSplitContainer)
        Me.Controls.Add(Me.SearchData_TotalStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SearchData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SearchData"
        Me.SearchData_TotalStatusStrip.ResumeLayout(False)
        Me.SearchData_TotalStatusStrip.PerformLayout()
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel1.ResumeLayout(False)
        Me.SearchData_FilterOptionsAndListSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SearchData_FilterOptionsAndListSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchData_FilterOptionsAndListSplitContainer.ResumeLayout(False)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.ResumeLayout(False)
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel1.PerformLayout()
        Me.SearchData_FilterOptionsAndButtonSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SearchData_FilterOptionsAndButtonSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchData_FilterOptionsAndButtonSplitContainer.ResumeLayout(False)
        Me.SearchData_OptionsToolStrip.ResumeLayout(False)
        Me.SearchData_OptionsToolStrip.PerformLayout()
        Me.SearchData_FilterGroup.ResumeLayout(False)
        Me.SearchData_FilterGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SearchData_TotalStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents SearchData_FilterOptionsAndListSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents SearchData_FilterOptionsAndButtonSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents SearchData_SearchButton As System.Windows.Forms.Button
    Friend WithEvents SearchData_FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SearchData_CriteriaFieldLabel As System.Windows.Forms.Label
    Friend WithEvents SearchData_CriteriaFieldList As System.Windows.Forms.ComboBox
    Friend WithEvents SearchData_CriteriaValueLabel As System.Windows.Forms.Label
    Friend WithEvents SearchData_CriteriaValueList As System.Windows.Forms.ComboBox
    Friend WithEvents SearchData_CriteriaComparisonLabel As System.Windows.Forms.Label
    Friend WithEvents SearchData_CriteriaComparisonList As System.Windows.Forms.ComboBox
    Friend WithEvents SearchData_CriteriaListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchData_ResultsListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchData_OptionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SearchData_CriteriaAddAsAndToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchData_CriteriaAddAsOrToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchData_CriteriaDeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SearchData_TotalToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
