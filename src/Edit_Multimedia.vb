' A WinForms dialog that edits one multimedia entry (a picture, music file or video), picked by a
' mode number 0, 1 or 2 that ModeActionInitialize stores in the Save button's Tag. Every later
' handler branches on that Tag, so ModeActionInitialize must run before the dialog is used.
' Because it clears the useful-fields list box, any items the search and local-copy code read must
' be added after it runs. A filename typed, picked from disk or dropped fires TextChanged, which
' refreshes the preview and status info. Save checks the fields, writes the result into the
' external Transfer_Multimedia array (slot 0 location, 1 description, 2 video start) and sets
' DialogResult to OK.
Option Explicit On

Imports System
Imports System.IO
Imports System.Windows.Forms

Public Class Edit_Multimedia

    ''' <summary>
    ''' Resets every input and Transfer_Multimedia slots 0 to 2, so nothing from an earlier edit
    ''' carries into this one. The preview is left as noimage1, which video mode then replaces with
    ''' noimage2.
    ''' </summary>
    Private Sub ClearAll()
        MultimediaEdit_PreviewPictureBox.Image = Nothing
        MultimediaEdit_IDTextBox.Text = ""
        MultimediaEdit_FilenameText.Text = ""
        MultimediaEdit_DescriptionComboBox.Text = ""
        MultimediaEdit_PictureDownloadLocallyCheckBox.Checked = False
        Transfer_Multimedia(0) = ""
        Transfer_Multimedia(1) = ""
        Transfer_Multimedia(2) = ""
        MultimediaEdit_UsefulFieldsListBox.Items.Clear()
        MultimediaEdit_VideoStartFromTextBox.Text = ""
        MultimediaEdit_PreviewPictureBox.Image = My.Resources.noimage1
    End Sub

    Public Sub ModeActionInitialize(ByVal mode0pic1music2video As Byte)
        ClearAll()
        ' The mode is kept in the Save button's Tag, and Save, the disk picker, TextChanged and
        ' the web search all branch on it. A value other than 0, 1 or 2 matches no case, so the
        ' controls keep their previous state and Save stores nothing.
        MultimediaEdit_MenuSaveToolStripButton.Tag = mode0pic1music2video
        Select Case mode0pic1music2video
            ' Only picture mode shows the download-locally checkbox and keeps Preview disabled.
            ' Only video mode shows the start-from field.
            Case 0 'Pictures
                MultimediaEdit_StartfromLabel.Visible = False
                MultimediaEdit_VideoStartFromTextBox.Visible = False
                MultimediaEdit_MenuPreviewToolStripButton.Enabled = False
                MultimediaEdit_PictureDownloadLocallyCheckBox.Visible = True
            Case 1 'Music
                MultimediaEdit_StartfromLabel.Visible = False
                MultimediaEdit_VideoStartFromTextBox.Visible = False
                MultimediaEdit_MenuPreviewToolStripButton.Enabled = True
                MultimediaEdit_PreviewPictureBox.Image = My.Resources.noimage1
                MultimediaEdit_PictureDownloadLocallyCheckBox.Visible = False
            Case 2 'Videos
                MultimediaEdit_StartfromLabel.Visible = True
                MultimediaEdit_VideoStartFromTextBox.Visible = True
                MultimediaEdit_MenuPreviewToolStripButton.Enabled = True
                MultimediaEdit_PreviewPictureBox.Image = My.Resources.noimage2
                MultimediaEdit_PictureDownloadLocallyCheckBox.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Checks run in this order: empty name, then a name under 5 characters, then an empty
    ''' description, which only asks for confirmation. For example, "a.mp3" (5 characters) passes
    ''' but "a.mp" (4) is rejected. A 5-character name can be saved even though TextChanged never
    ''' previews it.
    ''' </summary>
    Private Sub MultimediaEdit_MenuSaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultimediaEdit_MenuSaveToolStripButton.Click
        If (MultimediaEdit_FilenameText.Text = "") Then
            MsgBox(GetTranslationTranslatedTextFromID("@@requiredfield"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        If (MultimediaEdit_FilenameText.TextLength < 5) Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fieldtooshort"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        If (MultimediaEdit_DescriptionComboBox.Text = "") Then
            If MsgBox(GetTranslationTranslatedTextFromID("@@fieldblankcontinue"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, GetTranslationTranslatedTextFromID("@@confirmation")) = MsgBoxResult.No Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Slot 0 gets either a local filename built from the source and the first two list items,
        ' or the text converted by ConvertMultimediaURLToDatastring. Slot 1 always gets the
        ' description.
        Select Case MultimediaEdit_MenuSaveToolStripButton.Tag
            Case 0
                If MultimediaEdit_PictureDownloadLocallyCheckBox.Checked Then
                    ' Reading Items(0) and Items(1) needs at least two entries in the
                    ' useful-fields list. With fewer, the index access throws.
                    Transfer_Multimedia(0) = DownloadOrCopy_GetPictureLocalFilenameFromURL(MultimediaEdit_FilenameText.Text, MultimediaEdit_UsefulFieldsListBox.Items(0), MultimediaEdit_UsefulFieldsListBox.Items(1))
                Else
                    Transfer_Multimedia(0) = ConvertMultimediaURLToDatastring(MultimediaEdit_FilenameText.Text)
                End If
                Transfer_Multimedia(1) = MultimediaEdit_DescriptionComboBox.Text
            Case 1
                If MultimediaEdit_PictureDownloadLocallyCheckBox.Checked Then
                    Transfer_Multimedia(0) = Copy_GetMusicVideoLocalFilename(MultimediaEdit_FilenameText.Text, MultimediaEdit_UsefulFieldsListBox.Items(0), MultimediaEdit_UsefulFieldsListBox.Items(1), 1)
                Else
                    Transfer_Multimedia(0) = ConvertMultimediaURLToDatastring(MultimediaEdit_FilenameText.Text)
                End If
                Transfer_Multimedia(1) = MultimediaEdit_DescriptionComboBox.Text
            Case 2
                If MultimediaEdit_PictureDownloadLocallyCheckBox.Checked Then
                    Transfer_Multimedia(0) = Copy_GetMusicVideoLocalFilename(MultimediaEdit_FilenameText.Text, MultimediaEdit_UsefulFieldsListBox.Items(0), MultimediaEdit_UsefulFieldsListBox.Items(1), 2)
                Else
                    Transfer_Multimedia(0) = ConvertMultimediaURLToDatastring(MultimediaEdit_FilenameText.Text)
                End If
                Transfer_Multimedia(1) = MultimediaEdit_DescriptionComboBox.Text
                ' The start-from text is converted to an integer by GetTimeInInteger and stored as
                ' a string. In other modes, slot 2 keeps the empty value set by ClearAll.
                Transfer_Multimedia(2) = GetTimeInInteger(MultimediaEdit_VideoStartFromTextBox.Text).ToString
        End Select
        Me.Cursor = Cursors.Default
        ' On a modally shown form, setting DialogResult closes it. FormClosing then sees OK and
        ' leaves it alone.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Edit_Multimedia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing from the title bar reports UserClosing, so the caller gets Cancel and should
        ' ignore Transfer_Multimedia. Mono also says UserClosing when Save sets OK, which stays OK.
        If e.CloseReason = CloseReason.UserClosing And Me.DialogResult <> Windows.Forms.DialogResult.OK Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub MultimediaEdit_MenuInsertFromDiskToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultimediaEdit_MenuInsertFromDiskToolStripButton.Click
        ' The file filter follows the mode. Only a confirmed pick overwrites the filename, and
        ' that change fires TextChanged, which loads the preview.
        Dim OFD = New OpenFileDialog
        OFD.CheckFileExists = True
        Select Case MultimediaEdit_MenuSaveToolStripButton.Tag
            Case 0
                OFD.Filter = FilesSupportedPic
            Case 1
                OFD.Filter = FilesSupportedSound
            Case 2
                OFD.Filter = FilesSupportedVideos
        End Select
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then MultimediaEdit_FilenameText.Text = OFD.FileName
    End Sub

    ''' <summary>
    ''' Text is read before FileDrop. If a drag carries both, the file path is assigned last and
    ''' wins. Only the first of several dropped files is used. A drop that carries only Html passes
    ''' DragEnter but sets nothing here.
    ''' </summary>
    Private Sub MultimediaEdit_FilenameText_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MultimediaEdit_FilenameText.DragDrop
        Dim droppedFilePaths() As String
        'Text
        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor
            MultimediaEdit_FilenameText.Text = e.Data.GetData("Text").ToString()
            MultimediaEdit_FilenameText.Focus()
            Me.Cursor = Cursors.Default
        End If
        'File(s)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor
            droppedFilePaths = e.Data.GetData(DataFormats.FileDrop)
            MultimediaEdit_FilenameText.Text = droppedFilePaths(0)
            MultimediaEdit_FilenameText.Focus()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub MultimediaEdit_FilenameText_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MultimediaEdit_FilenameText.DragEnter
        ' Only FileDrop, Html or Text drags are accepted. A drag that carries none of them gets None
        ' and never reaches DragDrop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, including each keystroke. Names of 5 characters or fewer are
    ''' skipped, so "a.jpg" gets no preview or info. The two flags passed to GetInfoFromFile are
    ''' (True, False) for pictures, (False, False) for music and (False, True) for videos. Only
    ''' picture mode loads an image into the preview.
    ''' </summary>
    Private Sub MultimediaEdit_FilenameText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultimediaEdit_FilenameText.TextChanged
        If MultimediaEdit_FilenameText.Text.Length <= 5 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Select Case MultimediaEdit_MenuSaveToolStripButton.Tag
            Case 0
                MultimediaEdit_PreviewPictureBox.Image = LoadImageLocalOrWeb(MultimediaEdit_FilenameText.Text)
                MultimediaEdit_InformationToolStripStatusLabel.Text = GetInfoFromFile(MultimediaEdit_FilenameText.Text, True, False)
            Case 1
                MultimediaEdit_InformationToolStripStatusLabel.Text = GetInfoFromFile(MultimediaEdit_FilenameText.Text, False, False)
            Case 2
                MultimediaEdit_InformationToolStripStatusLabel.Text = GetInfoFromFile(MultimediaEdit_FilenameText.Text, False, True)
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Items.Count - 1 is 0 for one list item and 1 for two items. No items, or three or more, fall
    ''' to the plain search. For example, items "A B" and "C" produce the query
    ''' "eurovision+A%20B+C", because EscapeDataString encodes the space. Music mode (Tag 1) has no
    ''' case, so the button does nothing there.
    ''' </summary>
    Private Sub MultimediaEdit_MenuInsertFromWebToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultimediaEdit_MenuInsertFromWebToolStripButton.Click
        Select Case MultimediaEdit_MenuSaveToolStripButton.Tag
            Case 0 'Pictures
                Select Case (MultimediaEdit_UsefulFieldsListBox.Items.Count - 1)
                    Case 0
                        OpenProgram_LocalOrWeb("https://www.google.com/search?q=eurovision+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(0)) & "&tbm=isch")
                    Case 1
                        OpenProgram_LocalOrWeb("https://www.google.com/search?q=eurovision+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(0)) & "+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(1)) & "&tbm=isch")
                    Case Else
                        OpenProgram_LocalOrWeb("https://www.google.com/search?q=eurovision&tbm=isch")
                End Select
            Case 2 'Videos
                Select Case (MultimediaEdit_UsefulFieldsListBox.Items.Count - 1)
                    Case 0
                        OpenProgram_LocalOrWeb("https://www.youtube.com/results?search_type=search_videos&search_query=eurovision+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(0)) & "&search_sort=relevance")
                    Case 1
                        OpenProgram_LocalOrWeb("https://www.youtube.com/results?search_type=search_videos&search_query=eurovision+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(0)) & "+" & Uri.EscapeDataString(MultimediaEdit_UsefulFieldsListBox.Items(1)) & "&search_sort=relevance")
                    Case Else
                        OpenProgram_LocalOrWeb("https://www.youtube.com/results?search_type=search_videos&search_query=eurovision&search_sort=relevance")

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Passes whatever path or URL is in the filename box to OpenProgram_LocalOrWeb.
    ''' ModeActionInitialize enables this button only for music and video.
    ''' </summary>
    Private Sub MultimediaEdit_MenuPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultimediaEdit_MenuPreviewToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        OpenProgram_LocalOrWeb(MultimediaEdit_FilenameText.Text)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Translated texts are applied when the form loads. ModeActionInitialize touches no captions,
    ''' so the two can run in either order.
    ''' </summary>
    Private Sub Edit_Multimedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LanguageFill()
    End Sub

#Region "Language-Translation"

    ''' <summary>
    ''' Sets the title, tooltips, labels and checkbox caption from translation IDs, in the same way
    ''' Save builds its message boxes.
    ''' </summary>
    Private Sub LanguageFill()
        'Load some translated Texts
        Me.Text = GetTranslationTranslatedTextFromID("@@editmultimediafile")
        MultimediaEdit_MenuInsertFromDiskToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@insertfromdisc")
        MultimediaEdit_MenuInsertFromWebToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@insertfromweb")
        MultimediaEdit_MenuPreviewToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@preview")
        MultimediaEdit_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        MultimediaEdit_FilenameLabel.Text = GetTranslationTranslatedTextFromID("@@filename")
        MultimediaEdit_DescriptionLabel.Text = GetTranslationTranslatedTextFromID("@@description")
        MultimediaEdit_StartfromLabel.Text = GetTranslationTranslatedTextFromID("@@startfrom")
        MultimediaEdit_PictureDownloadLocallyCheckBox.Text = GetTranslationTranslatedTextFromID("@@downloadlocally")
    End Sub

#End Region

    ''' <summary>
    ''' Unlike the filename box, a drop here only handles Text. File drops are accepted by the
    ''' DragEnter below but change nothing.
    ''' </summary>
    Private Sub MultimediaEdit_PreviewPictureBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MultimediaEdit_PreviewPictureBox.DragDrop
        'Text drop
        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor
            MultimediaEdit_FilenameText.Text = e.Data.GetData("Text").ToString()
            MultimediaEdit_FilenameText.Focus()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Uses the same acceptance test as the filename box, so FileDrop, Html or Text drags show the
    ''' Copy effect here too.
    ''' </summary>
    Private Sub MultimediaEdit_PreviewPictureBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MultimediaEdit_PreviewPictureBox.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

End Class
