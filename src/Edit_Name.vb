''' <summary>
''' Shows one person from the ES_Names list in a dialog that switches between a read-only view and
''' an edit mode, and saves changes back to that list. ClearAll resets the form to a blank
''' new-person state. ImportNameData then loads either a stored person by list index or, for -1, a
''' new one, and lists the song entries from ES_Entries in which that person takes part. Edit copies
''' the view values into the text boxes through FillEditFields, and ActivateEdit swaps which
''' controls are shown. Save writes through ExportNameData, leaves the saved person's index in
''' Transfer_Multimedia(0) and returns OK, while the preview picture's Tag carries the image state
''' between these steps.
''' </summary>
Public Class Edit_Name

    Private Sub Edit_Name_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call LanguageFill()
    End Sub

    ''' <summary>
    ''' Resets every field to a blank new-person state in view mode and rebuilds the participation
    ''' list columns. It does not touch the social icons' Tags; ImportNameData sets those, and
    ''' FillEditFields later reads them.
    ''' </summary>
    Sub ClearAll()
        Me.Text = GetTranslationTranslatedTextFromID("@@newname")
        NameEdit_PreviewPictureBox.Image = Nothing
        NameEdit_IDLabel.Text = ""
        NameEdit_ImageURLTextBox.Text = ""
        NameEdit_SurnameLabel.Text = ""
        NameEdit_SurnameTextBox.Text = ""
        NameEdit_FirstnameLabel.Text = ""
        NameEdit_FirstnameTextBox.Text = ""
        NameEdit_SocialEditOfficialTextBox.Text = ""
        NameEdit_SocialEditFacebookTextBox.Text = ""
        NameEdit_SocialEditTwitterTextBox.Text = ""
        NameEdit_SocialEditInstagramTextBox.Text = ""
        NameEdit_DescriptionRichTextBox.Clear()
        Call ActivateEdit(False)
        With NameEdit_ParticipationsListView
            .Columns.Clear()
            ' Columns follow the order in which FillNameParticipations adds sub-items: year,
            ' country, hidden entry index, song title, role. The year column is fixed at 90
            ' pixels, and the other three visible columns each take a third of the rest less 10
            ' pixels, so a 700-pixel list gives (700 - 90 - 10) * 0.33 = 198 pixels per column.
            .Columns.Add(GetTranslationTranslatedTextFromID("@@year"), 90)
            .Columns.Add(GetTranslationTranslatedTextFromID("@@country"), CInt((.Width - 90 - 10) * 0.33))
            ' A zero width keeps the entry index in each row without showing it.
            .Columns.Add(GetTranslationTranslatedTextFromID("@@id"), 0)
            .Columns.Add(GetTranslationTranslatedTextFromID("@@songtitle"), CInt((.Width - 90 - 10) * 0.33))
            .Columns.Add(GetTranslationTranslatedTextFromID("@@as"), CInt((.Width - 90 - 10) * 0.33))
            .FullRowSelect = True
            .GridLines = True
            .MultiSelect = False
            ' Rows are added with the country as image key, so their icon is taken from this flag
            ' list.
            .SmallImageList = Main.FlagsSImageList
            .Items.Clear()
        End With
        ' Emptied here so that a dialog closed without saving leaves no index behind; Save stores
        ' the saved person's index in this slot.
        Transfer_Multimedia(0) = ""
        ' Placing the edit panel exactly over the view panel lets ActivateEdit swap the two by
        ' visibility alone.
        NameEdit_SocialEditPanel.Top = NameEdit_SocialViewPanel.Top
        NameEdit_SocialEditPanel.Left = NameEdit_SocialViewPanel.Left
    End Sub

    ''' <summary>
    ''' Sets the captions and tooltips that do not depend on the loaded person and that ClearAll and
    ''' ImportNameData do not overwrite.
    ''' </summary>
    Private Sub LanguageFill()
        NameEdit_MenuInsertFromDiskToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@insertfromdisc")
        NameEdit_MenuInsertFromWebToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@insertfromweb")
        NameEdit_MenuDelImageToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@deletepicture")
        NameEdit_MenuEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        NameEdit_MenuCancelToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@cancel")
        NameEdit_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        NameEdit_IDTextLabel.Text = GetTranslationTranslatedTextFromID("@@id")
        NameEdit_InformationGroupBox.Text = GetTranslationTranslatedTextFromID("@@basicinfo")
        NameEdit_SurnameTextLabel.Text = GetTranslationTranslatedTextFromID("@@surname")
        NameEdit_FirstnameTextLabel.Text = GetTranslationTranslatedTextFromID("@@firstname")
        NameEdit_DescriptionGroupBox.Text = GetTranslationTranslatedTextFromID("@@description")
        NameEdit_ParticipationsGroupBox.Text = GetTranslationTranslatedTextFromID("@@participations")
    End Sub

    ''' <summary>
    ''' True shows the edit boxes and the image buttons and hides the read-only labels, the social
    ''' view panel and the Edit button; False does the reverse. The description box is the same
    ''' control in both modes, with only its read-only flag flipped.
    ''' </summary>
    Sub ActivateEdit(ByVal isactivated As Boolean)
        NameEdit_MenuInsertFromDiskToolStripButton.Visible = isactivated
        NameEdit_MenuInsertFromWebToolStripButton.Visible = isactivated
        NameEdit_MenuDelImageToolStripButton.Visible = isactivated
        NameEdit_MenuCancelToolStripButton.Visible = isactivated
        NameEdit_MenuSaveToolStripButton.Visible = isactivated
        NameEdit_MenuEditToolStripButton.Visible = Not (isactivated)
        NameEdit_ImageURLTextBox.Visible = isactivated
        NameEdit_SurnameLabel.Visible = Not (isactivated)
        NameEdit_SurnameTextBox.Visible = isactivated
        NameEdit_FirstnameLabel.Visible = Not (isactivated)
        NameEdit_FirstnameTextBox.Visible = isactivated
        NameEdit_SocialViewPanel.Visible = Not (isactivated)
        NameEdit_SocialEditPanel.Visible = isactivated
        NameEdit_DescriptionRichTextBox.ReadOnly = Not (isactivated)
        If Not (isactivated) Then
            NameEdit_PreviewPictureBox.Cursor = Cursors.Default
        Else
            NameEdit_PreviewPictureBox.Cursor = Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' The fields are copied before edit mode is shown, so the boxes open with the saved values
    ''' rather than anything left from an earlier edit.
    ''' </summary>
    Private Sub NameEdit_MenuEditToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuEditToolStripButton.Click
        Call FillEditFields()
        Call ActivateEdit(True)
    End Sub

    ''' <summary>
    ''' Copies what view mode displays into the edit boxes. The social URLs come from the view
    ''' icons' Tags, which ImportNameData sets to the URL or to an empty string, so a missing link
    ''' opens as an empty box.
    ''' </summary>
    Sub FillEditFields()
        NameEdit_SurnameTextBox.Text = NameEdit_SurnameLabel.Text
        NameEdit_FirstnameTextBox.Text = NameEdit_FirstnameLabel.Text
        NameEdit_SocialEditOfficialTextBox.Text = NameEdit_SocialViewOfficialPictureBox.Tag.ToString
        NameEdit_SocialEditFacebookTextBox.Text = NameEdit_SocialViewFacebookPictureBox.Tag.ToString
        NameEdit_SocialEditTwitterTextBox.Text = NameEdit_SocialViewTwitterPictureBox.Tag.ToString
        NameEdit_SocialEditInstagramTextBox.Text = NameEdit_SocialViewInstagramPictureBox.Tag.ToString
    End Sub

    ''' <summary>
    ''' theindex is a position in ES_Names, or -1 for a person not yet saved; the string is compared
    ''' with -1 and used as a list index numerically. For -1, only the ID, the social Tags and the
    ''' placeholder photo are set, so the names and the description keep whatever ClearAll left.
    ''' </summary>
    Sub ImportNameData(ByVal theindex As String)
        If theindex = -1 Then
            NameEdit_IDLabel.Text = "0"
            NameEdit_SocialViewOfficialPictureBox.Tag = ""
            NameEdit_SocialViewFacebookPictureBox.Tag = ""
            NameEdit_SocialViewTwitterPictureBox.Tag = ""
            NameEdit_SocialViewInstagramPictureBox.Tag = ""
            NameEdit_PreviewPictureBox.Image = My.Resources.noartistphoto256
            NameEdit_PreviewPictureBox.Tag = ""
        Else
            ' Trim drops the separating space when one name part is empty, so an empty first name
            ' with surname "Smith" gives the title "Smith".
            Me.Text = Trim(ES_Names(theindex).firstname + " " + ES_Names(theindex).surname)
            Dim theid As String = ES_Names(theindex).id
            NameEdit_IDLabel.Text = theid
            NameEdit_SurnameLabel.Text = ES_Names(theindex).surname
            NameEdit_FirstnameLabel.Text = ES_Names(theindex).firstname
            ' Each of the four icons gets its active image, the URL as Tag, a hand cursor and the
            ' enabled state when a URL is stored. Otherwise it gets the inactive image, an empty
            ' Tag and the disabled state. The click handlers open whatever the Tag holds.
            With NameEdit_SocialViewOfficialPictureBox
                If ES_Names(theindex).officialurl <> "" Then
                    .Image = My.Resources.official48
                    .Tag = ES_Names(theindex).officialurl
                    .Cursor = Cursors.Hand
                    .Enabled = True
                Else
                    .Image = My.Resources.official48inactive
                    .Tag = ""
                    .Cursor = Cursors.Default
                    .Enabled = False
                End If
            End With
            With NameEdit_SocialViewFacebookPictureBox
                If ES_Names(theindex).facebookurl <> "" Then
                    .Image = My.Resources.facebook48
                    .Tag = ES_Names(theindex).facebookurl
                    .Cursor = Cursors.Hand
                    .Enabled = True
                Else
                    .Image = My.Resources.facebook48inactive
                    .Tag = ""
                    .Cursor = Cursors.Default
                    .Enabled = False
                End If
            End With
            With NameEdit_SocialViewTwitterPictureBox
                If ES_Names(theindex).twitterurl <> "" Then
                    .Image = My.Resources.twitter48
                    .Tag = ES_Names(theindex).twitterurl
                    .Cursor = Cursors.Hand
                    .Enabled = True
                Else
                    .Image = My.Resources.twitter48inactive
                    .Tag = ""
                    .Cursor = Cursors.Default
                    .Enabled = False
                End If
            End With
            With NameEdit_SocialViewInstagramPictureBox
                If ES_Names(theindex).instagramurl <> "" Then
                    .Image = My.Resources.instagram32
                    .Tag = ES_Names(theindex).instagramurl
                    .Cursor = Cursors.Hand
                    .Enabled = True
                Else
                    .Image = My.Resources.instagram32inactive
                    .Tag = ""
                    .Cursor = Cursors.Default
                    .Enabled = False
                End If
            End With
            ' The preview Tag records the image state for ExportNameData: "0" means the stored
            ' image is shown unchanged, an empty string means no image, and any other value is the
            ' path or URL of a newly chosen picture.
            With NameEdit_PreviewPictureBox
                If ES_Names(theindex).image <> "" Then
                    .Image = GetImageFromBinaryData(ES_Names(theindex).image)
                    .Tag = "0"
                Else
                    .Image = My.Resources.noartistphoto256
                    .Tag = ""
                End If
            End With
            NameEdit_DescriptionRichTextBox.Text = ES_Names(theindex).infotext
            ' The ID, not the list index, is passed because entries refer to people by ID.
            Call FillNameParticipations(theid)
        End If
    End Sub


    ''' <summary>
    ''' Looks up the ID shown in the form. A result of -1 from GetNameIndexByID creates a new entry,
    ''' and any other index writes the edit boxes into the entry found there.
    ''' </summary>
    Sub ExportNameData(ByVal theid As String)
        Dim theindex As String = GetNameIndexByID(theid)
        If theindex = -1 Then
            Dim nameinfo As New SyntelestisNameStructure
            With nameinfo
                ' The new ID is written back to the label so that the Save handler's later lookup
                ' by the label finds this entry.
                .id = CreateNameID()
                NameEdit_IDLabel.Text = .id
                .surname = NameEdit_SurnameTextBox.Text
                .firstname = NameEdit_FirstnameTextBox.Text
                .officialurl = NameEdit_SocialEditOfficialTextBox.Text
                .facebookurl = NameEdit_SocialEditFacebookTextBox.Text
                .twitterurl = NameEdit_SocialEditTwitterTextBox.Text
                .instagramurl = NameEdit_SocialEditInstagramTextBox.Text
                .infotext = NameEdit_DescriptionRichTextBox.Text
                ' The image rule is the same in both branches: an empty Tag stores no image, "0"
                ' leaves the field as it is, and any other Tag resizes and encodes the picture now
                ' shown. For a new entry, a Tag of "0" therefore leaves the image field at its
                ' default.
                If NameEdit_PreviewPictureBox.Tag <> "" Then
                    If NameEdit_PreviewPictureBox.Tag <> "0" Then
                        .image = CreateNameResizedImageToBinaryData(NameEdit_PreviewPictureBox.Image)
                    End If
                Else
                    .image = ""
                End If
                ES_Names.Add(nameinfo)
            End With
        Else
            ' The same field mapping as for a new entry is applied to the entry at the found
            ' index, and its ID is not reassigned.
            With ES_Names.Item(theindex)
                .surname = NameEdit_SurnameTextBox.Text
                .firstname = NameEdit_FirstnameTextBox.Text
                .officialurl = NameEdit_SocialEditOfficialTextBox.Text
                .facebookurl = NameEdit_SocialEditFacebookTextBox.Text
                .twitterurl = NameEdit_SocialEditTwitterTextBox.Text
                .instagramurl = NameEdit_SocialEditInstagramTextBox.Text
                .infotext = NameEdit_DescriptionRichTextBox.Text
                If NameEdit_PreviewPictureBox.Tag <> "" Then
                    If NameEdit_PreviewPictureBox.Tag <> "0" Then
                        .image = CreateNameResizedImageToBinaryData(NameEdit_PreviewPictureBox.Image)
                    End If
                Else
                    .image = ""
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Lists each entry in ES_Entries whose artist, composer or lyricist ID list contains theid,
    ''' with one row per entry. An ID of "0" belongs to a person not yet saved and returns at once,
    ''' as does an empty entry list; both exits happen before the list is cleared.
    ''' </summary>
    Sub FillNameParticipations(ByVal theid As String)
        If theid = "0" Then Exit Sub
        If ES_Entries.Count = 0 Then Exit Sub
        Dim artists As Boolean = False
        Dim composers As Boolean = False
        Dim lyricists As Boolean = False
        NameEdit_ParticipationsListView.Items.Clear()
        ' Redrawing is suspended while rows are added and resumes at EndUpdate after the loop.
        NameEdit_ParticipationsListView.BeginUpdate()
        For i As Integer = 0 To ES_Entries.Count - 1
            artists = False
            composers = False
            lyricists = False
            ' Each list is a comma-separated string of IDs matched element by element, so ID "5"
            ' matches "3,5" but not "15".
            Dim artistIDs() As String = ES_Entries.Item(i).artists.Split(",")
            If artistIDs.Count > 0 Then
                For j As Integer = 0 To artistIDs.Count - 1
                    If artistIDs(j) = theid Then
                        artists = True
                        Exit For
                    End If
                Next
            End If
            Dim composerIDs() As String = ES_Entries.Item(i).composers.Split(",")
            If composerIDs.Count > 0 Then
                For j As Integer = 0 To composerIDs.Count - 1
                    If composerIDs(j) = theid Then
                        composers = True
                        Exit For
                    End If
                Next
            End If
            Dim lyricistIDs() As String = ES_Entries.Item(i).lyricists.Split(",")
            If lyricistIDs.Count > 0 Then
                For j As Integer = 0 To lyricistIDs.Count - 1
                    If lyricistIDs(j) = theid Then
                        lyricists = True
                        Exit For
                    End If
                Next
            End If
            ' Roles are joined in the fixed order artist, composer, lyricist, with ", " between
            ' them; a person who is both artist and lyricist of one entry gets the translated form
            ' of "Artist, Lyricist".
            Dim participations As String = ""
            If artists Then
                If participations = "" Then
                    participations = GetTranslationTranslatedTextFromID("@@artist")
                Else
                    participations &= ", " + GetTranslationTranslatedTextFromID("@@artist")
                End If
            End If
            If composers Then
                If participations = "" Then
                    participations = GetTranslationTranslatedTextFromID("@@composer")
                Else
                    participations &= ", " + GetTranslationTranslatedTextFromID("@@composer")
                End If
            End If
            If lyricists Then
                If participations = "" Then
                    participations = GetTranslationTranslatedTextFromID("@@lyricist")
                Else
                    participations &= ", " + GetTranslationTranslatedTextFromID("@@lyricist")
                End If
            End If
            ' An entry in which the person has no role adds no row.
            If participations <> "" Then
                With NameEdit_ParticipationsListView
                    ' The country serves both as the flag image key and, in the next sub-item, as
                    ' text; the entry's position i goes into the hidden column.
                    .Items.Add(ES_Entries.Item(i).year, ES_Entries.Item(i).country)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Entries.Item(i).country)
                    .Items(.Items.Count - 1).SubItems.Add(i)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Entries.Item(i).songtitle)
                    .Items(.Items.Count - 1).SubItems.Add(participations)
                End With
            End If
        Next
        NameEdit_ParticipationsListView.EndUpdate()
    End Sub

    ''' <summary>
    ''' A surname is the only required field. Without one, nothing is saved and the dialog stays
    ''' open in edit mode.
    ''' </summary>
    Private Sub NameEdit_MenuSaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuSaveToolStripButton.Click
        If NameEdit_SurnameTextBox.Text = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@requiredfield"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
        Else
            Me.Cursor = Cursors.WaitCursor
            ' ExportNameData must run before the index lookup below, because for a new person it
            ' creates the ID and writes it to the label.
            Call ExportNameData(NameEdit_IDLabel.Text)
            Call ExportAll("", "")
            Me.Cursor = Cursors.Default
            Transfer_Multimedia(0) = GetNameIndexByID(NameEdit_IDLabel.Text)
            ' Setting DialogResult closes a form opened with ShowDialog and returns OK to its
            ' caller, which can then read the index from Transfer_Multimedia(0).
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Returns to view mode. The description and the picture are edited in the view's own
    ''' controls, so they are read back from the saved person (a new one gets none). Text typed
    ''' into the boxes is replaced the next time Edit runs FillEditFields.
    ''' </summary>
    Private Sub NameEdit_MenuCancelToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuCancelToolStripButton.Click
        NameEdit_DescriptionRichTextBox.Clear()
        Call ImportNameData(GetNameIndexByID(NameEdit_IDLabel.Text))
        Call ActivateEdit(False)
    End Sub

    ''' <summary>
    ''' CheckFileExists rejects the typed name of a missing file before the dialog closes. The file
    ''' name goes into the preview Tag, which marks the picture as new so that ExportNameData
    ''' encodes it on save.
    ''' </summary>
    Private Sub NameEdit_MenuInsertFromDiskToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuInsertFromDiskToolStripButton.Click
        Dim opendialog As New OpenFileDialog
        With opendialog
            .CheckFileExists = True
            .Filter = FilesSupportedPic
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                NameEdit_PreviewPictureBox.Image = LoadImageLocalOrWeb(.FileName)
                NameEdit_PreviewPictureBox.Tag = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' No picture is loaded here; an image search for the person's name is opened instead. The view
    ''' labels, which hold the saved name, are preferred. When the surname label is empty, as for a
    ''' new person, the surname and first name boxes are used, and with no surname in either,
    ''' nothing happens.
    ''' </summary>
    Private Sub NameEdit_MenuInsertFromWebToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuInsertFromWebToolStripButton.Click
        If NameEdit_SurnameLabel.Text <> "" Then
            Me.Cursor = Cursors.WaitCursor
            If NameEdit_FirstnameLabel.Text <> "" Then
                ' Each name part is escaped on its own and joined with a literal "+", which stands
                ' for a space in a query string, so surname "De Vries" and first name "Anna" give
                ' q=De%20Vries+Anna. The tbm=isch parameter asks for image results.
                OpenProgram_LocalOrWeb("https://www.google.com/search?q=" + Uri.EscapeDataString(NameEdit_SurnameLabel.Text) + "+" + Uri.EscapeDataString(NameEdit_FirstnameLabel.Text) + "&tbm=isch")
            Else
                OpenProgram_LocalOrWeb("https://www.google.com/search?q=" + Uri.EscapeDataString(NameEdit_SurnameLabel.Text) + "&tbm=isch")
            End If
            Me.Cursor = Cursors.Default
        ElseIf NameEdit_SurnameTextBox.Text <> "" Then
            Me.Cursor = Cursors.WaitCursor
            If NameEdit_FirstnameTextBox.Text <> "" Then
                OpenProgram_LocalOrWeb("https://www.google.com/search?q=" + Uri.EscapeDataString(NameEdit_SurnameTextBox.Text) + "+" + Uri.EscapeDataString(NameEdit_FirstnameTextBox.Text) + "&tbm=isch")
            Else
                OpenProgram_LocalOrWeb("https://www.google.com/search?q=" + Uri.EscapeDataString(NameEdit_SurnameTextBox.Text) + "&tbm=isch")
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub NameEdit_PreviewPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_PreviewPictureBox.Click
    End Sub

    ''' <summary>
    ''' Text is checked first, so a drag that carries both text and a file list is loaded from its
    ''' text, with a wait cursor because the text may be a web address. Whatever is loaded, its
    ''' source string goes into the preview Tag to mark the picture as new for saving.
    ''' </summary>
    Private Sub NameEdit_ImageURLTextBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NameEdit_ImageURLTextBox.DragDrop
        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor
            NameEdit_PreviewPictureBox.Image = LoadImageLocalOrWeb(e.Data.GetData("Text").ToString)
            NameEdit_PreviewPictureBox.Tag = e.Data.GetData("Text").ToString
            Me.Cursor = Cursors.Default
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Of several files dropped from the file manager, the first is taken.
            NameEdit_PreviewPictureBox.Image = LoadImageLocalOrWeb(e.Data.GetData(DataFormats.FileDrop)(0))
            NameEdit_PreviewPictureBox.Tag = e.Data.GetData(DataFormats.FileDrop)(0)
        End If
    End Sub

    ''' <summary>
    ''' Copy is offered for file lists, HTML and text; anything else shows the no-drop cursor.
    ''' </summary>
    Private Sub NameEdit_ImageURLTextBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NameEdit_ImageURLTextBox.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' The Tag holds the URL set by ImportNameData; an empty Tag means no link, and nothing opens.
    ''' The Facebook, Twitter and Instagram handlers below work the same way with their own icons.
    ''' </summary>
    Private Sub NameEdit_SocialViewOfficialPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_SocialViewOfficialPictureBox.Click
        With NameEdit_SocialViewOfficialPictureBox
            If .Tag <> "" Then
                Me.Cursor = Cursors.WaitCursor
                OpenProgram_LocalOrWeb(.Tag)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub NameEdit_SocialViewFacebookPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_SocialViewFacebookPictureBox.Click
        With NameEdit_SocialViewFacebookPictureBox
            If .Tag <> "" Then
                Me.Cursor = Cursors.WaitCursor
                OpenProgram_LocalOrWeb(.Tag)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub NameEdit_SocialViewTwitterPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_SocialViewTwitterPictureBox.Click
        With NameEdit_SocialViewTwitterPictureBox
            If .Tag <> "" Then
                Me.Cursor = Cursors.WaitCursor
                OpenProgram_LocalOrWeb(.Tag)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub NameEdit_SocialViewInstagramPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_SocialViewInstagramPictureBox.Click
        With NameEdit_SocialViewInstagramPictureBox
            If .Tag <> "" Then
                Me.Cursor = Cursors.WaitCursor
                OpenProgram_LocalOrWeb(.Tag)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    ''' <summary>
    ''' The placeholder is shown and the Tag emptied, so ExportNameData stores an empty image on
    ''' save.
    ''' </summary>
    Private Sub NameEdit_MenuDelImageToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEdit_MenuDelImageToolStripButton.Click
        NameEdit_PreviewPictureBox.Image = My.Resources.noartistphoto256
        NameEdit_PreviewPictureBox.Tag = ""
    End Sub
End Class
