''' <summary>
''' A Windows Forms dialog for building a playlist out of the entries in ES_Multimedia. Three toggle
''' buttons pick pictures, music or videos. Each switch shows the matching create buttons, refills
''' the left filter list with every entry of that type, and redraws the right playlist list. The
''' filter handlers let Main.Filter_FillTheTempList fill Main.TempFilterAndSortListView, then copy
''' the rows of the chosen type into Playlists_FilterListView. A hidden fifth column holds each
''' row's index into ES_Multimedia. GoFront and GoBack add and remove those indexes in the shared
''' ES_Playlist, and the create buttons copy playlist rows back into that same temp list before
''' handing off to Main.
''' </summary>
Public Class Playlist

    ''' <summary>
    ''' Makes pictures the active type. The Checked flags must be set before SetVisiblebyType, the
    ''' filter click and FillPlaylist, because all three read them to decide what to show.
    ''' </summary>
    Private Sub Playlist_ShowPicsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlist_ShowPicsToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        Playlist_ShowPicsToolStripButton.Checked = True
        Playlist_ShowMusicToolStripButton.Checked = False
        Playlist_ShowVideosToolStripButton.Checked = False
        SetVisiblebyType()
        ' PerformClick runs the "all" filter handler, so the left list is rebuilt for the new type
        ' instead of still showing rows of the old one.
        Playlists_FilterByAllToolStripButton.PerformClick()
        ' ES_Playlist is not cleared on a type switch, so entries added under another type stay
        ' stored and only become hidden by FillPlaylist's type test.
        FillPlaylist()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same sequence as the pictures button, with music as the only checked type.
    ''' </summary>
    Private Sub Playlist_ShowMusicToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlist_ShowMusicToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        Playlist_ShowPicsToolStripButton.Checked = False
        Playlist_ShowMusicToolStripButton.Checked = True
        Playlist_ShowVideosToolStripButton.Checked = False
        SetVisiblebyType()
        Playlists_FilterByAllToolStripButton.PerformClick()
        FillPlaylist()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same sequence as the pictures button, with videos as the only checked type.
    ''' </summary>
    Private Sub Playlist_ShowVideosToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlist_ShowVideosToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        Playlist_ShowPicsToolStripButton.Checked = False
        Playlist_ShowMusicToolStripButton.Checked = False
        Playlist_ShowVideosToolStripButton.Checked = True
        SetVisiblebyType()
        Playlists_FilterByAllToolStripButton.PerformClick()
        FillPlaylist()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' The branches are tested in order pictures, music, videos, so if more than one flag were
    ''' checked the first one wins. With none checked, as after ClearAll, every create button is
    ''' hidden.
    ''' </summary>
    Private Sub SetVisiblebyType()
        'set the creation options visible and invisible according to multimedia type selected
        'ONLY for toolstripbutton
        If Playlist_ShowPicsToolStripButton.Checked Then
            Playlists_CreatePictureSlideShowToolStripButton.Visible = True
            Playlists_CreateMusicWinAmpPlaylistToolStripButton.Visible = False
            Playlists_CreateVideoPlaylistToolStripButton.Visible = False
            Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Visible = False
            Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Visible = False
        ElseIf Playlist_ShowMusicToolStripButton.Checked Then
            Playlists_CreatePictureSlideShowToolStripButton.Visible = False
            Playlists_CreateMusicWinAmpPlaylistToolStripButton.Visible = True
            Playlists_CreateVideoPlaylistToolStripButton.Visible = False
            Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Visible = False
            Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Visible = False
        ElseIf Playlist_ShowVideosToolStripButton.Checked Then
            Playlists_CreatePictureSlideShowToolStripButton.Visible = False
            Playlists_CreateMusicWinAmpPlaylistToolStripButton.Visible = False
            ' Videos is the only type that offers three output formats: a local video playlist, a
            ' web table and a YouTube link list.
            Playlists_CreateVideoPlaylistToolStripButton.Visible = True
            Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Visible = True
            Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Visible = True
        Else
            Playlists_CreatePictureSlideShowToolStripButton.Visible = False
            Playlists_CreateMusicWinAmpPlaylistToolStripButton.Visible = False
            Playlists_CreateVideoPlaylistToolStripButton.Visible = False
            Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Visible = False
            Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Returns False only when ES_Playlist has entries and the user answers No. An empty
    ''' ES_Playlist returns True without asking. It counts ES_Playlist, not the visible list, so
    ''' entries of a type not currently shown still trigger the question.
    ''' </summary>
    Private Function DoErasePlaylist() As Boolean
        If ES_Playlist.Count > 0 Then
            If MsgBox(GetTranslationTranslatedTextFromID("@@playlistcontainsfiles"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, GetTranslationTranslatedTextFromID("@@confirmation")) = MsgBoxResult.No Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Resets the form to its no-type state. Unchecking all three type buttons first makes the
    ''' SetVisiblebyType call below fall into its hide-everything branch.
    ''' </summary>
    Private Sub ClearAll()
        Playlist_ShowPicsToolStripButton.Checked = False
        Playlist_ShowMusicToolStripButton.Checked = False
        Playlist_ShowVideosToolStripButton.Checked = False

        With Playlists_FilterListView
            .BeginUpdate()
            .Items.Clear()
            ' Visible columns take 35%, 22%, 22% and 10% of the control width. For a 400-pixel
            ' list that gives 140, 88, 88 and 40, leaving some slack for the scrollbar.
            .Columns(0).Width = .Width * 0.35
            .Columns(1).Width = .Width * 0.22
            .Columns(2).Width = .Width * 0.22
            .Columns(3).Width = .Width * 0.1
            ' Width 0 hides the fifth column. It still stores the ES_Multimedia index that every
            ' other handler reads back through SubItems(4).
            .Columns(4).Width = 0
            .EndUpdate()
        End With

        With Playlists_PlaylistListView
            .BeginUpdate()
            .Items.Clear()
            .Columns(0).Width = .Width * 0.35
            .Columns(1).Width = .Width * 0.22
            .Columns(2).Width = .Width * 0.22
            .Columns(3).Width = .Width * 0.1
            .Columns(4).Width = 0
            .EndUpdate()
        End With

        ' The dropdowns are rebuilt from ES_Contests and ES_Countries, then the button visibility
        ' and the count labels are brought in line with the now-empty lists.
        FillLists()
        SetVisiblebyType()
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Both labels count rows in the list views, not in ES_Playlist. Because FillPlaylist shows
    ''' only the current type, the playlist figure can be lower than ES_Playlist.Count.
    ''' </summary>
    Private Sub CalculateTotals()
        Playlists_TotalFilterToolStripStatusLabel.Text = Playlists_FilterListView.Items.Count & " " & GetTranslationTranslatedTextFromID("@@results")
        Playlists_TotalPlaylistToolStripStatusLabel.Text = Playlists_PlaylistListView.Items.Count & " " & GetTranslationTranslatedTextFromID("@@entriesforplaylist")
    End Sub

    ''' <summary>
    ''' Clearing each dropdown before filling it means repeated calls do not duplicate menu items.
    ''' An empty source collection leaves the dropdown empty.
    ''' </summary>
    Private Sub FillLists()
        Dim i As Integer

        'fill by year in filter dropdownbutton
        With Playlists_FilterByYearToolStripDropDownButton
            .DropDownItems.Clear()
            If ES_Contests.Count > 0 Then
                For i = 0 To ES_Contests.Count - 1
                    .DropDownItems.Add(ES_Contests(i).Year & ", " & ES_Contests(i).City)
                    ' The item's Tag keeps its position in ES_Contests, so the click handler can
                    ' look up the contest. With three contests the Tags are 0, 1 and 2, and
                    ' clicking the third reads ES_Contests(2).Year.
                    .DropDownItems(.DropDownItems.Count - 1).Tag = i
                Next
            End If
        End With

        'fill by countries in filter dropdownbutton
        With Playlists_FilterByCountryToolStripDropDownButton
            .DropDownItems.Clear()
            If ES_Countries.Count > 0 Then
                For i = 0 To ES_Countries.Count - 1
                    .DropDownItems.Add(ES_Countries(i).Name)
                    ' Same scheme as the year menu: the Tag is the index into ES_Countries, and
                    ' the click handler reads .Name from it.
                    .DropDownItems(.DropDownItems.Count - 1).Tag = i
                Next
            End If
        End With
    End Sub


    ''' <summary>
    ''' Copies playlist rows into Main's shared temp list, where the Main create routines pick them
    ''' up. Each copied row has two columns: the entry text and the ES_Multimedia index as a string.
    ''' Besides the modes listed below, mode 3 keeps only rows whose source code is "y".
    ''' </summary>
    Private Sub FillTempListForCreatingPlaylist(Optional ByVal mode As Byte = 0)
        'mode = 0 -> no filter
        'mode = 1 -> local
        'mode = 2 -> web

        Dim i As Integer

        With Main.TempFilterAndSortListView
            ' Turning sorting off keeps the temp rows in the same order as
            ' Playlists_PlaylistListView, so the created playlist follows the order shown on
            ' screen.
            .Sorting = SortOrder.None
            .BeginUpdate()
            ' Anything left in the temp list from an earlier filter or create call is discarded
            ' here. That is why the create handlers can treat a count of zero as "nothing
            ' matched".
            .Items.Clear()

            'fill with the entries of the listview playlist
            If Playlists_PlaylistListView.Items.Count > 0 Then
                For i = 0 To Playlists_PlaylistListView.Items.Count - 1
                    Select Case mode
                        Case 1
                            ' SubItems(4) is the hidden index written by FillPlaylist. Mode 1
                            ' keeps only entries whose link GetMultimediaSource_l_w_y classifies
                            ' as "l".
                            If GetMultimediaSource_l_w_y(ES_Multimedia(CInt(Playlists_PlaylistListView.Items(i).SubItems(4).Text)).Link) = "l" Then
                                .Items.Add(Playlists_PlaylistListView.Items(i).Text)
                                .Items(.Items.Count - 1).SubItems.Add(Playlists_PlaylistListView.Items(i).SubItems(4).Text)
                            End If
                        Case 2
                            ' Mode 2 keeps every entry whose code is not "l", so it takes both "w"
                            ' and "y" sources.
                            If GetMultimediaSource_l_w_y(ES_Multimedia(CInt(Playlists_PlaylistListView.Items(i).SubItems(4).Text)).Link) <> "l" Then
                                .Items.Add(Playlists_PlaylistListView.Items(i).Text)
                                .Items(.Items.Count - 1).SubItems.Add(Playlists_PlaylistListView.Items(i).SubItems(4).Text)
                            End If
                        Case 3
                            If GetMultimediaSource_l_w_y(ES_Multimedia(CInt(Playlists_PlaylistListView.Items(i).SubItems(4).Text)).Link) = "y" Then
                                .Items.Add(Playlists_PlaylistListView.Items(i).Text)
                                .Items(.Items.Count - 1).SubItems.Add(Playlists_PlaylistListView.Items(i).SubItems(4).Text)
                            End If
                        Case Else
                            ' Mode 0, the default, and any unlisted value copy every playlist row
                            ' without a source test.
                            .Items.Add(Playlists_PlaylistListView.Items(i).Text)
                            .Items(.Items.Count - 1).SubItems.Add(Playlists_PlaylistListView.Items(i).SubItems(4).Text)
                    End Select
                Next
            End If
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Shows every ES_Multimedia entry of the active type in the filter list. If no type is
    ''' checked, it only shows a message and leaves the list untouched.
    ''' </summary>
    Private Sub Playlists_FilterByAllToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_FilterByAllToolStripButton.Click
        'filter the filter listview with all
        Dim i As Integer
        Dim indexinlist As Integer
        Dim multimediatype As Byte

        'no type of multimedia is selected
        If (Playlist_ShowPicsToolStripButton.Checked = False) And (Playlist_ShowMusicToolStripButton.Checked = False) And (Playlist_ShowVideosToolStripButton.Checked = False) Then
            MsgBox(GetTranslationTranslatedTextFromID("@@choosemultimediatype"), vbOKOnly Or MsgBoxStyle.Information, GetTranslationTranslatedTextFromID("@@actionrequired"))
            Exit Sub
        End If

        'fill the temp listview for filtering and sorting in main
        Main.Filter_FillTheTempList(32, "all", "")
        ' The value 10 remains only when no type button is checked. The guard above exits in that
        ' case, so one of 0, 1 or 2 is used below.
        multimediatype = 10
        If Playlist_ShowPicsToolStripButton.Checked Then multimediatype = 0
        If Playlist_ShowMusicToolStripButton.Checked Then multimediatype = 1
        If Playlist_ShowVideosToolStripButton.Checked Then multimediatype = 2

        ' When ES_Multimedia is empty, the filter list is not cleared, but the totals are still
        ' recomputed.
        If ES_Multimedia.Count > 0 Then
            'fill the filter listview
            With Playlists_FilterListView
                .BeginUpdate()
                .Items.Clear()

                If Main.TempFilterAndSortListView.Items.Count > 0 Then
                    For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                        indexinlist = CInt(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                        ' The temp list is not limited to one type, so rows of other types are
                        ' dropped here.
                        If ES_Multimedia(indexinlist).Type = multimediatype Then
                            ' A Year of "0" is shown as the country alone. Otherwise year and
                            ' country are joined, so Year "1999" with a country C shows as "1999,
                            ' C".
                            If ES_Multimedia(indexinlist).Year = "0" Then
                                .Items.Add(ES_Multimedia(indexinlist).Country)
                            Else
                                .Items.Add(ES_Multimedia(indexinlist).Year & ", " & ES_Multimedia(indexinlist).Country)
                            End If
                            .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(indexinlist).Description)
                            ' Column 2 joins the type text and the displayed source, for example
                            ' "<type> / <source>".
                            .Items(.Items.Count - 1).SubItems.Add(GetMultimediaTypeInString(ES_Multimedia(indexinlist).Type) & " / " & GetShownSourceOfMultimedia(ES_Multimedia(indexinlist).Link))
                            .Items(.Items.Count - 1).SubItems.Add(GetFileOrURLExtension(ES_Multimedia(indexinlist).Link).ToUpper)
                            ' The hidden fifth column stores the ES_Multimedia index. It is what
                            ' GoFront adds to ES_Playlist and what the double-click and
                            ' select-local/web handlers read back.
                            .Items(.Items.Count - 1).SubItems.Add(indexinlist.ToString)
                        End If
                    Next
                End If
                .EndUpdate()
            End With
        End If

        'display totals
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' ClearAll runs before LanguageFill, so the columns are already sized and the lists empty when
    ''' the translated captions are applied.
    ''' </summary>
    Private Sub Playlist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearAll()
        LanguageFill()
    End Sub

    Private Sub Playlists_SelectAllToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_SelectAllToolStripButton.Click
        ListsActions_SelectAll(Playlists_FilterListView)
    End Sub

    Private Sub Playlists_SelectNoneToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_SelectNoneToolStripButton.Click
        ListsActions_SelectNone(Playlists_FilterListView)
    End Sub

    ''' <summary>
    ''' Same as the "all" filter, except the temp list is filled for the clicked contest's year. The
    ''' item's Tag, set in FillLists, is the ES_Contests index.
    ''' </summary>
    Private Sub Playlists_FilterByYearToolStripDropDownButton_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Playlists_FilterByYearToolStripDropDownButton.DropDownItemClicked
        Dim i As Integer
        Dim indexinlist As Integer
        Dim multimediatype As Byte

        'no type of multimedia is selected
        If (Playlist_ShowPicsToolStripButton.Checked = False) And (Playlist_ShowMusicToolStripButton.Checked = False) And (Playlist_ShowVideosToolStripButton.Checked = False) Then
            MsgBox(GetTranslationTranslatedTextFromID("@@choosemultimediatype"), vbOKOnly Or MsgBoxStyle.Information, GetTranslationTranslatedTextFromID("@@actionrequired"))
            Exit Sub
        End If

        'fill the temp listview for filtering and sorting in main
        Main.Filter_FillTheTempList(32, ES_Contests(CInt(e.ClickedItem.Tag)).Year, "")
        multimediatype = 10
        If Playlist_ShowPicsToolStripButton.Checked Then multimediatype = 0
        If Playlist_ShowMusicToolStripButton.Checked Then multimediatype = 1
        If Playlist_ShowVideosToolStripButton.Checked Then multimediatype = 2

        If ES_Multimedia.Count > 0 Then
            'fill the filter listview
            With Playlists_FilterListView
                .BeginUpdate()
                .Items.Clear()

                If Main.TempFilterAndSortListView.Items.Count > 0 Then
                    For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                        indexinlist = CInt(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                        If ES_Multimedia(indexinlist).Type = multimediatype Then
                            If ES_Multimedia(indexinlist).Year = "0" Then
                                .Items.Add(ES_Multimedia(indexinlist).Country)
                            Else
                                .Items.Add(ES_Multimedia(indexinlist).Year & ", " & ES_Multimedia(indexinlist).Country)
                            End If
                            .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(indexinlist).Description)
                            .Items(.Items.Count - 1).SubItems.Add(GetMultimediaTypeInString(ES_Multimedia(indexinlist).Type) & " / " & GetShownSourceOfMultimedia(ES_Multimedia(indexinlist).Link))
                            .Items(.Items.Count - 1).SubItems.Add(GetFileOrURLExtension(ES_Multimedia(indexinlist).Link).ToUpper)
                            .Items(.Items.Count - 1).SubItems.Add(indexinlist.ToString)
                        End If
                    Next
                End If
                .EndUpdate()
            End With
        End If

        'display totals
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Same as the "all" filter, except the temp list is filled for the clicked country. The item's
    ''' Tag, set in FillLists, is the ES_Countries index.
    ''' </summary>
    Private Sub Playlists_FilterByCountryToolStripDropDownButton_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Playlists_FilterByCountryToolStripDropDownButton.DropDownItemClicked
        Dim i As Integer
        Dim indexinlist As Integer
        Dim multimediatype As Byte

        'no type of multimedia is selected
        If (Playlist_ShowPicsToolStripButton.Checked = False) And (Playlist_ShowMusicToolStripButton.Checked = False) And (Playlist_ShowVideosToolStripButton.Checked = False) Then
            MsgBox(GetTranslationTranslatedTextFromID("@@choosemultimediatype"), vbOKOnly Or MsgBoxStyle.Information, GetTranslationTranslatedTextFromID("@@actionrequired"))
            Exit Sub
        End If

        'fill the temp listview for filtering and sorting in main
        Main.Filter_FillTheTempList(32, "", ES_Countries(CInt(e.ClickedItem.Tag)).Name)
        multimediatype = 10
        If Playlist_ShowPicsToolStripButton.Checked Then multimediatype = 0
        If Playlist_ShowMusicToolStripButton.Checked Then multimediatype = 1
        If Playlist_ShowVideosToolStripButton.Checked Then multimediatype = 2

        If ES_Multimedia.Count > 0 Then
            'fill the filter listview
            With Playlists_FilterListView
                .BeginUpdate()
                .Items.Clear()

                If Main.TempFilterAndSortListView.Items.Count > 0 Then
                    For i = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                        indexinlist = CInt(Main.TempFilterAndSortListView.Items(i).SubItems(1).Text)
                        If ES_Multimedia(indexinlist).Type = multimediatype Then
                            If ES_Multimedia(indexinlist).Year = "0" Then
                                .Items.Add(ES_Multimedia(indexinlist).Country)
                            Else
                                .Items.Add(ES_Multimedia(indexinlist).Year & ", " & ES_Multimedia(indexinlist).Country)
                            End If
                            .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(indexinlist).Description)
                            .Items(.Items.Count - 1).SubItems.Add(GetMultimediaTypeInString(ES_Multimedia(indexinlist).Type) & " / " & GetShownSourceOfMultimedia(ES_Multimedia(indexinlist).Link))
                            .Items(.Items.Count - 1).SubItems.Add(GetFileOrURLExtension(ES_Multimedia(indexinlist).Link).ToUpper)
                            .Items(.Items.Count - 1).SubItems.Add(indexinlist.ToString)
                        End If
                    Next
                End If
                .EndUpdate()
            End With
        End If

        'display totals
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Adds each selected filter row's ES_Multimedia index to ES_Playlist, keeping the filter
    ''' list's row order.
    ''' </summary>
    Private Sub Playlists_GoFrontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_GoFrontButton.Click
        Dim i As Integer
        Dim j As Integer
        Dim currentplaylist As PlaylistStructure
        Dim found As Boolean

        With Playlists_FilterListView
            'scan the selected items
            If .SelectedItems.Count > 0 Then
                ' Walking all items and testing Selected, rather than walking SelectedItems,
                ' appends the picks in the order they appear on screen.
                For i = 0 To .Items.Count - 1
                    If .Items(i).Selected Then

                        'add to playlist
                        found = False
                        'the object is already in the list?
                        If ES_Playlist.Count > 0 Then
                            For j = 0 To ES_Playlist.Count - 1
                                ' A linear search of ES_Playlist skips indexes already stored, so
                                ' this path never adds the same entry twice. Adding n rows to a
                                ' playlist of m entries costs about n times m comparisons.
                                If CDbl(.Items(i).SubItems(4).Text) = ES_Playlist(j).Index Then
                                    found = True
                                    Exit For
                                End If
                            Next
                        End If

                        'add to the playlist
                        If Not found Then
                            ' Each new PlaylistStructure carries only the Index. Everything else
                            ' is looked up in ES_Multimedia when FillPlaylist draws the list.
                            currentplaylist = New PlaylistStructure
                            currentplaylist.Index = CInt(.Items(i).SubItems(4).Text)
                            ES_Playlist.Add(currentplaylist)
                        End If
                    End If
                Next
            End If
        End With

        'new playlist
        FillPlaylist()
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Opens the first selected entry, passing the ES_Multimedia index from the hidden column.
    ''' </summary>
    Private Sub Playlists_FilterListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Playlists_FilterListView.DoubleClick
        With Playlists_FilterListView
            If .SelectedItems.Count > 0 Then
                OpenProgram_AnalyzeMultimediaAndRun(CInt(.SelectedItems(0).SubItems(4).Text))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Removes the selected playlist rows from ES_Playlist by their ES_Multimedia index, then
    ''' redraws the list.
    ''' </summary>
    Private Sub Playlists_GoBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_GoBackButton.Click
        Dim i As Integer
        Dim currentplaylist As PlaylistStructure

        With Playlists_PlaylistListView
            'scan the selected items
            If .SelectedItems.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If .Items(i).Selected Then
                        currentplaylist = New PlaylistStructure()
                        currentplaylist.Index = CInt(.Items(i).SubItems(4).Text)
                        ' PlaylistStructure has no Equals, so the stored entry is found by its
                        ' Index.
                        ES_Playlist.RemoveAll(Function(p) p.Index = currentplaylist.Index)
                    End If
                Next
            End If
        End With

        'new playlist
        FillPlaylist()
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Empties ES_Playlist after confirmation. This removes entries of every type, including those
    ''' hidden because another type is active.
    ''' </summary>
    Private Sub Playlists_ClearListToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_ClearListToolStripButton.Click
        'if list is not empty, then erase? 
        If DoErasePlaylist() = False Then Exit Sub

        'clear the playlist
        ES_Playlist.Clear()
        ' FillPlaylist also recomputes the count labels, so no separate CalculateTotals call is
        ' needed here.
        FillPlaylist()
    End Sub

    ''' <summary>
    ''' Rebuilds the playlist view from ES_Playlist in stored order. Only entries whose
    ''' ES_Multimedia Type matches the checked type are shown. With no type checked, 10 is kept and
    ''' only Type 10 entries could match.
    ''' </summary>
    Public Sub FillPlaylist()
        Dim i As Integer
        Dim multimediatype As Byte

        multimediatype = 10
        If Playlist_ShowPicsToolStripButton.Checked Then multimediatype = 0
        If Playlist_ShowMusicToolStripButton.Checked Then multimediatype = 1
        If Playlist_ShowVideosToolStripButton.Checked Then multimediatype = 2

        'fill the playlist
        With Playlists_PlaylistListView
            .BeginUpdate()
            .Items.Clear()

            If ES_Playlist.Count > 0 Then
                For i = 0 To ES_Playlist.Count - 1
                    ' Each stored Index is used directly as a position in ES_Multimedia, so it has
                    ' to be a valid position there for the lookup to succeed.
                    If ES_Multimedia(ES_Playlist(i).Index).Type = multimediatype Then
                        If ES_Multimedia(ES_Playlist(i).Index).Year = "0" Then
                            .Items.Add(ES_Multimedia(ES_Playlist(i).Index).Country)
                        Else
                            .Items.Add(ES_Multimedia(ES_Playlist(i).Index).Year & ", " & ES_Multimedia(ES_Playlist(i).Index).Country)
                        End If
                        .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(ES_Playlist(i).Index).Description)
                        .Items(.Items.Count - 1).SubItems.Add(GetMultimediaTypeInString(ES_Multimedia(ES_Playlist(i).Index).Type) & " / " & GetShownSourceOfMultimedia(ES_Multimedia(ES_Playlist(i).Index).Link))
                        .Items(.Items.Count - 1).SubItems.Add(GetFileOrURLExtension(ES_Multimedia(ES_Playlist(i).Index).Link).ToUpper)
                        ' The hidden column gets the same index, which keeps the row layout
                        ' identical to the filter list. FillTempListForCreatingPlaylist and GoBack
                        ' depend on that.
                        .Items(.Items.Count - 1).SubItems.Add(ES_Playlist(i).Index.ToString)
                    End If
                Next
            End If

            .EndUpdate()
        End With

        'display totals
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Copies every visible playlist row (mode 0) into Main's temp list, then Main builds the slide
    ''' show from it. The wait cursor covers both steps.
    ''' </summary>
    Private Sub Playlists_CreatePictureSlideShowToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_CreatePictureSlideShowToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        FillTempListForCreatingPlaylist()
        Main.Playlists_CreateSlideShow()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Replaces the current selection: rows whose source code is "l" become selected and all others
    ''' are deselected.
    ''' </summary>
    Private Sub Playlists_SelectLocalToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_SelectLocalToolStripButton.Click
        Dim i As Integer

        With Playlists_FilterListView
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If GetMultimediaSource_l_w_y(ES_Multimedia(CInt(.Items(i).SubItems(4).Text)).Link) = "l" Then
                        .Items(i).Selected = True
                    Else
                        .Items(i).Selected = False
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' The reverse of select-local: every row whose code is not "l" is selected and the "l" rows
    ''' are cleared.
    ''' </summary>
    Private Sub Playlists_SelectWebToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_SelectWebToolStripButton.Click
        Dim i As Integer

        With Playlists_FilterListView
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If GetMultimediaSource_l_w_y(ES_Multimedia(CInt(.Items(i).SubItems(4).Text)).Link) = "l" Then
                        .Items(i).Selected = False
                    Else
                        .Items(i).Selected = True
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Mode 2 keeps non-local entries for the web table. The cursor is reset before the early exit
    ''' because the reset at the end would otherwise be skipped.
    ''' </summary>
    Private Sub Playlists_CreateWebPlaylistToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_CreateVideoWebPlaylistAsTableToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        FillTempListForCreatingPlaylist(2)

        If Main.TempFilterAndSortListView.Items.Count = 0 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@nowebfilesfound"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@emptylist"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Main.Playlists_CreateYoutubePlaylistAsTable()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mode 1 keeps only local files for the music playlist. If none remain, the user sees a
    ''' message and Main is not called.
    ''' </summary>
    Private Sub Playlists_CreateMusicWinAmpPlaylistToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_CreateMusicWinAmpPlaylistToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        FillTempListForCreatingPlaylist(1)

        If Main.TempFilterAndSortListView.Items.Count = 0 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@nolocalfilesfound"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@emptylist"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Main.Playlists_CreateMusicWinAmpPlaylist()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same local-only filter as the music playlist, then handed to Main's video playlist builder.
    ''' </summary>
    Private Sub Playlists_CreateVideoPlaylistToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_CreateVideoPlaylistToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        FillTempListForCreatingPlaylist(1)

        If Main.TempFilterAndSortListView.Items.Count = 0 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@nolocalfilesfound"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@emptylist"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Main.Playlists_CreateVideoPlaylist()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mode 3 keeps only entries coded "y". If nothing remains, the same no-web-files message is
    ''' shown.
    ''' </summary>
    Private Sub Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        FillTempListForCreatingPlaylist(3)

        If Main.TempFilterAndSortListView.Items.Count = 0 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@nowebfilesfound"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@emptylist"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Main.Playlists_CreateYoutubePlaylistAsLink()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Applies translated captions and tooltips through GetTranslationTranslatedTextFromID. Only
    ''' columns 0 to 3 get headers, since column 4 is kept at zero width.
    ''' </summary>
    Private Sub LanguageFill()
        'set tooltips
        Playlist_ShowPicsToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createplaylistpictures")
        Playlist_ShowMusicToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createplaylistsounds")
        Playlist_ShowVideosToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createvideoplaylist")
        Playlist_CloseToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@close")

        'list1
        Playlists_FilterGroupBox.Text = GetTranslationTranslatedTextFromID("@@filter")
        Playlists_FilterByAllToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@all")
        Playlists_FilterByYearToolStripDropDownButton.ToolTipText = GetTranslationTranslatedTextFromID("@@contests")
        Playlists_FilterByCountryToolStripDropDownButton.ToolTipText = GetTranslationTranslatedTextFromID("@@countries")
        Playlists_SelectLocalToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@selectlocal")
        Playlists_SelectWebToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@selectweb")
        Playlists_SelectAllToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@selectall")
        Playlists_SelectNoneToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@selectnone")
        With Playlists_FilterListView
            .Columns.Item(0).Text = GetTranslationTranslatedTextFromID("@@entry")
            .Columns.Item(1).Text = GetTranslationTranslatedTextFromID("@@description")
            .Columns.Item(2).Text = GetTranslationTranslatedTextFromID("@@type")
            .Columns.Item(3).Text = GetTranslationTranslatedTextFromID("@@format")
        End With

        'list2
        Playlists_PlaylistGroupBox.Text = GetTranslationTranslatedTextFromID("@@playlist")
        Playlists_CreatePictureSlideShowToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createpicturesslideshow")
        Playlists_CreateMusicWinAmpPlaylistToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createwinampmusic")
        Playlists_CreateVideoPlaylistToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createvideoplaylist")
        Playlists_CreateVideoWebPlaylistAsTableToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createyoutubeplaylistpage")
        Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@createyoutubeplaylistlist")
        Playlists_MoveDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        Playlists_MoveUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        Playlists_ClearListToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@clear")
        With Playlists_PlaylistListView
            .Columns.Item(0).Text = GetTranslationTranslatedTextFromID("@@entry")
            .Columns.Item(1).Text = GetTranslationTranslatedTextFromID("@@description")
            .Columns.Item(2).Text = GetTranslationTranslatedTextFromID("@@type")
            .Columns.Item(3).Text = GetTranslationTranslatedTextFromID("@@format")
        End With
    End Sub

    ''' <summary>
    ''' Closing the form does not clear ES_Playlist here.
    ''' </summary>
    Private Sub Playlist_CloseToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlist_CloseToolStripButton.Click
        'close the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works on the playlist view only. FillPlaylist redraws that view from ES_Playlist order, so
    ''' the rows a create button copies are in whatever order the view holds at that moment.
    ''' </summary>
    Private Sub Playlists_MoveUpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_MoveUpToolStripButton.Click
        ' move up in listview
        ListsActions_MoveUp(Playlists_PlaylistListView)
    End Sub

    ''' <summary>
    ''' Counterpart of move up, also acting on Playlists_PlaylistListView.
    ''' </summary>
    Private Sub Playlists_MoveDownToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Playlists_MoveDownToolStripButton.Click
        ' move down in listview
        ListsActions_MoveDown(Playlists_PlaylistListView)
    End Sub

End Class
