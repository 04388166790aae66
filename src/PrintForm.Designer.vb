<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintForm))
        Me.PrintStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.PrintToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PrintWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.PrintOptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.OptInfoCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptFontLabel = New System.Windows.Forms.Label()
        Me.OptFontComboBox = New System.Windows.Forms.ComboBox()
        Me.OptImagesCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptLyricsCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptFinalCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptSemifinalCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptBorderCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptRefreshButton = New System.Windows.Forms.Button()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PrintOptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintStatusStrip
        '
        Me.PrintStatusStrip.Location = New System.Drawing.Point(0, 416)
        Me.PrintStatusStrip.Name = "PrintStatusStrip"
        Me.PrintStatusStrip.Size = New System.Drawing.Size(734, 22)
        Me.PrintStatusStrip.TabIndex = 0
        Me.PrintStatusStrip.Text = "StatusStrip1"
        '
        'PrintToolStrip
        '
        Me.PrintToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.PrintToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ExitToolStripButton})
        Me.PrintToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.PrintToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.PrintToolStrip.Name = "PrintToolStrip"
        Me.PrintToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.PrintToolStrip.Size = New System.Drawing.Size(734, 39)
        Me.PrintToolStrip.TabIndex = 7
        Me.PrintToolStrip.Text = "ToolStrip"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PrintWebBrowser, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PrintOptionsGroupBox, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(734, 377)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'PrintWebBrowser
        '
        Me.PrintWebBrowser.AllowWebBrowserDrop = False
        Me.PrintWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintWebBrowser.IsWebBrowserContextMenuEnabled = False
        Me.PrintWebBrowser.Location = New System.Drawing.Point(203, 3)
        Me.PrintWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PrintWebBrowser.Name = "PrintWebBrowser"
        Me.PrintWebBrowser.Size = New System.Drawing.Size(528, 371)
        Me.PrintWebBrowser.TabIndex = 0
        Me.PrintWebBrowser.WebBrowserShortcutsEnabled = False
        '
        'PrintOptionsGroupBox
        '
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptInfoCheckBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptFontLabel)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptFontComboBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptRefreshButton)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptImagesCheckBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptLyricsCheckBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptFinalCheckBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptSemifinalCheckBox)
        Me.PrintOptionsGroupBox.Controls.Add(Me.OptBorderCheckBox)
        Me.PrintOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintOptionsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.PrintOptionsGroupBox.Name = "PrintOptionsGroupBox"
        Me.PrintOptionsGroupBox.Size = New System.Drawing.Size(194, 371)
        Me.PrintOptionsGroupBox.TabIndex = 1
        Me.PrintOptionsGroupBox.TabStop = False
        Me.PrintOptionsGroupBox.Text = "GroupBox1"
        '
        'OptInfoCheckBox
        '
        Me.OptInfoCheckBox.AutoSize = True
        Me.OptInfoCheckBox.Location = New System.Drawing.Point(9, 100)
        Me.OptInfoCheckBox.Name = "OptInfoCheckBox"
        Me.OptInfoCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptInfoCheckBox.TabIndex = 8
        Me.OptInfoCheckBox.Text = "CheckBox1"
        Me.OptInfoCheckBox.UseVisualStyleBackColor = True
        '
        'OptFontLabel
        '
        Me.OptFontLabel.AutoSize = True
        Me.OptFontLabel.Location = New System.Drawing.Point(9, 166)
        Me.OptFontLabel.Name = "OptFontLabel"
        Me.OptFontLabel.Size = New System.Drawing.Size(39, 13)
        Me.OptFontLabel.TabIndex = 7
        Me.OptFontLabel.Text = "Label1"
        '
        'OptFontComboBox
        '
        Me.OptFontComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptFontComboBox.FormattingEnabled = True
        Me.OptFontComboBox.Items.AddRange(New Object() {"Arial, Helvetica, sans-serif", "Times New Roman, Times, serif", "Courier New, Courier, mono", "Georgia, Times New Roman, Times, serif", "Verdana, Arial, Helvetica, sans-serif", "Geneva, Arial, Helvetica, sans-serif"})
        Me.OptFontComboBox.Location = New System.Drawing.Point(6, 182)
        Me.OptFontComboBox.Name = "OptFontComboBox"
        Me.OptFontComboBox.Size = New System.Drawing.Size(179, 21)
        Me.OptFontComboBox.TabIndex = 6
        '
        'OptImagesCheckBox
        '
        Me.OptImagesCheckBox.AutoSize = True
        Me.OptImagesCheckBox.Location = New System.Drawing.Point(9, 146)
        Me.OptImagesCheckBox.Name = "OptImagesCheckBox"
        Me.OptImagesCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptImagesCheckBox.TabIndex = 4
        Me.OptImagesCheckBox.Text = "CheckBox1"
        Me.OptImagesCheckBox.UseVisualStyleBackColor = True
        '
        'OptLyricsCheckBox
        '
        Me.OptLyricsCheckBox.AutoSize = True
        Me.OptLyricsCheckBox.Location = New System.Drawing.Point(9, 123)
        Me.OptLyricsCheckBox.Name = "OptLyricsCheckBox"
        Me.OptLyricsCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptLyricsCheckBox.TabIndex = 3
        Me.OptLyricsCheckBox.Text = "CheckBox1"
        Me.OptLyricsCheckBox.UseVisualStyleBackColor = True
        '
        'OptFinalCheckBox
        '
        Me.OptFinalCheckBox.AutoSize = True
        Me.OptFinalCheckBox.Location = New System.Drawing.Point(9, 77)
        Me.OptFinalCheckBox.Name = "OptFinalCheckBox"
        Me.OptFinalCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptFinalCheckBox.TabIndex = 2
        Me.OptFinalCheckBox.Text = "CheckBox1"
        Me.OptFinalCheckBox.UseVisualStyleBackColor = True
        '
        'OptSemifinalCheckBox
        '
        Me.OptSemifinalCheckBox.AutoSize = True
        Me.OptSemifinalCheckBox.Location = New System.Drawing.Point(9, 54)
        Me.OptSemifinalCheckBox.Name = "OptSemifinalCheckBox"
        Me.OptSemifinalCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptSemifinalCheckBox.TabIndex = 1
        Me.OptSemifinalCheckBox.Text = "CheckBox1"
        Me.OptSemifinalCheckBox.UseVisualStyleBackColor = True
        '
        'OptBorderCheckBox
        '
        Me.OptBorderCheckBox.AutoSize = True
        Me.OptBorderCheckBox.Location = New System.Drawing.Point(9, 31)
        Me.OptBorderCheckBox.Name = "OptBorderCheckBox"
        Me.OptBorderCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OptBorderCheckBox.TabIndex = 0
        Me.OptBorderCheckBox.Text = "CheckBox1"
        Me.OptBorderCheckBox.UseVisualStyleBackColor = True
        '
        'OptRefreshButton
        '
        Me.OptRefreshButton.Image = My.Resources.Resources.refresh32
        Me.OptRefreshButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OptRefreshButton.Location = New System.Drawing.Point(34, 209)
        Me.OptRefreshButton.Name = "OptRefreshButton"
        Me.OptRefreshButton.Size = New System.Drawing.Size(119, 59)
        Me.OptRefreshButton.TabIndex = 5
        Me.OptRefreshButton.Text = "Button1"
        Me.OptRefreshButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OptRefreshButton.UseVisualStyleBackColor = True
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = My.Resources.Resources.print32
        Me.PrintToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintToolStripButton.Text = "ToolStripButton1"
        Me.PrintToolStripButton.ToolTipText = "Print"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = My.Resources.Resources.printpreview32
        Me.PrintPreviewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintPreviewToolStripButton.Text = "ToolStripButton1"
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
        'PrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 438)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PrintToolStrip)
        Me.Controls.Add(Me.PrintStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "PrintForm"
        Me.Text = "PrintForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PrintToolStrip.ResumeLayout(False)
        Me.PrintToolStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PrintOptionsGroupBox.ResumeLayout(False)
        Me.PrintOptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PrintWebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents PrintOptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptImagesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptLyricsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptFinalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptSemifinalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptBorderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptRefreshButton As System.Windows.Forms.Button
    Friend WithEvents OptFontLabel As System.Windows.Forms.Label
    Friend WithEvents OptFontComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OptInfoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
End Class
