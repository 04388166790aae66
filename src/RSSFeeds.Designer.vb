<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSFeeds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSFeeds))
        Me.RSSTabControl = New System.Windows.Forms.TabControl()
        Me.BBC_TabPage = New System.Windows.Forms.TabPage()
        Me.Feeds_BBCListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RSSImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.RSSToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RSSStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.RSSToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RSSTabControl.SuspendLayout()
        Me.BBC_TabPage.SuspendLayout()
        Me.RSSToolStrip.SuspendLayout()
        Me.RSSStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'RSSTabControl
        '
        Me.RSSTabControl.Controls.Add(Me.BBC_TabPage)
        Me.RSSTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSSTabControl.ImageList = Me.RSSImageList
        Me.RSSTabControl.Location = New System.Drawing.Point(0, 39)
        Me.RSSTabControl.Name = "RSSTabControl"
        Me.RSSTabControl.SelectedIndex = 0
        Me.RSSTabControl.Size = New System.Drawing.Size(672, 440)
        Me.RSSTabControl.TabIndex = 0
        '
        'BBC_TabPage
        '
        Me.BBC_TabPage.Controls.Add(Me.Feeds_BBCListView)
        Me.BBC_TabPage.ImageIndex = 1
        Me.BBC_TabPage.Location = New System.Drawing.Point(4, 39)
        Me.BBC_TabPage.Name = "BBC_TabPage"
        Me.BBC_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.BBC_TabPage.Size = New System.Drawing.Size(664, 397)
        Me.BBC_TabPage.TabIndex = 0
        Me.BBC_TabPage.Text = "TabPage1"
        Me.BBC_TabPage.UseVisualStyleBackColor = True
        '
        'Feeds_BBCListView
        '
        Me.Feeds_BBCListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Feeds_BBCListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Feeds_BBCListView.FullRowSelect = True
        Me.Feeds_BBCListView.GridLines = True
        Me.Feeds_BBCListView.LargeImageList = Me.RSSImageList
        Me.Feeds_BBCListView.Location = New System.Drawing.Point(3, 3)
        Me.Feeds_BBCListView.Name = "Feeds_BBCListView"
        Me.Feeds_BBCListView.Size = New System.Drawing.Size(658, 391)
        Me.Feeds_BBCListView.TabIndex = 0
        Me.Feeds_BBCListView.UseCompatibleStateImageBehavior = False
        Me.Feeds_BBCListView.View = System.Windows.Forms.View.Tile
        '
        'RSSImageList
        '
        Me.RSSImageList.ImageStream = CType(resources.GetObject("RSSImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.RSSImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.RSSImageList.Images.SetKeyName(0, "rss32.png")
        Me.RSSImageList.Images.SetKeyName(1, "bbc32.png")
        '
        'RSSToolStrip
        '
        Me.RSSToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.RSSToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripButton})
        Me.RSSToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.RSSToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.RSSToolStrip.Name = "RSSToolStrip"
        Me.RSSToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.RSSToolStrip.Size = New System.Drawing.Size(672, 39)
        Me.RSSToolStrip.TabIndex = 8
        Me.RSSToolStrip.Text = "ToolStrip"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExitToolStripButton.Image = My.Resources.Resources.ok32
        Me.ExitToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ExitToolStripButton.Text = "ToolStripButton1"
        '
        'RSSStatusStrip
        '
        Me.RSSStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RSSToolStripStatusLabel})
        Me.RSSStatusStrip.Location = New System.Drawing.Point(0, 479)
        Me.RSSStatusStrip.Name = "RSSStatusStrip"
        Me.RSSStatusStrip.Size = New System.Drawing.Size(672, 22)
        Me.RSSStatusStrip.TabIndex = 9
        Me.RSSStatusStrip.Text = "StatusStrip1"
        '
        'RSSToolStripStatusLabel
        '
        Me.RSSToolStripStatusLabel.Name = "RSSToolStripStatusLabel"
        Me.RSSToolStripStatusLabel.Size = New System.Drawing.Size(121, 17)
        Me.RSSToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'RSSFeeds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 501)
        Me.Controls.Add(Me.RSSTabControl)
        Me.Controls.Add(Me.RSSToolStrip)
        Me.Controls.Add(Me.RSSStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RSSFeeds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RSSFeeds"
        Me.RSSTabControl.ResumeLayout(False)
        Me.BBC_TabPage.ResumeLayout(False)
        Me.RSSToolStrip.ResumeLayout(False)
        Me.RSSToolStrip.PerformLayout()
        Me.RSSStatusStrip.ResumeLayout(False)
        Me.RSSStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RSSTabControl As System.Windows.Forms.TabControl
    Friend WithEvents BBC_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents RSSToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RSSStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents RSSToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Feeds_BBCListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RSSImageList As System.Windows.Forms.ImageList
End Class
