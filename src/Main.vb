''' <summary>
''' The main window. Its load reads settings.ini, the language and the data files, and shows the
''' contests, the countries and one entry on the three pages of ViewAllTabControl. Its menu opens
''' every editor and tool; the other forms read and fill TempFilterAndSortListView through
''' Filter_FillTheTempList.
''' </summary>
Public Class Main

#Region "Start and refresh"

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The settings must be read first, because ReloadAfterOptions uses the language,
        ' countdown, font and separator that they hold.
        ReadEuroSettings()
        ' ReloadAfterOptions loads the active language, so the captions are set before any list.
        ReloadAfterOptions()
        ' The data must be imported before FillFlags and RefreshEverything, which both walk the
        ' ES_ lists.
        ImportAll()
        FillFlags()
        RefreshEverything()
    End Sub

    ''' <summary>
    ''' One small flag per country, keyed by the country name, for the country lists of every form.
    ''' </summary>
    Private Sub FillFlags()
        ' Clearing first means a second call leaves one image per country name instead of adding
        ' duplicate keys.
        FlagsSImageList.Images.Clear()
        For i As Integer = 0 To ES_Countries.Count - 1
            ' The key is the country name. CountriesListView adds its rows with that same name as
            ' the image key, and that is how each row finds its flag.
            FlagsSImageList.Images.Add(ES_Countries(i).Name, FlagSImage(ES_Countries(i).Name))
        Next
    End Sub

    ''' <summary>
    ''' Applies what Options saved: the language and Main's captions, the countdown, the lyrics font
    ''' and the list separator. The data in memory stays as it is.
    ''' </summary>
    Public Sub ReloadAfterOptions()
        ImportTranslation(ActiveLanguage)
        LanguageFill()
        CountdownTimer.Enabled = CountdownClockActive
        ' The status label is hidden along with the timer. ShowCountdown runs at once, so the
        ' label does not wait for the first tick.
        Main_CountdownToolStripStatusLabel.Visible = CountdownClockActive
        ShowCountdown()
        EntryLyricsTextBox.Font = LyricsFont
        EntryLyricsTextBox.ForeColor = LyricsColor
        ContestsSplitContainer.SplitterDistance = MainSeparate
        ' Both split containers take the same splitter distance from the settings.
        CountriesSplitContainer.SplitterDistance = MainSeparate
    End Sub

    ''' <summary>
    ''' Refills the views from the ES_ lists and the Links menu from links.xml.
    ''' </summary>
    Public Sub RefreshEverything()
        Dim winner As String, points As Integer

        With ContestsListView
            .BeginUpdate()
            .Items.Clear()
            For i As Integer = 0 To ES_Contests.Count - 1
                winner = ""
                ' Both values are reset before each contest so that a winner from the previous
                ' contest cannot carry over into this row.
                points = 0
                GetWinner(ES_Contests(i).Year, winner, points)
                ' The Tag holds the ES_Contests index. The selection, edit, scoresheet and print
                ' handlers use it to find the contest even if the rows are ordered differently.
                .Items.Add(ES_Contests(i).Year).Tag = i
                .Items(.Items.Count - 1).SubItems.Add(ES_Contests(i).City)
                .Items(.Items.Count - 1).SubItems.Add(GetRealContestDate(ES_Contests(i).FinalDate, 2))
                .Items(.Items.Count - 1).SubItems.Add(winner)
            Next
            .EndUpdate()
        End With
        ' The refill drops the selection, so the dependent entries lists are emptied instead of
        ' left showing a contest or country that is no longer selected.
        ContestEntriesListView.Items.Clear()

        With CountriesListView
            .BeginUpdate()
            .Items.Clear()
            For i As Integer = 0 To ES_Countries.Count - 1
                .Items.Add(ES_Countries(i).Name, ES_Countries(i).Name).Tag = i
            Next
            .EndUpdate()
        End With
        CountryEntriesListView.Items.Clear()

        ' The entry page's Tag stays Nothing until an entry has been shown. The count test skips
        ' redrawing when that index is now beyond the end of ES_Entries. Otherwise the page is
        ' redrawn so that edits show.
        If EntryTabPage.Tag IsNot Nothing AndAlso EntryTabPage.Tag < ES_Entries.Count Then CreateEntryPage(EntryTabPage.Tag)

        Main_MenuLinksToolStripMenuItem.DropDownItems.Clear()
        ' links.xml is optional; without it the Links menu stays empty.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "links.xml") Then
            ' With no XmlResolver, the reader fetches no external DTDs or entities while reading
            ' the file.
            Using x As New Xml.XmlTextReader(ESDirectoryPath() & "links.xml") With {.XmlResolver = Nothing}
                While x.Read
                    ' Any element that has attributes becomes one menu item. Its text is the Name
                    ' attribute, and its Tag is the URL attribute, which the Links click handler
                    ' opens.
                    If x.NodeType = Xml.XmlNodeType.Element AndAlso x.AttributeCount > 0 Then
                        Main_MenuLinksToolStripMenuItem.DropDownItems.Add(x.GetAttribute("Name")).Tag = x.GetAttribute("URL")
                    End If
                End While
            End Using
        End If
    End Sub

    Private Sub LanguageFill()
        Main_MenuContestsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@contests")
        Main_MenuNewContestToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@addnewcontest")
        Main_MenuEditContestToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@edit")
        Main_MenuScoresheetsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@scoresheets")
        Main_MenuPrintContestToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@print")
        Main_MenuEntriesToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@entries")
        Main_MenuNewEntryToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@newentry")
        Main_MenuEditEntryToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@edit")
        Main_MenuPrintEntryToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@print")
        Main_MenuCountriesToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@countries")
        Main_MenuPrintCountryToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@print")
        Main_MenuToolsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@tools")
        Main_MenuSearchToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@searchconsole")
        Main_MenuPlaylistToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@playlist")
        Main_MenuRSSFeedsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@rssfeeds")
        Main_MenuOptionsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@settings")
        Main_MenuAdminToolsToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@admintools")
        Main_MenuLinksToolStripMenuItem.Text = GetTranslationTranslatedTextFromID("@@links")

        ContestsTabPage.Text = GetTranslationTranslatedTextFromID("@@contests")
        CountriesTabPage.Text = GetTranslationTranslatedTextFromID("@@countries")
        EntryTabPage.Text = GetTranslationTranslatedTextFromID("@@entry")
        ContestsListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@year")
        ContestsListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@city")
        ContestsListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@finaldate")
        ContestsListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@winner")
        ContestEntriesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@position")
        ContestEntriesListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@country")
        ContestEntriesListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@songtitle")
        ContestEntriesListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@artist")
        ContestEntriesListView.Columns(4).Text = GetTranslationTranslatedTextFromID("@@points")
        CountriesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@country")
        CountryEntriesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@year")
        CountryEntriesListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@songtitle")
        CountryEntriesListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@artist")
        CountryEntriesListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@position")
        CountryEntriesListView.Columns(4).Text = GetTranslationTranslatedTextFromID("@@points")
        EntryMultimediaListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@type")
        EntryMultimediaListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")
        EntryMultimediaListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@source")
        EntryLinksListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        EntryLinksListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")
    End Sub

    Private Sub ShowCountdown()
        ' This is the number of whole seconds from now until NextContestDate, and it turns
        ' negative once that date has passed. For example, a contest one and a half minutes away
        ' gives 90 before ClockSecondsToText formats it.
        Main_CountdownToolStripStatusLabel.Text = ClockSecondsToText(DateDiff(DateInterval.Second, Date.Now, NextContestDate))
    End Sub

    Private Sub CountdownTimer_Tick(sender As Object, e As EventArgs) Handles CountdownTimer.Tick
        ShowCountdown()
    End Sub

#End Region

#Region "Filter"

    ''' <summary>
    ''' Empties TempFilterAndSortListView and fills it with the records that mode asks for, in the
    ''' order the callers read them. SubItems(1) holds each record's index in ES_Entries,
    ''' ES_Multimedia or ES_Links. Modes 6 and 7 take the country in theyear.
    ''' </summary>
    Public Sub Filter_FillTheTempList(ByVal mode As Byte, ByVal theyear As String, ByVal thecountry As String)
        ' Each query works on index ranges rather than records, so every row can carry the index
        ' of its record back to the caller.
        Dim entries As IEnumerable(Of Integer) = Enumerable.Range(0, ES_Entries.Count)
        Dim multimedia As IEnumerable(Of Integer) = Enumerable.Range(0, ES_Multimedia.Count)
        Dim links As IEnumerable(Of Integer) = Enumerable.Range(0, ES_Links.Count)
        Dim rows As IEnumerable(Of Integer) = Enumerable.Empty(Of Integer)()
        ' This picks which list the row text is read from. Entries is the default, and a mode that
        ' no case matches leaves rows empty, so the temp list is just cleared.
        Dim source As String = "entries"

        Select Case mode
            Case 0
                rows = entries.Where(Function(i) ES_Entries(i).Year = theyear And ES_Entries(i).FinalAppear > 0).OrderBy(Function(i) ES_Entries(i).FinalPosition)
            Case 1, 2
                ' Mode 1 takes semifinal number 0 or 1 and mode 2 only number 2. A year with a
                ' single semifinal numbered 0 therefore appears under mode 1.
                rows = entries.Where(Function(i) ES_Entries(i).Year = theyear And ES_Entries(i).SemifinalAppear > 0 And If(mode = 1, ES_Entries(i).SemifinalNumber < 2, ES_Entries(i).SemifinalNumber = 2)).OrderBy(Function(i) ES_Entries(i).SemifinalPosition)
            Case 6
                ' Here theyear carries a country name. The entries are ordered by their Year
                ' string.
                rows = entries.Where(Function(i) ES_Entries(i).Country = theyear And ES_Entries(i).SemifinalAppear > 0).OrderBy(Function(i) ES_Entries(i).Year)
            Case 7
                rows = entries.Where(Function(i) ES_Entries(i).Country = theyear And ES_Entries(i).FinalAppear > 0).OrderBy(Function(i) ES_Entries(i).Year)
            Case 3, 4, 5
                source = "multimedia"
                ' Modes 3 to 5 select the contest-wide records, those whose Country is "Contest",
                ' of Type 0 to 2. For example, mode 4 gives the Type 1 records ordered by Order.
                rows = multimedia.Where(Function(i) ES_Multimedia(i).Year = theyear And ES_Multimedia(i).Country = "Contest" And ES_Multimedia(i).Type = mode - 3).OrderBy(Function(i) ES_Multimedia(i).Order)
            Case 14, 15, 16
                source = "multimedia"
                ' Modes 14 to 16 do the same for one country's records in that year. For example,
                ' mode 14 gives that country's Type 0 records.
                rows = multimedia.Where(Function(i) ES_Multimedia(i).Year = theyear And ES_Multimedia(i).Country = thecountry And ES_Multimedia(i).Type = mode - 14).OrderBy(Function(i) ES_Multimedia(i).Order)
            Case 32
                source = "multimedia"
                ' "all" takes every record. A non-empty year takes that year, and an empty year
                ' takes every year of thecountry. The results are sorted by year, country, type
                ' and then Order.
                rows = multimedia.Where(Function(i) theyear = "all" Or (theyear <> "" And ES_Multimedia(i).Year = theyear) Or (theyear = "" And ES_Multimedia(i).Country = thecountry)).OrderBy(Function(i) ES_Multimedia(i).Year).ThenBy(Function(i) ES_Multimedia(i).Country).ThenBy(Function(i) ES_Multimedia(i).Type).ThenBy(Function(i) ES_Multimedia(i).Order)
            Case 11
                source = "links"
                rows = links.Where(Function(i) ES_Links(i).Year = theyear And ES_Links(i).Country = "Contest").OrderBy(Function(i) ES_Links(i).Order)
            Case 13
                source = "links"
                rows = links.Where(Function(i) ES_Links(i).Year = theyear And ES_Links(i).Country = thecountry).OrderBy(Function(i) ES_Links(i).Order)
        End Select

        With TempFilterAndSortListView
            ' A sorted ListView would reorder the rows as they are added. Turning sorting off
            ' keeps the order produced by OrderBy, which the callers rely on.
            .Sorting = SortOrder.None
            .BeginUpdate()
            .Items.Clear()
            ' The query is evaluated into a list once, before any rows are added.
            For Each i As Integer In rows.ToList
                Select Case source
                    Case "entries"
                        .Items.Add(ES_Entries(i).Country)
                    Case "multimedia"
                        .Items.Add(ES_Multimedia(i).Link)
                    Case "links"
                        .Items.Add(ES_Links(i).URL)
                End Select
                ' The index is stored as text, so every reader parses it back with CInt.
                .Items(.Items.Count - 1).SubItems.Add(i.ToString)
            Next
            .EndUpdate()
        End With
    End Sub

#End Region

#Region "Views"

    Private Sub ContestsListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ContestsListView.SelectedIndexChanged
        If ContestsListView.SelectedItems.Count = 0 Then Exit Sub
        Dim theyear As String = ES_Contests(ContestsListView.SelectedItems(0).Tag).Year
        ' Finalists come first by final position, then the others by 1000 plus their semifinal
        ' position. For example, final position 3 sorts as 3, and a semifinalist placed 5th who
        ' did not reach the final sorts as 1005.
        FillEntriesList(ContestEntriesListView, Enumerable.Range(0, ES_Entries.Count).Where(Function(i) ES_Entries(i).Year = theyear).OrderBy(Function(i) If(ES_Entries(i).FinalAppear > 0, ES_Entries(i).FinalPosition, 1000 + ES_Entries(i).SemifinalPosition)), True)
    End Sub

    Private Sub CountriesListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CountriesListView.SelectedIndexChanged
        If CountriesListView.SelectedItems.Count = 0 Then Exit Sub
        Dim thecountry As String = ES_Countries(CountriesListView.SelectedItems(0).Tag).Name
        FillEntriesList(CountryEntriesListView, Enumerable.Range(0, ES_Entries.Count).Where(Function(i) ES_Entries(i).Country = thecountry).OrderBy(Function(i) ES_Entries(i).Year), False)
    End Sub

    ''' <summary>
    ''' Lists the entries, with each row's Tag holding its ES_Entries index. A contest's list starts
    ''' with the position and the country, a country's list with the year.
    ''' </summary>
    Private Sub FillEntriesList(ByVal thelist As ListView, ByVal theentries As IEnumerable(Of Integer), ByVal forcontest As Boolean)
        With thelist
            .BeginUpdate()
            .Items.Clear()
            For Each i As Integer In theentries
                With ES_Entries(i)
                    ' Entries that did not reach the final show "-" as their position and their
                    ' semifinal points instead of final points.
                    Dim position As String = If(.FinalAppear > 0, CStr(.FinalPosition), "-")
                    Dim points As String = If(.FinalAppear > 0, CStr(.FinalPoints), CStr(.SemifinalPoints))
                    If forcontest Then
                        thelist.Items.Add(position).Tag = i
                        ' The columns follow the headers LanguageFill sets: position, country,
                        ' song title, artist, points.
                        thelist.Items(thelist.Items.Count - 1).SubItems.AddRange({ .Country, .SongTitle, ConvertSyntelestisIDStringToNormalStringAll(.Artists), points})
                    Else
                        thelist.Items.Add(.Year).Tag = i
                        ' For a country's list the columns are year, song title, artist, position,
                        ' points.
                        thelist.Items(thelist.Items.Count - 1).SubItems.AddRange({ .SongTitle, ConvertSyntelestisIDStringToNormalStringAll(.Artists), position, points})
                    End If
                End With
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub EntriesListView_DoubleClick(sender As Object, e As EventArgs) Handles ContestEntriesListView.DoubleClick, CountryEntriesListView.DoubleClick
        Dim thelist As ListView = DirectCast(sender, ListView)
        If thelist.SelectedItems.Count = 0 Then Exit Sub
        ' The entry page is brought into view before it is filled, so SelectedEntryIndex then
        ' reads it from the page's Tag.
        ViewAllTabControl.SelectedIndex = 2
        CreateEntryPage(CStr(thelist.SelectedItems(0).Tag))
    End Sub

    ''' <summary>
    ''' Fills the entry page with the entry at theindex in ES_Entries.
    ''' </summary>
    Public Sub CreateEntryPage(ByVal theindex As String)
        Dim i As Integer = CInt(theindex)
        ' The Tag remembers the entry shown. RefreshEverything redraws it from there and
        ' SelectedEntryIndex returns it.
        EntryTabPage.Tag = i

        With ES_Entries(i)
            EntryCoverPictureBox.Image = CountryImage(.Country)
            If ShowThumbnailAsCover Then
                ' Mode 14 lists this entry's Type 0 records by Order. The first row's Image
                ' replaces the country image only when it is not empty.
                Filter_FillTheTempList(14, .Year, .Country)
                If TempFilterAndSortListView.Items.Count > 0 Then
                    Dim thumbnail As String = ES_Multimedia(CInt(TempFilterAndSortListView.Items(0).SubItems(1).Text)).Image
                    If thumbnail <> "" Then EntryCoverPictureBox.Image = GetImageFromBinaryData(thumbnail)
                End If
            End If

            EntryTitleLabel.Text = .SongTitle
            Dim info As String = GetTranslationTranslatedTextFromID("@@year") & ": " & .Year & vbNewLine &
                GetTranslationTranslatedTextFromID("@@country") & ": " & .Country & vbNewLine &
                GetTranslationTranslatedTextFromID("@@artist") & ": " & ConvertSyntelestisIDStringToNormalStringAll(.Artists) & vbNewLine &
                GetTranslationTranslatedTextFromID("@@composer") & ": " & ConvertSyntelestisIDStringToNormalStringAll(.Composers) & vbNewLine &
                GetTranslationTranslatedTextFromID("@@lyricist") & ": " & ConvertSyntelestisIDStringToNormalStringAll(.Lyricists) & vbNewLine
            If .SemifinalAppear > 0 Then
                ' The semifinal number is added only when it is above 0. For example, number 2
                ' reads as the semifinal caption followed by " #2", and number 0 adds nothing.
                info &= GetTranslationTranslatedTextFromID("@@semifinal") & If(.SemifinalNumber > 0, " #" & .SemifinalNumber, "") & ": " &
                    GetTranslationTranslatedTextFromID("@@order") & " " & .SemifinalAppear & ", " & GetTranslationTranslatedTextFromID("@@position") & " " & .SemifinalPosition & ", " &
                    GetTranslationTranslatedTextFromID("@@points") & " " & .SemifinalPoints & vbNewLine
            End If
            If .FinalAppear > 0 Then
                info &= GetTranslationTranslatedTextFromID("@@final") & ": " &
                    GetTranslationTranslatedTextFromID("@@order") & " " & .FinalAppear & ", " & GetTranslationTranslatedTextFromID("@@position") & " " & .FinalPosition & ", " &
                    GetTranslationTranslatedTextFromID("@@points") & " " & .FinalPoints & vbNewLine
            End If
            ' A rate above 0 shows out of five, so 4 gives "4 / 5". Otherwise the no-rate text is
            ' shown.
            info &= GetTranslationTranslatedTextFromID("@@rate") & ": " & If(.Rate > 0, .Rate & " / 5", GetTranslationTranslatedTextFromID("@@norate"))
            EntryInfoLabel.Text = info

            EntryLyricsTextBox.Text = GetLyricsFromFile(.Year, .Country)

            EntryMultimediaListView.BeginUpdate()
            EntryMultimediaListView.Items.Clear()
            ' Each call overwrites the temp list, so its rows are copied out before the next mode.
            ' The three passes group the media by Type 0, 1 and 2, in that order.
            For mode As Byte = 14 To 16
                Filter_FillTheTempList(mode, .Year, .Country)
                For Each row As ListViewItem In TempFilterAndSortListView.Items
                    Dim m As Integer = CInt(row.SubItems(1).Text)
                    ' The Tag holds the ES_Multimedia index that the double-click handler opens or
                    ' adds to the playlist.
                    EntryMultimediaListView.Items.Add(GetMultimediaTypeInString(ES_Multimedia(m).Type)).Tag = m
                    EntryMultimediaListView.Items(EntryMultimediaListView.Items.Count - 1).SubItems.AddRange({ES_Multimedia(m).Description, GetShownSourceOfMultimedia(ES_Multimedia(m).Link)})
                Next
            Next
            EntryMultimediaListView.EndUpdate()

            EntryLinksListView.BeginUpdate()
            EntryLinksListView.Items.Clear()
            Filter_FillTheTempList(13, .Year, .Country)
            For Each row As ListViewItem In TempFilterAndSortListView.Items
                Dim l As Integer = CInt(row.SubItems(1).Text)
                ' Unlike the media list, the Tag here holds the URL itself, which the double-click
                ' handler opens directly.
                EntryLinksListView.Items.Add(ES_Links(l).URL).Tag = ES_Links(l).URL
                EntryLinksListView.Items(EntryLinksListView.Items.Count - 1).SubItems.Add(ES_Links(l).Description)
            Next
            EntryLinksListView.EndUpdate()
        End With
    End Sub

    Private Sub EntryMultimediaListView_DoubleClick(sender As Object, e As EventArgs) Handles EntryMultimediaListView.DoubleClick
        If EntryMultimediaListView.SelectedItems.Count = 0 Then Exit Sub
        Dim m As Integer = EntryMultimediaListView.SelectedItems(0).Tag
        ' DoubleClickAction 0 opens the media and 1 adds it to the playlist. Any other value does
        ' nothing.
        Select Case DoubleClickAction
            Case 0
                OpenProgram_AnalyzeMultimediaAndRun(m)
            Case 1
                AddToPlaylist(m)
                If ShowPlaylistAfterAdd Then
                    Playlist.Show()
                    ' The type's button refills the filter and the playlist with that type.
                    Select Case ES_Multimedia(m).Type
                        Case 0 : Playlist.Playlist_ShowPicsToolStripButton.PerformClick()
                        Case 1 : Playlist.Playlist_ShowMusicToolStripButton.PerformClick()
                        Case 2 : Playlist.Playlist_ShowVideosToolStripButton.PerformClick()
                    End Select
                End If
        End Select
    End Sub

    Private Sub EntryLinksListView_DoubleClick(sender As Object, e As EventArgs) Handles EntryLinksListView.DoubleClick
        If EntryLinksListView.SelectedItems.Count > 0 Then OpenProgram_LocalOrWeb(EntryLinksListView.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' The entry shown on the entry page, or the one selected in the entries list of the page in
    ''' view; -1 when there is none.
    ''' </summary>
    Private Function SelectedEntryIndex() As Integer
        ' Page 0 is the contests, 1 the countries and 2 the entry page. Each page answers from its
        ' own list or Tag.
        Select Case ViewAllTabControl.SelectedIndex
            Case 0
                If ContestEntriesListView.SelectedItems.Count > 0 Then Return ContestEntriesListView.SelectedItems(0).Tag
            Case 1
                If CountryEntriesListView.SelectedItems.Count > 0 Then Return CountryEntriesListView.SelectedItems(0).Tag
            Case 2
                If EntryTabPage.Tag IsNot Nothing Then Return EntryTabPage.Tag
        End Select
        Return -1
    End Function

#End Region

#Region "Menu"

    Private Sub Main_MenuNewContestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuNewContestToolStripMenuItem.Click
        Edit_Contest.ModeActionInitialize(0)
        Edit_Contest.ShowDialog()
        ' The dialogs are modal, so this refresh runs only after they close and picks up whatever
        ' they changed.
        RefreshEverything()
    End Sub

    Private Sub Main_MenuEditContestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuEditContestToolStripMenuItem.Click
        If ContestsListView.SelectedItems.Count = 0 Then Exit Sub
        Edit_Contest.ModeActionInitialize(1)
        Edit_Contest.ImportContestData(CStr(ContestsListView.SelectedItems(0).Tag))
        Edit_Contest.ShowDialog()
        RefreshEverything()
    End Sub

    Private Sub Main_MenuScoresheetsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuScoresheetsToolStripMenuItem.Click
        If ContestsListView.SelectedItems.Count = 0 Then Exit Sub
        ' The year is imported before the modal dialog opens, so the form shows that year's votes
        ' when it appears.
        Edit_Scoresheet.ImportScoresheetData(ES_Contests(ContestsListView.SelectedItems(0).Tag).Year)
        Edit_Scoresheet.ShowDialog()
        ' Votes feed the winner column, so the views are refilled after the scoresheets close.
        RefreshEverything()
    End Sub

    Private Sub Main_MenuNewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuNewEntryToolStripMenuItem.Click
        Edit_Entry.ModeActionInitialize(0)
        Edit_Entry.ShowDialog()
        RefreshEverything()
    End Sub

    Private Sub Main_MenuEditEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuEditEntryToolStripMenuItem.Click
        Dim i As Integer = SelectedEntryIndex()
        If i = -1 Then Exit Sub
        Edit_Entry.ModeActionInitialize(1)
        Edit_Entry.ImportEntryData(CStr(i))
        Edit_Entry.ShowDialog()
        RefreshEverything()
    End Sub

    ''' <summary>
    ''' Prints the entry ("0"), country ("1") or contest ("2") at theindex.
    ''' </summary>
    Private Sub PrintIt(ByVal themode As String, ByVal theindex As Integer)
        ' -1 comes from SelectedEntryIndex when nothing is selected, and it stops printing here.
        If theindex = -1 Then Exit Sub
        ' The mode and the index reach PrintForm through two Tags, which must be set before
        ' SetOptions and PrintProcedureDone run.
        PrintForm.Tag = themode
        PrintForm.PrintWebBrowser.Tag = CStr(theindex)
        PrintForm.SetOptions()
        PrintForm.PrintProcedureDone()
        PrintForm.ShowDialog()
    End Sub

    Private Sub Main_MenuPrintEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuPrintEntryToolStripMenuItem.Click
        PrintIt("0", SelectedEntryIndex())
    End Sub

    Private Sub Main_MenuPrintCountryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuPrintCountryToolStripMenuItem.Click
        ' The country's Tag is its ES_Countries index.
        If CountriesListView.SelectedItems.Count > 0 Then PrintIt("1", CountriesListView.SelectedItems(0).Tag)
    End Sub

    Private Sub Main_MenuPrintContestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuPrintContestToolStripMenuItem.Click
        If ContestsListView.SelectedItems.Count > 0 Then PrintIt("2", ContestsListView.SelectedItems(0).Tag)
    End Sub

    Private Sub Main_MenuSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuSearchToolStripMenuItem.Click
        ' The search form is cleared each time before it is shown, and it opens without blocking
        ' Main.
        SearchData.ClearAll()
        SearchData.Show()
    End Sub

    Private Sub Main_MenuPlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuPlaylistToolStripMenuItem.Click
        Playlist.Show()
    End Sub

    Private Sub Main_MenuRSSFeedsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuRSSFeedsToolStripMenuItem.Click
        RSSFeeds.ShowDialog()
    End Sub

    Private Sub Main_MenuOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuOptionsToolStripMenuItem.Click
        Options.ShowDialog()
    End Sub

    Private Sub Main_MenuAdminToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Main_MenuAdminToolsToolStripMenuItem.Click
        AdminTools.ShowDialog()
    End Sub

    Private Sub Main_MenuLinksToolStripMenuItem_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Main_MenuLinksToolStripMenuItem.DropDownItemClicked
        ' The clicked item's Tag is the URL attribute read from links.xml.
        OpenProgram_LocalOrWeb(GetRealURL(e.ClickedItem.Tag))
    End Sub

#End Region

#Region "Playlists"

    ''' <summary>
    ''' The ES_Multimedia indices of the rows that Playlist left in TempFilterAndSortListView, in
    ''' their order.
    ''' </summary>
    Private Function PlaylistIndices() As List(Of Integer)
        Dim indices As New List(Of Integer)
        For Each row As ListViewItem In TempFilterAndSortListView.Items
            ' Each row's SubItems(1) holds the ES_Multimedia index that Filter_FillTheTempList
            ' wrote as text.
            indices.Add(CInt(row.SubItems(1).Text))
        Next
        Return indices
    End Function

    ''' <summary>
    ''' A local path as a file:/// address, a web address as it is.
    ''' </summary>
    Private Function PlaylistAddress(ByVal thepath As String) As String
        If IsURL(thepath) Then Return thepath
        Return "file:///" & thepath.Replace("\", "/").TrimStart("/"c)
    End Function

    Private Function PlaylistEntryName(ByVal m As Integer) As String
        ' A Year of "0" shows the country alone. Otherwise the name is, for example, "2004, "
        ' followed by the country.
        If ES_Multimedia(m).Year = "0" Then Return ES_Multimedia(m).Country
        Return ES_Multimedia(m).Year & ", " & ES_Multimedia(m).Country
    End Function

    ''' <summary>
    ''' Writes thetext beside the exe as thefile and opens it.
    ''' </summary>
    Private Sub PlaylistWriteAndOpen(ByVal thefile As String, ByVal thetext As String)
        ' The file is written as UTF-8 without a byte order mark, replacing any file of the same
        ' name. The pages declare that same charset.
        System.IO.File.WriteAllText(ESDirectoryPath() & thefile, thetext, New System.Text.UTF8Encoding(False))
        OpenProgram_LocalOrWeb(ESDirectoryPath() & thefile)
    End Sub

    ''' <summary>
    ''' A web page that shows the pictures one after another, each with its entry and description.
    ''' </summary>
    Public Sub Playlists_CreateSlideShow()
        Dim page As New System.Text.StringBuilder
        page.AppendLine("<!DOCTYPE html>")
        page.AppendLine("<html>")
        page.AppendLine("<head>")
        page.AppendLine("<meta charset=""utf-8"">")
        page.AppendLine("<title>" & GetTranslationTranslatedTextFromID("@@createpicturesslideshow") & "</title>")
        ' Every slide starts hidden, and the script shows one at a time.
        page.AppendLine("<style>.slide {display: none; text-align: center;} .slide img {max-width: 90%; max-height: 80vh;}</style>")
        page.AppendLine("</head>")
        page.AppendLine("<body>")
        For Each m As Integer In PlaylistIndices()
            ' The address is built with 0 here, while the music list passes 1 and the video list
            ' 2. These are the same codes that ES_Multimedia.Type uses for pictures, music and
            ' videos.
            page.AppendLine("<div class=""slide""><img src=""" & PlaylistAddress(ConvertMultimediaDatastringToURL(ES_Multimedia(m).Link, 0)) & """><p>" & PlaylistEntryName(m) & ": " & ES_Multimedia(m).Description & "</p></div>")
        Next
        page.AppendLine("<script>")
        page.AppendLine("var slides = document.getElementsByClassName(""slide""), current = 0;")
        ' next shows the slide at current and then moves on, wrapping at the end. With three
        ' slides it shows 0, 1, 2, 0 and so on.
        page.AppendLine("function next() { for (var i = 0; i < slides.length; i++) slides[i].style.display = (i == current) ? ""block"" : ""none""; current = (current + 1) % slides.length; }")
        ' The first call shows a slide at once, and after that the slide changes every 5000 ms.
        page.AppendLine("next(); setInterval(next, 5000);")
        page.AppendLine("</script>")
        page.AppendLine("</body>")
        page.AppendLine("</html>")
        PlaylistWriteAndOpen("slideshow.htm", page.ToString)
    End Sub

    ''' <summary>
    ''' An .m3u list of the files, one path a line, in the playlist's order.
    ''' </summary>
    Private Sub PlaylistWriteM3U(ByVal thefile As String, ByVal thetype As Byte)
        Dim list As New System.Text.StringBuilder
        list.AppendLine("#EXTM3U")
        For Each m As Integer In PlaylistIndices()
            ' In the M3U format, -1 marks an unknown duration. The title reads as the entry name,
            ' a dash, and the description.
            list.AppendLine("#EXTINF:-1," & PlaylistEntryName(m) & " - " & ES_Multimedia(m).Description)
            list.AppendLine(ConvertMultimediaDatastringToURL(ES_Multimedia(m).Link, thetype))
        Next
        PlaylistWriteAndOpen(thefile, list.ToString)
    End Sub

    Public Sub Playlists_CreateMusicWinAmpPlaylist()
        PlaylistWriteM3U("musicplaylist.m3u", 1)
    End Sub

    Public Sub Playlists_CreateVideoPlaylist()
        PlaylistWriteM3U("videoplaylist.m3u", 2)
    End Sub

    ''' <summary>
    ''' A web page with a table of the web videos: YouTube videos embedded from their start time,
    ''' other web videos as links.
    ''' </summary>
    Public Sub Playlists_CreateYoutubePlaylistAsTable()
        Dim page As New System.Text.StringBuilder
        page.AppendLine("<!DOCTYPE html>")
        page.AppendLine("<html>")
        page.AppendLine("<head>")
        page.AppendLine("<meta charset=""utf-8"">")
        page.AppendLine("<title>" & GetTranslationTranslatedTextFromID("@@createyoutubeplaylistpage") & "</title>")
        page.AppendLine("</head>")
        page.AppendLine("<body>")
        page.AppendLine("<table border=""1"">")
        page.AppendLine("<tr><th>" & GetTranslationTranslatedTextFromID("@@year") & "</th><th>" & GetTranslationTranslatedTextFromID("@@country") & "</th><th>" & GetTranslationTranslatedTextFromID("@@description") & "</th><th>" & GetTranslationTranslatedTextFromID("@@video") & "</th></tr>")
        For Each m As Integer In PlaylistIndices()
            With ES_Multimedia(m)
                Dim video As String
                ' Records whose source is "y" get an embedded player that starts at StartFrom. Any
                ' other record is written as a plain link to its Link value.
                If GetMultimediaSource_l_w_y(.Link) = "y" Then
                    video = CreateYoutubeEmbeddedCode(GetYouTubeVideoIDFromDatastring(.Link), .StartFrom)
                Else
                    video = "<a href=""" & .Link & """>" & .Link & "</a>"
                End If
                page.AppendLine("<tr><td>" & .Year & "</td><td>" & .Country & "</td><td>" & .Description & "</td><td>" & video & "</td></tr>")
            End With
        Next
        page.AppendLine("</table>")
        page.AppendLine("</body>")
        page.AppendLine("</html>")
        PlaylistWriteAndOpen("youtubeplaylist.htm", page.ToString)
    End Sub

    ''' <summary>
    ''' One YouTube address that plays the videos in the playlist's order, as an internet shortcut
    ''' that opens in the browser.
    ''' </summary>
    Public Sub Playlists_CreateYoutubePlaylistAsLink()
        Dim ids As New List(Of String)
        For Each m As Integer In PlaylistIndices()
            ids.Add(GetYouTubeVideoIDFromDatastring(ES_Multimedia(m).Link))
        Next
        ' All the IDs are joined with commas into one watch_videos address. The InternetShortcut
        ' file makes the system open that address in the browser.
        PlaylistWriteAndOpen("youtubeplaylist.url", "[InternetShortcut]" & vbNewLine & "URL=https://www.youtube.com/watch_videos?video_ids=" & String.Join(",", ids) & vbNewLine)
    End Sub

#End Region

End Class
