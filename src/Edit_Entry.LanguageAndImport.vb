' Fills the entry editor with translated interface text and with the stored data of one entry.
' LanguageFill only sets captions, tooltips, tab titles and column headers from translation keys.
' ImportEntryData reads one record from ES_Entries by its numeric ID and copies its fields, name
' lists, lyrics file, links, multimedia and rate into the controls. Names are resolved through
' ES_Names. Links and multimedia are found by asking Main to fill its shared
' TempFilterAndSortListView and then reading the indexes in that list's second column into
' ES_Links and ES_Multimedia. Each row added here keeps its looked-up index in its third column,
' so the row can be traced back to its stored record.
Partial Public Class Edit_Entry
    Inherits Form

    ''' <summary>
    ''' Every string comes from GetTranslationTranslatedTextFromID with an @@ key, so changing a
    ''' caption means changing the translation data rather than this code. Tab pages and list
    ''' columns are addressed by position, so reordering them in the designer moves these captions
    ''' onto the wrong tab or column without any error.
    ''' </summary>
    Private Sub LanguageFill()

        EntryEdit_MenuEditInfoToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@editinformationfile")
        EntryEdit_MenuDeleteInfoToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@deleteinfo")
        EntryEdit_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        ' The four tab indexes must match the designer order: basic info, lyrics, multimedia,
        ' other.
        EntryEdit_TabControl.TabPages(0).Text = GetTranslationTranslatedTextFromID("@@basicinfo")
        EntryEdit_TabControl.TabPages(1).Text = GetTranslationTranslatedTextFromID("@@lyrics")
        EntryEdit_TabControl.TabPages(2).Text = GetTranslationTranslatedTextFromID("@@multimedia")
        EntryEdit_TabControl.TabPages(3).Text = GetTranslationTranslatedTextFromID("@@other")


        'Basic
        EntryEdit_IDLabel.Text = GetTranslationTranslatedTextFromID("@@id")
        EntryEdit_YearLabel.Text = GetTranslationTranslatedTextFromID("@@year")
        EntryEdit_CountryLabel.Text = GetTranslationTranslatedTextFromID("@@country")
        EntryEdit_SongTitleLabel.Text = GetTranslationTranslatedTextFromID("@@songtitle")
        EntryEdit_ArtistsLabel.Text = GetTranslationTranslatedTextFromID("@@artist")
        EntryEdit_ComposersLabel.Text = GetTranslationTranslatedTextFromID("@@composer")
        EntryEdit_LyricistsLabel.Text = GetTranslationTranslatedTextFromID("@@lyricist")

        'basic-->artists
        EntryEdit_ArtistsListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@surname")
        EntryEdit_ArtistsListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@firstname")

        EntryEdit_ArtistsAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_ArtistsEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_ArtistsDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_ArtistsUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_ArtistsDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        ' Each name list has buttons for copying into the other two lists, so the artists list
        ' offers composers and lyricists, and so on for each list.
        EntryEdit_ArtistsCopyComposersToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtocomposers")
        EntryEdit_ArtistsCopyLyricistsToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtolyricists")

        'basic-->composers
        EntryEdit_ComposersListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@surname")
        EntryEdit_ComposersListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@firstname")

        EntryEdit_ComposersAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_ComposersEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_ComposersDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_ComposersUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_ComposersDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        EntryEdit_ComposersCopyArtistsToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtoartists")
        EntryEdit_ComposersCopyLyricistsToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtolyricists")

        'basic-->lyricists
        EntryEdit_LyricistsListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@surname")
        EntryEdit_LyricistsListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@firstname")

        EntryEdit_LyricistsAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_LyricistsEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_LyricistsDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_LyricistsUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_LyricistsDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        EntryEdit_LyricistsCopyArtistsToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtoartists")
        EntryEdit_LyricistsCopyComposersToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addtocomposers")

        'basic-->appearance
        EntryEdit_SemifinalCheckBox.Text = GetTranslationTranslatedTextFromID("@@semifinal")
        EntryEdit_FinalCheckBox.Text = GetTranslationTranslatedTextFromID("@@final")
        ' These labels are built by appending " #:" or ":" to the translated word, so translations
        ' for these keys should carry no colon of their own. The semifinal key is shared by the
        ' check box and this number label.
        EntryEdit_Semifinal_NumberLabel.Text = GetTranslationTranslatedTextFromID("@@semifinal") & " #:"
        EntryEdit_Semifinal_OrderLabel.Text = GetTranslationTranslatedTextFromID("@@order") & ":"
        EntryEdit_Semifinal_PositionLabel.Text = GetTranslationTranslatedTextFromID("@@position") & ":"
        EntryEdit_Semifinal_PointsLabel.Text = GetTranslationTranslatedTextFromID("@@points") & ":"
        EntryEdit_Final_OrderLabel.Text = GetTranslationTranslatedTextFromID("@@order") & ":"
        EntryEdit_Final_PositionLabel.Text = GetTranslationTranslatedTextFromID("@@position") & ":"
        EntryEdit_Final_PointsLabel.Text = GetTranslationTranslatedTextFromID("@@points") & ":"

        'multimedia-->pictures
        EditEntry_PicturesGroupBox.Text = GetTranslationTranslatedTextFromID("@@pictures")

        EntryEdit_PicturesAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_PicturesEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_PicturesDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_PicturesUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_PicturesDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")

        EntryEdit_PicturesListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        EntryEdit_PicturesListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        'multimedia-->music
        EditEntry_MusicGroupBox.Text = GetTranslationTranslatedTextFromID("@@sounds")

        EntryEdit_MusicAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_MusicEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_MusicDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_MusicUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_MusicDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")

        EntryEdit_MusicListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        EntryEdit_MusicListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        'multimedia-->videos
        EditEntry_VideosGroupBox.Text = GetTranslationTranslatedTextFromID("@@videos")

        EntryEdit_VideosAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_VideosEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_VideosDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_VideosUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_VideosDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")

        EntryEdit_VideosListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        EntryEdit_VideosListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")
        ' Column 3 is headed as the start point and matches the fourth sub item that
        ' ImportEntryData adds from StartFrom. Column 2 holds the record index and gets no header.
        EntryEdit_VideosListview.Columns(3).Text = GetTranslationTranslatedTextFromID("@@startfrom")

        'other-->links
        EditEntry_LinksGroupBox.Text = GetTranslationTranslatedTextFromID("@@links")

        EntryEdit_LinksAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        EntryEdit_LinksEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        EntryEdit_LinksDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        EntryEdit_LinksUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        EntryEdit_LinksDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")

        EntryEdit_LinksListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        EntryEdit_LinksListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        'other-->rate
        EntryEdit_RateGroupBox.Text = GetTranslationTranslatedTextFromID("@@rate")
        ' Checking this box is how a zero rate is shown; ImportEntryData sets it whenever the
        ' stored rate is not above zero.
        EntryEdit_NoRateCheckBox.Text = GetTranslationTranslatedTextFromID("@@norate")

    End Sub

    ''' <summary>
    ''' theid is passed as a string and used directly as the key into ES_Entries. Rows are appended
    ''' to every list view without clearing it first, so this expects a freshly built form with
    ''' empty lists; calling it twice would list everything twice.
    ''' </summary>
    Public Sub ImportEntryData(ByVal theid As String)
        ' An empty string or text such as "abc" leaves the form untouched. A numeric ID that has
        ' no entry is not checked here.
        If theid = "" Or Not IsNumeric(theid) Then Exit Sub

        ' The window title becomes country and year, e.g. Sweden and 1999 give "Sweden (1999)".
        Me.Text = ES_Entries(theid).Country & " (" & ES_Entries(theid).Year & ")"
        EntryEdit_IDText.Text = theid

        'NOW SHOW ALL OF THESE DATES
        EntryEdit_YearTextBox.Text = ES_Entries(theid).Year
        EntryEdit_CountriesComboBox.Text = ES_Entries(theid).Country
        EntryEdit_SongTitleTextBox.Text = ES_Entries(theid).SongTitle
        ' Each role stores its names as one value that GetHowManyNames counts and
        ' GetNameSpecificPartID splits by position. For example, three artists run i = 0, 1, 2,
        ' and each part's ID is mapped to its ES_Names position before the surname and first name
        ' are shown.
        If GetHowManyNames(ES_Entries(theid).Artists) > 0 Then
            For i = 0 To GetHowManyNames(ES_Entries(theid).Artists) - 1
                ' nameindex is the position in ES_Names resolved from the stored name ID. The third
                ' column keeps that position, not the ID, so code reading it back must index
                ' ES_Names with it directly.
                Dim nameindex As Integer = GetNameIndexByID(GetNameSpecificPartID(ES_Entries(theid).Artists, i))
                With EntryEdit_ArtistsListView
                    .Items.Add(ES_Names(nameindex).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(nameindex).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(nameindex)
                End With
            Next
        End If
        ' Composers follow the same pattern as artists, with the ES_Names position again kept in
        ' the third column.
        If GetHowManyNames(ES_Entries(theid).Composers) > 0 Then
            For i = 0 To GetHowManyNames(ES_Entries(theid).Composers) - 1
                Dim nameindex As Integer = GetNameIndexByID(GetNameSpecificPartID(ES_Entries(theid).Composers, i))
                With EntryEdit_ComposersListView
                    .Items.Add(ES_Names(nameindex).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(nameindex).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(nameindex)
                End With
            Next
        End If
        ' Lyricists are filled the same way as the other two name lists.
        If GetHowManyNames(ES_Entries(theid).Lyricists) > 0 Then
            For i = 0 To GetHowManyNames(ES_Entries(theid).Lyricists) - 1
                Dim nameindex As Integer = GetNameIndexByID(GetNameSpecificPartID(ES_Entries(theid).Lyricists, i))
                With EntryEdit_LyricistsListView
                    .Items.Add(ES_Names(nameindex).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(nameindex).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(nameindex)
                End With
            Next
        End If
        ' A semifinal order above zero marks the entry as a semifinal entry. SemifinalNumber is
        ' one-based while the combo box index is zero-based, so semifinal 2 selects index 1.
        ' Assigning a NumericUpDown value outside its Minimum and Maximum raises
        ' ArgumentOutOfRangeException, so stored values must fit the designer ranges.
        If ES_Entries(theid).SemifinalAppear > 0 Then
            EntryEdit_SemifinalCheckBox.Checked = True
            EntryEdit_Semifinal_NumberComboBox.SelectedIndex = (ES_Entries(theid).SemifinalNumber - 1)
            EntryEdit_Semifinal_OrderNumeric.Value = ES_Entries(theid).SemifinalAppear
            EntryEdit_Semifinal_PositionNumericUpDown.Value = ES_Entries(theid).SemifinalPosition
            EntryEdit_Semifinal_PointsNumericUpDown.Value = ES_Entries(theid).SemifinalPoints
        Else
            ' Only the check box is cleared here; the number, order, position and points controls
            ' keep whatever values they already hold.
            EntryEdit_SemifinalCheckBox.Checked = False
        End If
        ' The final is detected the same way, by an order above zero, but has no number to select.
        If ES_Entries(theid).FinalAppear > 0 Then
            EntryEdit_FinalCheckBox.Checked = True
            EntryEdit_Final_OrderNumericUpDown.Value = ES_Entries(theid).FinalAppear
            EntryEdit_Final_PositionNumericUpDown.Value = ES_Entries(theid).FinalPosition
            EntryEdit_Final_PointsNumericUpDown.Value = ES_Entries(theid).FinalPoints
        Else
            EntryEdit_FinalCheckBox.Checked = False
        End If
        ' The lyrics live in a text file named after the year inside a folder named after the
        ' country, e.g. Countries\Norway\1985.txt under ESDirectoryPath(), and are read as UTF-8.
        ' If no file exists, the lyrics box is left as it was.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Countries\" & ES_Entries(theid).Country & "\" & ES_Entries(theid).Year & ".txt") = True Then
            EntryEdit_LyricsText.Text = My.Computer.FileSystem.ReadAllText(ESDirectoryPath() & "Countries\" & ES_Entries(theid).Country & "\" & ES_Entries(theid).Year & ".txt", System.Text.Encoding.UTF8)
        End If
        'THIS TIME THE TEMP SEARCH SHALL BE USED, BECAUSE THE ADDING MUST BE REALTIME

        'LINKS
        Main.Filter_FillTheTempList(13, ES_Entries(theid).Year, ES_Entries(theid).Country)
        ' Filter_FillTheTempList refills Main.TempFilterAndSortListView on every call, so each
        ' section must read all rows before the next call replaces them. In every row, the second
        ' column's text is the index of the matching record in ES_Links here, and in ES_Multimedia
        ' in the three sections below.
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With EntryEdit_LinksListview
                    ' The link is shown by its full URL, and the same URL is also stored in the
                    ' row's Tag.
                    .Items.Add(ES_Links(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).URL)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Links(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Description)
                    ' The third column keeps the ES_Links index as text, mirroring how the name
                    ' lists keep their ES_Names position.
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                    .Items(.Items.Count - 1).Tag = ES_Links(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).URL
                End With
            Next
        End If

        'PICTURES
        Main.Filter_FillTheTempList(14, ES_Entries(theid).Year, ES_Entries(theid).Country)
        ' Pictures reuse the shared temp list after it has been refilled for this entry's year and
        ' country.
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With EntryEdit_PicturesListview
                    ' The visible text is the name produced by GetShownFilenameOfMultimedia. The
                    ' Tag holds the result of ConvertMultimediaDatastringToURL from the same Link,
                    ' with a second argument that differs per list: 0 here, 1 for music and 2 for
                    ' videos.
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link, 0)
                End With
            Next
        End If

        'SONGS
        Main.Filter_FillTheTempList(15, ES_Entries(theid).Year, ES_Entries(theid).Country)
        ' Music rows are built exactly like picture rows, only with a different list and
        ' conversion argument.
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With EntryEdit_MusicListview
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link, 1)
                End With
            Next
        End If

        'VIDEOS
        Main.Filter_FillTheTempList(16, ES_Entries(theid).Year, ES_Entries(theid).Country)
        ' Video rows add one more sub item than pictures and music do.
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With EntryEdit_VideosListview
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                    ' StartFrom becomes the fourth sub item, under the column that LanguageFill
                    ' heads as the start point.
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).StartFrom)
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text).Link, 2)
                End With
            Next
        End If

        'RATE
        If ES_Entries(theid).Rate > 0 Then
            ' Only a rate above zero moves the track bar; zero or less is shown as no rate, and
            ' the track bar keeps its current position. A stored rate outside the track bar's
            ' Minimum and Maximum raises an exception on this assignment.
            EntryEdit_RateTrackBar.Value = ES_Entries(theid).Rate
            EntryEdit_NoRateCheckBox.Checked = False
        Else
            EntryEdit_NoRateCheckBox.Checked = True
        End If

    End Sub

End Class
