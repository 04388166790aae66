<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Entry_SearchName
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
        Me.SearchName_ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.SearchName_MenuNewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchName_MenuOKToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SearchName_SearchLabel = New System.Windows.Forms.Label()
        Me.SearchName_SearchTextBox = New System.Windows.Forms.TextBox()
        Me.SearchName_ResultsListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchName_StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.SearchName_TotalToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SearchName_ToolStrip.SuspendLayout()
        Me.SearchName_StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'SearchName_ToolStrip
        '
        Me.SearchName_ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchName_MenuNewToolStripButton, Me.SearchName_MenuOKToolStripButton})
        Me.SearchName_ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.SearchName_ToolStrip.Name = "SearchName_ToolStrip"
        Me.SearchName_ToolStrip.Size = New System.Drawing.Size(384, 39)
        Me.SearchName_ToolStrip.TabIndex = 3
        '
        'SearchName_MenuNewToolStripButton
        '
        Me.SearchName_MenuNewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchName_MenuNewToolStripButton.Image = My.Resources.Resources.add32
        Me.SearchName_MenuNewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchName_MenuNewToolStripButton.Name = "SearchName_MenuNewToolStripButton"
        Me.SearchName_MenuNewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SearchName_MenuNewToolStripButton.Text = "@@newname"
        '
        'SearchName_MenuOKToolStripButton
        '
        Me.SearchName_MenuOKToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SearchName_MenuOKToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchName_MenuOKToolStripButton.Image = My.Resources.Resources.ok32
        Me.SearchName_MenuOKToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchName_MenuOKToolStripButton.Name = "SearchName_MenuOKToolStripButton"
        Me.SearchName_MenuOKToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SearchName_MenuOKToolStripButton.Text = "@@ok"
        '
        'SearchName_SearchLabel
        '
        Me.SearchName_SearchLabel.AutoSize = True
        Me.SearchName_SearchLabel.Location = New System.Drawing.Point(12, 48)
        Me.SearchName_SearchLabel.Name = "SearchName_SearchLabel"
        Me.SearchName_SearchLabel.Size = New System.Drawing.Size(60, 13)
        Me.SearchName_SearchLabel.TabIndex = 0
        Me.SearchName_SearchLabel.Text = "@@searchname"
        '
        'SearchName_SearchTextBox
        '
        Me.SearchName_SearchTextBox.Location = New System.Drawing.Point(12, 64)
        Me.SearchName_SearchTextBox.Name = "SearchName_SearchTextBox"
        Me.SearchName_SearchTextBox.Size = New System.Drawing.Size(360, 20)
        Me.SearchName_SearchTextBox.TabIndex = 1
        '
        'SearchName_ResultsListView
        '
        Me.SearchName_ResultsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.SearchName_ResultsListView.FullRowSelect = True
        Me.SearchName_ResultsListView.HideSelection = False
        Me.SearchName_ResultsListView.Location = New System.Drawing.Point(12, 92)
        Me.SearchName_ResultsListView.MultiSelect = False
        Me.SearchName_ResultsListView.Name = "SearchName_ResultsListView"
        Me.SearchName_ResultsListView.Size = New System.Drawing.Size(360, 260)
        Me.SearchName_ResultsListView.TabIndex = 2
        Me.SearchName_ResultsListView.UseCompatibleStateImageBehavior = False
        Me.SearchName_ResultsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 170
        '
        'SearchName_StatusStrip
        '
        Me.SearchName_StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchName_TotalToolStripStatusLabel})
        Me.SearchName_StatusStrip.Location = New System.Drawing.Point(0, 362)
        Me.SearchName_StatusStrip.Name = "SearchName_StatusStrip"
        Me.SearchName_StatusStrip.Size = New System.Drawing.Size(384, 22)
        Me.SearchName_StatusStrip.TabIndex = 4
        '
        'SearchName_TotalToolStripStatusLabel
        '
        Me.SearchName_TotalToolStripStatusLabel.Name = "SearchName_TotalToolStripStatusLabel"
        Me.SearchName_TotalToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'Edit_Entry_SearchName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 384)
        Me.Controls.Add(Me.SearchName_ResultsListView)
        Me.Controls.Add(Me.SearchName_SearchTextBox)
        Me.Controls.Add(Me.SearchName_SearchLabel)
        Me.Controls.Add(Me.SearchName_StatusStrip)
        Me.Controls.Add(Me.SearchName_ToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Entry_SearchName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit_Entry_SearchName"
        Me.SearchName_ToolStrip.ResumeLayout(False)
        Me.SearchName_ToolStrip.PerformLayout()
        Me.SearchName_StatusStrip.ResumeLayout(False)
        Me.SearchName_StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SearchName_ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SearchName_MenuNewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchName_MenuOKToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchName_SearchLabel As System.Windows.Forms.Label
    Friend WithEvents SearchName_SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchName_ResultsListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchName_StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents SearchName_TotalToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
