<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminTools
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminTools))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Versions_UserNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Versions_BasicNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Versions_BasicTextBox = New System.Windows.Forms.TextBox()
        Me.Versions_ApplicationTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NextContestDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UpdateAllToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Tools_CreateSettingsINIToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MultimediaUpdateGroupBox = New System.Windows.Forms.GroupBox()
        Me.LinksUpdateListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MultimediaUpdateListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UpdateDataToolStrip = New System.Windows.Forms.ToolStrip()
        Me.UserMenu_ScanAndAddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserMenu_DeleteCommandMultimediaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UserMenu_DeleteMultimediaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UserMenu_SaveUpdateFileToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TotalMultimediaToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalLinksToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Versions_UserNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Versions_BasicNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.UpdateAllToolStrip.SuspendLayout()
        Me.MultimediaUpdateGroupBox.SuspendLayout()
        Me.UpdateDataToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Application version"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Basic data version"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Versions_UserNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Versions_BasicNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Versions_BasicTextBox)
        Me.GroupBox1.Controls.Add(Me.Versions_ApplicationTextBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(195, 186)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Versions"
        '
        'Versions_UserNumericUpDown
        '
        Me.Versions_UserNumericUpDown.Location = New System.Drawing.Point(11, 151)
        Me.Versions_UserNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Versions_UserNumericUpDown.Name = "Versions_UserNumericUpDown"
        Me.Versions_UserNumericUpDown.Size = New System.Drawing.Size(46, 20)
        Me.Versions_UserNumericUpDown.TabIndex = 6
        Me.Versions_UserNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Versions_BasicNumericUpDown
        '
        Me.Versions_BasicNumericUpDown.Location = New System.Drawing.Point(53, 103)
        Me.Versions_BasicNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Versions_BasicNumericUpDown.Name = "Versions_BasicNumericUpDown"
        Me.Versions_BasicNumericUpDown.Size = New System.Drawing.Size(49, 20)
        Me.Versions_BasicNumericUpDown.TabIndex = 5
        Me.Versions_BasicNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Versions_BasicTextBox
        '
        Me.Versions_BasicTextBox.Location = New System.Drawing.Point(9, 103)
        Me.Versions_BasicTextBox.Name = "Versions_BasicTextBox"
        Me.Versions_BasicTextBox.Size = New System.Drawing.Size(38, 20)
        Me.Versions_BasicTextBox.TabIndex = 4
        '
        'Versions_ApplicationTextBox
        '
        Me.Versions_ApplicationTextBox.Location = New System.Drawing.Point(6, 43)
        Me.Versions_ApplicationTextBox.Name = "Versions_ApplicationTextBox"
        Me.Versions_ApplicationTextBox.ReadOnly = True
        Me.Versions_ApplicationTextBox.Size = New System.Drawing.Size(179, 20)
        Me.Versions_ApplicationTextBox.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "User data version"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NextContestDateTimePicker)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(195, 95)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contest info"
        '
        'NextContestDateTimePicker
        '
        Me.NextContestDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.NextContestDateTimePicker.Location = New System.Drawing.Point(6, 45)
        Me.NextContestDateTimePicker.MinDate = New Date(2019, 1, 1, 0, 0, 0, 0)
        Me.NextContestDateTimePicker.Name = "NextContestDateTimePicker"
        Me.NextContestDateTimePicker.Size = New System.Drawing.Size(107, 20)
        Me.NextContestDateTimePicker.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Next contest date"
        '
        'UpdateAllToolStrip
        '
        Me.UpdateAllToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tools_CreateSettingsINIToolStripButton})
        Me.UpdateAllToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.UpdateAllToolStrip.Name = "UpdateAllToolStrip"
        Me.UpdateAllToolStrip.Size = New System.Drawing.Size(880, 25)
        Me.UpdateAllToolStrip.TabIndex = 4
        Me.UpdateAllToolStrip.Text = "ToolStrip1"
        '
        'Tools_CreateSettingsINIToolStripButton
        '
        Me.Tools_CreateSettingsINIToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tools_CreateSettingsINIToolStripButton.Image = CType(resources.GetObject("Tools_CreateSettingsINIToolStripButton.Image"), System.Drawing.Image)
        Me.Tools_CreateSettingsINIToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tools_CreateSettingsINIToolStripButton.Name = "Tools_CreateSettingsINIToolStripButton"
        Me.Tools_CreateSettingsINIToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Tools_CreateSettingsINIToolStripButton.Text = "ToolStripButton1"
        Me.Tools_CreateSettingsINIToolStripButton.ToolTipText = "Create Settings INI file"
        '
        'MultimediaUpdateGroupBox
        '
        Me.MultimediaUpdateGroupBox.Controls.Add(Me.LinksUpdateListView)
        Me.MultimediaUpdateGroupBox.Controls.Add(Me.MultimediaUpdateListView)
        Me.MultimediaUpdateGroupBox.Controls.Add(Me.UpdateDataToolStrip)
        Me.MultimediaUpdateGroupBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.MultimediaUpdateGroupBox.Location = New System.Drawing.Point(213, 25)
        Me.MultimediaUpdateGroupBox.Name = "MultimediaUpdateGroupBox"
        Me.MultimediaUpdateGroupBox.Size = New System.Drawing.Size(667, 410)
        Me.MultimediaUpdateGroupBox.TabIndex = 5
        Me.MultimediaUpdateGroupBox.TabStop = False
        Me.MultimediaUpdateGroupBox.Text = "User data file entries"
        '
        'LinksUpdateListView
        '
        Me.LinksUpdateListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.LinksUpdateListView.FullRowSelect = True
        Me.LinksUpdateListView.GridLines = True
        Me.LinksUpdateListView.Location = New System.Drawing.Point(6, 240)
        Me.LinksUpdateListView.Name = "LinksUpdateListView"
        Me.LinksUpdateListView.Size = New System.Drawing.Size(658, 152)
        Me.LinksUpdateListView.TabIndex = 2
        Me.LinksUpdateListView.UseCompatibleStateImageBehavior = False
        Me.LinksUpdateListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Action"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Year"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Country"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Link"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Description"
        '
        'MultimediaUpdateListView
        '
        Me.MultimediaUpdateListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.MultimediaUpdateListView.FullRowSelect = True
        Me.MultimediaUpdateListView.GridLines = True
        Me.MultimediaUpdateListView.Location = New System.Drawing.Point(6, 44)
        Me.MultimediaUpdateListView.Name = "MultimediaUpdateListView"
        Me.MultimediaUpdateListView.Size = New System.Drawing.Size(655, 190)
        Me.MultimediaUpdateListView.TabIndex = 1
        Me.MultimediaUpdateListView.UseCompatibleStateImageBehavior = False
        Me.MultimediaUpdateListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Action"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Year"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Country"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Link"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Description"
        '
        'UpdateDataToolStrip
        '
        Me.UpdateDataToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserMenu_ScanAndAddToolStripButton, Me.ToolStripSeparator1, Me.UserMenu_DeleteCommandMultimediaToolStripButton, Me.UserMenu_DeleteMultimediaToolStripButton, Me.UserMenu_SaveUpdateFileToolStripButton})
        Me.UpdateDataToolStrip.Location = New System.Drawing.Point(3, 16)
        Me.UpdateDataToolStrip.Name = "UpdateDataToolStrip"
        Me.UpdateDataToolStrip.Size = New System.Drawing.Size(661, 25)
        Me.UpdateDataToolStrip.TabIndex = 0
        Me.UpdateDataToolStrip.Text = "ToolStrip2"
        '
        'UserMenu_ScanAndAddToolStripButton
        '
        Me.UserMenu_ScanAndAddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMenu_ScanAndAddToolStripButton.Image = CType(resources.GetObject("UserMenu_ScanAndAddToolStripButton.Image"), System.Drawing.Image)
        Me.UserMenu_ScanAndAddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMenu_ScanAndAddToolStripButton.Name = "UserMenu_ScanAndAddToolStripButton"
        Me.UserMenu_ScanAndAddToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UserMenu_ScanAndAddToolStripButton.Text = "ToolStripButton1"
        Me.UserMenu_ScanAndAddToolStripButton.ToolTipText = "Scan and add multimedia entries to update list"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'UserMenu_DeleteCommandMultimediaToolStripButton
        '
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.Image = CType(resources.GetObject("UserMenu_DeleteCommandMultimediaToolStripButton.Image"), System.Drawing.Image)
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.Name = "UserMenu_DeleteCommandMultimediaToolStripButton"
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.Text = "ToolStripButton1"
        Me.UserMenu_DeleteCommandMultimediaToolStripButton.ToolTipText = "Multimedia: create delete command"
        '
        'UserMenu_DeleteMultimediaToolStripButton
        '
        Me.UserMenu_DeleteMultimediaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMenu_DeleteMultimediaToolStripButton.Image = CType(resources.GetObject("UserMenu_DeleteMultimediaToolStripButton.Image"), System.Drawing.Image)
        Me.UserMenu_DeleteMultimediaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMenu_DeleteMultimediaToolStripButton.Name = "UserMenu_DeleteMultimediaToolStripButton"
        Me.UserMenu_DeleteMultimediaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UserMenu_DeleteMultimediaToolStripButton.Text = "ToolStripButton1"
        Me.UserMenu_DeleteMultimediaToolStripButton.ToolTipText = "Multimedia: delete entry"
        '
        'UserMenu_SaveUpdateFileToolStripButton
        '
        Me.UserMenu_SaveUpdateFileToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserMenu_SaveUpdateFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserMenu_SaveUpdateFileToolStripButton.Image = CType(resources.GetObject("UserMenu_SaveUpdateFileToolStripButton.Image"), System.Drawing.Image)
        Me.UserMenu_SaveUpdateFileToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserMenu_SaveUpdateFileToolStripButton.Name = "UserMenu_SaveUpdateFileToolStripButton"
        Me.UserMenu_SaveUpdateFileToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UserMenu_SaveUpdateFileToolStripButton.Text = "ToolStripButton1"
        Me.UserMenu_SaveUpdateFileToolStripButton.ToolTipText = "Save update file"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalMultimediaToolStripStatusLabel, Me.TotalLinksToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 435)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(880, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TotalMultimediaToolStripStatusLabel
        '
        Me.TotalMultimediaToolStripStatusLabel.Name = "TotalMultimediaToolStripStatusLabel"
        Me.TotalMultimediaToolStripStatusLabel.Size = New System.Drawing.Size(121, 17)
        Me.TotalMultimediaToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'TotalLinksToolStripStatusLabel
        '
        Me.TotalLinksToolStripStatusLabel.Name = "TotalLinksToolStripStatusLabel"
        Me.TotalLinksToolStripStatusLabel.Size = New System.Drawing.Size(744, 17)
        Me.TotalLinksToolStripStatusLabel.Spring = True
        Me.TotalLinksToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        Me.TotalLinksToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(11, 351)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 52)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "es5setup.exe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data.exe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "userdata.exe"
        '
        'AdminTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 457)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MultimediaUpdateGroupBox)
        Me.Controls.Add(Me.UpdateAllToolStrip)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AdminTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EuroSinging 5 Admin Tools"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Versions_UserNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Versions_BasicNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.UpdateAllToolStrip.ResumeLayout(False)
        Me.UpdateAllToolStrip.PerformLayout()
        Me.MultimediaUpdateGroupBox.ResumeLayout(False)
        Me.MultimediaUpdateGroupBox.PerformLayout()
        Me.UpdateDataToolStrip.ResumeLayout(False)
        Me.UpdateDataToolStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Versions_UserNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Versions_BasicNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Versions_BasicTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Versions_ApplicationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NextContestDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents UpdateAllToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Tools_CreateSettingsINIToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MultimediaUpdateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UpdateDataToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MultimediaUpdateListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LinksUpdateListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UserMenu_ScanAndAddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UserMenu_SaveUpdateFileToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UserMenu_DeleteCommandMultimediaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserMenu_DeleteMultimediaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TotalMultimediaToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TotalLinksToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
