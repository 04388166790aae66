''' <summary>
''' A modal settings form that copies the program's shared settings into its controls on load and,
''' when OK is pressed, validates the input and writes it back. After writing it back, the form
''' saves the settings, rewrites or deletes the links file, and asks the main form to reload and
''' refresh. The links grid goes to and from an XML file in the program's directory. Folder choices
''' set a flag that makes OK strip the new default folder prefix from local multimedia links. The
''' chosen language is held in a toolbar button's Tag until OK commits it, so closing the form any
''' other way changes nothing.
''' </summary>
Public Class Options
    ''' <summary>
    ''' Set only when a folder dialog ends with OK, even if the same folder was picked again; the OK
    ''' handler reads it to decide whether links are rewritten.
    ''' </summary>
    Public FolderChanged As Boolean = False
    ''' <summary>
    ''' These hold the three default folders as they stood when LoadSettings last ran.
    ''' </summary>
    Public OldPic As String = "", OldSound As String = "", OldVideo As String = ""
    Private Sub Options_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' LanguageFill must come before LoadSettings, because it fills the double-click combo box
        ' whose SelectedIndex LoadSettings sets; with no items there, that assignment would throw.
        LanguageFill()
        LoadSettings()
        ES5.FillLanguagesToList(Options_LanguagesListView)
        ' The columns take 30% and 60% of the list width, leaving slack for borders, so a
        ' 500-pixel list gives columns of 150 and 300.
        Options_LanguagesListView.Columns(0).Width = CInt(Options_LanguagesListView.Width * 0.3)
        Options_LanguagesListView.Columns(1).Width = CInt(Options_LanguagesListView.Width * 0.6)
    End Sub

    ''' <summary>
    ''' Pushes the current shared values into every control and reloads the links grid from disk,
    ''' discarding any unsaved edits in the form.
    ''' </summary>
    Public Sub LoadSettings()
        Options_SettingCheckVersionCheckBox.Checked = CheckNewVersion
        Options_SettingCheckVersion_BasicCheckBox.Checked = CheckNewVersionBasic
        Options_SettingCheckVersion_UserCheckBox.Checked = CheckNewVersionUser
        Options_SettingClockCheckBox.Checked = CountdownClockActive
        Options_SettingAutoScoresheetsCheckBox.Checked = AutoCreateScoresheets
        Options_SettingShowThumbnailAsCoverCheckBox.Checked = ShowThumbnailAsCover
        Options_SettingShowPlaylistAfterAddCheckBox.Checked = ShowPlaylistAfterAdd
        Options_SettingDefPictureTextbox.Text = DirForPic
        Options_SettingDefMusicTextbox.Text = DirForMusic
        Options_SettingDefVideoTextbox.Text = DirForVideo
        OldPic = DirForPic
        OldSound = DirForMusic
        OldVideo = DirForVideo
        ' The value maps 0 to the other-player option and 1 to 3 to the three named players; any
        ' other value leaves every radio button as it was.
        Select Case DefaultVideoProgram
            Case 0
                Options_SettingPlayerOtherRadioButton.Checked = True
            Case 1
                Options_SettingPlayerVLCRadioButton.Checked = True
            Case 2
                Options_SettingPlayerKMRadioButton.Checked = True
            Case 3
                Options_SettingPlayerBSRadioButton.Checked = True
        End Select
        Options_SettingPlayerVLCTextBox.Text = VLCDir
        Options_SettingPlayerKMTextBox.Text = KMPlayerDir
        Options_SettingPlayerBSTextBox.Text = BSPlayerDir
        LinksRead()
        ' The index matches the order in which LanguageFill adds the two choices.
        Options_SettingDoubleActionComboBox.SelectedIndex = DoubleClickAction
        ' The active language is parked in the Tag, and the select button may later replace it;
        ' only the OK handler copies it back.
        OptionsMenu_Languages_SelectActiveToolStripButton.Tag = ActiveLanguage
    End Sub

    ''' <summary>
    ''' Saves the grid's named rows as Link elements with Name and URL attributes, or removes
    ''' links.xml when there is nothing to save.
    ''' </summary>
    Private Sub LinksWrite()
        Dim NeedToWrite As Boolean = False, i As Integer
        With Options_SettingLinksDataGridView
            ' The last grid row is never written, so a grid with one row counts as empty and takes
            ' the delete branch.
            If .Rows.Count > 1 Then
                ' The file is written in UTF-16, which LinksRead must be able to parse.
                Dim LinksEncoding As New System.Text.UnicodeEncoding
                Dim xmllist As New Xml.XmlTextWriter(ESDirectoryPath() & "links.xml", LinksEncoding)
                xmllist.Formatting = Xml.Formatting.Indented
                xmllist.Indentation = 3
                xmllist.WriteStartDocument()
                xmllist.WriteStartElement("EuroSingingLinks")
                For i = 0 To .Rows.Count - 2
                    ' Rows with an empty name are skipped whatever their URL holds; AreErrors has
                    ' already rejected a name without a URL and the reverse.
                    If .Rows(i).Cells(0).Value <> "" Then
                        NeedToWrite = True
                        xmllist.WriteStartElement("Link")
                        xmllist.WriteAttributeString("Name", .Rows(i).Cells(0).Value)
                        xmllist.WriteAttributeString("URL", .Rows(i).Cells(1).Value)
                        xmllist.WriteEndElement()
                    End If
                Next
                xmllist.WriteEndElement()
                xmllist.Close()
                ' The file is always created first, then deleted if every row was skipped; a
                ' failed delete is ignored and the file stays.
                If NeedToWrite = False Then
                    Try
                        My.Computer.FileSystem.DeleteFile(ESDirectoryPath() & "links.xml")
                    Catch ex As Exception
                    End Try
                End If
            ElseIf My.Computer.FileSystem.FileExists(ESDirectoryPath() & "links.xml") Then
                Try
                    My.Computer.FileSystem.DeleteFile(ESDirectoryPath() & "links.xml")
                Catch ex As Exception
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' Clears the grid and adds one row per element carrying attributes, so the attribute-less root
    ''' adds nothing.
    ''' </summary>
    Private Sub LinksRead()
        With Options_SettingLinksDataGridView
            .Rows.Clear()
            If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "links.xml") Then
                ' Using closes the file even when it cannot be read.
                Using x As New Xml.XmlTextReader(ESDirectoryPath() & "links.xml")
                    ' With no resolver, the reader does not fetch external resources that the file
                    ' might reference.
                    x.XmlResolver = Nothing
                    While x.Read
                        If x.NodeType = Xml.XmlNodeType.Element Then
                            ' The first attribute value read becomes the new row's name cell, then
                            ' the URL attribute fills column 1 of that same row.
                            If x.AttributeCount > 0 Then
                                x.MoveToAttribute("Name")
                                .Rows.Add(x.Value)
                                x.MoveToAttribute("URL")
                                ' The new row sits at Count - 2 because one more row trails it at
                                ' the end of the grid.
                                .Item(1, .Rows.Count - 2).Value = x.Value
                            End If
                        End If
                    End While
                End Using
            End If
        End With
    End Sub
    ''' <summary>
    ''' Must run after the DirFor values hold the newly chosen folders, as the OK handler ensures.
    ''' It makes links relative to the folder that matches their type.
    ''' </summary>
    Private Sub UpdateFolderLinks()
        Dim i As Integer
        With ES_Multimedia
            If .Count > 0 Then
                For i = 0 To .Count - 1
                    If .Item(i).Link <> "" Then
                        Select Case .Item(i).Type
                            Case 0
                                ' Only links for which GetMultimediaSource_l_w_y returns "l" are
                                ' touched; types outside 0 to 2 are left alone.
                                If GetMultimediaSource_l_w_y(.Item(i).Link) = "l" Then
                                    If .Item(i).Link.Contains(DirForPic) Then
                                        ' For example, with DirForPic "C:\Pics", the link
                                        ' "C:\Pics\a.jpg" becomes "a.jpg". A link that contains
                                        ' the folder name but has no backslash after it stays
                                        ' unchanged.
                                        .Item(i).Link = .Item(i).Link.Replace(DirForPic & "\", "")
                                    End If
                                End If
                            Case 1
                                If GetMultimediaSource_l_w_y(.Item(i).Link) = "l" Then
                                    If .Item(i).Link.Contains(DirForMusic) Then
                                        .Item(i).Link = .Item(i).Link.Replace(DirForMusic & "\", "")
                                    End If
                                End If
                            Case 2
                                If GetMultimediaSource_l_w_y(.Item(i).Link) = "l" Then
                                    If .Item(i).Link.Contains(DirForVideo) Then
                                        .Item(i).Link = .Item(i).Link.Replace(DirForVideo & "\", "")
                                    End If
                                End If
                        End Select
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' The three folder buttons work the same way, each one bound to its own textbox.
    ''' </summary>
    Private Sub Options_SettingDefPictureButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingDefPictureButton.Click
        With Options_FolderBrowserDialog
            ' The dialog opens at the typed folder only if the text is non-empty and Dir$ finds it
            ' as a directory; otherwise it starts at the computer root.
            If Options_SettingDefPictureTextbox.Text <> "" And Dir$(Options_SettingDefPictureTextbox.Text, FileAttribute.Directory) <> "" Then
                .SelectedPath = Options_SettingDefPictureTextbox.Text
            Else
                .RootFolder = Environment.SpecialFolder.MyComputer
            End If
            ' A cancelled dialog leaves both the textbox and FolderChanged untouched.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Options_SettingDefPictureTextbox.Text = .SelectedPath
                FolderChanged = True
            End If
        End With
    End Sub

    Private Sub Options_SettingDefMusicButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingDefMusicButton.Click
        With Options_FolderBrowserDialog
            If Options_SettingDefMusicTextbox.Text <> "" And Dir$(Options_SettingDefMusicTextbox.Text, FileAttribute.Directory) <> "" Then
                .SelectedPath = Options_SettingDefMusicTextbox.Text
            Else
                .RootFolder = Environment.SpecialFolder.MyComputer
            End If
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Options_SettingDefMusicTextbox.Text = .SelectedPath
                FolderChanged = True
            End If
        End With
    End Sub

    Private Sub Options_SettingDefVideoButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingDefVideoButton.Click
        With Options_FolderBrowserDialog
            If Options_SettingDefVideoTextbox.Text <> "" And Dir$(Options_SettingDefVideoTextbox.Text, FileAttribute.Directory) <> "" Then
                .SelectedPath = Options_SettingDefVideoTextbox.Text
            Else
                .RootFolder = Environment.SpecialFolder.MyComputer
            End If
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Options_SettingDefVideoTextbox.Text = .SelectedPath
                FolderChanged = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Searches all of Program Files recursively, which can be slow, and takes the first match for
    ''' vlc.exe.
    ''' </summary>
    Private Sub Options_SettingPlayerVLCFindButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerVLCFindButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' If nothing is found, Item(0) throws. That exception, like any error from the search
            ' itself, is shown through the translated failure message.
            Dim hitR As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, FileIO.SearchOption.SearchAllSubDirectories, "vlc.exe")
            Options_SettingPlayerVLCTextBox.Text = hitR.Item(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            ' The cursor is reset on both paths, so the form never stays stuck in the wait state.
            MsgBox(GetTranslationTranslatedTextFromID("@@operationfailed") & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same as the VLC search, but for KMPlayer.exe.
    ''' </summary>
    Private Sub Options_SettingPlayerKMFindButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerKMFindButton.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim hitR As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, FileIO.SearchOption.SearchAllSubDirectories, "KMPlayer.exe")
            Options_SettingPlayerKMTextBox.Text = hitR.Item(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(GetTranslationTranslatedTextFromID("@@operationfailed") & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same as the VLC search, but for BSPlayer.exe.
    ''' </summary>
    Private Sub Options_SettingPlayerBSFindButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerBSFindButton.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim hitR As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, FileIO.SearchOption.SearchAllSubDirectories, "BSPlayer.exe")
            Options_SettingPlayerBSTextBox.Text = hitR.Item(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(GetTranslationTranslatedTextFromID("@@operationfailed") & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' theprogram both seeds the dialog's file name and picks which textbox gets the result. A name
    ''' that matches no Case does nothing.
    ''' </summary>
    Private Sub BrowseVideoProgram(ByVal theprogram As String)
        With Options_OpenFileDialog
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
            .Filter = "exe files (*.exe)|*.exe"
            .CheckFileExists = True
            .Multiselect = False
            .FileName = theprogram
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case theprogram
                    Case "vlc.exe"
                        ' A file is accepted only if its name equals the expected executable name;
                        ' any other pick is silently dropped and the textbox keeps its old path.
                        If .SafeFileName = theprogram Then
                            Options_SettingPlayerVLCTextBox.Text = .FileName
                        End If
                    Case "KMPlayer.exe"
                        If .SafeFileName = theprogram Then
                            Options_SettingPlayerKMTextBox.Text = .FileName
                        End If
                    Case "BSPlayer.exe"
                        If .SafeFileName = theprogram Then
                            Options_SettingPlayerBSTextBox.Text = .FileName
                        End If
                End Select
            End If
        End With
    End Sub
    Private Sub Options_SettingPlayerVLCBrowseButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerVLCBrowseButton.Click
        BrowseVideoProgram("vlc.exe")
    End Sub

    Private Sub Options_SettingPlayerKMBrowseButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerKMBrowseButton.Click
        BrowseVideoProgram("KMPlayer.exe")
    End Sub
    Private Sub Options_SettingPlayerBSBrowseButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_SettingPlayerBSBrowseButton.Click
        BrowseVideoProgram("BSPlayer.exe")
    End Sub

    ''' <summary>
    ''' Returns True at the first failing check, after showing its one message. The checks run in
    ''' order: picture folder, music folder, video folder, then link rows.
    ''' </summary>
    Private Function AreErrors() As Boolean
        ' A folder passes only if Dir$ reports it as an existing directory, so a path to a file or
        ' a deleted folder fails.
        If Options_SettingDefPictureTextbox.Text = "" Or Dir$(Options_SettingDefPictureTextbox.Text, FileAttribute.Directory) = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@invalidfolder"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        ElseIf Options_SettingDefMusicTextbox.Text = "" Or Dir$(Options_SettingDefMusicTextbox.Text, FileAttribute.Directory) = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@invalidfolder"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        ElseIf Options_SettingDefVideoTextbox.Text = "" Or Dir$(Options_SettingDefVideoTextbox.Text, FileAttribute.Directory) = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@invalidfolder"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        Else
            With Options_SettingLinksDataGridView
                ' As in LinksWrite, the final grid row is not checked.
                If .Rows.Count > 1 Then
                    For i = 0 To .Rows.Count - 2
                        ' A row must have both a name and a URL filled, or neither.
                        If (.Item(0, i).Value = "" And .Item(1, i).Value <> "") Or (.Item(1, i).Value = "" And .Item(0, i).Value <> "") Then
                            MsgBox(GetTranslationTranslatedTextFromID("@@linksbothfields"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                            Return True
                        ElseIf .Item(1, i).Value <> "" AndAlso Not .Item(1, i).Value.ToString.Contains("www") Then
                            ' A row left with both cells empty passes here; LinksWrite skips it.
                            MsgBox(GetTranslationTranslatedTextFromID("@@linksbothfields"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                            Return True
                        End If
                    Next
                End If
            End With
            Return False
        End If
    End Function

    ''' <summary>
    ''' The order matters. Shared values are set first, then saved. UpdateFolderLinks then reads the
    ''' new folders, links are written, and the main form reloads before the dialog closes.
    ''' </summary>
    Private Sub Options_MenuOKToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles Options_MenuOKToolStripButton.Click
        If AreErrors() = True Then
            Exit Sub
        End If
        CheckNewVersion = Options_SettingCheckVersionCheckBox.Checked
        CheckNewVersionBasic = Options_SettingCheckVersion_BasicCheckBox.Checked
        CheckNewVersionUser = Options_SettingCheckVersion_UserCheckBox.Checked
        CountdownClockActive = Options_SettingClockCheckBox.Checked
        AutoCreateScoresheets = Options_SettingAutoScoresheetsCheckBox.Checked
        ShowThumbnailAsCover = Options_SettingShowThumbnailAsCoverCheckBox.Checked
        ShowPlaylistAfterAdd = Options_SettingShowPlaylistAfterAddCheckBox.Checked
        DoubleClickAction = Options_SettingDoubleActionComboBox.SelectedIndex
        DirForPic = Options_SettingDefPictureTextbox.Text
        DirForMusic = Options_SettingDefMusicTextbox.Text
        DirForVideo = Options_SettingDefVideoTextbox.Text
        VLCDir = Options_SettingPlayerVLCTextBox.Text
        KMPlayerDir = Options_SettingPlayerKMTextBox.Text
        BSPlayerDir = Options_SettingPlayerBSTextBox.Text
        ' A named player is stored only if its path box is non-empty. For example, the VLC option
        ' with an empty path stores 0. If no radio button is checked, the previous value is kept.
        If Options_SettingPlayerVLCRadioButton.Checked = True Then
            If Options_SettingPlayerVLCTextBox.Text <> "" Then
                DefaultVideoProgram = 1
            Else
                DefaultVideoProgram = 0
            End If
        ElseIf Options_SettingPlayerKMRadioButton.Checked = True Then
            If Options_SettingPlayerKMTextBox.Text <> "" Then
                DefaultVideoProgram = 2
            Else
                DefaultVideoProgram = 0
            End If
        ElseIf Options_SettingPlayerBSRadioButton.Checked = True Then
            If Options_SettingPlayerBSTextBox.Text <> "" Then
                DefaultVideoProgram = 3
            Else
                DefaultVideoProgram = 0
            End If
        ElseIf Options_SettingPlayerOtherRadioButton.Checked = True Then
            DefaultVideoProgram = 0
        End If
        ActiveLanguage = CType(OptionsMenu_Languages_SelectActiveToolStripButton.Tag, String)
        ' Settings are written before UpdateFolderLinks runs, so the saving step does not see the
        ' link rewrites made below.
        WriteEuroSettings()
        If FolderChanged Then
            UpdateFolderLinks()
        End If
        LinksWrite()
        ' ReloadAfterOptions runs before RefreshEverything, which this order keeps.
        Main.ReloadAfterOptions()
        Main.RefreshEverything()
        ' Setting DialogResult closes the form when it was shown modally.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Sets every caption from translation IDs. It rebuilds the combo box items each time it runs,
    ''' which clears any selection made before.
    ''' </summary>
    Private Sub LanguageFill()
        Text = GetTranslationTranslatedTextFromID("@@settings")
        Options_MenuOKToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        Options_SettingCheckVersionCheckBox.Text = GetTranslationTranslatedTextFromID("@@checknewversion")
        Options_SettingCheckVersion_BasicCheckBox.Text = GetTranslationTranslatedTextFromID("@@checknewversionbasic")
        Options_SettingCheckVersion_UserCheckBox.Text = GetTranslationTranslatedTextFromID("@@checknewversionuser")

        ' The tab captions use GetTranslationOriginalTextFromID, while the other captions use the
        ' translated lookup.
        Options_TabControl.TabPages(0).Text = GetTranslationOriginalTextFromID("@@general")
        Options_SettingClockCheckBox.Text = GetTranslationTranslatedTextFromID("@@displaycountdownclock")
        Options_SettingAutoScoresheetsCheckBox.Text = GetTranslationTranslatedTextFromID("@@autoscoresheet")
        Options_SettingShowThumbnailAsCoverCheckBox.Text = GetTranslationTranslatedTextFromID("@@showthumbnailascover")
        Options_SettingShowPlaylistAfterAddCheckBox.Text = GetTranslationTranslatedTextFromID("@@showplaylistafteradd")
        Options_SettingDoubleActionLabel.Text = GetTranslationTranslatedTextFromID("@@doubleactiontext") & ":"
        ' The order of the items defines the meaning of the DoubleClickAction index: choice 0 is
        ' index 0.
        With Options_SettingDoubleActionComboBox
            .Items.Clear()
            .Items.Add(GetTranslationTranslatedTextFromID("@@doubleactionchoice0"))
            .Items.Add(GetTranslationTranslatedTextFromID("@@doubleactionchoice1"))
        End With

        Options_TabControl.TabPages(1).Text = GetTranslationOriginalTextFromID("@@folders")
        Options_SettingDefPictureLabel.Text = GetTranslationTranslatedTextFromID("@@pictures") & ": " & GetTranslationTranslatedTextFromID("@@selectdefaultfolder")
        Options_SettingDefMusicLabel.Text = GetTranslationTranslatedTextFromID("@@sounds") & ": " & GetTranslationTranslatedTextFromID("@@selectdefaultfolder")
        Options_SettingDefVideoLabel.Text = GetTranslationTranslatedTextFromID("@@videos") & ": " & GetTranslationTranslatedTextFromID("@@selectdefaultfolder")

        Options_TabControl.TabPages(2).Text = GetTranslationOriginalTextFromID("@@defaultvideoplayer")
        Options_SettingPlayerInfoLabel.Text = GetTranslationTranslatedTextFromID("@@settingplayerinfo")
        Options_SettingPlayerOtherRadioButton.Text = GetTranslationTranslatedTextFromID("@@other")

        Options_TabControl.TabPages(3).Text = GetTranslationOriginalTextFromID("@@links")
        Options_SettingLinksDataGridView.Columns(0).HeaderText = GetTranslationTranslatedTextFromID("@@title")
        Options_SettingLinksDataGridView.Columns(1).HeaderText = GetTranslationTranslatedTextFromID("@@link")

        Options_TabControl.TabPages(4).Text = GetTranslationOriginalTextFromID("@@languages")
        OptionsMenu_Languages_EditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@editactivelanguage")
        OptionsMenu_Languages_SelectActiveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@selectasactivelanguage")
        Options_LanguagesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@languagename")
        Options_LanguagesListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@creator")
    End Sub


    ''' <summary>
    ''' Opens the translation editor modally and blocks this form until it closes.
    ''' </summary>
    Private Sub OptionsMenu_Languages_EditToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles OptionsMenu_Languages_EditToolStripButton.Click
        Translation.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only the Tag changes here; the new language takes effect after OK.
    ''' </summary>
    Private Sub OptionsMenu_Languages_SelectActiveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles OptionsMenu_Languages_SelectActiveToolStripButton.Click
        If Options_LanguagesListView.SelectedItems.Count > 0 Then
            ' The first selected item's text is stored. This is the first column of the language
            ' list, as filled by ES5.FillLanguagesToList.
            OptionsMenu_Languages_SelectActiveToolStripButton.Tag = Options_LanguagesListView.SelectedItems.Item(0).Text
        Else
            MsgBox(GetTranslationTranslatedTextFromID("@@selectlanguage"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
        End If
    End Sub

    ''' <summary>
    ''' Unticking the master box unticks and disables both sub-boxes, and ticking it ticks and
    ''' enables them, so any mix set earlier is overwritten.
    ''' </summary>
    Private Sub Options_SettingCheckVersionCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Options_SettingCheckVersionCheckBox.CheckedChanged
        Options_SettingCheckVersion_BasicCheckBox.Checked = Options_SettingCheckVersionCheckBox.Checked
        Options_SettingCheckVersion_UserCheckBox.Checked = Options_SettingCheckVersionCheckBox.Checked
        Options_SettingCheckVersion_BasicCheckBox.Enabled = Options_SettingCheckVersionCheckBox.Checked
        Options_SettingCheckVersion_UserCheckBox.Enabled = Options_SettingCheckVersionCheckBox.Checked
    End Sub
End Class
